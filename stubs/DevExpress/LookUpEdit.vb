' Stand-in for DevExpress XtraEditors LookUpEdit: a working look-up editor built on a Windows Forms
' ComboBox whose drop-down shows the Properties.Columns of each row, because DevExpress cannot be had
' here.
Imports System.Collections.Generic
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    ''' <summary>
    ''' Picks a row of Properties.DataSource. The box shows the row's DisplayMember, the drop-down
    ''' its columns side by side. EditValue is the chosen row's ValueMember value; setting it
    ''' chooses the row with that value (Nothing and DBNull show NullText; a value no row has is
    ''' kept and shown as it is).
    ''' </summary>
    Public Class LookUpEdit
        Inherits BaseEdit

        Private ReadOnly m_properties As New RepositoryItemLookUpEdit
        Private ReadOnly m_box As New LookUpBox
        Private m_showing As Boolean

        ''' <summary>
        ''' The combo box inside; its own type, so that code resetting plain ComboBoxes by type
        ''' name leaves it alone.
        ''' </summary>
        Friend Class LookUpBox
            Inherits ComboBox
        End Class

        ''' <summary>
        ''' A data source row in the combo box; its text is the DisplayMember value.
        ''' </summary>
        Private Class LookUpRow
            Public ReadOnly Row As Object
            Public ReadOnly Text As String

            Public Sub New(ByVal row As Object, ByVal text As String)
                Me.Row = row
                Me.Text = text
            End Sub

            Public Overrides Function ToString() As String
                Return Text
            End Function
        End Class

        Public Sub New()
            SetStyle(ControlStyles.Selectable, False)
            m_properties.Owner = Me
            m_box.DropDownStyle = ComboBoxStyle.DropDownList
            m_box.DrawMode = DrawMode.OwnerDrawFixed
            m_box.Dock = DockStyle.Fill
            Controls.Add(m_box)
            AttachInner(m_box)
            AddHandler m_box.SelectedIndexChanged, AddressOf BoxSelectedIndexChanged
            AddHandler m_box.DrawItem, AddressOf BoxDrawItem
        End Sub

        Public ReadOnly Property Properties() As RepositoryItemLookUpEdit
            Get
                Return m_properties
            End Get
        End Property

        Friend Overrides ReadOnly Property Item() As RepositoryItem
            Get
                Return m_properties
            End Get
        End Property

        ''' <summary>
        ''' What the box shows.
        ''' </summary>
        Public Overrides Property Text() As String
            Get
                If m_box Is Nothing Then Return MyBase.Text
                Return ShownText(m_box.SelectedIndex)
            End Get
            Set(ByVal value As String)
                MyBase.Text = value
            End Set
        End Property

        Public Shadows Function Focus() As Boolean
            Return m_box.Focus()
        End Function

        ''' <summary>
        ''' Closes the drop-down.
        ''' </summary>
        Public Sub CancelPopup()
            m_box.DroppedDown = False
        End Sub

        Friend Overrides Sub OnPropertiesChanged()
            MyBase.OnPropertiesChanged()
            m_showing = True
            m_box.BeginUpdate()
            m_box.Items.Clear()
            For Each row As Object In m_properties.Rows()
                Dim display As Object = RepositoryItemLookUpEdit.MemberValue(row, m_properties.DisplayMember)
                m_box.Items.Add(New LookUpRow(row, Convert.ToString(display)))
            Next
            m_box.EndUpdate()
            m_box.MaxDropDownItems = Math.Max(1, m_properties.DropDownRows)
            m_showing = False
            SizeDropDown()
            ShowEditValue()
        End Sub

        Friend Overrides Sub ShowEditValue()
            Dim index As Integer = m_properties.IndexOfKey(EditValue)
            m_showing = True
            m_box.SelectedIndex = index
            If index < 0 AndAlso m_box.SelectedIndex >= 0 Then
                m_box.SelectedIndex = -1
            End If
            m_showing = False
            m_box.Invalidate()
        End Sub

        Private Sub BoxSelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
            If m_showing Then Return
            Dim index As Integer = m_box.SelectedIndex
            If index < 0 Then
                SetEditValue(Nothing, False)
            Else
                Dim row As Object = CType(m_box.Items(index), LookUpRow).Row
                SetEditValue(RepositoryItemLookUpEdit.MemberValue(row, m_properties.ValueMember), False)
            End If
        End Sub

        Private Function ShownText(ByVal index As Integer) As String
            If index >= 0 AndAlso index < m_box.Items.Count Then
                Return CType(m_box.Items(index), LookUpRow).Text
            End If
            Dim value As Object = EditValue
            If value Is Nothing OrElse TypeOf value Is DBNull Then
                Return m_properties.NullText
            End If
            Return Convert.ToString(value)
        End Function

        Private Sub SizeDropDown()
            m_box.DropDownWidth = Math.Max(Math.Max(Width, m_properties.PopupWidth), 1)
        End Sub

        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            MyBase.OnResize(e)
            If Not m_box Is Nothing Then SizeDropDown()
        End Sub

        Protected Overrides Sub OnFontChanged(ByVal e As EventArgs)
            MyBase.OnFontChanged(e)
            If Not m_box Is Nothing Then m_box.ItemHeight = Font.Height + 2
        End Sub

        ''' <summary>
        ''' The box shows the chosen row's text (NullText when there is none); a drop-down row shows
        ''' the visible columns, each in its Width, the last one to the edge.
        ''' </summary>
        Private Sub BoxDrawItem(ByVal sender As Object, ByVal e As DrawItemEventArgs)
            e.DrawBackground()
            Dim color As Color = m_box.ForeColor
            If (e.State And DrawItemState.Selected) <> 0 Then color = SystemColors.HighlightText
            If Not m_box.Enabled Then color = SystemColors.GrayText
            Dim flags As TextFormatFlags = TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis Or TextFormatFlags.NoPrefix
            Dim columns As New List(Of LookUpColumnInfo)
            For Each column As LookUpColumnInfo In m_properties.Columns
                If column.Visible Then columns.Add(column)
            Next
            If e.Index < 0 OrElse e.Index >= m_box.Items.Count OrElse (e.State And DrawItemState.ComboBoxEdit) <> 0 OrElse columns.Count = 0 Then
                TextRenderer.DrawText(e.Graphics, ShownText(e.Index), m_box.Font, e.Bounds, color, flags)
            Else
                Dim row As Object = CType(m_box.Items(e.Index), LookUpRow).Row
                Dim x As Integer = e.Bounds.Left
                For i As Integer = 0 To columns.Count - 1
                    Dim width As Integer = Math.Max(columns(i).Width, 1)
                    If i = columns.Count - 1 Then width = Math.Max(e.Bounds.Right - x, 1)
                    Dim text As String = Convert.ToString(RepositoryItemLookUpEdit.MemberValue(row, columns(i).FieldName))
                    TextRenderer.DrawText(e.Graphics, text, m_box.Font, New Rectangle(x, e.Bounds.Top, width, e.Bounds.Height), color, flags)
                    x += width
                Next
            End If
            e.DrawFocusRectangle()
        End Sub

    End Class

End Namespace
