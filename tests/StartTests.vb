Imports System.Linq
Imports Microsoft.Win32
Imports DevExpress.XtraEditors
Imports Gecko.EmployeeManager.UI.EmployeeManager

''' <summary>
''' The start (Sub Main: the attach dialog or the main window signed in from -auth) and the
''' employee search of the main window.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class StartTests

    ''' <summary>
    ''' Runs before every test, so each one starts on freshly built demo databases whose paths are
    ''' in the registry, with no queued dialog answers, no recorded message texts and no forms left
    ''' open from an earlier test.
    ''' </summary>
    <SetUp>
    Public Sub MakeDatabases()
        TestDb.Create()
        ' Reset comes after Create so that the watcher timer and the form clean-up never run
        ' against a half-built database folder.
        Ui.Reset()
    End Sub

    ''' <summary>Runs Sub Main; once its window of type T shows, inspect looks at it, then it is closed.</summary>
    Private Shared Sub RunMain(Of T As Form)(ByVal args As String(), ByVal inspect As Action(Of T))
        ' The Tick handler only runs while a message loop is pumping, so it fires from inside
        ' Program.Main below. It polls every 50 ms for the window of type T.
        Dim timer As New Timer With {.Interval = 50}
        Dim seen As Boolean = False
        AddHandler timer.Tick, Sub()
                                   Dim window As T = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                                   ' A window can already be in OpenForms before it is shown, so
                                   ' the test waits until it is visible, and only then inspects
                                   ' it.
                                   If window Is Nothing OrElse Not window.Visible Then Return
                                   ' Stopping before inspect runs keeps a later tick from
                                   ' inspecting the same window again while inspect pumps modal
                                   ' loops of its own.
                                   timer.Stop()
                                   seen = True
                                   Try
                                       inspect(window)
                                   Finally
                                       ' Closing in Finally lets Program.Main return even when an
                                       ' assertion in inspect throws, so a failing check ends the
                                       ' test instead of leaving it waiting.
                                       window.Close()
                                   End Try
                               End Sub
        timer.Start()
        ' Blocks until Main's window is closed, either by the Tick handler or by inspect.
        Program.Main(args)
        timer.Dispose()
        ' seen stays False when Main returned without a visible T ever appearing, for example when
        ' it opened a different window.
        Assert.IsTrue(seen, GetType(T).Name & " did not open")
    End Sub

    ''' <summary>
    ''' Returns the text in the given subitem column of each row, in display order, so comparisons
    ''' against it also check the sort order.
    ''' </summary>
    Private Shared Function Ids(ByVal list As ListView, ByVal column As Integer) As String()
        Return list.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(column).Text).ToArray()
    End Function

    <Test>
    Public Sub StartOpensTheMainWindowWithTheSignedInUsersPermissions()
        ' Signs in with the right password; the next run uses the same user with a wrong one.
        RunMain(Of frmEmployeeSearch)({"-auth", "ADMIN", "admin"},
            Sub(main)
                ' The default reminder search (Warning) lists the seeded overdue licence reminder.
                Assert.AreEqual("remindersTab", Ui.Member(Of TabControl)(main, "tabMain").SelectedTab.Name)
                Dim reminders As ListView = Ui.Member(Of ListView)(main, "lstTransactions")
                Assert.AreEqual(1, reminders.Items.Count)
                ' Subitem 9 of the reminder list holds the employee number; 101 owns the seeded
                ' reminder.
                Assert.AreEqual("101", reminders.Items(0).SubItems(9).Text)
                Assert.AreEqual(1, Ui.Member(Of ListBox)(main, "lstEmpType").Items.Count)
                ' The status lookup is filled from the database, so a row keyed ACTIVE shows it
                ' was loaded.
                Assert.IsNotNull(Ui.Member(Of LookUpEdit)(main, "lueStatus").Properties.GetDataSourceRowByKeyValue("ACTIVE"))
                For Each name As String In {"cmdNew", "cmdEdit", "cmdDelete", "cmdGroupReminder", "cmdDeleteReminders", "cmdSearch"}
                    Assert.IsTrue(Ui.Member(Of Control)(main, name).Enabled, name)
                Next
                Assert.IsTrue(Ui.Member(Of MenuItem)(main, "SecurityItem").Enabled)
            End Sub)

        ' A failed sign-in still opens the main window, but every one of these six buttons and the
        ' Security menu are disabled.
        RunMain(Of frmEmployeeSearch)({"-auth", "ADMIN", "wrong"},
            Sub(main)
                For Each name As String In {"cmdNew", "cmdEdit", "cmdDelete", "cmdGroupReminder", "cmdDeleteReminders", "cmdSearch"}
                    Assert.IsFalse(Ui.Member(Of Control)(main, name).Enabled, name)
                Next
                Assert.IsFalse(Ui.Member(Of MenuItem)(main, "SecurityItem").Enabled)
            End Sub)
    End Sub

    <Test>
    Public Sub WithoutRegisteredDatabasesTheAttachDialogOpensAndRefusesAnIncompleteFolder()
        ' Removing the EmpManager value leaves Main with no registered database, so it shows the
        ' attach dialog instead of the main window.
        Registry.LocalMachine.CreateSubKey(Gecko.DAL.RegKeys.EMP).DeleteValue("EmpManager")
        ' A unique folder holding only an empty Trip.mdb, so the other three database and report
        ' paths the dialog derives are missing.
        Dim folder As String = Path.Combine(Path.GetTempPath(), "tom-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(folder)
        File.WriteAllText(Path.Combine(folder, "Trip.mdb"), "")
        RunMain(Of frmAttachDatabase)(New String() {},
            Sub(attach)
                ' Queued before the click, because the refusal message box is modal and the Ui
                ' watcher hands it the next queued answer.
                Ui.Answer(DialogResult.OK)
                Ui.Member(Of TextBox)(attach, "txtEmpManagerPath").Text = Path.Combine(folder, "Trip.mdb")
                Ui.Click(attach, "cmdAttach")
                ' The dialog is still open after the attach was refused.
                Assert.IsTrue(attach.Visible)
                ' Closing the dialog lets Program.Main return.
                Ui.Click(attach, "cmdExit")
            End Sub)
        ' Single requires exactly one message box during the run; it names each invalid path, one
        ' per line, with a line break after every one of them.
        Assert.AreEqual("Employee Reports Database Path is Invalid." & vbCrLf & "Reports Directory Path is Invalid." & vbCrLf & "Security Database Path is Invalid." & vbCrLf, Ui.Messages.Single())
        ' The refused attach did not register the chosen path.
        Assert.IsNull(Registry.LocalMachine.CreateSubKey(Gecko.DAL.RegKeys.EMP).GetValue("EmpManager"))
    End Sub

    <Test>
    Public Sub EmployeeSearchFiltersSortsCountsAndResets()
        ' Arranges a caption for the first user field, a second active status, USER1 values, and a
        ' fourth active employee, 104 Miller Ann, hired in 2020.
        TestDb.Exec("UPDATE DISTRICT SET USERCAPT1 = 'Shirt'")
        TestDb.Exec("INSERT INTO EMPSTATUS (EMPSTATUS, DESCRIPTION, ACTIVE) VALUES ('LEAVE', 'On leave', TRUE)")
        TestDb.Exec("UPDATE EMPLOYEE SET USER1 = 'L'")
        TestDb.Exec("UPDATE EMPLOYEE SET USER1 = 'M', EMPSTATUS = 'LEAVE' WHERE EMPNUM = 103")
        TestDb.Exec("INSERT INTO EMPLOYEE (EMPNUM, EMPNUM_DISTRICT, LASTNAME, FIRSTNAME, HIREDATE, EMPTYPE, EMPSTATUS, ACTIVE, USER1) VALUES (104, '1004', 'Miller', 'Ann', #3/1/2020#, 'DRV', 'ACTIVE', TRUE, 'L')")
        ' Built directly with user and password, skipping Sub Main.
        Dim main As New frmEmployeeSearch("ADMIN", "admin")
        main.Show()
        ' Tab 0 holds the employee search.
        Ui.Member(Of TabControl)(main, "tabMain").SelectedIndex = 0
        Dim list As ListView = Ui.Member(Of ListView)(main, "lstEmployee")

        ' All active employees, by last name then first name (the defaults).
        Ui.Click(main, "cmdSearch")
        ' Sorted by last name and then first name, Miller (104) falls between 101 and 102.
        Assert.AreEqual({"101", "104", "102", "103"}, Ids(list, 8))
        Assert.AreEqual("4 Record(s) Found", Ui.Member(Of Label)(main, "lblRecordsFound").Text)

        ' Name, hire dates and employee type, first name descending.
        Ui.Member(Of TextBox)(main, "txtLastName").Text = "Mil"
        ' The hire-date range keeps employees hired from 2009 through 2020, both ends included.
        Ui.Member(Of DateEdit)(main, "dteHireStart").EditValue = New Date(2009, 1, 1)
        Ui.Member(Of DateEdit)(main, "dteHireEnd").EditValue = New Date(2020, 12, 31)
        ' Sort index 2 with order index 1 is first name, descending.
        Ui.Member(Of ComboBox)(main, "cmbEmployeeSort1").SelectedIndex = 2
        Ui.Member(Of ComboBox)(main, "cmbEmployeeSortOrder1").SelectedIndex = 1
        Ui.Click(main, "cmdSearch")
        ' Only 102 and 104 match "Mil" within the dates; 102 comes first because Ann (104) sorts
        ' last when descending.
        Assert.AreEqual({"102", "104"}, Ids(list, 8))
        ' The one employee type in the list is selected; both rows still match, so both have that
        ' type.
        Ui.Member(Of ListBox)(main, "lstEmpType").SelectedIndex = 0
        Ui.Click(main, "cmdSearch")
        Assert.AreEqual({"102", "104"}, Ids(list, 8))

        ' Status and a user-defined field.
        Ui.Click(main, "cmdReset")
        ' Reset clears the criteria, puts the first sort back to index 1 and empties the result
        ' list.
        Assert.AreEqual("", Ui.Member(Of TextBox)(main, "txtLastName").Text)
        Assert.IsNull(Ui.Member(Of DateEdit)(main, "dteHireStart").EditValue)
        Assert.AreEqual(1, Ui.Member(Of ComboBox)(main, "cmbEmployeeSort1").SelectedIndex)
        Assert.AreEqual(0, list.Items.Count)
        ' Only 103 has the LEAVE status and a USER1 value of M.
        Ui.Member(Of LookUpEdit)(main, "lueStatus").EditValue = "LEAVE"
        Ui.Member(Of LookUpEdit)(main, "lueUser1").EditValue = "M"
        Ui.Click(main, "cmdSearch")
        Assert.AreEqual({"103"}, Ids(list, 8))
        Assert.AreEqual("1 Record(s) Found", Ui.Member(Of Label)(main, "lblRecordsFound").Text)
        main.Close()
    End Sub

End Class
