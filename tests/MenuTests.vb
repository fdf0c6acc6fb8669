Imports System.IO.Compression
Imports System.Linq
Imports DevExpress.XtraEditors
Imports Gecko.EmployeeManager.UI.EmployeeManager

''' <summary>
''' The File, Maintain and Help menus of the main window (frmEmployeeSearch) and the Show on Map
''' buttons, run through the menu handlers as a user's click runs them, on fresh demo databases.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class MenuTests

    ''' <summary>
    ''' Folder holding the fresh demo databases (Trip.mdb, EmpRpts.mdb, GKTMSC1.MDB) for the current
    ''' test; the Connect and Backup tests build their expected paths from it.
    ''' </summary>
    Private folder As String
    ''' <summary>
    ''' Main window rebuilt for every test; each test runs menu handlers on it by name through
    ''' Ui.Run, with no real click.
    ''' </summary>
    Private search As frmEmployeeSearch

    ''' <summary>
    ''' Runs before every test, so no test sees another's rows, registry paths or window. The
    ''' deletes come before the window is constructed, so it is built against empty EMPLOYEE and
    ''' EMPTRANSACTIONS tables.
    ''' </summary>
    <SetUp>
    Public Sub MakeDatabases()
        folder = TestDb.Create()
        ' These tests arrange their own employees and reminders.
        TestDb.Exec("DELETE FROM EMPTRANSACTIONS")
        TestDb.Exec("DELETE FROM EMPLOYEE")
        Ui.Reset()
        ' The two constructor strings are passed on to Restore.exe as "-auth ADMIN admin", which
        ' the Restore test expects.
        search = New frmEmployeeSearch("ADMIN", "admin")
        search.Show()
    End Sub

    ''' <summary>
    ''' Builds the insert by joining strings: id fills EMPNUM and the made-up district 'D' &amp; id
    ''' and last name 'Name' &amp; id, so AddEmployee(4, "ACTIVE", False) inserts EMPNUM 4, district
    ''' 'D4', status 'ACTIVE' and ACTIVE False, the Boolean written as its True/False text.
    ''' </summary>
    Private Shared Sub AddEmployee(ByVal id As Integer, Optional ByVal status As String = "ACTIVE", Optional ByVal active As Boolean = True)
        TestDb.Exec("INSERT INTO EMPLOYEE (EMPNUM, EMPNUM_DISTRICT, LASTNAME, FIRSTNAME, EMPTYPE, EMPSTATUS, ACTIVE) VALUES (" & id & ", 'D" & id & "', 'Name" & id & "', 'F', 'DRV', '" & status & "', " & active & ")")
    End Sub

    ''' <summary>Each row of a list as its cells joined with "|".</summary>
    Private Shared Function Rows(ByVal owner As Object, ByVal name As String) As List(Of String)
        ' SubItems(0) is the item's own text, so every column is included; a five-column row gives
        ' "VAC|Vacation|80|PTO|True".
        Dim values As New List(Of String)
        For Each item As ListViewItem In Ui.Member(Of ListView)(owner, name).Items
            Dim cells As New List(Of String)
            For Each cell As ListViewItem.ListViewSubItem In item.SubItems
                cells.Add(cell.Text)
            Next
            values.Add(String.Join("|", cells))
        Next
        Return values
    End Function

    ''' <summary>
    ''' Sets Selected on every row, true only where the cell in that column equals value, so earlier
    ''' selections are cleared; column 0 is the item text, no match leaves nothing selected and
    ''' several matches are all selected.
    ''' </summary>
    Private Shared Sub Select1(ByVal owner As Object, ByVal name As String, ByVal column As Integer, ByVal value As String)
        For Each item As ListViewItem In Ui.Member(Of ListView)(owner, name).Items
            item.Selected = (item.SubItems(column).Text = value)
        Next
    End Sub

    <Test>
    Public Sub AbsenceCodesAreAddedEditedDeactivatedOnceAndDeletedWhenUnused()
        ' The PTO pay code must exist so the new code's pay code lookup can take "PTO".
        TestDb.Exec("INSERT INTO PAY_CODE (ACTIVITY_CODE, ACTDESC, ACTIVE) VALUES ('PTO', 'Paid time off', TRUE)")
        AddEmployee(1)
        ' This allowance for employee 1 puts SICK in use, so later its delete is refused and its
        ' code cannot be renamed. SICK itself comes from the demo database: the first snapshot
        ' must hold exactly one row.
        TestDb.Exec("INSERT INTO EMPABSENCE (EMPNUM, ABSENCECD, MAXHRS, CONSUMEDHRS) VALUES (1, 'SICK', 40, 0)")
        Dim lists As New List(Of List(Of String))
        Dim stamped As Object = Nothing
        ' The lookup handler drives the whole dialog and ends with cmdExit; each details handler
        ' is set up just before the click that opens that dialog.
        Ui.OnDialog(Of frmAbsenceCodeLookup)(
            Sub(l)
                ' Snapshot 0, taken before any change.
                lists.Add(Rows(l, "lstAbsenceCodes"))
                Ui.OnDialog(Of frmAbsenceCodeDetails)(Sub(d)
                                                          Ui.Member(Of TextBox)(d, "txtCode").Text = "VAC"
                                                          Ui.Member(Of TextBox)(d, "txtDescription").Text = "Vacation"
                                                          Ui.Member(Of NumericUpDown)(d, "nudMax").Value = 80
                                                          Ui.Member(Of CheckBox)(d, "chkACTIVE").Checked = True
                                                          Ui.Member(Of LookUpEdit)(d, "luePayCode").EditValue = "PTO"
                                                          Ui.Click(d, "cmdOK")
                                                      End Sub)
                ' cmdNew opens the details dialog filled by the handler above; snapshot 1 must
                ' show the VAC row with its pay code and True.
                Ui.Click(l, "cmdNew")
                lists.Add(Rows(l, "lstAbsenceCodes"))

                ' SICK is found by column 0 and saved with chkACTIVE cleared; the save stamps
                ' INACTDATE, which must equal today.
                Select1(l, "lstAbsenceCodes", 0, "SICK")
                Ui.OnDialog(Of frmAbsenceCodeDetails)(Sub(d)
                                                          Ui.Member(Of CheckBox)(d, "chkACTIVE").Checked = False
                                                          Ui.Click(d, "cmdOK")
                                                      End Sub)
                Ui.Click(l, "cmdEdit")
                ' Read straight after the deactivating save, before the UPDATE below overwrites
                ' the stamp.
                stamped = TestDb.Scalar("SELECT INACTDATE FROM ABSENCE WHERE ABSENCECD = 'SICK'")

                ' Saving the inactive code again keeps the date it was first deactivated.
                TestDb.Exec("UPDATE ABSENCE SET INACTDATE = #1/2/2020# WHERE ABSENCECD = 'SICK'")
                ' Only the description changes on this second save of the inactive code; INACTDATE
                ' must still hold the value written just before, and snapshot 2 shows an empty pay
                ' code cell ("40||False").
                Select1(l, "lstAbsenceCodes", 0, "SICK")
                Ui.OnDialog(Of frmAbsenceCodeDetails)(Sub(d)
                                                          Ui.Member(Of TextBox)(d, "txtDescription").Text = "Sick days"
                                                          Ui.Click(d, "cmdOK")
                                                      End Sub)
                Ui.Click(l, "cmdEdit")
                lists.Add(Rows(l, "lstAbsenceCodes"))

                ' Both selected: SICK is kept with a message, VAC goes.
                For Each item As ListViewItem In Ui.Member(Of ListView)(l, "lstAbsenceCodes").Items
                    item.Selected = True
                Next
                ' Answers for the delete's prompts, consumed in order: Yes to confirm, then OK to
                ' the message that SICK is kept.
                Ui.Answer(DialogResult.Yes)
                Ui.Answer(DialogResult.OK)
                Ui.Click(l, "cmdDelete")
                ' Snapshot 3 must hold only the SICK row, VAC having been deleted.
                lists.Add(Rows(l, "lstAbsenceCodes"))
                Ui.Click(l, "cmdExit")
            End Sub)
        ' The dialog handlers registered above run inside this call, so every snapshot and message
        ' exists by the time the asserts run.
        Ui.Run(search, "FileAbsenceCodesItem_Click", Nothing, EventArgs.Empty)

        ' A code that employees' allowances use cannot change; the dialog stays open.
        Dim details As New frmAbsenceCodeDetails("SICK")
        details.Show()
        Ui.Member(Of TextBox)(details, "txtCode").Text = "ILL"
        Ui.Answer(DialogResult.OK)
        Ui.Click(details, "cmdOK")
        Assert.IsTrue(details.Visible)
        details.Close()

        Assert.AreEqual(1, lists(0).Count)
        Assert.Contains("VAC|Vacation|80|PTO|True", lists(1))
        ' This message comes from the rename attempt just above, not from the lookup dialog.
        Assert.That(Ui.Messages, Has.Some.Contains("Type Cannot Be Changed, Transactions Already Exists With This Type."))
        Assert.AreEqual(Date.Today, stamped)
        Assert.Contains("SICK|Sick days|40||False", lists(2))
        Assert.AreEqual(#1/2/2020#, TestDb.Scalar("SELECT INACTDATE FROM ABSENCE WHERE ABSENCECD = 'SICK'"))
        Assert.That(Ui.Messages, Has.Some.Contains("Related Row Exists in Employee Absence Allowances"))
        Assert.AreEqual(New String() {"SICK|Sick days|40||False"}, lists(3).ToArray)
        ' One row left: VAC was deleted and SICK refused.
        Assert.AreEqual(1, Count("SELECT COUNT(*) FROM ABSENCE"))
        ' Zero here checks that nothing queued for this test was left unused.
        Assert.AreEqual(0, Ui.Pending)
    End Sub

    <Test>
    Public Sub ReminderTypesAreAddedEditedAndDeletedOnlyWhenNoReminderUsesThem()
        AddEmployee(1)
        ' The only reminder after setup emptied EMPTRANSACTIONS; it puts the LICENSE type in use,
        ' so deleting LICENSE is refused.
        TestDb.Exec("INSERT INTO EMPTRANSACTIONS (EMPNUM, CATEGORY, TYPE, DUEDT) VALUES (1, 'LicenseCert', 'LICENSE', #3/1/2030#)")
        Dim lists As New List(Of List(Of String))
        Ui.OnDialog(Of frmReminderTypeLookup)(
            Sub(l)
                ' Adds CPR under TRAINING with a warning period of 14; the edit below raises it to
                ' 21, and the list row "TRAINING|CPR|21|" shows category, type and warning period
                ' in columns 0 to 2.
                Ui.OnDialog(Of frmReminderTypeDetails)(Sub(d)
                                                           Ui.Member(Of LookUpEdit)(d, "lueCategory").EditValue = "TRAINING"
                                                           Ui.Member(Of TextBox)(d, "txtType").Text = "CPR"
                                                           Ui.Member(Of TextBox)(d, "txtDESCRIPTION").Text = "CPR card"
                                                           Ui.Member(Of TextBox)(d, "txtWARNING_PD").Text = "14"
                                                           Ui.Member(Of CheckBox)(d, "chkACTIVE").Checked = True
                                                           Ui.Click(d, "cmdOK")
                                                       End Sub)
                Ui.Click(l, "cmdNew")
                ' Column 1 is matched because column 0 holds the category.
                Select1(l, "lstReminders", 1, "CPR")
                Ui.OnDialog(Of frmReminderTypeDetails)(Sub(d)
                                                           Ui.Member(Of TextBox)(d, "txtWARNING_PD").Text = "21"
                                                           Ui.Click(d, "cmdOK")
                                                       End Sub)
                Ui.Click(l, "cmdEdit")
                lists.Add(Rows(l, "lstReminders"))
                ' Read from REMINDER itself, so the test checks the table was written and not only
                ' the list.
                lists.Add(TestDb.Column(OleGeneric.GetDataReader("SELECT DESCRIPTION FROM REMINDER WHERE TYPE = 'CPR'")))

                ' LICENSE is in use: Yes confirms and OK answers "Related Row Exists in Employee
                ' Reminders". CPR, used by no reminder, needs only the Yes.
                Select1(l, "lstReminders", 1, "LICENSE")
                Ui.Answer(DialogResult.Yes)
                Ui.Answer(DialogResult.OK)
                Ui.Click(l, "cmdDelete")
                Select1(l, "lstReminders", 1, "CPR")
                Ui.Answer(DialogResult.Yes)
                Ui.Click(l, "cmdDelete")
                ' Snapshot 2 must hold two rows, LICENSE and the demo SAFETY type, with CPR gone.
                lists.Add(Rows(l, "lstReminders"))
                ' The Category filter lists the categories and shows only the chosen one's types.
                Ui.Member(Of LookUpEdit)(l, "lueCATEGORY").EditValue = "LicenseCert"
                ' The category choices are read from the first ComboBox among the lookup's child
                ' controls; LicenseCert and TRAINING must both be listed.
                lists.Add(Ui.Member(Of LookUpEdit)(l, "lueCATEGORY").Controls.OfType(Of ComboBox)().First().Items.Cast(Of Object)().Select(Function(i) i.ToString()).ToList())
                ' Snapshot 4, after choosing LicenseCert, must hold only the LICENSE row.
                lists.Add(Rows(l, "lstReminders"))
                Ui.Click(l, "cmdExit")
            End Sub)
        Ui.Run(search, "FileRemindersTypesItem_Click", Nothing, EventArgs.Empty)

        Assert.That(lists(0), Has.Some.StartsWith("TRAINING|CPR|21|"))
        Assert.AreEqual(New String() {"CPR card"}, lists(1).ToArray)
        Assert.That(Ui.Messages, Has.Some.Contains("Related Row Exists in Employee Reminders"))
        ' LICENSE is kept, and the seeded SAFETY type is left as it is.
        Assert.AreEqual(2, lists(2).Count)
        Assert.That(lists(2), Has.None.Contains("|CPR|"))
        Assert.That(lists(2), Has.Some.StartsWith("LicenseCert|LICENSE|"))
        ' Two rows in REMINDER agree with the list: CPR deleted, LICENSE and SAFETY kept.
        Assert.AreEqual(2, Count("SELECT COUNT(*) FROM REMINDER"))
        Assert.That(lists(3), [Is].SupersetOf({"LicenseCert", "TRAINING"}))
        Assert.AreEqual(1, lists(4).Count)
        Assert.That(lists(4)(0), Does.StartWith("LicenseCert|LICENSE|"))
        Assert.AreEqual(0, Ui.Pending)
    End Sub

    <Test>
    Public Sub ConnectToDatabasesWritesTheFoldersPathsAndRefusesAWrongFolder()
        ' Employee 1 lives only in the databases in folder, where setup emptied EMPLOYEE.
        AddEmployee(1)
        ' A second set of databases is made and its path not kept; the count of one employee below
        ' then holds only once the program reads the set in folder again.
        TestDb.Create()
        Ui.OnDialog(Of frmAttachDatabase)(Sub(d)
                                              ' A Trip.mdb path in the temp folder is refused; the
                                              ' single OK answers one message naming both the
                                              ' database and the security database as invalid.
                                              Ui.Member(Of TextBox)(d, "txtEmpManagerPath").Text = Path.Combine(Path.GetTempPath(), "Trip.mdb")
                                              Ui.Answer(DialogResult.OK)
                                              Ui.Click(d, "cmdAttach")
                                              ' The second attempt uses folder's own Trip.mdb and
                                              ' has no answer queued, so it succeeds without a
                                              ' message box.
                                              Ui.Member(Of TextBox)(d, "txtEmpManagerPath").Text = Path.Combine(folder, "Trip.mdb")
                                              Ui.Click(d, "cmdAttach")
                                          End Sub)
        Ui.Run(search, "MaintainConnectDBaseItem_Click", Nothing, EventArgs.Empty)

        Assert.That(Ui.Messages(0), Does.Contain("Employee Management Database Path is Invalid.").And.Contains("Security Database Path is Invalid."))
        ' The attach writes its paths under RegKeys.EMP in the local machine registry.
        Dim key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(RegKeys.EMP)
        Assert.AreEqual(Path.Combine(folder, "Trip.mdb"), key.GetValue("EmpManager"))
        ' Reports, ReportsFolder and Security are all derived from the folder of the attached
        ' Trip.mdb, joined with a backslash; the reports folder keeps a trailing backslash.
        Assert.AreEqual(folder & "\EmpRpts.mdb", key.GetValue("Reports"))
        Assert.AreEqual(folder & "\EmpReports\", key.GetValue("ReportsFolder"))
        Assert.AreEqual(folder & "\GKTMSC1.MDB", key.GetValue("Security"))
        ' The program now reads the attached databases, backslash paths included.
        Assert.AreEqual(1, Count("SELECT COUNT(*) FROM EMPLOYEE"))
        ' The security database, reached through DatabaseType.Emp_Security, must hold one TMSCU
        ' row.
        Assert.AreEqual(1, Convert.ToInt32(TestDb.Scalar("SELECT COUNT(*) FROM TMSCU", OleGeneric.DatabaseType.Emp_Security)))
        Assert.AreEqual(0, Ui.Pending)
    End Sub

    <Test>
    Public Sub RepairCompactReportsCompletionAndKeepsTheData()
        AddEmployee(1)
        AddEmployee(2)
        ' Space freed by a deleted text is given back: the compacted copy replaces the database.
        Dim trip As String = Path.Combine(folder, "Trip.mdb")
        ' Writing and then clearing a 200000-character text grows the file and leaves freed space
        ' in it; the size is taken after the clear, so only compaction can shrink it.
        TestDb.Exec("UPDATE EMPLOYEE SET CHECK_IN_MESSAGE = '" & New String("x"c, 200000) & "'")
        TestDb.Exec("UPDATE EMPLOYEE SET CHECK_IN_MESSAGE = NULL")
        Dim before As Long = New FileInfo(trip).Length
        ' The databases' folder has a capital letter (TestDb); a second run finds no temp.mdb left.
        Ui.Answer(DialogResult.OK)
        Ui.Run(search, "MaintainRepairCompactItem_Click", Nothing, EventArgs.Empty)
        Ui.Answer(DialogResult.OK)
        Ui.Run(search, "MaintainRepairCompactItem_Click", Nothing, EventArgs.Empty)
        Assert.AreEqual(New String() {"Repair/Compact Complete.", "Repair/Compact Complete."}, Ui.Messages.ToArray)
        Assert.AreEqual(2, Count("SELECT COUNT(*) FROM EMPLOYEE"))
        ' No temp.mdb may be left in folder after either run.
        Assert.IsFalse(File.Exists(Path.Combine(folder, "temp.mdb")))
        Assert.Less(New FileInfo(trip).Length, before)
    End Sub

    <Test>
    Public Sub BackupCopiesTheDatabasesToANewFolderOrZipsThemWithoutFolderNames()
        ' Two folder levels that do not exist yet, so the backup must create them.
        Dim copies As String = Path.Combine(folder, "backup", "today")
        Ui.OnDialog(Of frmBackup)(Sub(d)
                                      Ui.Member(Of TextBox)(d, "txtPath").Text = copies
                                      Ui.Member(Of CheckBox)(d, "chkCompress").Checked = False
                                      Ui.Click(d, "cmdOK")
                                  End Sub)
        Ui.Answer(DialogResult.OK)
        Ui.Run(search, "MaintainBackupItem_Click", Nothing, EventArgs.Empty)
        ' Ordinal sort gives a fixed, culture-independent order: "EmpRpts.mdb", "GKTMSC1.MDB",
        ' "Trip.mdb".
        Assert.AreEqual(New String() {"EmpRpts.mdb", "GKTMSC1.MDB", "Trip.mdb"}, Directory.GetFiles(copies).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f, StringComparer.Ordinal).ToArray)

        Dim zips As String = Path.Combine(folder, "EmpReports")
        Ui.OnDialog(Of frmBackup)(Sub(d)
                                      ' The path is given with a trailing backslash; the zip is
                                      ' expected directly in EmpReports, named EmpMgmt plus the
                                      ' month, day and four-digit year and ".zip".
                                      Ui.Member(Of TextBox)(d, "txtPath").Text = zips & "\"
                                      Ui.Member(Of CheckBox)(d, "chkCompress").Checked = True
                                      Ui.Click(d, "cmdOK")
                                  End Sub)
        Ui.Answer(DialogResult.OK)
        Ui.Run(search, "MaintainBackupItem_Click", Nothing, EventArgs.Empty)
        Dim zip As String = Path.Combine(zips, "EmpMgmt" & Date.Now.ToString("MMddyyyy") & ".zip")
        Using archive As ZipArchive = ZipFile.OpenRead(zip)
            ' Entry names must be bare file names, with no folder part.
            Assert.AreEqual(New String() {"EmpRpts.mdb", "GKTMSC1.MDB", "Trip.mdb"}, archive.Entries.Select(Function(e) e.FullName).OrderBy(Function(f) f, StringComparer.Ordinal).ToArray)
        End Using
        Assert.AreEqual(New String() {"Backup Complete.", "Backup Complete."}, Ui.Messages.ToArray)
    End Sub

    ''' <summary>
    ''' The command line of the process running a program, waited for and then ended.
    ''' </summary>
    Private Shared Function Started(ByVal program As String) As String
        ' Polls up to 100 times 100 ms apart, about ten seconds, then returns Nothing.
        For tries As Integer = 1 To 100
            For Each p As Process In Process.GetProcesses()
                Dim line As String = ""
                Try
                    ' /proc/<id>/cmdline separates arguments with NUL characters, here turned into
                    ' spaces; a process that cannot be read is skipped with an empty line.
                    line = File.ReadAllText("/proc/" & p.Id & "/cmdline").Replace(ControlChars.NullChar, " ").Trim()
                Catch ex As IOException
                End Try
                ' Matches on the backslash-joined program path, the form the handlers use to start
                ' the programs.
                If line.Contains(Application.StartupPath & "\" & program) Then
                    ' The started program is killed so it does not outlive the test.
                    p.Kill()
                    ' Drops whatever precedes the program path, so "<launcher> <path>\Restore.exe
                    ' -auth ADMIN admin" becomes "<path>\Restore.exe -auth ADMIN admin".
                    Return line.Substring(line.IndexOf(Application.StartupPath))
                End If
            Next
            Threading.Thread.Sleep(100)
        Next
        Return Nothing
    End Function

    <Test>
    Public Sub RestoreAndCheckInStartTheSuitesProgramsFromTheProgramsFolder()
        ' Under the test runner the program's folder is the runner's; the stand-ins are put there
        ' for the test.
        Dim placed As New List(Of String)
        ' Copies only programs absent from the startup folder and records each one placed, so the
        ' Finally block removes just those and leaves files that were already there.
        For Each program As String In New String() {"Restore.exe", "CheckinManager.exe"}
            Dim target As String = Path.Combine(Application.StartupPath, program)
            If Not File.Exists(target) Then
                File.Copy(Path.Combine(TestDb.Root, "bin", program), target)
                placed.Add(target)
            End If
        Next
        Try
            Ui.Run(search, "MaintainRestoreItem_Click", Nothing, EventArgs.Empty)
            ' Restore gets "-auth" followed by the user and password given to the window's
            ' constructor.
            Assert.AreEqual(Application.StartupPath & "\Restore.exe -auth ADMIN admin", Started("Restore.exe"))
            Ui.Run(search, "CheckinItem_Click", Nothing, EventArgs.Empty)
            ' CheckinManager is started with no arguments.
            Assert.AreEqual(Application.StartupPath & "\CheckinManager.exe", Started("CheckinManager.exe"))
        Finally
            For Each target As String In placed
                File.Delete(target)
            Next
        End Try
    End Sub

    <Test>
    Public Sub RecalculateAbsenceHoursSetsConsumedHoursToTheTransactionsSums()
        AddEmployee(1)
        AddEmployee(2)
        TestDb.Exec("INSERT INTO EMPABSENCE (EMPNUM, ABSENCECD, MAXHRS, CONSUMEDHRS) VALUES (1, 'SICK', 40, 99)")
        TestDb.Exec("INSERT INTO EMPABSENCE (EMPNUM, ABSENCECD, MAXHRS, CONSUMEDHRS) VALUES (2, 'SICK', 40, 5)")
        TestDb.Exec("INSERT INTO EMPABSENCE_TRANS (EMPNUM, ABSENCECD, ABSENCEDATE, HRS) VALUES (1, 'SICK', #3/2/2024#, 4)")
        TestDb.Exec("INSERT INTO EMPABSENCE_TRANS (EMPNUM, ABSENCECD, ABSENCEDATE, HRS) VALUES (1, 'SICK', #3/9/2024#, 2.5)")
        Ui.Run(search, "MaintainRecalculateHours_Click", Nothing, EventArgs.Empty)
        Assert.AreEqual(6.5, Convert.ToDouble(TestDb.Scalar("SELECT CONSUMEDHRS FROM EMPABSENCE WHERE EMPNUM = 1")))
        Assert.AreEqual(0, Convert.ToDouble(TestDb.Scalar("SELECT CONSUMEDHRS FROM EMPABSENCE WHERE EMPNUM = 2")))
    End Sub

    <Test>
    Public Sub EmployeePurgeDeletesTheStatusesInactiveEmployeesExceptThoseStillReferenced()
        ' Status RETIRED with the Inactive option picks only employees 1 and 2; employee 3 is
        ' RETIRED but active and employee 4 inactive but ACTIVE.
        TestDb.Exec("INSERT INTO EMPSTATUS (EMPSTATUS, DESCRIPTION, ACTIVE) VALUES ('RETIRED', 'Retired', TRUE)")
        AddEmployee(1, "RETIRED", False)
        AddEmployee(2, "RETIRED", False)
        AddEmployee(3, "RETIRED", True)
        AddEmployee(4, "ACTIVE", False)
        ' Employee 1's note must go with the employee; employee 2's trip row must keep employee 2.
        TestDb.Exec("INSERT INTO EMPNOTES (EMPNUM, NOTEVALUE) VALUES (1, 'note')")
        TestDb.Exec("INSERT INTO TRIPEMPLOYEES (EMPNUM, VEHICLE) VALUES (2, 'BUS1')")
        Ui.OnDialog(Of frmPurgeEmployee)(Sub(d)
                                             Ui.Member(Of LookUpEdit)(d, "lueStatus").EditValue = "RETIRED"
                                             Ui.Member(Of RadioButton)(d, "rdbInactive").Checked = True
                                             Ui.Click(d, "cmdPurge")
                                         End Sub)
        ' Answers in order: Yes to the confirmation, OK to the TRIPEMPLOYEES message, OK to the
        ' summary that some employees could not be deleted.
        Ui.Answer(DialogResult.Yes)
        Ui.Answer(DialogResult.OK)
        Ui.Answer(DialogResult.OK)
        Ui.Run(search, "MaintainEmployeePurge_Click", Nothing, EventArgs.Empty)

        Assert.That(Ui.Messages(0), Does.Contain("purge all Inactive retired Employees"))
        Assert.AreEqual("Employee Record Found in TRIPEMPLOYEES." & vbCrLf, Ui.Messages(1))
        Assert.That(Ui.Messages(2), Does.StartWith("Sorry, some of the employees selected were unable to be deleted"))
        ' Only employee 1 is gone; 2 is referenced, and 3 and 4 never matched.
        Assert.AreEqual(New String() {"2", "3", "4"}, TestDb.Column(OleGeneric.GetDataReader("SELECT EMPNUM FROM EMPLOYEE ORDER BY EMPNUM")).ToArray)
        Assert.AreEqual(0, Count("SELECT COUNT(*) FROM EMPNOTES"))
        Assert.AreEqual(0, Ui.Pending)
    End Sub

    <Test>
    Public Sub TransactionPurgeDeletesEachKindOfRecordOfTheSelectedEmployeesOnly()
        ' Each employee gets one row in every purgeable table, with the accident number equal to
        ' the employee number and one contributor per accident.
        For id As Integer = 1 To 3
            AddEmployee(id)
            TestDb.Exec("INSERT INTO EMPNOTES (EMPNUM, NOTEVALUE) VALUES (" & id & ", 'note')")
            TestDb.Exec("INSERT INTO EMPTRANSACTIONS (EMPNUM, CATEGORY, TYPE, DUEDT) VALUES (" & id & ", 'LicenseCert', 'LICENSE', #3/1/2030#)")
            TestDb.Exec("INSERT INTO EMPTRAIN_TRANS (EMPNUM, TRAININGDT, HRS) VALUES (" & id & ", #3/1/2024#, 2)")
            TestDb.Exec("INSERT INTO EMPABSENCE (EMPNUM, ABSENCECD, MAXHRS, CONSUMEDHRS) VALUES (" & id & ", 'SICK', 40, 4)")
            TestDb.Exec("INSERT INTO EMPABSENCE_TRANS (EMPNUM, ABSENCECD, ABSENCEDATE, HRS) VALUES (" & id & ", 'SICK', #3/2/2024#, 4)")
            TestDb.Exec("INSERT INTO ACCIDENTS (INT_ACCIDENTNUM, ACCIDENTNUM, EMPNUM, ACCIDENTDT) VALUES (" & id & ", '" & id & "', " & id & ", #3/3/2024#)")
            TestDb.Exec("INSERT INTO ACCIDENT_CONTRIBUTORS (INT_ACCIDENTNUM, CONTRIBUTOR) VALUES (" & id & ", 'ICE')")
        Next
        ' Listed in the same order as the purge kinds below, so each count string drops one more
        ' table to 0. EMPABSENCE, the allowance, is left out: it is kept and only its consumed
        ' hours change.
        Dim tables As String() = {"EMPNOTES", "EMPTRANSACTIONS", "EMPTRAIN_TRANS", "EMPABSENCE_TRANS", "ACCIDENTS"}
        Dim left As New List(Of String)
        Ui.OnDialog(Of frmPurge)(
            Sub(d)
                ' Column 3 of lstAvailEmps holds the employee number matched by Select1.
                Dim employees As EmployeeAssignControl = Ui.Member(Of EmployeeAssignControl)(d, "EmployeeAssignControl")
                Select1(employees, "lstAvailEmps", 3, "1")
                Ui.Click(employees, "cmdAddEmp")
                ' Employee 1, one kind at a time, each leaving the others.
                For Each kind As String In New String() {"Notes", "Reminders", "Training", "Absences", "Accidents"}
                    Ui.Member(Of LookUpEdit)(d, "lueType").EditValue = kind
                    ' One OK per purge, for its "1 Records Purged Successfully." message.
                    Ui.Answer(DialogResult.OK)
                    Ui.Click(d, "cmdPurge")
                    ' Records the counts left for employee 1 after each kind, e.g.
                    ' "Notes:0,1,1,1,1" after the first.
                    left.Add(kind & ":" & String.Join(",", tables.Select(Function(t) Count("SELECT COUNT(*) FROM " & t & " WHERE EMPNUM = 1"))))
                Next
                ' Employee 2, everything at once.
                Ui.Click(employees, "cmdRemoveAll")
                Select1(employees, "lstAvailEmps", 3, "2")
                Ui.Click(employees, "cmdAddEmp")
                Ui.Member(Of LookUpEdit)(d, "lueType").EditValue = "ALL"
                Ui.Answer(DialogResult.OK)
                Ui.Click(d, "cmdPurge")
                Ui.Click(d, "cmdCancel")
            End Sub)
        Ui.Run(search, "MaintainTransactionPurge_Click", Nothing, EventArgs.Empty)

        Assert.AreEqual(New String() {"Notes:0,1,1,1,1", "Reminders:0,0,1,1,1", "Training:0,0,0,1,1", "Absences:0,0,0,0,1", "Accidents:0,0,0,0,0"}, left.ToArray)
        For Each t As String In tables
            Assert.AreEqual(0, Count("SELECT COUNT(*) FROM " & t & " WHERE EMPNUM = 2"), t)
            Assert.AreEqual(1, Count("SELECT COUNT(*) FROM " & t & " WHERE EMPNUM = 3"), t)
        Next
        ' Only accident 3's contributor is left, so purging an accident also removes its
        ' contributors.
        Assert.AreEqual("3", TestDb.Column(OleGeneric.GetDataReader("SELECT INT_ACCIDENTNUM FROM ACCIDENT_CONTRIBUTORS"))(0))
        ' Purged absences come off the consumed hours.
        Assert.AreEqual(New String() {"0", "0", "4"}, TestDb.Column(OleGeneric.GetDataReader("SELECT CONSUMEDHRS FROM EMPABSENCE ORDER BY EMPNUM")).ToArray)
        Assert.AreEqual(New String() {"1 Records Purged Successfully.", "1 Records Purged Successfully.", "1 Records Purged Successfully.", "1 Records Purged Successfully.", "1 Records Purged Successfully.", "5 Records Purged Successfully."}, Ui.Messages.ToArray)
        Assert.AreEqual(0, Ui.Pending)
    End Sub

    ''' <summary>The map stand-in's window for one search: its caption and its list's rows.</summary>
    Private Shared Function MapShown(ByVal caption As String) As List(Of String)
        ' Finds the window by its caption and lists its first control's rows as text, SubItems(1)
        ' and SubItems(3); closing it keeps the next search from finding it again, and returning
        ' at once ends the loop over OpenForms after the close.
        For Each open As Form In Application.OpenForms
            If open.Text = caption Then
                Dim values As New List(Of String)
                For Each item As ListViewItem In CType(open.Controls(0), ListView).Items
                    values.Add(item.Text & "|" & item.SubItems(1).Text & "|" & item.SubItems(3).Text)
                Next
                open.Close()
                Return values
            End If
        Next
        Return Nothing
    End Function

    <Test>
    Public Sub ShowOnMapLinksTheSearchedEmployeesAndAccidents()
        ' Only employee 1 gets a full address; accident 7 has just ADDR1, and 8 and 9 have no
        ' address.
        AddEmployee(1)
        AddEmployee(2)
        TestDb.Exec("UPDATE EMPLOYEE SET ADDR1 = '1 Main St', CITY = 'Media', STATE = 'PA', ZIP = '19063' WHERE EMPNUM = 1")
        TestDb.Exec("INSERT INTO ACCIDENTS (INT_ACCIDENTNUM, ACCIDENTNUM, EMPNUM, ACCIDENTDT, ADDR1) VALUES (7, '7', 2, #3/3/2024#, '5 Oak Ave')")
        TestDb.Exec("INSERT INTO ACCIDENTS (INT_ACCIDENTNUM, ACCIDENTNUM, EMPNUM, ACCIDENTDT) VALUES (8, '8', 2, #3/4/2024#)")
        TestDb.Exec("INSERT INTO ACCIDENTS (INT_ACCIDENTNUM, ACCIDENTNUM, EMPNUM, ACCIDENTDT) VALUES (9, '9', 1, #3/5/2024#)")

        Ui.Run(search, "cmdEmployeeShowMap_Click", Nothing, EventArgs.Empty)
        ' Only employees with a whole address are linked.
        Assert.AreEqual(New String() {"Selected Employees|1|Yes"}, MapShown("1 of 1 Records Found.").ToArray)
        Ui.Run(search, "cmdAccidentsShowMap_Click", Nothing, EventArgs.Empty)
        ' All three accidents are listed, only accident 7 marked Yes; rows are sorted because
        ' their order is not fixed.
        Assert.AreEqual(New String() {"Accidents|7|Yes", "Accidents|8|No", "Accidents|9|No"}, MapShown("1 of 3 Records Found.").OrderBy(Function(r) r).ToArray)
        ' The Accidents tab's criteria choose the accidents shown.
        Ui.Member(Of DateEdit)(search, "dteAccidentEnd").EditValue = New Date(2024, 3, 3)
        Ui.Run(search, "cmdAccidentsShowMap_Click", Nothing, EventArgs.Empty)
        Assert.AreEqual(New String() {"Accidents|7|Yes"}, MapShown("1 of 1 Records Found.").ToArray)
        ' No message box appears in any of the three searches.
        Assert.AreEqual(0, Ui.Messages.Count)
    End Sub

    <Test>
    Public Sub HelpAboutOpensAndCloses()
        Dim version As String = Nothing
        Ui.OnDialog(Of frmAbout)(Sub(d)
                                     ' The label is read before cmdOK closes the dialog; it must
                                     ' read "Version " plus Application.ProductVersion.
                                     version = Ui.Member(Of Label)(d, "lblVersion").Text
                                     Ui.Click(d, "cmdOK")
                                 End Sub)
        Ui.Run(search, "HelpAboutItem_Click", Nothing, EventArgs.Empty)
        Assert.AreEqual("Version " & Application.ProductVersion, version)
        Assert.AreEqual(0, Ui.Pending)
    End Sub

End Class
