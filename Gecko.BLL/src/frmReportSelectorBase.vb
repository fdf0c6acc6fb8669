' Provides a base form for browsing reports, either to print them or, in maintenance mode, to
' edit, copy and delete them. Form load calls the overridable LoadForm. The buttons and list
' events call the overridable SearchReports, DisplayReport, ShowDetails, CreateNew and Delete, so
' a derived form supplies the data work while this class wires up the controls. The two
' Load...List helpers set up the form for one mode each and then fill the list through
' SearchReports.
Imports DevExpress
Imports DevExpress.XtraEditors
Public Class frmReportSelectorBase

    Public needLoop As Boolean
    ''' <summary>
    ''' groupID and Title are read by LoadReportPrintList, so they must be set before that runs.
    ''' </summary>
    Public groupID, Title, orderSQL, whereSQL As String
    ''' <summary>
    ''' Set only by the second constructor; it decides whether a double-click opens the record
    ''' details or prints the report.
    ''' </summary>
    Protected isMaintenance As Boolean

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Public Sub New(ByVal isMaintenance As Boolean)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.isMaintenance = isMaintenance

    End Sub

#Region " Event Handlers"

    Protected Sub ReportSelector_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        LoadForm()

    End Sub

    Protected Sub LoadReportPrintList()

        chkShowHidden.Checked = False
        ' The group is selected in the lookup before SearchReports runs, and the title is applied
        ' only after the search.
        BaseUtilities.SelectItemInLookupEditor(Me.lueReportGroup, Me.groupID)
        'Initialize parameters.
        SearchReports()
        Me.lblTitle.Text = Me.Title
        Me.Text = Me.Title

    End Sub

    Protected Sub LoadReportMaintenanceList()

        Me.lblTitle.Text = "Report Maintenance"
        Me.Text = "Report Maintenance"
        Me.Label2.Visible = False
        Me.displayPanel.Visible = False
        Me.cmdFindNow.Visible = True
        Me.editPanel.Visible = True
        Me.searchPanel.Visible = True
        ' Repositions and resizes the list for the maintenance layout, where the search and edit
        ' panels are shown and the display panel is hidden.
        Me.lstReports.Location = New Point(8, 144)
        Me.lstReports.Size = New Size(New Point(744, 192))
        SearchReports()

    End Sub

    Protected Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click

        If lstReports.SelectedItems.Count > 0 Then
            DisplayReport()
        Else
            System.Windows.Forms.MessageBox.Show("No Report Type Selected")
        End If

    End Sub

    Protected Sub lstReports_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstReports.SelectedIndexChanged

        If lstReports.SelectedItems.Count > 0 Then
            ' Column 1 of the first selected row holds the description copied into the text box.
            txtRptDesc.Text = lstReports.SelectedItems(0).SubItems(1).Text
        End If

    End Sub

    Protected Sub lstReports_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstReports.DoubleClick

        If isMaintenance Then
            ' Column 5 holds the record ID passed to ShowDetails; the Edit button reads the same
            ' column.
            ShowDetails(lstReports.SelectedItems(0).SubItems(5).Text)
        Else
            DisplayReport()
        End If

    End Sub

    Private Sub cmdFindNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFindNow.Click

        SearchReports()

    End Sub

    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click

        If lstReports.SelectedItems.Count <= 0 Then
            BaseUtilities.DisplayNoSelectionMessage("a Report", "Edit")
            Return
        End If

        ShowDetails(Convert.ToString(lstReports.SelectedItems(0).SubItems(5).Text))

    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click

        ' Copying needs a source row, so CreateNew is reached only when a report is selected.
        If lstReports.SelectedItems.Count <= 0 Then
            BaseUtilities.DisplayNoSelectionMessage("a Report", "Copy")
            Return
        End If

        CreateNew()

    End Sub

    Protected Sub cmdDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDelete.Click

        Delete()

    End Sub

#End Region

#Region " Overridables"

    ''' <summary>
    ''' Each overridable here only writes a debug message, so a derived form must override the ones
    ''' it uses or the matching button does nothing visible.
    ''' </summary>
    Protected Overridable Sub SearchReports()

        Diagnostics.Debug.WriteLine("Invalid Call, This Method Must Be Overriden!")

    End Sub

    Protected Overridable Sub LoadForm()

        Diagnostics.Debug.WriteLine("Invalid Call, This Method Must Be Overriden!")

    End Sub

    Protected Overridable Sub Delete()

        Diagnostics.Debug.WriteLine("Invalid Call, This Method Must Be Overriden!")

    End Sub

    Protected Overridable Sub DisplayReport()

        Diagnostics.Debug.WriteLine("Invalid Call, This Method Must Be Overriden!")

    End Sub

    Protected Overridable Sub CreateNew()

        Diagnostics.Debug.WriteLine("Invalid Call, This Method Must Be Overriden!")

    End Sub

    Protected Overridable Sub ShowDetails(ByVal recordID As String)

        Diagnostics.Debug.WriteLine("Invalid Call, This Method Must Be Overriden!")

    End Sub

#End Region

End Class
