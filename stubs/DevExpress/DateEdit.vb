' Stand-in for DevExpress XtraEditors DateEdit: a working date editor built on a Windows Forms TextBox
' with a drop-down MonthCalendar, because DevExpress cannot be had here.
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    ''' <summary>
    ''' A date editor that may be empty. EditValue keeps what was set (a Date, a date string,
    ''' Nothing, DBNull or ""); a date typed or picked from the calendar makes it a Date, and
    ''' emptying the box makes it Nothing. Nothing, DBNull, "" and Date.MinValue show as an
    ''' empty box, dates in the short date format. DateTime is the value as a Date
    ''' (Date.MinValue when empty).
    ''' </summary>
    Public Class DateEdit
        Inherits BaseEdit

        Private ReadOnly m_properties As New RepositoryItemDateEdit
        Private ReadOnly m_box As New TextBoxMaskBox
        Private ReadOnly m_button As New Button
        Private m_showing As Boolean
        Private m_typed As Boolean
        Private m_popup As ToolStripDropDown
        Private m_calendar As MonthCalendar
        Private m_clear As Button

        Public Sub New()
            SetStyle(ControlStyles.Selectable, False)
            m_properties.Owner = Me
            m_box.Dock = DockStyle.Fill
            m_button.Dock = DockStyle.Right
            m_button.Width = 18
            m_button.TabStop = False
            Controls.Add(m_box)
            Controls.Add(m_button)
            AttachInner(m_box)
            AddHandler m_box.TextChanged, AddressOf BoxTextChanged
            AddHandler m_box.Validating, AddressOf BoxValidating
            AddHandler m_box.KeyDown, AddressOf BoxKeyDown
            AddHandler m_button.Click, AddressOf ButtonClick
            AddHandler m_button.Paint, AddressOf ButtonPaint
        End Sub

        Public ReadOnly Property Properties() As RepositoryItemDateEdit
            Get
                Return m_properties
            End Get
        End Property

        Friend Overrides ReadOnly Property Item() As RepositoryItem
            Get
                Return m_properties
            End Get
        End Property

        Public Property DateTime() As Date
            Get
                Return ToDate(EditValue)
            End Get
            Set(ByVal value As Date)
                EditValue = value
            End Set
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

        ''' <summary>
        ''' A typed date not yet taken over (the box still has the focus) is taken over first.
        ''' </summary>
        Friend Overrides Function GetEditValue() As Object
            If m_typed Then
                TakeText()
            End If
            Return MyBase.GetEditValue()
        End Function

        Private Shared Function ToDate(ByVal value As Object) As Date
            If TypeOf value Is Date Then
                Return CDate(value)
            End If
            Dim parsed As Date
            If TypeOf value Is String AndAlso Date.TryParse(CStr(value), parsed) Then
                Return parsed
            End If
            Return Date.MinValue
        End Function

        Friend Overrides Sub ShowEditValue()
            Dim value As Object = MyBase.GetEditValue()
            Dim shown As String = ""
            Dim d As Date = ToDate(value)
            If d <> Date.MinValue Then
                shown = d.ToShortDateString
            ElseIf TypeOf value Is String Then
                shown = CStr(value)
            End If
            m_showing = True
            m_box.Text = shown
            m_showing = False
            m_typed = False
        End Sub

        Private Sub BoxTextChanged(ByVal sender As Object, ByVal e As EventArgs)
            If m_showing Then Return
            m_typed = True
            ' Text put in from code (not typed) counts at once.
            If Not m_box.Focused Then
                TakeText()
            End If
        End Sub

        ''' <summary>
        ''' Takes over the box's text: empty is Nothing, a date is that Date, anything else is
        ''' undone.
        ''' </summary>
        Private Sub TakeText()
            m_typed = False
            Dim text As String = m_box.Text.Trim
            Dim typed As Date
            If text.Length = 0 Then
                SetEditValue(Nothing, True)
            ElseIf Date.TryParse(text, typed) Then
                SetEditValue(typed, True)
            Else
                ShowEditValue()
            End If
        End Sub

        Private Sub BoxValidating(ByVal sender As Object, ByVal e As CancelEventArgs)
            If m_typed Then
                TakeText()
            End If
        End Sub

        Private Sub BoxKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            If e.KeyCode = Keys.Enter AndAlso m_typed Then
                TakeText()
            ElseIf e.KeyCode = Keys.F4 OrElse (e.KeyCode = Keys.Down AndAlso e.Alt) Then
                ShowCalendar()
                e.Handled = True
            End If
        End Sub

        Private Sub ButtonClick(ByVal sender As Object, ByVal e As EventArgs)
            ShowCalendar()
        End Sub

        Private Sub ButtonPaint(ByVal sender As Object, ByVal e As PaintEventArgs)
            Dim x As Integer = m_button.Width \ 2
            Dim y As Integer = m_button.Height \ 2 - 1
            Dim color As Color = SystemColors.ControlText
            If Not m_button.Enabled Then color = SystemColors.GrayText
            Using brush As New SolidBrush(color)
                e.Graphics.FillPolygon(brush, New Point() {New Point(x - 4, y - 2), New Point(x + 4, y - 2), New Point(x, y + 2)})
            End Using
        End Sub

        ''' <summary>
        ''' Drops down a calendar on the current date (today when empty); a click on a day sets
        ''' it, Clear (when Properties.ShowClear) empties the editor.
        ''' </summary>
        Private Sub ShowCalendar()
            If m_popup Is Nothing Then
                m_calendar = New MonthCalendar
                m_calendar.MaxSelectionCount = 1
                m_calendar.Dock = DockStyle.Top
                m_clear = New Button
                m_clear.Text = "Clear"
                m_clear.Dock = DockStyle.Bottom
                Dim panel As New Panel
                panel.Size = New Size(m_calendar.Width, m_calendar.Height + m_clear.Height)
                panel.Controls.Add(m_clear)
                panel.Controls.Add(m_calendar)
                AddHandler m_calendar.DateSelected, AddressOf CalendarDateSelected
                AddHandler m_clear.Click, AddressOf ClearClick
                Dim host As New ToolStripControlHost(panel)
                host.Margin = Padding.Empty
                host.Padding = Padding.Empty
                host.AutoSize = False
                host.Size = panel.Size
                m_popup = New ToolStripDropDown
                m_popup.Padding = Padding.Empty
                m_popup.Items.Add(host)
            End If
            Dim current As Date = ToDate(EditValue)
            If current = Date.MinValue Then current = Date.Today
            m_calendar.SetDate(current)
            m_clear.Enabled = m_properties.ShowClear
            m_popup.Show(Me, New Point(0, Height))
        End Sub

        Private Sub CalendarDateSelected(ByVal sender As Object, ByVal e As DateRangeEventArgs)
            m_popup.Close()
            SetEditValue(e.Start.Date, True)
            m_box.Focus()
        End Sub

        Private Sub ClearClick(ByVal sender As Object, ByVal e As EventArgs)
            m_popup.Close()
            SetEditValue(Nothing, True)
            m_box.Focus()
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso Not m_popup Is Nothing Then
                m_popup.Dispose()
                m_popup = Nothing
            End If
            MyBase.Dispose(disposing)
        End Sub

    End Class

End Namespace
