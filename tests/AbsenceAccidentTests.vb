Imports System.Globalization
Imports DevExpress.XtraEditors
Imports Gecko.EmployeeManager.UI.EmployeeManager

''' <summary>
''' Absences and accidents: the main window's tabs (search, delete, Update Absence Hours) and the
''' employee's own tabs, driven as a user would.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class AbsenceAccidentTests

    <SetUp>
    Public Sub MakeDatabases()
        TestDb.Create()
        Ui.Reset()
        ' The program reads and writes dates the US way (its search criteria skip "1/1/0001").
        Threading.Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
        TestDb.Exec("INSERT INTO EMPLOYEE (EMPNUM, EMPNUM_DISTRICT, LASTNAME, FIRSTNAME, EMPTYPE, ACTIVE, VEHICLE) VALUES (1, '100', 'Smith', 'Anna', 'DRV', TRUE, 'BUS7')")
        TestDb.Exec("INSERT INTO EMPLOYEE (EMPNUM, EMPNUM_DISTRICT, LASTNAME, FIRSTNAME, EMPTYPE, ACTIVE) VALUES (2, '101', 'Jones', 'Bob', 'DRV', TRUE)")
        TestDb.Exec("INSERT INTO ABSENCE (ABSENCECD, DESCRIPTION, ACTIVE, MAXHRS) VALUES ('VAC', 'Vacation', TRUE, 80)")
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

    ''' <summary>The employee's record as Edit on the main window opens it, with the signed-in user's permissions, on one tab.</summary>
    Private Shared Function Employee(ByVal empnum As Integer, ByVal tab As String) As frmEmployeeDetails
        Dim main As New frmEmployeeSearch("ADMIN", "admin")
        main.Show()
        Dim details As New frmEmployeeDetails(empnum, Ui.Member(Of ArrayList)(main, "permissions"))
        details.Show()
        Ui.Member(Of TabControl)(details, "tabControl").SelectedTab = Ui.Member(Of TabPage)(details, tab)
        Return details
    End Function

    <Test>
    Public Sub AbsencesAreFoundByCodeDatesWeekdaysAndOveruseAndDeletedWithRecalculation()
        TestDb.Exec("INSERT INTO EMPABSENCE (EMPNUM, ABSENCECD, MAXHRS, CONSUMEDHRS) VALUES (1, 'SICK', 40, 12)")
        TestDb.Exec("INSERT INTO EMPABSENCE (EMPNUM, ABSENCECD, MAXHRS, CONSUMEDHRS) VALUES (2, 'SICK', 8, 12)")
        TestDb.Exec("INSERT INTO EMPABSENCE (EMPNUM, ABSENCECD, MAXHRS, CONSUMEDHRS) VALUES (1, 'VAC', 80, 8)")
        TestDb.Exec("INSERT INTO EMPABSENCE_TRANS (EMPABSENCE_TRANSID, EMPNUM, ABSENCECD, ABSENCEDATE, HRS) VALUES (1, 1, 'SICK', #1/5/2026#, 8)")
        TestDb.Exec("INSERT INTO EMPABSENCE_TRANS (EMPABSENCE_TRANSID, EMPNUM, ABSENCECD, ABSENCEDATE, HRS) VALUES (2, 1, 'SICK', #1/7/2026#, 4)")
        TestDb.Exec("INSERT INTO EMPABSENCE_TRANS (EMPABSENCE_TRANSID, EMPNUM, ABSENCECD, ABSENCEDATE, HRS) VALUES (3, 2, 'SICK', #1/9/2026#, 12)")
        TestDb.Exec("INSERT INTO EMPABSENCE_TRANS (EMPABSENCE_TRANSID, EMPNUM, ABSENCECD, ABSENCEDATE, HRS) VALUES (4, 1, 'VAC', #2/2/2026#, 8)")
        Dim main As frmEmployeeSearch = MainWindow(3)
        Ui.Member(Of LookUpEdit)(main, "lueAbsenceCodes").EditValue = "SICK"
        Ui.Click(main, "cmdSearch")
        Assert.AreEqual(New String() {"3", "1", "2"}, Col(main, "lstAbsences", 9))
        Assert.AreEqual(New String() {"Friday", "Monday", "Wednesday"}, Col(main, "lstAbsences", 4))
        Ui.Member(Of LookUpEdit)(main, "lueAbsenceCodes").EditValue = Nothing
        Ui.Member(Of DateEdit)(main, "dteAbsenceStart").EditValue = New Date(2026, 1, 6)
        Ui.Member(Of DateEdit)(main, "dteAbsenceEnd").EditValue = New Date(2026, 2, 28)
        Ui.Click(main, "cmdSearch")
        Assert.AreEqual(New String() {"3", "2", "4"}, Col(main, "lstAbsences", 9))
        Ui.Member(Of DateEdit)(main, "dteAbsenceStart").EditValue = Nothing
        Ui.Member(Of DateEdit)(main, "dteAbsenceEnd").EditValue = Nothing
        Dim days As ListBox = Ui.Member(Of ListBox)(main, "lstDayOfWeek")
        days.SetSelected(0, True)
        Ui.Click(main, "cmdSearch")
        Assert.AreEqual(New String() {"1", "4"}, Col(main, "lstAbsences", 9))
        days.ClearSelected()
        Ui.Member(Of CheckBox)(main, "chkHrsUsedGTMxHrs").Checked = True
        Ui.Click(main, "cmdSearch")
        Assert.AreEqual(New String() {"3"}, Col(main, "lstAbsences", 9))

        ' Nothing selected only says so; a deletion may recalculate the hours used from what is left.
        Ui.Member(Of CheckBox)(main, "chkHrsUsedGTMxHrs").Checked = False
        Ui.Click(main, "cmdSearch")
        SelectRows(main, "lstAbsences", 9)
        Ui.Answer(DialogResult.OK)
        Ui.Click(main, "cmdDeleteAbsences")
        SelectRows(main, "lstAbsences", 9, "2")
        Ui.Answer(DialogResult.Yes)
        Ui.Answer(DialogResult.Yes)
        Ui.Click(main, "cmdDeleteAbsences")
        Assert.AreEqual(New String() {"3", "1", "4"}, Col(main, "lstAbsences", 9))
        Assert.AreEqual(New String() {"12", "8", "8"}, Col(main, "lstAbsences", 6))
        Assert.AreEqual(3, Ui.Messages.Count)
        Assert.AreEqual(0, Ui.Pending)
    End Sub

    <Test>
    Public Sub AnEmployeesAbsencesMoveTheConsumedAndRemainingHoursAndTheAllowanceChanges()
        Dim details As frmEmployeeDetails = Employee(1, "tabAbsences")
        Ui.Member(Of LookUpEdit)(details, "lueABSENCECD").EditValue = "SICK"
        ' An absence without a date is refused and the dialog stays open for the correction.
        Ui.OnDialog(Of frmEmpAbsenceTrans)(Sub(d)
                                               Ui.Member(Of LookUpEdit)(d, "lueABSENCECD").EditValue = "SICK"
                                               Ui.Answer(DialogResult.OK)
                                               Ui.Click(d, "cmdOK")
                                               Ui.Member(Of DateEdit)(d, "dtpABSENCEDT").EditValue = New Date(2026, 1, 5)
                                               Ui.Member(Of NumericUpDown)(d, "nudHours").Value = 8
                                               Ui.Click(d, "cmdOK")
                                           End Sub)
        Ui.Click(details, "cmdAddAbsenceTrans")
        Ui.OnDialog(Of frmEmpAbsenceTrans)(Sub(d)
                                               Ui.Member(Of LookUpEdit)(d, "lueABSENCECD").EditValue = "SICK"
                                               Ui.Member(Of DateEdit)(d, "dtpABSENCEDT").EditValue = New Date(2026, 1, 6)
                                               Ui.Member(Of NumericUpDown)(d, "nudHours").Value = 4
                                               Ui.Click(d, "cmdOK")
                                           End Sub)
        Ui.Click(details, "cmdAddAbsenceTrans")
        Assert.That(Ui.Messages(0), Does.Contain("Date Cannot Be Blank."))
        Assert.AreEqual(New String() {"40", "12", "28"}, Hours(details))

        SelectRows(details, "lstAbsences", 2, "8")
        Ui.OnDialog(Of frmEmpAbsenceTrans)(Sub(d)
                                               Ui.Member(Of NumericUpDown)(d, "nudHours").Value = 6
                                               Ui.Click(d, "cmdOK")
                                           End Sub)
        Ui.Click(details, "cmdEditAbsenceTrans")
        Assert.AreEqual(New String() {"6", "4"}, Col(details, "lstAbsences", 2))
        Assert.AreEqual(New String() {"40", "10", "30"}, Hours(details))

        SelectRows(details, "lstAbsences", 2, "4")
        Ui.Answer(DialogResult.Yes)
        Ui.Click(details, "cmdDelAbsenceTrans")
        Assert.AreEqual(New String() {"6"}, Col(details, "lstAbsences", 2))
        Assert.AreEqual(New String() {"40", "6", "34"}, Hours(details))

        Ui.OnDialog(Of frmEmpAbsence)(Sub(d)
                                          Ui.Member(Of TextBox)(d, "txtMax").Text = "48"
                                          Ui.Click(d, "cmdOK")
                                      End Sub)
        Ui.Click(details, "cmdEMPABSENCE")
        Assert.AreEqual(New String() {"48", "6", "42"}, Hours(details))
        Assert.AreEqual(6, Convert.ToDouble(TestDb.Scalar("SELECT CONSUMEDHRS FROM EMPABSENCE WHERE EMPNUM = 1 AND ABSENCECD = 'SICK'")))
        Assert.AreEqual(0, Ui.Pending)
    End Sub

    ''' <summary>Maximum, consumed and remaining hours as the absences tab shows them.</summary>
    Private Shared Function Hours(ByVal details As frmEmployeeDetails) As String()
        Return New String() {Ui.Member(Of Label)(details, "lblMaxHrs").Text, Ui.Member(Of Label)(details, "lblConsumed").Text, Ui.Member(Of Label)(details, "lblRemaining").Text}
    End Function

    <Test>
    Public Sub UpdateAbsenceHoursSetsOrAddsTheMaximumForTheChosenEmployees()
        TestDb.Exec("INSERT INTO EMPABSENCE (EMPNUM, ABSENCECD, MAXHRS, CONSUMEDHRS) VALUES (1, 'VAC', 80, 0)")
        Dim main As frmEmployeeSearch = MainWindow(3)
        Ui.OnDialog(Of frmUpdateAbsenceHours)(Sub(d)
                                                  Ui.Member(Of EmployeeAssignControl)(d, "EmployeeAssignControl").AddAllButton.PerformClick()
                                                  Ui.Member(Of LookUpEdit)(d, "lueABSENCECD").EditValue = "SICK"
                                                  Ui.Member(Of NumericUpDown)(d, "nudMax").Value = 50
                                                  ' Without a method nothing changes.
                                                  Ui.Answer(DialogResult.OK)
                                                  Ui.Click(d, "cmdUpdate")
                                                  Ui.Member(Of RadioButton)(d, "rbReset").Checked = True
                                                  Ui.Answer(DialogResult.Yes)
                                                  Ui.Answer(DialogResult.OK)
                                                  Ui.Click(d, "cmdUpdate")
                                              End Sub)
        Ui.Click(main, "cmdUpdateAbsenceHours")
        Ui.OnDialog(Of frmUpdateAbsenceHours)(Sub(d)
                                                  Ui.Member(Of EmployeeAssignControl)(d, "EmployeeAssignControl").AddAllButton.PerformClick()
                                                  Ui.Member(Of LookUpEdit)(d, "lueABSENCECD").EditValue = "VAC"
                                                  Ui.Member(Of RadioButton)(d, "rbAdd").Checked = True
                                                  Ui.Member(Of NumericUpDown)(d, "nudMax").Value = 10
                                                  Ui.Answer(DialogResult.Yes)
                                                  Ui.Answer(DialogResult.OK)
                                                  Ui.Click(d, "cmdUpdate")
                                              End Sub)
        Ui.Click(main, "cmdUpdateAbsenceHours")
        Assert.That(Ui.Messages(0), Does.Contain("Must select a method for maximum hours."))
        Assert.That(Ui.Messages(2), Does.Contain("2 records Update."))
        Dim maxima As List(Of String) = TestDb.Column(OleGeneric.GetDataReader("SELECT EMPNUM & ABSENCECD & '=' & MAXHRS FROM EMPABSENCE ORDER BY EMPNUM, ABSENCECD"))
        Assert.AreEqual(New String() {"1SICK=50", "1VAC=90", "2SICK=50", "2VAC=90"}, maxima.ToArray)
        Assert.AreEqual(0, Ui.Pending)
    End Sub

End Class
