' Stand-in for DevExpress XtraEditors TextEdit and TextBoxMaskBox: a working text editor built on a
' Windows Forms TextBox with the masks of Properties.MaskData, because DevExpress cannot be had here.
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    ''' <summary>
    ''' The text box inside the text and date editors.
    ''' </summary>
    Public Class TextBoxMaskBox
        Inherits TextBox

        Friend Sub New()
        End Sub

    End Class

    ''' <summary>
    ''' A text editor. With a Simple mask the box puts in the literals as the user types, so
    ''' "5551234567" shows as "(555)123-4567"; EditValue then has the literals only when
    ''' MaskData.SaveLiteral is True. Text is what the box shows. With a RegEx mask, text that the
    ''' expression does not match is undone when the box is left.
    ''' </summary>
    Public Class TextEdit
        Inherits BaseEdit

        Private ReadOnly m_properties As New RepositoryItemTextEdit
        Private ReadOnly m_box As New TextBoxMaskBox
        Private m_showing As Boolean
        Private m_accepted As String = ""

        Public Sub New()
            SetStyle(ControlStyles.Selectable, False)
            m_properties.Owner = Me
            m_box.Dock = DockStyle.Fill
            Controls.Add(m_box)
            AttachInner(m_box)
            AddHandler m_box.TextChanged, AddressOf BoxTextChanged
            AddHandler m_box.Validating, AddressOf BoxValidating
        End Sub

        Public ReadOnly Property Properties() As RepositoryItemTextEdit
            Get
                Return m_properties
            End Get
        End Property

        Friend Overrides ReadOnly Property Item() As RepositoryItem
            Get
                Return m_properties
            End Get
        End Property

        Public Overrides Property Text() As String
            Get
                If m_box Is Nothing Then Return MyBase.Text
                Return m_box.Text
            End Get
            Set(ByVal value As String)
                If m_box Is Nothing Then
                    MyBase.Text = value
                Else
                    m_box.Text = value
                End If
            End Set
        End Property

        Public Shadows Function Focus() As Boolean
            Return m_box.Focus()
        End Function

        Friend Overrides Sub OnPropertiesChanged()
            MyBase.OnPropertiesChanged()
            If Not m_properties.MaskData.IsSimple AndAlso m_properties.MaxLength > 0 Then
                m_box.MaxLength = m_properties.MaxLength
            Else
                m_box.MaxLength = 32767
            End If
            ShowEditValue()
        End Sub

        Friend Overrides Sub ShowEditValue()
            Dim value As Object = EditValue
            Dim shown As String = ""
            If Not value Is Nothing AndAlso Not TypeOf value Is DBNull Then
                shown = Convert.ToString(value)
            End If
            Dim mask As MaskData = m_properties.MaskData
            If mask.IsSimple Then
                shown = mask.Format(Limit(mask.Extract(shown)))
            End If
            m_showing = True
            m_box.Text = shown
            m_showing = False
            m_accepted = shown
        End Sub

        Private Function Limit(ByVal raw As String) As String
            If m_properties.MaxLength > 0 AndAlso raw.Length > m_properties.MaxLength Then
                Return raw.Substring(0, m_properties.MaxLength)
            End If
            Return raw
        End Function

        Private Sub BoxTextChanged(ByVal sender As Object, ByVal e As EventArgs)
            If m_showing Then Return
            Dim mask As MaskData = m_properties.MaskData
            If mask.IsSimple Then
                Dim text As String = m_box.Text
                Dim caret As Integer = mask.Extract(text.Substring(0, Math.Min(m_box.SelectionStart, text.Length))).Length
                Dim raw As String = Limit(mask.Extract(text))
                Dim shown As String = mask.Format(raw)
                If shown <> text Then
                    m_showing = True
                    m_box.Text = shown
                    m_box.SelectionStart = mask.Format(raw.Substring(0, Math.Min(caret, raw.Length))).Length
                    m_showing = False
                End If
            End If
            If mask.Accepts(m_box.Text) Then
                m_accepted = m_box.Text
            End If
            SetEditValue(mask.ValueOf(m_box.Text), False)
        End Sub

        Private Sub BoxValidating(ByVal sender As Object, ByVal e As CancelEventArgs)
            If Not m_properties.MaskData.Accepts(m_box.Text) Then
                m_box.Text = m_accepted
            End If
        End Sub

    End Class

End Namespace
