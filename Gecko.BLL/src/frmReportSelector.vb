Imports System
Imports System.Data
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.DataSources
Imports Gecko.DAL

Public Class frmReportSelector

    Public Sub New(ByVal isMaintenance As Boolean)
        MyBase.New(isMaintenance)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Fills the group and family lists, then shows the print list (the caller's group) or the
    ''' maintenance list.
    ''' </summary>
    Protected Overrides Sub LoadForm()
        Dim reports As New Gecko.DAL.ReportsManager
        Utilities.LoadLookupEditor(Me.lueReportGroup, BaseUtilities.ListType.ReportGroups, reports)
        Utilities.LoadLookupEditor(Me.lueReportFamily, BaseUtilities.ListType.ReportFamilyFilter, reports)
        reports.Close()
        Me.lueReportFamily.EditValue = "ALL"

        If isMaintenance Then
            ' Find Now sits on displayPanel, which maintenance hides; it moves to the form, to the
            ' same place on screen.
            Me.cmdFindNow.Location = New Point(displayPanel.Left + cmdFindNow.Left, displayPanel.Top + cmdFindNow.Top)
            Me.Controls.Add(Me.cmdFindNow)
            LoadReportMaintenanceList()
        Else
            LoadReportPrintList()
        End If
    End Sub

    ''' <summary>
    ''' Lists the reports of the selected group and family. The print list shows only reports
    ''' marked Show; maintenance adds the name, custom-only and hidden filters, and lists a report
    ''' enrolled in several groups once unless the groups are to be shown. Each row holds the
    ''' report ID as its sixth subitem and whether it is custom in its Tag.
    ''' </summary>
    Protected Overrides Sub SearchReports()
        Dim criteria As New SearchCriteria
        Dim reports As New Gecko.DAL.ReportsManager
        Dim reader As IDataReader
        Dim item As ListViewItem
        Dim listedIDs As New ArrayList
        Dim showGroups As Boolean = (Not isMaintenance) Or chkShowGroups.Checked
        Dim family As String = Convert.ToString(lueReportFamily.EditValue)

        criteria.Add("Group", Convert.ToString(lueReportGroup.EditValue))
        If family <> "ALL" Then
            criteria.Add("Family", family)
        End If
        If isMaintenance Then
            criteria.Add("ReportName", txtReportName.Text)
            criteria.Add("SearchEntire", chkSearchEntire.Checked)
            If chkShowCustom.Checked Then
                ' Custom reports are the ones not flagged Standard.
                criteria.Add("Custom", False)
            End If
        End If
        If Not chkShowHidden.Checked Then
            criteria.Add("Show", True)
        End If

        lstReports.Items.Clear()
        txtRptDesc.Text = ""

        ' Columns: RptName, RptDesc, RptClass, custom (1/0), Group, ID.
        reader = reports.SearchReportsList(criteria)
        While reader.Read
            Dim recordID As String = FixNullString(reader(5))
            If showGroups Or Not listedIDs.Contains(recordID) Then
                listedIDs.Add(recordID)
                item = New ListViewItem(FixNullString(reader(0)))
                item.SubItems.Add(FixNullString(reader(1)))
                If showGroups Then
                    item.SubItems.Add(FixNullString(reader(4)))
                Else
                    item.SubItems.Add("")
                End If
                item.SubItems.Add(FixNullString(reader(2)))
                item.Tag = (FixNullInteger(reader(3)) = 1)
                If CBool(item.Tag) Then
                    item.SubItems.Add("Yes")
                Else
                    item.SubItems.Add("")
                End If
                item.SubItems.Add(recordID)
                lstReports.Items.Add(item)
            End If
        End While
        reader.Close()
        reports.Close()

        lblCount.Text = lstReports.Items.Count.ToString
    End Sub

    ''' <summary>
    ''' Runs the selected report and shows it in the preview. The layout (RptFormat) comes from
    ''' the reports folder through ReportHandler, which the layout's scripts reach as "MyClass";
    ''' its data source SQL gets the caller's whereSQL and orderSQL appended and runs against the
    ''' employee database. The district name and logo and the title typed in Report Title go to
    ''' the handler for the layout to show.
    ''' </summary>
    Protected Overrides Sub DisplayReport()
        Dim recordID As String = lstReports.SelectedItems(0).SubItems(5).Text
        Dim handler As New ReportHandler
        Dim reports As New Gecko.DAL.ReportsManager
        Dim reader As IDataReader

        reader = reports.GetReportDetails(recordID)
        If reader.Read Then
            handler.ReportFile = FixNullString(reader("RptFormat"))
            handler.SubReportFile = FixNullString(reader("RptSub"))
            handler.SubSubReportFile = FixNullString(reader("RptSubSub"))
        End If
        reader.Close()
        reports.Close()

        Dim empMgr As New Gecko.DAL.EmpManager
        reader = empMgr.GetDistrictInfo()
        If reader.Read Then
            handler.District = FixNullString(reader("DISTNAME"))
            If Not IsDBNull(reader("DISTLOGO2")) Then
                handler.ImageData = CType(reader("DISTLOGO2"), Byte())
            End If
        End If
        reader.Close()
        empMgr.Close()
        handler.Comment = txtRptTitle.Text

        Dim rpt As ActiveReport = handler.GetReport()
        If rpt Is Nothing Then
            MessageBox.Show("Cannot Find the Report Layout File " & handler.ReportFile & ".", "Report Not Found", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        Dim layoutSQL As String = ""
        If TypeOf rpt.DataSource Is OleDBDataSource Then
            layoutSQL = CType(rpt.DataSource, OleDBDataSource).SQL
        End If
        handler.SQL = layoutSQL & whereSQL & orderSQL

        Dim dataSource As New OleDBDataSource
        dataSource.ConnectionString = handler.GetConnectionString()
        dataSource.SQL = handler.SQL
        rpt.DataSource = dataSource
        rpt.Run()

        Dim preview As New frmReportPreview(False)
        preview.Text = lstReports.SelectedItems(0).Text
        preview.arvReportViewer.Document = rpt.Document
        preview.ShowDialog()
        preview.Dispose()
        handler.Close()
    End Sub

    ''' <summary>
    ''' Deletes the selected custom report; standard reports can only be hidden.
    ''' </summary>
    Protected Overrides Sub Delete()
        If lstReports.SelectedItems.Count <= 0 Then
            BaseUtilities.DisplayNoSelectionMessage("a Report", "Delete")
            Return
        End If
        If Not CBool(lstReports.SelectedItems(0).Tag) Then
            MessageBox.Show("Only Custom Reports Can Be Deleted. A Standard Report Can Be Hidden (Edit, Show).", "Standard Report", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        If BaseUtilities.DisplayConfirmDeleteMessage() Then
            Dim reports As New Gecko.DAL.ReportsManager
            reports.DeleteReport(lstReports.SelectedItems(0).SubItems(5).Text)
            reports.Close()
            SearchReports()
        End If
    End Sub

    ''' <summary>
    ''' Copies the selected report under a new name.
    ''' </summary>
    Protected Overrides Sub CreateNew()
        Dim createForm As New frmCreateReport(lstReports.SelectedItems(0).SubItems(5).Text)
        If createForm.ShowDialog() = DialogResult.OK Then
            SearchReports()
        End If
    End Sub

    Protected Overrides Sub ShowDetails(ByVal recordID As String)
        Dim detailsForm As New frmReportDetails(recordID)
        If detailsForm.ShowDialog() = DialogResult.OK Then
            SearchReports()
        End If
    End Sub

End Class
