Imports System.Globalization
Imports DevExpress.XtraEditors
Imports Gecko.EmployeeManager.UI.EmployeeManager

''' <summary>
''' Reminders and training: the main window's tabs (search, delete, group reminder, group
''' training) and the employee's own tabs, driven as a user would.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class ReminderTrainingTests

    <SetUp>
    Public Sub MakeDatabases()
        TestDb.Create()
        Ui.Reset()
        ' The program reads and writes dates the US way (its search criteria skip "1/1/0001").
        Threading.Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
        Exec("INSERT INTO EMPLOYEE (EMPNUM, EMPNUM_DISTRICT, LASTNAME, FIRSTNAME, EMPTYPE, ACTIVE, BIRTHDAY, CERTDATE, LICEXPDATE) VALUES (1, '100', 'Smith', 'Anna', 'DRV', TRUE, #4/9/1980#, #3/1/2015#, #10/31/2030#)")
        Exec("INSERT INTO EMPLOYEE (EMPNUM, EMPNUM_DISTRICT, LASTNAME, FIRSTNAME, EMPTYPE, ACTIVE, BIRTHDAY, CERTDATE, LICEXPDATE) VALUES (2, '101', 'Jones', 'Bob', 'DRV', TRUE, #12/2/1975#, #6/15/2018#, #5/1/2029#)")
        Exec("INSERT INTO REMINDER (CATEGORY, TYPE, DESCRIPTION, WARNING_PD, ACTIVE, RQDHR, AUTOSCHEDULE, NEXTTRANTYPE, DUE_EVERY, NEXTTRANDTBASEDON) VALUES ('TRAINING', 'CPR', 'CPR class', 10, TRUE, 8, 'Y', 'CPR', 365, 'COMPLETEDT')")
    End Sub

    ''' <summary>A date n days from today as a Jet literal.</summary>
    Private Shared Function Day(ByVal n As Integer) As String
        Return "#" & Date.Today.AddDays(n).ToString("M/d/yyyy", CultureInfo.InvariantCulture) & "#"
    End Function

    Private Shared Sub Exec(ByVal sql As String)
        TestDb.Exec(sql)
    End Sub

    Private Shared Function Count(ByVal sql As String) As Integer
        Return Convert.ToInt32(TestDb.Scalar(sql))
    End Function

    ''' <summary>One column of every row of a list view.</summary>
    Private Shared Function Col(ByVal owner As Form, ByVal list As String, ByVal column As Integer) As String()
        Dim values As New List(Of String)
        For Each item As ListViewItem In Ui.Member(Of ListView)(owner, list).Items
            values.Add(item.SubItems(column).Text)
        Next
        Return values.ToArray
    End Function

    Private Shared Sub SelectRows(ByVal owner As Form, ByVal list As String, ByVal column As Integer, ParamArray values As String())
        For Each item As ListViewItem In Ui.Member(Of ListView)(owner, list).Items
            item.Selected = Array.IndexOf(values, item.SubItems(column).Text) >= 0
        Next
    End Sub

    Private Shared Function MainWindow(ByVal tab As Integer) As frmEmployeeSearch
        Dim main As New frmEmployeeSearch("ADMIN", "admin")
        main.Show()
        Ui.Member(Of TabControl)(main, "tabMain").SelectedIndex = tab
        Return main
    End Function

    <Test>
    Public Sub RemindersAreFoundByCategoryTypeAndDueStateSortedAndDeleted()
        Exec("INSERT INTO EMPTRANSACTIONS (ID, EMPNUM, CATEGORY, TYPE, DUEDT, COMPLETED) VALUES (1, 1, 'LicenseCert', 'LICENSE', " & Day(20) & ", FALSE)")
        Exec("INSERT INTO EMPTRANSACTIONS (ID, EMPNUM, CATEGORY, TYPE, DUEDT, COMPLETED) VALUES (2, 2, 'TRAINING', 'CPR', " & Day(21) & ", FALSE)")
        Exec("INSERT INTO EMPTRANSACTIONS (ID, EMPNUM, CATEGORY, TYPE, DUEDT, COMPLETED) VALUES (3, 1, 'TRAINING', 'CPR', " & Day(-5) & ", FALSE)")
        Exec("INSERT INTO EMPTRANSACTIONS (ID, EMPNUM, CATEGORY, TYPE, DUEDT, COMPLETED, COMPLETEDT) VALUES (4, 2, 'LicenseCert', 'LICENSE', " & Day(-100) & ", TRUE, " & Day(-90) & ")")
        Dim main As frmEmployeeSearch = MainWindow(1)
        ' The window opens on the Warning search, earliest due first.
        Assert.AreEqual(New String() {"3", "1"}, Col(main, "lstTransactions", 10))

        Ui.Member(Of LookUpEdit)(main, "lueCategory").EditValue = "TRAINING"
        Ui.Member(Of RadioButton)(main, "radPending").Checked = True
        Ui.Click(main, "cmdSearch")
        Assert.AreEqual(New String() {"3", "2"}, Col(main, "lstTransactions", 10))
        Ui.Member(Of LookUpEdit)(main, "lueCategory").EditValue = Nothing
        Ui.Member(Of RadioButton)(main, "radOverdue").Checked = True
        Ui.Click(main, "cmdSearch")
        Assert.AreEqual(New String() {"3"}, Col(main, "lstTransactions", 10))
        Ui.Member(Of NumericUpDown)(main, "nudDueWithin").Value = 20
        Ui.Click(main, "cmdSearch")
        Assert.AreEqual(New String() {"1"}, Col(main, "lstTransactions", 10))
        Ui.Member(Of DateEdit)(main, "dteDueStart").EditValue = Date.Today.AddDays(-200)
        Ui.Member(Of DateEdit)(main, "dteDueEnd").EditValue = Date.Today
        Ui.Click(main, "cmdSearch")
        Assert.AreEqual(New String() {"4", "3"}, Col(main, "lstTransactions", 10))
        Ui.Member(Of LookUpEdit)(main, "lueType").EditValue = "LICENSE"
        Ui.Member(Of RadioButton)(main, "radAll").Checked = True
        Ui.Member(Of ComboBox)(main, "cmbReminderSortOrder1").SelectedIndex = 1
        Ui.Click(main, "cmdSearch")
        Assert.AreEqual(New String() {"1", "4"}, Col(main, "lstTransactions", 10))

        ' Delete with nothing selected only says so; then the chosen reminder goes.
        SelectRows(main, "lstTransactions", 10)
        Ui.Answer(DialogResult.OK)
        Ui.Click(main, "cmdDeleteReminders")
        Assert.AreEqual(1, Ui.Messages.Count)
        SelectRows(main, "lstTransactions", 10, "4")
        Ui.Answer(DialogResult.Yes)
        Ui.Click(main, "cmdDeleteReminders")
        Assert.AreEqual(New String() {"1"}, Col(main, "lstTransactions", 10))
        Assert.AreEqual(3, Count("SELECT COUNT(*) FROM EMPTRANSACTIONS"))
        Assert.AreEqual(0, Ui.Pending)
        main.Close()
    End Sub

End Class
