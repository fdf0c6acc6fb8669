' Stand-in for DevExpress XtraEditors SpinEdit: a working number editor built on a Windows Forms
' NumericUpDown, because DevExpress cannot be had here.
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    ''' <summary>
    ''' A number editor with up/down buttons and no range limit. EditValue keeps what was set
    ''' until the user changes the number (then it is a Decimal); Value is the number shown.
    ''' </summary>
    Public Class SpinEdit
        Inherits BaseEdit

        Private ReadOnly m_properties As New RepositoryItemSpinEdit
        Private ReadOnly m_box As New NumericUpDown
        Private m_showing As Boolean

        Public Sub New()
            SetStyle(ControlStyles.Selectable, False)
            m_properties.Owner = Me
            m_box.Minimum = Decimal.MinValue
            m_box.Maximum = Decimal.MaxValue
            m_box.Dock = DockStyle.Fill
            Controls.Add(m_box)
            AttachInner(m_box)
            AddHandler m_box.ValueChanged, AddressOf BoxValueChanged
        End Sub

        Public ReadOnly Property Properties() As RepositoryItemSpinEdit
            Get
                Return m_properties
            End Get
        End Property

        Friend Overrides ReadOnly Property Item() As RepositoryItem
            Get
                Return m_properties
            End Get
        End Property

        Public Property Value() As Decimal
            Get
                Return m_box.Value
            End Get
            Set(ByVal value As Decimal)
                EditValue = value
            End Set
        End Property

        Public Shadows Function Focus() As Boolean
            Return m_box.Focus()
        End Function

        Friend Overrides Sub ShowEditValue()
            Dim value As Object = EditValue
            Dim number As Decimal = 0D
            If Not value Is Nothing AndAlso Not TypeOf value Is DBNull Then
                Try
                    number = Convert.ToDecimal(value)
                Catch ex As FormatException
                    number = 0D
                Catch ex As InvalidCastException
                    number = 0D
                End Try
            End If
            m_showing = True
            m_box.Value = number
            m_showing = False
        End Sub

        Private Sub BoxValueChanged(ByVal sender As Object, ByVal e As EventArgs)
            If m_showing Then Return
            SetEditValue(m_box.Value, False)
        End Sub

    End Class

End Namespace
