Imports System.Linq
Imports System.Globalization
Imports DevExpress.XtraEditors
Imports Gecko.EmployeeManager.UI.EmployeeManager

''' <summary>
''' Absences and accidents: the main window's tabs (search, delete, Update Absence Hours) and the
''' employee's own tabs, driven as a user would.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class AbsenceAccidentTests

    ''' <summary>
    ''' Each test starts from Screens.Fresh plus these rows: two active drivers, employee 1
    ''' (district number 100, vehicle BUS7) and employee 2 (district number 101), and the VAC code
    ''' with an 80-hour maximum. That 80 is the value the absence dialog shows for VAC in the second
    ''' test and the base of the 85 in the third.
    ''' </summary>
    <SetUp>
    Public Sub MakeDatabases()
        Screens.Fresh()
        TestDb.Exec("INSERT INTO EMPLOYEE (EMPNUM, EMPNUM_DISTRICT, LASTNAME, FIRSTNAME, EMPTYPE, ACTIVE, VEHICLE) VALUES (1, '100', 'Smith', 'Anna', 'DRV', TRUE, 'BUS7')")
        TestDb.Exec("INSERT INTO EMPLOYEE (EMPNUM, EMPNUM_DISTRICT, LASTNAME, FIRSTNAME, EMPTYPE, ACTIVE) VALUES (2, '101', 'Jones', 'Bob', 'DRV', TRUE)")
        TestDb.Exec("INSERT INTO ABSENCE (ABSENCECD, DESCRIPTION, ACTIVE, MAXHRS) VALUES ('VAC', 'Vacation', TRUE, 80)")
    End Sub

    ''' <summary>
    ''' Four transactions on three allowances. Transactions 1 and 4 fall on Mondays, 2 on a
    ''' Wednesday and 3 on a Friday. Only employee 2's SICK allowance has more hours consumed than
    ''' allowed (12 over 8).
    ''' </summary>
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
        ' Column 9 holds the transaction numbers and column 4 the weekdays. The expected order
        ' puts employee 2's transaction 3 before employee 1's transactions 1 and 2, which appear
        ' in date order.
        Assert.AreEqual(New String() {"3", "1", "2"}, Col(main, "lstAbsences", 9))
        Assert.AreEqual(New String() {"Friday", "Monday", "Wednesday"}, Col(main, "lstAbsences", 4))
        Ui.Member(Of LookUpEdit)(main, "lueAbsenceCodes").EditValue = Nothing
        ' The code filter was cleared just above because the search combines every filter still
        ' filled in. This range starts the day after transaction 1, so only that transaction drops
        ' out and 3, 2 and 4 remain.
        Ui.Member(Of DateEdit)(main, "dteAbsenceStart").EditValue = New Date(2026, 1, 6)
        Ui.Member(Of DateEdit)(main, "dteAbsenceEnd").EditValue = New Date(2026, 2, 28)
        Ui.Click(main, "cmdSearch")
        Assert.AreEqual(New String() {"3", "2", "4"}, Col(main, "lstAbsences", 9))
        Ui.Member(Of DateEdit)(main, "dteAbsenceStart").EditValue = Nothing
        Ui.Member(Of DateEdit)(main, "dteAbsenceEnd").EditValue = Nothing
        ' Item 0 of the weekday list is Monday, as the expected transactions 1 and 4, both
        ' Mondays, show.
        Dim days As ListBox = Ui.Member(Of ListBox)(main, "lstDayOfWeek")
        days.SetSelected(0, True)
        Ui.Click(main, "cmdSearch")
        Assert.AreEqual(New String() {"1", "4"}, Col(main, "lstAbsences", 9))
        ' Two weekdays with a code: the code holds for both days; All is every code.
        days.SetSelected(4, True)
        ' Item 4 adds Friday while Monday stays selected. VAC then leaves only transaction 4. ALL
        ' lifts the code filter, giving Friday's 3 and Monday's 1 and 4.
        Ui.Member(Of LookUpEdit)(main, "lueAbsenceCodes").EditValue = "VAC"
        Ui.Click(main, "cmdSearch")
        Assert.AreEqual(New String() {"4"}, Col(main, "lstAbsences", 9))
        Ui.Member(Of LookUpEdit)(main, "lueAbsenceCodes").EditValue = "ALL"
        Ui.Click(main, "cmdSearch")
        Assert.AreEqual(New String() {"3", "1", "4"}, Col(main, "lstAbsences", 9))
        Ui.Member(Of LookUpEdit)(main, "lueAbsenceCodes").EditValue = Nothing
        days.ClearSelected()
        ' Only employee 2's SICK allowance, with 12 hours consumed over a maximum of 8, passes the
        ' overuse check, so its transaction 3 is the only one listed.
        Ui.Member(Of CheckBox)(main, "chkHrsUsedGTMxHrs").Checked = True
        Ui.Click(main, "cmdSearch")
        Assert.AreEqual(New String() {"3"}, Col(main, "lstAbsences", 9))

        ' Nothing selected only says so; a deletion may recalculate the hours used from what is left.
        Ui.Member(Of CheckBox)(main, "chkHrsUsedGTMxHrs").Checked = False
        Ui.Click(main, "cmdSearch")
        SelectRows(main, "lstAbsences", 9)
        Ui.Answer(DialogResult.OK)
        Ui.Click(main, "cmdDeleteAbsences")
        ' Transaction 2 is employee 1's 4 SICK hours. With it deleted and the hours recalculated,
        ' that allowance's consumed hours fall from 12 to the 8 of transaction 1, as column 6
        ' shows for row 1. Employee 2's 12 hours and the VAC allowance's 8 hours are unchanged.
        SelectRows(main, "lstAbsences", 9, "2")
        Ui.Answer(DialogResult.Yes)
        Ui.Answer(DialogResult.Yes)
        Ui.Click(main, "cmdDeleteAbsences")
        Assert.AreEqual(New String() {"3", "1", "4"}, Col(main, "lstAbsences", 9))
        Assert.AreEqual(New String() {"12", "8", "8"}, Col(main, "lstAbsences", 6))
        ' The 3 expected here matches the three Ui.Answer calls this test makes: one before the
        ' empty deletion and two before the real one.
        Assert.AreEqual(3, Ui.Messages.Count)
        Assert.AreEqual(0, Ui.Pending)
    End Sub

    ''' <summary>
    ''' Employee 1 starts with no allowance rows. After the two additions the SICK figures read 40
    ''' maximum, 8 + 4 = 12 consumed and 40 − 12 = 28 remaining.
    ''' </summary>
    <Test>
    Public Sub AnEmployeesAbsencesMoveTheConsumedAndRemainingHoursAndTheAllowanceChanges()
        Dim details As frmEmployeeDetails = Employee(1, "tabAbsences")
        Ui.Member(Of LookUpEdit)(details, "lueABSENCECD").EditValue = "SICK"
        ' An absence without a date is refused and the dialog stays open for the correction.
        Ui.OnDialog(Of frmEmpAbsenceTrans)(Sub(d)
                                               ' The first cmdOK click comes before any date is
                                               ' set, which produces the "Date Cannot Be Blank."
                                               ' message checked below. The same dialog then takes
                                               ' a date and 8 hours and is accepted.
                                               Ui.Member(Of LookUpEdit)(d, "lueABSENCECD").EditValue = "SICK"
                                               Ui.Answer(DialogResult.OK)
                                               Ui.Click(d, "cmdOK")
                                               Ui.Member(Of DateEdit)(d, "dtpABSENCEDT").EditValue = New Date(2026, 1, 5)
                                               Ui.Member(Of NumericUpDown)(d, "nudHours").Value = 8
                                               Ui.Click(d, "cmdOK")
                                           End Sub)
        Ui.Click(details, "cmdAddAbsenceTrans")
        ' A second dialog adds a 4-hour SICK entry on the next day, so the tab holds two
        ' transactions when its labels are read.
        Ui.OnDialog(Of frmEmpAbsenceTrans)(Sub(d)
                                               Ui.Member(Of LookUpEdit)(d, "lueABSENCECD").EditValue = "SICK"
                                               Ui.Member(Of DateEdit)(d, "dtpABSENCEDT").EditValue = New Date(2026, 1, 6)
                                               Ui.Member(Of NumericUpDown)(d, "nudHours").Value = 4
                                               Ui.Click(d, "cmdOK")
                                           End Sub)
        Ui.Click(details, "cmdAddAbsenceTrans")
        Assert.That(Ui.Messages(0), Does.Contain("Date Cannot Be Blank."))
        Assert.AreEqual(New String() {"40", "12", "28"}, Hours(details))

        ' The row whose column 2 reads 8 is the first entry. Lowering it to 6 gives 6 + 4 = 10
        ' consumed and 40 − 10 = 30 remaining.
        SelectRows(details, "lstAbsences", 2, "8")
        Ui.OnDialog(Of frmEmpAbsenceTrans)(Sub(d)
                                               Ui.Member(Of NumericUpDown)(d, "nudHours").Value = 6
                                               Ui.Click(d, "cmdOK")
                                           End Sub)
        Ui.Click(details, "cmdEditAbsenceTrans")
        Assert.AreEqual(New String() {"6", "4"}, Col(details, "lstAbsences", 2))
        Assert.AreEqual(New String() {"40", "10", "30"}, Hours(details))

        ' Deleting the 4-hour row leaves only the 6-hour one, so consumed falls to 6 and remaining
        ' rises to 40 − 6 = 34.
        SelectRows(details, "lstAbsences", 2, "4")
        Ui.Answer(DialogResult.Yes)
        Ui.Click(details, "cmdDelAbsenceTrans")
        Assert.AreEqual(New String() {"6"}, Col(details, "lstAbsences", 2))
        Assert.AreEqual(New String() {"40", "6", "34"}, Hours(details))

        ' New saves and keeps the dialog open for the next entry.
        Ui.OnDialog(Of frmEmpAbsence)(Sub(d)
                                          ' The 48 saved here replaces the SICK maximum of 40,
                                          ' which is why the tab later reads 48, 6 and 48 − 6 =
                                          ' 42.
                                          Ui.Member(Of TextBox)(d, "txtMax").Text = "48"
                                          Ui.Click(d, "cmdNew")
                                      End Sub)
        Dim vacation As String = ""
        Ui.OnDialog(Of frmEmpAbsence)(Sub(d)
                                          ' Choosing SICK and then VAC reloads the fields. txtMax
                                          ' shows the VAC code's 80 while both labels stay empty,
                                          ' because employee 1 has no VAC row, hence the expected
                                          ' "80||".
                                          Ui.Member(Of LookUpEdit)(d, "lueABSENCECD").EditValue = "SICK"
                                          Ui.Member(Of LookUpEdit)(d, "lueABSENCECD").EditValue = "VAC"
                                          vacation = Ui.Member(Of TextBox)(d, "txtMax").Text & "|" & Ui.Member(Of Label)(d, "lblConsumed").Text & "|" & Ui.Member(Of Label)(d, "lblRemaining").Text
                                          Ui.Click(d, "cmdExit")
                                      End Sub)
        Ui.Click(details, "cmdEMPABSENCE")
        Assert.AreEqual(New String() {"48", "6", "42"}, Hours(details))
        Assert.AreEqual("80||", vacation)
        Assert.AreEqual(6, Convert.ToDouble(TestDb.Scalar("SELECT CONSUMEDHRS FROM EMPABSENCE WHERE EMPNUM = 1 AND ABSENCECD = 'SICK'")))
        Assert.AreEqual(0, Ui.Pending)
    End Sub

    ''' <summary>Maximum, consumed and remaining hours as the absences tab shows them.</summary>
    Private Shared Function Hours(ByVal details As frmEmployeeDetails) As String()
        Return New String() {Ui.Member(Of Label)(details, "lblMaxHrs").Text, Ui.Member(Of Label)(details, "lblConsumed").Text, Ui.Member(Of Label)(details, "lblRemaining").Text}
    End Function

    ''' <summary>
    ''' Only employee 1's VAC allowance exists beforehand, yet four rows are expected at the end:
    ''' one for each of the two employees and the two codes.
    ''' </summary>
    <Test>
    Public Sub UpdateAbsenceHoursSetsOrAddsTheMaximumForTheChosenEmployees()
        TestDb.Exec("INSERT INTO EMPABSENCE (EMPNUM, ABSENCECD, MAXHRS, CONSUMEDHRS) VALUES (1, 'VAC', 80, 0)")
        Dim main As frmEmployeeSearch = MainWindow(3)
        Dim sorted As String = ""
        Ui.OnDialog(Of frmUpdateAbsenceHours)(Sub(d)
                                                  ' Both employees end up in the chosen list. Sorting
                                                  ' on column 0 twice puts district number 100 first
                                                  ' and then 101 first, giving the expected "100|101".
                                                  Ui.Member(Of EmployeeAssignControl)(d, "EmployeeAssignControl").AddAllButton.PerformClick()
                                                  ' A second click on a heading reverses the order.
                                                  Dim chosen As ListView = Ui.Member(Of ListView)(Ui.Member(Of EmployeeAssignControl)(d, "EmployeeAssignControl"), "lstSelEmps")
                                                  Ui.Run(chosen, "OnColumnClick", New ColumnClickEventArgs(0))
                                                  Dim ascending As String = chosen.Items(0).Text
                                                  Ui.Run(chosen, "OnColumnClick", New ColumnClickEventArgs(0))
                                                  sorted = ascending & "|" & chosen.Items(0).Text
                                                  Ui.Member(Of LookUpEdit)(d, "lueABSENCECD").EditValue = "SICK"
                                                  Ui.Member(Of NumericUpDown)(d, "nudMax").Value = 50
                                                  ' Without a method nothing changes.
                                                  Ui.Answer(DialogResult.OK)
                                                  ' This cmdUpdate click comes before any method radio
                                                  ' button is set, so message 0 must be "Must select a
                                                  ' method for maximum hours."
                                                  Ui.Click(d, "cmdUpdate")
                                                  ' With rbReset, the 50 in nudMax becomes the SICK
                                                  ' maximum of both employees, reported in message 2
                                                  ' as "2 records Update.".
                                                  Ui.Member(Of RadioButton)(d, "rbReset").Checked = True
                                                  Ui.Answer(DialogResult.Yes)
                                                  Ui.Answer(DialogResult.OK)
                                                  Ui.Click(d, "cmdUpdate")
                                              End Sub)
        Ui.Click(main, "cmdUpdateAbsenceHours")
        Ui.OnDialog(Of frmUpdateAbsenceHours)(Sub(d)
                                                  Ui.Member(Of EmployeeAssignControl)(d, "EmployeeAssignControl").AddAllButton.PerformClick()
                                                  Ui.Member(Of LookUpEdit)(d, "lueABSENCECD").EditValue = "VAC"
                                                  ' rbAdd takes its amount from NumericUpDown1, not
                                                  ' nudMax. Adding 5 to VAC gives employee 1 80 + 5 =
                                                  ' 85. Employee 2, which had no VAC row, is also
                                                  ' expected at 85, equal to the code's 80 plus 5.
                                                  Ui.Member(Of RadioButton)(d, "rbAdd").Checked = True
                                                  Ui.Member(Of NumericUpDown)(d, "NumericUpDown1").Value = 5
                                                  Ui.Answer(DialogResult.Yes)
                                                  Ui.Answer(DialogResult.OK)
                                                  Ui.Click(d, "cmdUpdate")
                                              End Sub)
        Ui.Click(main, "cmdUpdateAbsenceHours")
        Assert.That(Ui.Messages(0), Does.Contain("Must select a method for maximum hours."))
        Assert.AreEqual("100|101", sorted)
        Assert.That(Ui.Messages(2), Does.Contain("2 records Update."))
        Assert.That(Ui.Messages(3), Does.Contain("add 5 to"))
        ' Jet's & operator joins the employee number, code and maximum into one string per row,
        ' such as 1SICK=50, so the whole table can be compared as one sorted array.
        Dim maxima As List(Of String) = TestDb.Column(OleGeneric.GetDataReader("SELECT EMPNUM & ABSENCECD & '=' & MAXHRS FROM EMPABSENCE ORDER BY EMPNUM, ABSENCECD"))
        Assert.AreEqual(New String() {"1SICK=50", "1VAC=85", "2SICK=50", "2VAC=85"}, maxima.ToArray)
        Assert.AreEqual(0, Ui.Pending)
    End Sub

    ''' <summary>
    ''' Builds one ACCIDENTS row by string concatenation. The day and time go between # marks as Jet
    ''' date literals, read month first. Every accident gets a street built from its id and the same
    ''' city. Each factor adds one ACCIDENT_CONTRIBUTORS row under the same INT_ACCIDENTNUM.
    ''' </summary>
    Private Shared Sub AddAccident(ByVal id As Integer, ByVal empnum As Integer, ByVal day As String, ByVal time As String, ByVal type As String, ByVal vehicle As String, ByVal user1 As String, ParamArray factors As String())
        TestDb.Exec("INSERT INTO ACCIDENTS (INT_ACCIDENTNUM, ACCIDENTNUM, EMPNUM, ACCIDENTDT, ACCIDENT_TIME, ACCIDENT_TYPE, VEHICLE, USER1, ADDR1, CITY) VALUES (" & id & ", 'A" & id & "', " & empnum & ", #" & day & "#, #" & time & "#, '" & type & "', '" & vehicle & "', '" & user1 & "', '" & id & " Main St', 'Springfield')")
        For Each factor As String In factors
            TestDb.Exec("INSERT INTO ACCIDENT_CONTRIBUTORS (INT_ACCIDENTNUM, CONTRIBUTOR) VALUES (" & id & ", '" & factor & "')")
        Next
    End Sub

    ''' <summary>
    ''' Seeds two accident types, two vehicles and two contributing factors. The UPDATE has no WHERE
    ''' clause, so every DISTRICT_EMPMGMT row gets "Weather" as ACCUSERCAPT1.
    ''' </summary>
    Private Shared Sub AccidentCodes()
        TestDb.Exec("INSERT INTO ACCIDENT_TYPE (ACCIDENT_TYPE, DESCRIPTION, ACTIVE) VALUES ('REAR', 'Rear end', TRUE)")
        TestDb.Exec("INSERT INTO ACCIDENT_TYPE (ACCIDENT_TYPE, DESCRIPTION, ACTIVE) VALUES ('SIDE', 'Side swipe', TRUE)")
        TestDb.Exec("INSERT INTO VEHICLE (VEHICLE, VEHDESC, ACTIVE) VALUES ('BUS7', 'Bus 7', TRUE)")
        TestDb.Exec("INSERT INTO VEHICLE (VEHICLE, VEHDESC, ACTIVE) VALUES ('BUS9', 'Bus 9', TRUE)")
        TestDb.Exec("INSERT INTO CONTRIBUTOR (CONTRIBUTOR, DESCRIPTION, ACTIVE) VALUES ('SPEED', 'Speeding', TRUE)")
        TestDb.Exec("INSERT INTO CONTRIBUTOR (CONTRIBUTOR, DESCRIPTION, ACTIVE) VALUES ('ICE', 'Icy road', TRUE)")
        TestDb.Exec("UPDATE DISTRICT_EMPMGMT SET ACCUSERCAPT1 = 'Weather'")
    End Sub

    ''' <summary>
    ''' Three accidents. Accident 1 is employee 1 at 7:30 AM, REAR, BUS7, Rain, SPEED. Accident 2 is
    ''' employee 2 at 9:15 AM a week later, SIDE, BUS9, Snow, ICE and SPEED. Accident 3 is employee
    ''' 1 at 2:45 PM the next month, REAR, BUS9, Rain, no factors. Column 7 of the list holds these
    ''' numbers.
    ''' </summary>
    <Test>
    Public Sub AccidentsAreFoundByTheirFieldsAndTimesFromTheClockAndDeleted()
        AccidentCodes()
        AddAccident(1, 1, "3/2/2026", "7:30:00 AM", "REAR", "BUS7", "Rain", "SPEED")
        AddAccident(2, 2, "3/9/2026", "9:15:00 AM", "SIDE", "BUS9", "Snow", "ICE", "SPEED")
        AddAccident(3, 1, "4/1/2026", "2:45:00 PM", "REAR", "BUS9", "Rain")
        Dim main As frmEmployeeSearch = MainWindow(4)
        ' This range covers the first month only, so it keeps accidents 1 and 2 and drops accident
        ' 3.
        Ui.Member(Of DateEdit)(main, "dteAccidentStart").EditValue = New Date(2026, 3, 1)
        Ui.Member(Of DateEdit)(main, "dteAccidentEnd").EditValue = New Date(2026, 3, 31)
        Ui.Click(main, "cmdSearch")
        Assert.AreEqual(New String() {"1", "2"}, Col(main, "lstAccidents", 7))
        Ui.Member(Of DateEdit)(main, "dteAccidentStart").EditValue = Nothing
        Ui.Member(Of DateEdit)(main, "dteAccidentEnd").EditValue = Nothing

        ' A time the clock cannot read stops the search; the clock's buttons give 8:00 AM to 1:00 PM.
        Ui.Member(Of TextBox)(main, "txtBeginTime").Text = "8 in the morning"
        Ui.Answer(DialogResult.OK)
        Ui.Click(main, "cmdSearch")
        Assert.That(Ui.Messages(0), Does.Contain("Begin Time In Incorrect Format."))
        Ui.Member(Of TextBox)(main, "txtBeginTime").Text = ""
        Ui.OnDialog(Of frmTimeClock)(Sub(c)
                                         Ui.Click(c, "cmdHour8")
                                         Ui.Click(c, "cmdOK")
                                     End Sub)
        Ui.Click(main, "cmdBeginClock")
        Ui.OnDialog(Of frmTimeClock)(Sub(c)
                                         Ui.Click(c, "cmdHour1")
                                         Ui.Click(c, "cmdPM")
                                         Ui.Click(c, "cmdOK")
                                     End Sub)
        Ui.Click(main, "cmdEndClock")
        Assert.AreEqual("1:00 PM", Ui.Member(Of TextBox)(main, "txtEndTime").Text)
        ' Between 8:00 AM and 1:00 PM only accident 2, at 9:15 AM, falls inside; 7:30 AM and 2:45
        ' PM lie outside.
        Ui.Click(main, "cmdSearch")
        Assert.AreEqual(New String() {"2"}, Col(main, "lstAccidents", 7))
        Ui.Member(Of TextBox)(main, "txtBeginTime").Text = ""
        Ui.Member(Of TextBox)(main, "txtEndTime").Text = ""

        ' REAR matches accidents 1 and 3. BUS9 then matches 2 and 3, and SPEED matches 1 and 2,
        ' since accident 3 has no factor.
        Ui.Member(Of LookUpEdit)(main, "lueAccidentType").EditValue = "REAR"
        Ui.Click(main, "cmdSearch")
        Assert.AreEqual(New String() {"1", "3"}, Col(main, "lstAccidents", 7))
        Ui.Member(Of LookUpEdit)(main, "lueAccidentType").EditValue = Nothing
        Ui.Member(Of LookUpEdit)(main, "lueAccidentVehicle").EditValue = "BUS9"
        Ui.Click(main, "cmdSearch")
        Assert.AreEqual(New String() {"2", "3"}, Col(main, "lstAccidents", 7))
        Ui.Member(Of LookUpEdit)(main, "lueAccidentVehicle").EditValue = Nothing
        Dim factors As ListBox = Ui.Member(Of ListBox)(main, "lstFactors")
        factors.SelectedIndex = factors.FindStringExact("SPEED")
        Ui.Click(main, "cmdSearch")
        Assert.AreEqual(New String() {"1", "2"}, Col(main, "lstAccidents", 7))
        ' Two factors or a location with a type: the type holds for each.
        factors.SetSelected(factors.FindStringExact("ICE"), True)
        Ui.Member(Of LookUpEdit)(main, "lueAccidentType").EditValue = "REAR"
        ' Accident 2 has both SPEED and ICE but is SIDE, so with REAR required only accident 1,
        ' which has SPEED, is left.
        Ui.Click(main, "cmdSearch")
        Assert.AreEqual(New String() {"1"}, Col(main, "lstAccidents", 7))
        factors.ClearSelected()
        ' Every accident has the same city, so the location alone matches all three and the SIDE
        ' type narrows the result to accident 2.
        Ui.Member(Of TextBox)(main, "txtAccidentLocation").Text = "Springfield"
        Ui.Member(Of LookUpEdit)(main, "lueAccidentType").EditValue = "SIDE"
        Ui.Click(main, "cmdSearch")
        Assert.AreEqual(New String() {"2"}, Col(main, "lstAccidents", 7))
        Ui.Member(Of TextBox)(main, "txtAccidentLocation").Text = ""
        Ui.Member(Of LookUpEdit)(main, "lueAccidentType").EditValue = Nothing
        ' Rain is the USER1 value of accidents 1 and 3; accident 2 has Snow.
        Ui.Member(Of LookUpEdit)(main, "lueAccidentUser1").EditValue = "Rain"
        Ui.Click(main, "cmdSearch")
        Assert.AreEqual(New String() {"1", "3"}, Col(main, "lstAccidents", 7))

        ' Deleting accident 3 leaves accident 1 on screen and two ACCIDENTS rows in the table,
        ' accidents 1 and 2.
        SelectRows(main, "lstAccidents", 7, "3")
        Ui.Answer(DialogResult.Yes)
        Ui.Click(main, "cmdDeleteAccident")
        Assert.AreEqual(New String() {"1"}, Col(main, "lstAccidents", 7))
        Assert.AreEqual(2, Count("SELECT COUNT(*) FROM ACCIDENTS"))
        Assert.AreEqual(0, Ui.Pending)
    End Sub

    ''' <summary>Chooses a file in the open-file dialog, as a user types its name and clicks Open.</summary>
    Friend Shared Sub PickFile(ByVal dialog As Form, ByVal file As String)
        ' The list is walked by index while it grows: each control's children are appended once
        ' when the loop reaches it, so every control under the dialog ends up in the list, breadth
        ' first. The loop exits when the index reaches the end.
        Dim controls As New List(Of Control) From {dialog}
        For i As Integer = 0 To Integer.MaxValue
            If i >= controls.Count Then Exit For
            controls.AddRange(controls(i).Controls.Cast(Of Control)())
        Next
        ' The name goes into the first ComboBox with DropDown style. The button is matched after
        ' its access-key & is removed. First throws InvalidOperationException if either control is
        ' missing.
        controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
        controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = "Open").PerformClick()
    End Sub

    <Test>
    Public Sub AnAccidentIsAddedEditedWithFactorsPhotoAndUserFieldsAndShownOnTheMap()
        AccidentCodes()
        ' A 4 × 4 PNG saved under a GUID-based name in the temp folder serves as the photo, and it
        ' is deleted only after the checks on the saved accident.
        Dim photo As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid.ToString("N") & ".png")
        Using picture As New Drawing.Bitmap(4, 4)
            picture.Save(photo, Drawing.Imaging.ImageFormat.Png)
        End Using
        Dim details As frmEmployeeDetails = Employee(1, "tabAccidents")
        Ui.OnDialog(Of frmAccidentDetails)(Sub(d)
                                               Ui.Member(Of DateEdit)(d, "dteAccidentDate").EditValue = New Date(2026, 5, 4)
                                               Ui.Member(Of TextBox)(d, "txtTime").Text = "quarter past"
                                               ' A time the form cannot read is refused.
                                               Ui.Answer(DialogResult.OK)
                                               Ui.Click(d, "cmdOK")
                                               ' After the refused time, the same dialog gets 7:45
                                               ' AM, an address, REAR, a USER1 text and the ICE
                                               ' factor moved from the potential list to the
                                               ' applicable one.
                                               Ui.Member(Of TextBox)(d, "txtTime").Text = "7:45 AM"
                                               Ui.Member(Of TextBox)(d, "txtADDR1").Text = "12 Elm St"
                                               Ui.Member(Of TextBox)(d, "txtCity").Text = "Springfield"
                                               Ui.Member(Of TextBox)(d, "txtZip").Text = "62701"
                                               Ui.Member(Of LookUpEdit)(d, "lueAccidentType").EditValue = "REAR"
                                               Ui.Member(Of TextBox)(d, "txtUSER1").Text = "Fog"
                                               SelectRows(d, "lstPotentialFactors", 0, "ICE")
                                               Ui.Click(d, "cmdAdd")
                                               ' The browse button is on TabPage4, so that tab is
                                               ' selected first. PickFile then chooses the temp PNG
                                               ' in the form that cmdBrowse1 opens.
                                               Ui.Member(Of TabControl)(d, "TabControl1").SelectedTab = Ui.Member(Of TabPage)(d, "TabPage4")
                                               Ui.OnDialog(Sub(f As Form) PickFile(f, photo))
                                               Ui.Click(d, "cmdBrowse1")
                                               Ui.Click(d, "cmdOK")
                                           End Sub)
        Ui.Click(details, "cmdAddAccident")
        Assert.That(Ui.Messages(0), Does.Contain("Time In Incorrect Format."))
        Assert.AreEqual(New String() {"REAR"}, Col(details, "lstAccidents", 2))

        ' Editing loads what was saved; the map shows the accident's address.
        Dim loaded As String = ""
        Dim map As String = ""
        SelectRows(details, "lstAccidents", 2, "REAR")
        Ui.OnDialog(Of frmAccidentDetails)(Sub(d)
                                               ' A Boolean turns into "True" or "False" in this
                                               ' concatenation. The expected "Fog 7:45 AM True ICE
                                               ' SPEED" therefore reads as: the saved USER1, the
                                               ' time, an image loaded, ICE applicable and SPEED
                                               ' still potential.
                                               loaded = Ui.Member(Of TextBox)(d, "txtUSER1").Text & " " & Ui.Member(Of TextBox)(d, "txtTime").Text & " " &
                                                        (Ui.Member(Of PictureBox)(d, "imgPHOTO1").Image IsNot Nothing) & " " & String.Join(",", Col(d, "lstApplicableFactors", 0)) & " " &
                                                        String.Join(",", Col(d, "lstPotentialFactors", 0))
                                               SelectRows(d, "lstPotentialFactors", 0, "SPEED")
                                               Ui.Click(d, "cmdAdd")
                                               Ui.Member(Of TextBox)(d, "txtUSER1").Text = "Fog and ice"
                                               Ui.Member(Of TabControl)(d, "TabControl1").SelectedTab = Ui.Member(Of TabPage)(d, "TabPage4")
                                               ' cmdClear1 removes the photo before saving, which
                                               ' is why no row with a non-null ATTACH1 is expected
                                               ' afterwards.
                                               Ui.Click(d, "cmdClear1")
                                               Ui.Click(d, "cmdShowAcc")
                                               ' The map window is found among the open forms by
                                               ' the "Records Found" text in its title, and column
                                               ' 2 of its list holds the accident's address built
                                               ' from street, city and zip.
                                               For Each open As Form In Application.OpenForms
                                                   If open.Text.Contains("Records Found") Then map = open.Text & " " & String.Join(",", Col(open, "list", 2))
                                               Next
                                               Ui.Click(d, "cmdOK")
                                           End Sub)
        Ui.Click(details, "cmdEditAccident")
        Assert.AreEqual("Fog 7:45 AM True ICE SPEED", loaded)
        Assert.AreEqual("1 of 1 Records Found. 12 Elm St, Springfield, 62701", map)
        ' Saving the edit stores the new USER1 text. With SPEED added to ICE, both factors are
        ' expected as contributor rows in name order.
        Assert.AreEqual("Fog and ice", TestDb.Scalar("SELECT USER1 FROM ACCIDENTS"))
        Assert.AreEqual(0, Count("SELECT COUNT(*) FROM ACCIDENTS WHERE ATTACH1 IS NOT NULL"))
        File.Delete(photo)
        Assert.AreEqual(New String() {"ICE", "SPEED"}, TestDb.Column(OleGeneric.GetDataReader("SELECT CONTRIBUTOR FROM ACCIDENT_CONTRIBUTORS ORDER BY CONTRIBUTOR")).ToArray)
        Assert.AreEqual(0, Ui.Pending)
    End Sub

End Class
