Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports Gecko.BLL
Imports Gecko.BLL.BaseUtilities
Imports Gecko.BLL.ImportUtilities
Imports Gecko.BLL.ReportUtilities
Imports Gecko.BLL.Utilities
Imports Gecko.DAL
Imports Gecko.DAL.OleGeneric
Imports Gecko.EmployeeManager.BLL


Partial Friend Class frmEmployeeSearch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the first column of each row the permissions reader returns. The Load handler tests it
    ''' with Contains to enable commands, so entries must equal codes such as "EMP110" exactly.
    ''' </summary>
    Private permissions As New ArrayList()
    ''' <summary>
    ''' Created in the Load handler and closed at its end. The menu and map handlers below build
    ''' their own EmpManager instead of using this one.
    ''' </summary>
    Private m_empCon As EmpManager
    ''' <summary>
    ''' Shared, so every instance of the form sees the same credentials. Each constructor call
    ''' overwrites them, and the restore handler reads them back.
    ''' </summary>
    Public Shared username As String
    Public Shared password As String

#Region "Form Logic"
    ''' <summary>
    ''' Credentials are stored and permissions filled before Load runs, because the Load handler
    ''' reads the permissions list to decide which commands to enable.
    ''' </summary>
    Public Sub New(ByVal username As String, ByVal password As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Assigned through the class name because the parameters shadow the shared fields. Writing
        ' "username = username" here would only assign the parameter to itself.
        frmEmployeeSearch.username = username
        frmEmployeeSearch.password = password

        ' The login object is closed at the end of the constructor whether or not a reader came
        ' back.
        Dim oleSecLogin As New OleLogin(OleLogin.SecurityDBType.EmpMan)
        Dim reader As IDataReader = oleSecLogin.GetUserPermissions(username, password)
        ' With a Nothing reader, permissions stays empty and Load enables none of the
        ' permission-gated commands.
        If Not (reader Is Nothing) Then
            Do While reader.Read
                permissions.Add(reader(0))
            Loop
            reader.Close()
        End If
        oleSecLogin.Close()
    End Sub

#End Region

#Region "Menu Item Logic"

    ''' <summary>
    ''' One handler serves all twelve wired menu items. It picks the lookup kind by matching the
    ''' item's Text, ampersand access-key marker included, so renaming a caption or moving its
    ''' ampersand means changing the matching Case as well.
    ''' </summary>
    Private Sub OpenMenuItem(ByVal sender As Object, ByVal e As System.EventArgs) Handles FileOtherEmployeeTypes.Click, FileOtherVehicleTypesItem.Click, FileOtherEmployeeStatuses.Click, FileOtherDivsionItem.Click, FileOtherEthnicityCodesItem.Click, FileOtherDepartmentItem.Click, FileAccidentAccidentTypesItem.Click, FileAccidentDamageCodesItem.Click, FileAccidentInjuryCodesItem.Click, FileAccidentReasonsInUseFor.Click, FileAccidentContributingFactorsItem.Click, FileRemindersCategoryItem.Click
        ' Every handled sender is a menu item. CType throws if a control of another type is ever
        ' wired to this handler.
        Dim generator As MenuItem = CType(sender, MenuItem)
        Dim frmLookup As frmGenericLookup

        Select Case generator.Text
            Case "&Category"
                frmLookup = New frmGenericLookup(GenericType.RminderCategory)
            Case "&Contributing Factors"
                frmLookup = New frmGenericLookup(GenericType.Contributors)
            Case "&Reasons In-Use"
                frmLookup = New frmGenericLookup(GenericType.InUseFor)
            Case "&Injury Codes"
                frmLookup = New frmGenericLookup(GenericType.AccidentInjury)
            Case "&Damage Codes"
                frmLookup = New frmGenericLookup(GenericType.AccidentDamage)
            Case "Accident &Types"
                frmLookup = New frmGenericLookup(GenericType.AccidentType)
            Case "Department/&Sections"
                frmLookup = New frmGenericLookup(GenericType.Department)
            Case "Employee &Statuses"
                frmLookup = New frmGenericLookup(GenericType.EmployeeStatus)
            Case "&Ethnicity Codes"
                frmLookup = New frmGenericLookup(GenericType.Ethnicity)
            Case "&Division/Garages"
                frmLookup = New frmGenericLookup(GenericType.Division)
            Case "&Vehicle Types"
                frmLookup = New frmGenericLookup(GenericType.VehicleTypes)
            Case "Employee &Types"
                frmLookup = New frmGenericLookup(GenericType.EmployeeType)
        End Select
        frmLookup.ShowDialog()
    End Sub

    Private Sub FileAbsenceCodesItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileAbsenceCodesItem.Click
        Dim frmLookup As New frmAbsenceCodeLookup
        frmLookup.ShowDialog()
    End Sub

    Private Sub FileTrainingCodesItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileTrainingCodesItem.Click
        Dim frmLookup As New frmTrainingCodeLookup
        frmLookup.ShowDialog()
    End Sub

    Private Sub FileRemindersTypesItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileRemindersTypeItem.Click
        Dim frmLookup As New frmReminderTypeLookup
        frmLookup.ShowDialog()
    End Sub

    Private Sub CheckinItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileCheckinItem.Click
        Dim proc As System.Diagnostics.Process
        ' The program is started from the application's own folder. The returned process is not
        ' waited on, so this form stays usable while it runs.
        proc = System.Diagnostics.Process.Start(Application.StartupPath + "\CheckinManager.exe")
    End Sub

    Private Sub FileShiftsItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileShiftsItem.Click
        Dim frmLookup As New Gecko.BLL.frmShiftLookup
        frmLookup.ShowDialog()
    End Sub

    Private Sub FileVehiclesItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileVehiclesItem.Click
        Dim frmLookup As New Gecko.BLL.frmVehicleLookup()
        frmLookup.ShowDialog()
    End Sub

    Private Sub FileOtherReportsItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileOtherReportsItem.Click
        Dim frmReportSelector As New Gecko.BLL.frmReportSelector(True)
        frmReportSelector.ShowDialog()
    End Sub

    Private Sub FileOtherDistrictOptionsItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileOtherDistrictOptionsItem.Click
        Dim frmDistrict As New Gecko.Options.frmDistrictOptions
        frmDistrict.ShowDialog()
    End Sub

    Private Sub MaintainConnectDBaseItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaintainConnectDBaseItem.Click
        Dim frmConnectDBase As New frmAttachDatabase(False)
        frmConnectDBase.ShowDialog()
    End Sub

    Private Sub MaintainRepairCompactItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaintainRepairCompactItem.Click
        Me.Cursor = Cursors.WaitCursor


        ' Derives the compact target by swapping "trip.mdb" for "temp.mdb" in the connection
        ' string. CompareMethod.Text makes the match case-insensitive, so "TRIP.MDB" is replaced
        ' too.
        Dim tempName As String = Replace(OleGeneric.GetConnectionString(OleGeneric.DatabaseType.Emp_Main), "trip.mdb", "temp.mdb", Compare:=CompareMethod.Text)
        Dim key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine
        ' The key is opened read-only. Its EmpManager value is the database file path, which is
        ' used for the delete and move steps below.
        Dim subKey As Microsoft.Win32.RegistryKey = key.OpenSubKey(RegKeys.EMP, False)
        Dim databaseName As String = subKey.GetValue("EmpManager").ToString
        Dim tempName2 As String = Replace(databaseName, "trip.mdb", "temp.mdb", Compare:=CompareMethod.Text)
        ' Any leftover temp file is deleted first, because JRO's CompactDatabase fails when the
        ' destination file already exists.
        If (System.IO.File.Exists(tempName2)) Then
            System.IO.File.Delete(tempName2)
        End If
        Dim comp As JRO.JetEngine = New JRO.JetEngineClass
        ' Compacts into the file named by tempName. The original is replaced only when the file at
        ' tempName2 exists afterwards.
        comp.CompactDatabase(OleGeneric.GetConnectionString(OleGeneric.DatabaseType.Emp_Main), tempName)
        If (System.IO.File.Exists(tempName2)) Then
            ' Delete then Move puts the compacted copy at the original path under the original
            ' name.
            System.IO.File.Delete(databaseName)
            System.IO.File.Move(tempName2, databaseName)
        End If

        Me.Cursor = Cursors.Default
        MessageBox.Show("Repair/Compact Complete.", "Status Update", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub MaintainBackupItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaintainBackupItem.Click
        Dim frmTmp As New frmBackup
        frmTmp.ShowDialog()
    End Sub

    Private Sub MaintainRestoreItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaintainRestoreItem.Click
        Dim startInfo As New System.Diagnostics.ProcessStartInfo
        ' The arguments are "-auth", then the user name and the password, separated by single
        ' spaces, exactly as stored by the constructor.
        startInfo.Arguments = "-auth " & frmEmployeeSearch.username & " " & frmEmployeeSearch.password
        startInfo.FileName = Application.StartupPath + "\Restore.exe"
        Dim start As System.Diagnostics.Process = System.Diagnostics.Process.Start(startInfo)
    End Sub

    Private Sub MaintainRecalculateHours_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaintainRecalculateHours.Click
        Me.Cursor = Cursors.WaitCursor
        ' The wait cursor spans the recalculation, which runs on the UI thread before the cursor
        ' is restored.
        RecalculateAbsenceHours()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub MaintainTransactionPurge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaintainTransactionPurge.Click
        Dim criteria As New SearchCriteria
        ' PrepareSearch fills the criteria for the "Employee" search before the purge dialog
        ' receives them.
        PrepareSearch(criteria, Nothing, "Employee")
        Dim frmTmp As New frmPurge(True, criteria)
        frmTmp.ShowDialog()
    End Sub

    Private Sub MaintainEmployeePurge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaintainEmployeePurge.Click
        Dim frmDeleteEmployee As New frmPurgeEmployee
        frmDeleteEmployee.ShowDialog()
    End Sub

    Private Sub SecurityUsersItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecurityUsersItem.Click
        Dim frmLookup As New Gecko.BLL.frmUserLookup
        frmLookup.ShowDialog()
    End Sub

    Private Sub SecurityGroupsItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecurityGroupsItem.Click
        Dim frmLookup As New Gecko.BLL.frmGroupLookup
        frmLookup.ShowDialog()

    End Sub

    Private Sub HelpAboutItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpAboutItem.Click
        Dim frmTmp As New frmAbout
        frmTmp.ShowDialog()
    End Sub


#End Region

#Region "Show Map Logic"
    Private Sub cmdEmployeeShowMap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEmployeeShowMap.Click
        Dim searchCrit As New Gecko.DAL.SearchCriteria
        PrepareSearch(searchCrit, Nothing, "Employee")
        Dim empMgr As New EmpManager
        ' The map step names "qryEmployeeSearch" and its "EMPNUM" field, so CreateEmployeeQuery
        ' must run before it. The connection is closed before the map step begins.
        empMgr.CreateEmployeeQuery(searchCrit)

        empMgr.Close()

        Dim map As New Gecko.BLL.MapPointWrapper
        map.LocateAddressFromQuery("qryEmployeeSearch", "EMPNUM", 29, "Selected Employees")
    End Sub

    Private Sub cmdAccidentsShowMap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAccidentsShowMap.Click
        Dim searchCrit As New Gecko.DAL.SearchCriteria
        PrepareSearch(searchCrit, Nothing, "Accidents")
        Dim empMgr As New EmpManager
        ' Same order as the employee map: the accident query is created and the connection closed
        ' before the map reads "qryAccidentSearch".
        empMgr.CreateAccidentQuery(searchCrit)

        empMgr.Close()

        Dim map As New Gecko.BLL.MapPointWrapper
        map.LocateAddressFromQuery("qryAccidentSearch", "INT_ACCIDENTNUM", 201, "Accidents")
    End Sub
#End Region

#Region "Object Logic"
    Private Sub cmdNew_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNew.Click
        ' Passes True where the double-click handlers pass False, and 0 in place of an employee ID
        ' read from a list row.
        ShowEmployeeDetails(True, 0)
    End Sub

    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        ' Dispatch is by tab position, not by tab object. Reordering the tabs changes which search
        ' runs, and Case 1 must stay the reminders tab that Load selects. An index with no Case
        ' runs no search.
        Select Case tabMain.SelectedIndex
            Case 0
                SearchEmployees()
            Case 1 'Reminders Search
                SearchReminders()
            Case 2
                SearchTraining()
            Case 3
                SearchAbsences()
            Case 4
                SearchAccidents()
        End Select
    End Sub

#End Region

End Class
