' Stand-in for DataDynamics ActiveReports' Designer: a Windows Forms surface that edits the layout of its
' Report (heading lines, SQL, printed fields), because ActiveReports cannot be had here. Load and save the
' layout with Report.LoadLayout and Report.SaveLayout. The grids are filled by hand, not data-bound:
' Mono's DataGridView fails when a bound list grows.
Imports System.Drawing

Namespace DataDynamics.ActiveReports.Design

    ''' <summary>
    ''' Unlike the ActiveReports Designer, which lays out controls on report sections graphically,
    ''' this control edits only heading lines, printed fields and the SQL text; the connection
    ''' string and the scripts cannot be edited here.
    ''' </summary>
    Public Class Designer
        Inherits System.Windows.Forms.UserControl

        Private _report As ActiveReport
        Private linesGrid As New DataGridView
        Private sqlBox As New TextBox
        Private fieldsGrid As New DataGridView
        Private showing As Boolean

        Public Sub New()
            Dim table As New TableLayoutPanel
            table.Dock = DockStyle.Fill
            table.ColumnCount = 1
            table.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
            AddPart(table, "Heading lines (the first is the title; Script: MyClass.Member)", linesGrid, 30)
            AddPart(table, "SQL", sqlBox, 30)
            AddPart(table, "Printed fields (Width in characters)", fieldsGrid, 40)
            linesGrid.Columns.Add("Text", "Text")
            linesGrid.Columns.Add("Script", "Script")
            fieldsGrid.Columns.Add("Name", "Name")
            fieldsGrid.Columns.Add("Caption", "Caption")
            fieldsGrid.Columns.Add("Width", "Width")
            For Each grid As DataGridView In New DataGridView() {linesGrid, fieldsGrid}
                grid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
                AddHandler grid.CellValueChanged, AddressOf GridChanged
                AddHandler grid.RowsRemoved, AddressOf GridChanged
            Next
            sqlBox.Multiline = True
            sqlBox.ScrollBars = ScrollBars.Vertical
            AddHandler sqlBox.TextChanged, AddressOf SqlChanged
            Controls.Add(table)
            Report = New ActiveReport
        End Sub

        Public Property Report() As ActiveReport
            Get
                Return _report
            End Get
            Set(ByVal value As ActiveReport)
                If _report IsNot Nothing Then RemoveHandler _report.LayoutChanged, AddressOf ShowReport
                _report = value
                AddHandler _report.LayoutChanged, AddressOf ShowReport
                ShowReport(Me, EventArgs.Empty)
            End Set
        End Property

        Private Sub AddPart(ByVal table As TableLayoutPanel, ByVal caption As String, ByVal editor As Control, ByVal percent As Single)
            Dim label As New Label
            label.Text = caption
            label.AutoSize = True
            table.RowStyles.Add(New RowStyle(SizeType.AutoSize))
            table.RowStyles.Add(New RowStyle(SizeType.Percent, percent))
            table.Controls.Add(label)
            editor.Dock = DockStyle.Fill
            table.Controls.Add(editor)
        End Sub

        Private Sub ShowReport(ByVal sender As Object, ByVal e As EventArgs)
            If showing Then Return
            showing = True
            linesGrid.Rows.Clear()
            For Each line As ReportLine In _report.Lines
                linesGrid.Rows.Add(line.Text, line.Script)
            Next
            fieldsGrid.Rows.Clear()
            For Each field As ReportField In _report.Fields
                fieldsGrid.Rows.Add(field.Name, field.Caption, If(field.Width > 0, field.Width.ToString(), ""))
            Next
            Dim ds As Global.DataDynamics.ActiveReports.DataSources.OleDBDataSource = TryCast(_report.DataSource, Global.DataDynamics.ActiveReports.DataSources.OleDBDataSource)
            sqlBox.Text = If(ds Is Nothing, "", ds.SQL)
            showing = False
        End Sub

        ' Copies the grids' rows into the report's layout.
        Private Sub GridChanged(ByVal sender As Object, ByVal e As EventArgs)
            If showing Then Return
            _report.Lines.Clear()
            For Each row As DataGridViewRow In linesGrid.Rows
                If Not row.IsNewRow Then _report.Lines.Add(New ReportLine(CellText(row, 0), CellText(row, 1)))
            Next
            _report.Fields.Clear()
            For Each row As DataGridViewRow In fieldsGrid.Rows
                Dim width As Integer = 0
                Integer.TryParse(CellText(row, 2), width)
                If Not row.IsNewRow AndAlso CellText(row, 0) <> "" Then _report.Fields.Add(New ReportField(CellText(row, 0), CellText(row, 1), width))
            Next
        End Sub

        Private Shared Function CellText(ByVal row As DataGridViewRow, ByVal column As Integer) As String
            Return If(row.Cells(column).Value Is Nothing, "", row.Cells(column).Value.ToString())
        End Function

        Private Sub SqlChanged(ByVal sender As Object, ByVal e As EventArgs)
            If showing Then Return
            Dim ds As Global.DataDynamics.ActiveReports.DataSources.OleDBDataSource = TryCast(_report.DataSource, Global.DataDynamics.ActiveReports.DataSources.OleDBDataSource)
            If ds Is Nothing Then
                ds = New Global.DataDynamics.ActiveReports.DataSources.OleDBDataSource
                showing = True
                _report.DataSource = ds
                showing = False
            End If
            ds.SQL = sqlBox.Text
        End Sub
    End Class

End Namespace
