Imports System.Linq
Imports System.Globalization
Imports DevExpress.XtraEditors
Imports Gecko.EmployeeManager.UI.EmployeeManager

''' <summary>
''' Reminders and training: the main window's tabs (search, delete, group reminder, group
''' training) and the employee's own tabs, driven as a user would.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class ReminderTrainingTests

    ''' <summary>
    ''' Runs before every test, so each test sees only these two employees and two TRAINING reminder
    ''' definitions plus the rows it inserts itself; the IDs and dates asserted later rest on these
    ''' rows.
    ''' </summary>
    <SetUp>
    Public Sub MakeDatabases()
        Screens.Fresh()
        ' Anna is EMPNUM 1 with district number 100, and Bob below is EMPNUM 2 with district
        ' number 101; lookups later in this file pick Bob by the string "101". Their birthdays,
        ' certificate dates and licence expiries feed the group-reminder due dates.
        Exec("INSERT INTO EMPLOYEE (EMPNUM, EMPNUM_DISTRICT, LASTNAME, FIRSTNAME, EMPTYPE, ACTIVE, BIRTHDAY, CERTDATE, LICEXPDATE) VALUES (1, '100', 'Smith', 'Anna', 'DRV', TRUE, #4/9/1980#, #3/1/2015#, #10/31/2030#)")
        Exec("INSERT INTO EMPLOYEE (EMPNUM, EMPNUM_DISTRICT, LASTNAME, FIRSTNAME, EMPTYPE, ACTIVE, BIRTHDAY, CERTDATE, LICEXPDATE) VALUES (2, '101', 'Jones', 'Bob', 'DRV', TRUE, #12/2/1975#, #6/15/2018#, #5/1/2029#)")
        ' The CPR definition carries the values the completion tests rely on: RQDHR 8 is expected
        ' on each CPR reminder created, and with DUE_EVERY 365 and NEXTTRANDTBASEDON COMPLETEDT
        ' the next CPR reminder is expected 365 days after the completion date.
        Exec("INSERT INTO REMINDER (CATEGORY, TYPE, DESCRIPTION, WARNING_PD, ACTIVE, RQDHR, AUTOSCHEDULE, NEXTTRANTYPE, DUE_EVERY, NEXTTRANDTBASEDON) VALUES ('TRAINING', 'CPR', 'CPR class', 10, TRUE, 8, 'C', 'CPR', 365, 'COMPLETEDT')")
        ' BTW is defined with only the basic columns; the training tests use it as a second code
        ' next to CPR.
        Exec("INSERT INTO REMINDER (CATEGORY, TYPE, DESCRIPTION, WARNING_PD, ACTIVE) VALUES ('TRAINING', 'BTW', 'Behind the wheel', 10, TRUE)")
    End Sub

    ''' <summary>A date n days from today as a Jet literal.</summary>
    Private Shared Function Day(ByVal n As Integer) As String
        ' Formatting with the invariant culture keeps the literal in month/day/year order, which
        ' Jet reads inside # signs, whatever culture the test machine uses; Day(-5) run on
        ' 3/10/2027 gives #3/5/2027#.
        Return "#" & Date.Today.AddDays(n).ToString("M/d/yyyy", CultureInfo.InvariantCulture) & "#"
    End Function

    Private Shared Sub Exec(ByVal sql As String)
        TestDb.Exec(sql)
    End Sub

    <Test>
    Public Sub RemindersAreFoundByCategoryTypeAndDueStateSortedAndDeleted()
        ' Four transactions: ID 1 is due in 20 days, ID 2 in 21, ID 3 is five days overdue, and ID
        ' 4 was completed long ago; each search below is checked by which of these IDs it returns.
        Exec("INSERT INTO EMPTRANSACTIONS (ID, EMPNUM, CATEGORY, TYPE, DUEDT, COMPLETED) VALUES (1, 1, 'LicenseCert', 'LICENSE', " & Day(20) & ", FALSE)")
        Exec("INSERT INTO EMPTRANSACTIONS (ID, EMPNUM, CATEGORY, TYPE, DUEDT, COMPLETED) VALUES (2, 2, 'TRAINING', 'CPR', " & Day(21) & ", FALSE)")
        Exec("INSERT INTO EMPTRANSACTIONS (ID, EMPNUM, CATEGORY, TYPE, DUEDT, COMPLETED) VALUES (3, 1, 'TRAINING', 'CPR', " & Day(-5) & ", FALSE)")
        Exec("INSERT INTO EMPTRANSACTIONS (ID, EMPNUM, CATEGORY, TYPE, DUEDT, COMPLETED, COMPLETEDT) VALUES (4, 2, 'LicenseCert', 'LICENSE', " & Day(-100) & ", TRUE, " & Day(-90) & ")")
        ' Tab 1 of the main window holds the reminder search, and column 10 of lstTransactions
        ' carries the transaction ID compared in every assertion of this test.
        Dim main As frmEmployeeSearch = MainWindow(1)
        ' The window opens on the Warning search, earliest due first.
        Assert.AreEqual(New String() {"3", "1"}, Col(main, "lstTransactions", 10))
        ' The category list offers the seeded categories.
        Dim categories As ComboBox = Ui.Member(Of LookUpEdit)(main, "lueCategory").Controls.OfType(Of ComboBox)().First()
        ' The category list is read through the ComboBox inside the LookUpEdit; SupersetOf lets it
        ' offer more categories than these two.
        Assert.That(categories.Items.Cast(Of Object)().Select(Function(i) i.ToString()), [Is].SupersetOf({"LicenseCert", "TRAINING"}))

        Ui.Member(Of LookUpEdit)(main, "lueCategory").EditValue = "TRAINING"
        Ui.Member(Of RadioButton)(main, "radPending").Checked = True
        Ui.Click(main, "cmdSearch")
        ' TRAINING with Pending expects IDs 3 and 2: the licence reminder ID 1 is left out by
        ' category, and ID 3 (due five days ago) sorts ahead of ID 2 (due in 21 days).
        Assert.AreEqual(New String() {"3", "2"}, Col(main, "lstTransactions", 10))
        ' Clearing the category widens the search again; a due start 200 days back with Overdue
        ' leaves only ID 3, since ID 4 is completed and IDs 1 and 2 are not yet due.
        Ui.Member(Of LookUpEdit)(main, "lueCategory").EditValue = Nothing
        Ui.Member(Of DateEdit)(main, "dteDueStart").EditValue = Date.Today.AddDays(-200)
        Ui.Member(Of RadioButton)(main, "radOverdue").Checked = True
        Ui.Click(main, "cmdSearch")
        Assert.AreEqual(New String() {"3"}, Col(main, "lstTransactions", 10))
        ' With due-within set to 20, only ID 1 (due in exactly 20 days) is expected, so the limit
        ' includes its last day and ID 2 at 21 days falls outside.
        Ui.Member(Of NumericUpDown)(main, "nudDueWithin").Value = 20
        Ui.Click(main, "cmdSearch")
        Assert.AreEqual(New String() {"1"}, Col(main, "lstTransactions", 10))
        ' Choosing the end of the due range selects the range search.
        Ui.Member(Of DateEdit)(main, "dteDueEnd").EditValue = Date.Today
        Ui.Click(main, "cmdSearch")
        ' The range from 200 days ago to today returns the completed ID 4 (due 100 days ago) as
        ' well as ID 3, earliest due first.
        Assert.AreEqual(New String() {"4", "3"}, Col(main, "lstTransactions", 10))
        ' Type LICENSE with All keeps IDs 1 and 4; under the second sort choice ID 1, due in 20
        ' days, comes before ID 4, due 100 days ago, the reverse of the due-date order above.
        Ui.Member(Of LookUpEdit)(main, "lueType").EditValue = "LICENSE"
        Ui.Member(Of RadioButton)(main, "radAll").Checked = True
        Ui.Member(Of ComboBox)(main, "cmbReminderSortOrder1").SelectedIndex = 1
        Ui.Click(main, "cmdSearch")
        Assert.AreEqual(New String() {"1", "4"}, Col(main, "lstTransactions", 10))

        ' Delete with nothing selected only says so; then the chosen reminder goes.
        SelectRows(main, "lstTransactions", 10)
        ' SelectRows with no values clears every selection, so this delete finds nothing chosen;
        ' the queued OK answers the message it shows, and exactly one message is expected.
        Ui.Answer(DialogResult.OK)
        Ui.Click(main, "cmdDeleteReminders")
        Assert.AreEqual(1, Ui.Messages.Count)
        ' Selecting ID 4 and answering Yes to the confirmation deletes that row only: the list
        ' then shows ID 1 alone and three of the four rows remain in the table.
        SelectRows(main, "lstTransactions", 10, "4")
        Ui.Answer(DialogResult.Yes)
        Ui.Click(main, "cmdDeleteReminders")
        Assert.AreEqual(New String() {"1"}, Col(main, "lstTransactions", 10))
        Assert.AreEqual(3, Count("SELECT COUNT(*) FROM EMPTRANSACTIONS"))
        ' Ui.Pending at zero shows that none of the answers queued in this test was left unused.
        Assert.AreEqual(0, Ui.Pending)
        main.Close()
    End Sub

    <Test>
    Public Sub AnEmployeesReminderIsAddedEditedAndCompletingItSchedulesTheNext()
        ' Opened on the employee's Reminders tab; radAll is set so the completed reminder stays
        ' listed next to the open one, which the count of two below depends on.
        Dim details As frmEmployeeDetails = Employee(1, "tabReminders")
        Ui.Member(Of RadioButton)(details, "radAll").Checked = True
        ' A reminder without a type is refused and the dialog stays open for the correction.
        Ui.OnDialog(Of frmReminderDetails)(Sub(d)
                                               ' The first OK has no type, so it raises the
                                               ' blank-type message, answered by the queued OK; the
                                               ' same dialog then takes the type and due date, and
                                               ' the second OK saves.
                                               Ui.Member(Of ReminderControl)(d, "reminderControl").CategoryControl.EditValue = "TRAINING"
                                               Ui.Answer(DialogResult.OK)
                                               Ui.Click(d, "cmdOK")
                                               Ui.Member(Of ReminderControl)(d, "reminderControl").TypeControl.EditValue = "CPR"
                                               Ui.Member(Of DateEdit)(d, "dteDUEDT").EditValue = New Date(2027, 3, 1)
                                               Ui.Click(d, "cmdOK")
                                           End Sub)
        Ui.Click(details, "cmdAddTransaction")
        Assert.That(Ui.Messages(0), Does.Contain("Type Cannot Be Blank."))
        ' Column 1 of the employee's reminder list shows the type; RQDHR 8 is expected to come
        ' from the CPR definition seeded in the setup, as the dialog never sets hours.
        Assert.AreEqual(New String() {"CPR"}, Col(details, "lstTransactions", 1))
        Assert.AreEqual(8, Convert.ToDouble(TestDb.Scalar("SELECT RQDHR FROM EMPTRANSACTIONS")))

        ' Completing it opens the next CPR reminder, due DUE_EVERY days after the completion.
        SelectRows(details, "lstTransactions", 1, "CPR")
        ' Filled in by the second handler, which is queued for the follow-up reminder dialog that
        ' completing the first reminder opens.
        Dim nextDue As Date
        Ui.OnDialog(Of frmReminderDetails)(Sub(d)
                                               Ui.Member(Of TextBox)(d, "txtComment").Text = "Done at the depot"
                                               Ui.Member(Of CheckBox)(d, "chkCOMPLETED").Checked = True
                                               ' Completion on 2/20/2027 plus the definition's 365
                                               ' days gives 2/20/2028; the 2028 leap day falls
                                               ' after that date, so 365 days lands on the same
                                               ' calendar day.
                                               Ui.Member(Of DateEdit)(d, "dteCOMPLETEDT").EditValue = New Date(2027, 2, 20)
                                               Ui.Click(d, "cmdOK")
                                           End Sub)
        Ui.OnDialog(Of frmReminderDetails)(Sub(d)
                                               nextDue = Ui.Member(Of DateEdit)(d, "dteDUEDT").DateTime
                                               Ui.Click(d, "cmdOK")
                                           End Sub)
        Ui.Click(details, "cmdEditTransaction")
        Assert.AreEqual(New Date(2028, 2, 20), nextDue)
        ' Both the completed reminder and the new open one are listed; the completed one keeps the
        ' comment and a non-null AUTOSCHEDNEXTTRAN, and the new one carries RQDHR 8 and the
        ' computed due date.
        Assert.AreEqual(2, Ui.Member(Of ListView)(details, "lstTransactions").Items.Count)
        Assert.AreEqual("Done at the depot", TestDb.Scalar("SELECT COMMENT FROM EMPTRANSACTIONS WHERE COMPLETED = TRUE AND AUTOSCHEDNEXTTRAN IS NOT NULL"))
        Assert.AreEqual(New Date(2028, 2, 20), TestDb.Scalar("SELECT DUEDT FROM EMPTRANSACTIONS WHERE COMPLETED = FALSE AND RQDHR = 8"))

        ' Reopening one with achieved hours asks to check them, keeps the dialog open, and saves on
        ' the next OK.
        TestDb.Exec("UPDATE EMPTRANSACTIONS SET ACHIEVEDHR = 4 WHERE COMPLETED = TRUE")
        ' The selection is cleared first, then the first row with text in column 5 is chosen; the
        ' test relies on that being the completed reminder that now has 4 achieved hours.
        SelectRows(details, "lstTransactions", 1)
        Ui.Member(Of ListView)(details, "lstTransactions").Items.Cast(Of ListViewItem)().First(Function(i) i.SubItems(5).Text <> "").Selected = True
        Ui.OnDialog(Of frmReminderDetails)(Sub(d)
                                               ' Unchecking Completed and clearing its date on a
                                               ' row with achieved hours brings the verify-hours
                                               ' question; the queued Yes and OK answer it and the
                                               ' message that follows, in that order.
                                               Ui.Member(Of CheckBox)(d, "chkCOMPLETED").Checked = False
                                               Ui.Member(Of DateEdit)(d, "dteCOMPLETEDT").EditValue = Nothing
                                               Ui.Click(d, "cmdOK")
                                           End Sub)
        Ui.Answer(DialogResult.Yes)
        Ui.Answer(DialogResult.OK)
        Ui.OnDialog(Of frmReminderDetails)(Sub(d) Ui.Click(d, "cmdOK"))
        Ui.Click(details, "cmdEditTransaction")
        Assert.That(Ui.Messages.Last, Does.Contain("please verify the achieved hours"))
        ' No completed rows remain, so the reminder was saved as open again.
        Assert.AreEqual(0, Count("SELECT COUNT(*) FROM EMPTRANSACTIONS WHERE COMPLETED = TRUE"))
        Assert.AreEqual(0, Ui.Pending)
    End Sub

    <Test>
    Public Sub GroupReminderIsScheduledForTheChosenEmployeesByEachKindOfDueDate()
        ' A birthday on February 29 has its anniversary on the 28th in other years.
        Exec("UPDATE EMPLOYEE SET BIRTHDAY = #2/29/1988# WHERE EMPNUM = 1")
        ' The group reminder dialog is reached from the main window; Add All schedules for both
        ' employees at once.
        Dim main As frmEmployeeSearch = MainWindow(1)
        ' One radio button per kind of due date; each pass schedules one LICENSE reminder for each
        ' of the two employees, so ten rows are expected, five per employee in ID order.
        Dim kinds As String() = {"rbDAY", "rbBIRTHDAY", "rbCERTDATE", "rbANNIVERSARYCERTDATE", "rbLICEXPDATE"}
        Ui.OnDialog(Of frmReminderGroupDetails)(
            Sub(d)
                Ui.Member(Of EmployeeAssignControl)(d, "employeeControl").AddAllButton.PerformClick()
                Ui.Member(Of ReminderControl)(d, "reminderControl").CategoryControl.EditValue = "LicenseCert"
                Ui.Member(Of ReminderControl)(d, "reminderControl").TypeControl.EditValue = "LICENSE"
                ' Without a kind of due date nothing is scheduled.
                Ui.Answer(DialogResult.OK)
                Ui.Click(d, "cmdSchedule")
                ' The typed due date is what the rbDAY kind is expected to use; the other kinds
                ' take their dates from each employee's own record.
                Ui.Member(Of DateEdit)(d, "dteDUEDT").EditValue = New Date(2027, 1, 15)
                For Each kind As String In kinds
                    Ui.Member(Of RadioButton)(d, kind).Checked = True
                    Ui.Answer(DialogResult.OK)
                    ' Each Schedule raises one message, answered by the OK queued just before it;
                    ' only the first two messages are checked, the missing-kind warning and the
                    ' first success report.
                    Ui.Click(d, "cmdSchedule")
                Next
                Ui.Click(d, "cmdExit")
            End Sub)
        Ui.Click(main, "cmdGroupReminder")
        Assert.That(Ui.Messages(0), Does.Contain("Please Select A Due Date Type."))
        Assert.That(Ui.Messages(1), Does.Contain("2 Transactions Created Successfully."))
        ' Due dates are gathered employee by employee and in ID order, matching the order of kinds
        ' in the expected list.
        Dim dues As New List(Of String)
        For Each empnum As Integer In {1, 2}
            For Each due As String In TestDb.Column(OleGeneric.GetDataReader("SELECT DUEDT FROM EMPTRANSACTIONS WHERE EMPNUM = " & empnum & " ORDER BY ID"))
                ' CDate parses each value and the invariant M/d/yyyy format makes the strings
                ' comparable with the expected literals and with Anniversary's output.
                dues.Add(CDate(due).ToString("M/d/yyyy", CultureInfo.InvariantCulture))
            Next
        Next
        ' For each employee: the typed date, the next birthday anniversary, the certificate date
        ' as stored, its next anniversary, and the licence expiry as stored; Anna's 2/29 birthday
        ' goes through Anniversary's February 28 rule.
        Assert.AreEqual(New String() {"1/15/2027", Anniversary(2, 29), "3/1/2015", Anniversary(3, 1), "10/31/2030",
                                      "1/15/2027", Anniversary(12, 2), "6/15/2018", Anniversary(6, 15), "5/1/2029"}, dues.ToArray)
        Assert.AreEqual(0, Ui.Pending)
    End Sub

    ''' <summary>The day's next date after today.</summary>
    Private Shared Function Anniversary(ByVal month As Integer, ByVal day As Integer) As String
        ' Year 2000 is a leap year, so February 29 can be built; AddYears moves it to the current
        ' year, giving February 28 when that year has no leap day. With today 3/10/2027, 2/29
        ' becomes 2/28/2027, which is not after today, so one more year gives 2/28/2028.
        Dim due As Date = New Date(2000, month, day).AddYears(Date.Today.Year - 2000)
        ' A date equal to today counts as passed and moves a year on as well.
        If due <= Date.Today Then due = due.AddYears(1)
        Return due.ToString("M/d/yyyy", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>The values in order, for lists whose order is not the point.</summary>
    Private Shared Function Sorted(ByVal values As String()) As String()
        ' Array.Sort works in place, so the caller's array is reordered and the same array is
        ' returned; strings compare in the current culture's order.
        Array.Sort(values)
        Return values
    End Function

    <Test>
    Public Sub TrainingIsFoundByCodeInstructorLocationHoursDatesAndGroupAndDeleted()
        ' BTW is added as an active training code so the code list opened from the Training Type:
        ' label has a BTW row to pick.
        Exec("INSERT INTO TRAININGCODE (TRAININGCODECAT, TRAININGCODE, ACTIVE) VALUES ('TRAINING', 'BTW', TRUE)")
        ' Class 7 on 2/10/2026 links training rows 2 and 3 through GROUPID; row 1 belongs to no
        ' class.
        Exec("INSERT INTO TRAININGGROUP (GROUPID, TRAININGDT, TRAININGCODE, INSTR_EMPNUM, LOCATION, HRS) VALUES (7, #2/10/2026#, 'CPR', 1, 'Garage', 8)")
        ' Row 1: Anna trained by Bob, 4 hours at Depot; row 2: Bob trained by Anna in class 7; row
        ' 3: Anna trained by Bob, 2 hours at North depot, also in class 7. Column 17 of
        ' lstTraining shows these IDs.
        Exec("INSERT INTO EMPTRAIN_TRANS (EMPTRAIN_TRANSID, EMPNUM, INSTR_EMPNUM, TRAININGDT, HRS, LOCATION, TRAININGCODE) VALUES (1, 1, 2, #1/10/2026#, 4, 'Depot', 'CPR')")
        Exec("INSERT INTO EMPTRAIN_TRANS (EMPTRAIN_TRANSID, EMPNUM, INSTR_EMPNUM, TRAININGDT, HRS, LOCATION, TRAININGCODE, GROUPID) VALUES (2, 2, 1, #2/10/2026#, 8, 'Garage', 'CPR', 7)")
        Exec("INSERT INTO EMPTRAIN_TRANS (EMPTRAIN_TRANSID, EMPNUM, INSTR_EMPNUM, TRAININGDT, HRS, LOCATION, TRAININGCODE, GROUPID) VALUES (3, 1, 2, #3/10/2026#, 2, 'North depot', 'BTW', 7)")
        ' Tab 2 of the main window holds the training search.
        Dim main As frmEmployeeSearch = MainWindow(2)
        Ui.Member(Of ComboBox)(main, "cmbTrainingSort1").SelectedIndex = 1
        Ui.Member(Of LookUpEdit)(main, "lueTRAININGCODE").EditValue = "CPR"
        Ui.Click(main, "cmdSearch")
        Assert.AreEqual(New String() {"1", "2"}, Col(main, "lstTraining", 17))
        Ui.Member(Of LookUpEdit)(main, "lueTRAININGCODE").EditValue = Nothing
        ' Bob's district number 101 selects rows 1 and 3, where he is the instructor, and not row
        ' 2, where he is the trainee, so this lookup filters on the instructor.
        Ui.Member(Of EmployeeLookupControl)(main, "trainingEmployeeLookupControl").LookupControl.EditValue = "101"
        Ui.Click(main, "cmdSearch")
        Assert.AreEqual(New String() {"1", "3"}, Col(main, "lstTraining", 17))
        Ui.Member(Of EmployeeLookupControl)(main, "trainingEmployeeLookupControl").LookupControl.EditValue = Nothing
        ' With search-entire checked, the lowercase "depot" is expected to match both Depot and
        ' North depot; the 3 to 5 hour range then drops row 3 (2 hours), leaving row 1 (4 hours).
        Ui.Member(Of TextBox)(main, "txtLocation").Text = "depot"
        Ui.Member(Of CheckBox)(main, "chkTrainingSearchEntire").Checked = True
        Ui.Member(Of TextBox)(main, "txtMinHrs").Text = "3"
        Ui.Member(Of TextBox)(main, "txtMaxHrs").Text = "5"
        Ui.Click(main, "cmdSearch")
        Assert.AreEqual(New String() {"1"}, Col(main, "lstTraining", 17))
        Ui.Member(Of TextBox)(main, "txtLocation").Text = ""
        Ui.Member(Of TextBox)(main, "txtMinHrs").Text = ""
        Ui.Member(Of TextBox)(main, "txtMaxHrs").Text = ""
        ' February 1 to March 31, 2026 keeps rows 2 (2/10) and 3 (3/10) and drops row 1 (1/10).
        Ui.Member(Of DateEdit)(main, "dteTrainingStart").EditValue = New Date(2026, 2, 1)
        Ui.Member(Of DateEdit)(main, "dteTrainingEnd").EditValue = New Date(2026, 3, 31)
        Ui.Click(main, "cmdSearch")
        Assert.AreEqual(New String() {"2", "3"}, Col(main, "lstTraining", 17))

        ' The Group: button and the Training Type: label pick a class and a code from their lists.
        Ui.OnDialog(Of frmTrainingGroupLookup)(Sub(d)
                                                   ' Column 0 of the class list holds the group ID;
                                                   ' cmdPrint is the button that takes the pick back to
                                                   ' the search.
                                                   SelectRows(d, "lstTraining", 0, "7")
                                                   Ui.Click(d, "cmdPrint")
                                               End Sub)
        Ui.Click(main, "cmdGroup")
        ' OK without a pick says so and keeps the list open.
        Ui.OnDialog(Of frmTrainingCodeLookup)(Sub(d) Ui.Click(d, "cmdPrint"))
        ' This OK answers the no-pick message raised between the two code-list handlers.
        Ui.Answer(DialogResult.OK)
        Ui.OnDialog(Of frmTrainingCodeLookup)(Sub(d)
                                                  SelectRows(d, "lstCodes", 1, "BTW")
                                                  Ui.Click(d, "cmdPrint")
                                              End Sub)
        ' Label7 is the Training Type: label; its OnClick is raised directly through Ui.Run.
        Ui.Run(Ui.Member(Of Label)(main, "Label7"), "OnClick", EventArgs.Empty)
        ' With the dates cleared, class 7 and code BTW together leave only row 3; row 2 is in the
        ' class but is CPR.
        Ui.Member(Of DateEdit)(main, "dteTrainingStart").EditValue = Nothing
        Ui.Member(Of DateEdit)(main, "dteTrainingEnd").EditValue = Nothing
        Ui.Click(main, "cmdSearch")
        Assert.AreEqual(New String() {"3"}, Col(main, "lstTraining", 17))

        ' With nothing selected, delete only shows a message, answered by the OK, and all three
        ' rows stay.
        SelectRows(main, "lstTraining", 17)
        Ui.Answer(DialogResult.OK)
        Ui.Click(main, "cmdDeleteTraining")
        Assert.AreEqual(3, Count("SELECT COUNT(*) FROM EMPTRAIN_TRANS"))
        ' Row 3, confirmed with Yes, is deleted, leaving the list empty and rows 1 and 2 in the
        ' table.
        SelectRows(main, "lstTraining", 17, "3")
        Ui.Answer(DialogResult.Yes)
        Ui.Click(main, "cmdDeleteTraining")
        Assert.AreEqual(0, Ui.Member(Of ListView)(main, "lstTraining").Items.Count)
        Assert.AreEqual(2, Count("SELECT COUNT(*) FROM EMPTRAIN_TRANS"))
        Assert.AreEqual(0, Ui.Pending)
    End Sub

    <Test>
    Public Sub AnEmployeesTrainingIsAddedAppliedToAReminderEditedAndDeletedWithWarnings()
        ' Reminder 10 is Anna's open CPR reminder needing 8 hours; training row 20 is her BTW
        ' training with GROUPID 7, which later brings the group warning on delete.
        Exec("INSERT INTO EMPTRANSACTIONS (ID, EMPNUM, CATEGORY, TYPE, DUEDT, COMPLETED, RQDHR) VALUES (10, 1, 'TRAINING', 'CPR', #6/1/2027#, FALSE, 8)")
        Exec("INSERT INTO EMPTRAIN_TRANS (EMPTRAIN_TRANSID, EMPNUM, INSTR_EMPNUM, TRAININGDT, HRS, LOCATION, TRAININGCODE, GROUPID) VALUES (20, 1, 2, #1/10/2026#, 2, 'Garage', 'BTW', 7)")
        Dim details As frmEmployeeDetails = Employee(1, "tabTraining")
        ' Apply Hours is pressed twice: first without an instructor, answered by the queued OK;
        ' then, with Bob as instructor, it saves and opens the apply dialog whose handler is
        ' queued just before.
        Ui.OnDialog(Of frmTrainingDetails)(Sub(d)
                                               Ui.Member(Of LookUpEdit)(d, "lueTRAININGCODE").EditValue = "CPR"
                                               Ui.Member(Of NumericUpDown)(d, "nudHRS").Value = 8
                                               ' Without an instructor nothing is saved.
                                               Ui.Answer(DialogResult.OK)
                                               Ui.Click(d, "cmdApplyHours")
                                               Ui.Member(Of LookUpEdit)(d, "lueInstructor").EditValue = "101"
                                               Ui.Member(Of TextBox)(d, "txtLOCATION").Text = "Depot"
                                               Ui.OnDialog(Of frmTrainingApply)(Sub(a)
                                                                                    ' Column 7 of the apply list holds the reminder ID;
                                                                                    ' applying to reminder 10 gives it the 8 training
                                                                                    ' hours.
                                                                                    SelectRows(a, "lstTransactions", 7, "10")
                                                                                    Ui.Click(a, "cmdApply")
                                                                                End Sub)
                                               Ui.Click(d, "cmdApplyHours")
                                           End Sub)
        Ui.Click(details, "cmdAddTrain")
        Assert.That(Ui.Messages(0), Does.Contain("Instructor Cannot Be Blank."))
        ' The new CPR training joins row 20, so two rows are listed.
        Assert.AreEqual(2, Ui.Member(Of ListView)(details, "lstTraining").Items.Count)
        ' The reminder got the hours, is complete, and the next CPR reminder is due a year later.
        Assert.AreEqual(8, Convert.ToDouble(TestDb.Scalar("SELECT ACHIEVEDHR FROM EMPTRANSACTIONS WHERE ID = 10")))
        Assert.AreEqual(True, TestDb.Scalar("SELECT COMPLETED FROM EMPTRANSACTIONS WHERE ID = 10"))
        ' Exactly one other reminder is expected, due 365 days from today, the CPR definition's
        ' DUE_EVERY.
        Assert.AreEqual(Date.Today.AddDays(365), TestDb.Scalar("SELECT DUEDT FROM EMPTRANSACTIONS WHERE ID <> 10"))

        ' Applied hours can no longer be changed; the rest of the record can.
        SelectRows(details, "lstTraining", 3, "Depot")
        ' Starts True so the assertion fails if the handler never runs.
        Dim hoursOpen As Boolean = True
        Ui.OnDialog(Of frmTrainingDetails)(Sub(d)
                                               hoursOpen = Ui.Member(Of NumericUpDown)(d, "nudHRS").Enabled
                                               Ui.Member(Of TextBox)(d, "txtLOCATION").Text = "Main depot"
                                               Ui.Click(d, "cmdOK")
                                           End Sub)
        Ui.Click(details, "cmdEditTrain")
        Assert.IsFalse(hoursOpen)
        ' Column 3 shows the location; Sorted takes list order out of the comparison.
        Assert.AreEqual(New String() {"Garage", "Main depot"}, Sorted(Col(details, "lstTraining", 3)))

        ' Deleting warns about applied hours and about leaving a class.
        SelectRows(details, "lstTraining", 3, "Garage", "Main depot")
        ' Both rows are deleted together; the three queued answers are used in order by the
        ' prompts the delete raises, among them the group warning for row 20 and the applied-hours
        ' warning for the CPR row, checked as messages 2 and 3.
        Ui.Answer(DialogResult.Yes)
        Ui.Answer(DialogResult.OK)
        Ui.Answer(DialogResult.Yes)
        Ui.Click(details, "cmdDelTrain")
        Assert.That(Ui.Messages(2), Does.Contain("part of a group"))
        Assert.That(Ui.Messages(3), Does.Contain("already been applied"))
        Assert.AreEqual(0, Ui.Member(Of ListView)(details, "lstTraining").Items.Count)
        Assert.AreEqual(0, Count("SELECT COUNT(*) FROM EMPTRAIN_TRANS"))
        Assert.AreEqual(0, Ui.Pending)
    End Sub

    <Test>
    Public Sub ATrainingClassIsCreatedAppliedShrunkAndDeletedOnlyWhenUnused()
        ' Reminder 10 is the only open reminder here; its 8 required hours match the class hours
        ' set below.
        Exec("INSERT INTO EMPTRANSACTIONS (ID, EMPNUM, CATEGORY, TYPE, DUEDT, COMPLETED, RQDHR) VALUES (10, 1, 'TRAINING', 'CPR', #6/1/2027#, FALSE, 8)")
        Dim main As frmEmployeeSearch = MainWindow(2)
        ' What the class list and the database show after each step, checked once the window closed.
        Dim seen As New List(Of String)
        ' Every class step runs inside the class-list handler; each entry in seen joins the list's
        ' column 4 (location) with the count of training rows tied to a class, and the assertions
        ' run after cmdGroupTraining returns.
        Ui.OnDialog(Of frmTrainingGroupLookup)(
            Sub(l)
                Ui.OnDialog(Of frmTrainingGroupDetails)(Sub(d)
                                                            ' Add All puts both employees in the new class, so
                                                            ' saving gives one class and two grouped training
                                                            ' rows, recorded as "Room 5 2".
                                                            Ui.Member(Of EmployeeAssignControl)(d, "employeeControl").AddAllButton.PerformClick()
                                                            Ui.Member(Of LookUpEdit)(d, "lueTRAININGCODE").EditValue = "CPR"
                                                            Ui.Member(Of LookUpEdit)(d, "lueInstructor").EditValue = "101"
                                                            Ui.Member(Of TextBox)(d, "txtLOCATION").Text = "Room 5"
                                                            Ui.Member(Of NumericUpDown)(d, "nudHRS").Value = 8
                                                            Ui.Click(d, "cmdOK")
                                                        End Sub)
                Ui.Click(l, "cmdNew")
                seen.Add(String.Join(",", Col(l, "lstTraining", 4)) & " " & Count("SELECT COUNT(*) FROM EMPTRAIN_TRANS WHERE GROUPID IS NOT NULL"))

                ' Only Anna has an open CPR reminder to take the class hours.
                Ui.OnDialog(Of frmTrainingGroupDetails)(Sub(d)
                                                            ' The apply handler picks the CPR reminder by column
                                                            ' 1; the OK queued after it answers the summary
                                                            ' expected as message 0, "1 of 2 Employees Had
                                                            ' Training Hours Applied."
                                                            Ui.OnDialog(Of frmTrainingGroupApply)(Sub(a)
                                                                                                      SelectRows(a, "lstReminders", 1, "CPR")
                                                                                                      Ui.Click(a, "cmdApply")
                                                                                                  End Sub)
                                                            Ui.Answer(DialogResult.OK)
                                                            Ui.Click(d, "cmdApplyHours")
                                                        End Sub)
                SelectRows(l, "lstTraining", 4, "Room 5")
                Ui.Click(l, "cmdEdit")

                ' Bob leaves the class and his training row goes; the class is still in use.
                Ui.OnDialog(Of frmTrainingGroupDetails)(Sub(d)
                                                            ' Column 3 of the member list holds EMPNUM; only
                                                            ' Bob's row ("2") stays selected before Remove.
                                                            Dim members As EmployeeAssignControl = Ui.Member(Of EmployeeAssignControl)(d, "employeeControl")
                                                            For Each item As ListViewItem In members.SelectedEmployees
                                                                item.Selected = item.SubItems(3).Text = "2"
                                                            Next
                                                            members.RemoveButton.PerformClick()
                                                            Ui.Click(d, "cmdOK")
                                                        End Sub)
                SelectRows(l, "lstTraining", 4, "Room 5")
                Ui.Click(l, "cmdEdit")
                SelectRows(l, "lstTraining", 4, "Room 5")
                ' The delete is confirmed with Yes and then refused while training rows remain,
                ' that refusal answered by OK and checked as message 2; the class and Anna's
                ' grouped row stay, recorded as "Room 5 1".
                Ui.Answer(DialogResult.Yes)
                Ui.Answer(DialogResult.OK)
                Ui.Click(l, "cmdDelete")
                seen.Add(String.Join(",", Col(l, "lstTraining", 4)) & " " & Count("SELECT COUNT(*) FROM EMPTRAIN_TRANS WHERE GROUPID IS NOT NULL"))

                ' Bob, added again after the hours were applied, must have them applied too: his first
                ' Cancel is taken back (the apply dialog stays open), the second leaves him outside the class.
                Ui.OnDialog(Of frmTrainingGroupDetails)(Sub(d)
                                                            ' Add All brings Bob back after the hours were
                                                            ' applied, which opens the apply dialog for him;
                                                            ' each Cancel leads to the stay-in-group message,
                                                            ' counted twice at the end and answered first with
                                                            ' OK, then with Cancel.
                                                            Ui.Member(Of EmployeeAssignControl)(d, "employeeControl").AddAllButton.PerformClick()
                                                            Ui.OnDialog(Of frmTrainingApply)(Sub(a) Ui.Click(a, "cmdCancel"))
                                                            Ui.Answer(DialogResult.OK)
                                                            Ui.OnDialog(Of frmTrainingApply)(Sub(a) Ui.Click(a, "cmdCancel"))
                                                            Ui.Answer(DialogResult.Cancel)
                                                            Ui.Click(d, "cmdOK")
                                                        End Sub)
                SelectRows(l, "lstTraining", 4, "Room 5")
                Ui.Click(l, "cmdEdit")

                ' With every member removed, Anna keeps her applied training outside the class.
                Ui.OnDialog(Of frmTrainingGroupDetails)(Sub(d)
                                                            ' Remove All empties the class; Anna's training row
                                                            ' keeps its HRSAPPLIEDDT, checked after the window
                                                            ' closes.
                                                            Ui.Member(Of EmployeeAssignControl)(d, "employeeControl").RemoveAllButton.PerformClick()
                                                            Ui.Click(d, "cmdOK")
                                                        End Sub)
                SelectRows(l, "lstTraining", 4, "Room 5")
                Ui.Click(l, "cmdEdit")
                SelectRows(l, "lstTraining", 4, "Room 5")
                ' With no members left, the delete confirmed with Yes removes the class, so the
                ' list is empty and no grouped rows remain, recorded as " 0".
                Ui.Answer(DialogResult.Yes)
                Ui.Click(l, "cmdDelete")
                seen.Add(String.Join(",", Col(l, "lstTraining", 4)) & " " & Count("SELECT COUNT(*) FROM EMPTRAIN_TRANS WHERE GROUPID IS NOT NULL"))
                Ui.Click(l, "cmdExit")
            End Sub)
        Ui.Click(main, "cmdGroupTraining")
        ' One entry after creation, one after the refused delete and one after the final delete.
        Assert.AreEqual(New String() {"Room 5 2", "Room 5 1", " 0"}, seen.ToArray)
        Assert.AreEqual("1 of 2 Employees Had Training Hours Applied.", Ui.Messages(0))
        Assert.That(Ui.Messages(2), Does.Contain("you must first delete the individual employee training"))
        ' The 8 class hours reached reminder 10, and no class row is left after the final delete.
        Assert.AreEqual(8, Convert.ToDouble(TestDb.Scalar("SELECT ACHIEVEDHR FROM EMPTRANSACTIONS WHERE ID = 10")))
        Assert.AreEqual(0, Count("SELECT COUNT(*) FROM TRAININGGROUP"))
        Assert.AreEqual(1, Count("SELECT COUNT(*) FROM EMPTRAIN_TRANS WHERE EMPNUM = 1 AND HRSAPPLIEDDT IS NOT NULL"))
        Assert.AreEqual(2, Count("SELECT COUNT(*) FROM EMPTRAIN_TRANS"))
        Assert.AreEqual(2, Ui.Messages.Where(Function(m) m.Contains("in order for this employee to stay in the group")).Count)
        Assert.AreEqual(0, Ui.Pending)
    End Sub

End Class

''' <summary>What the reminder, training, absence and accident tests do with the program's windows.</summary>
Friend Module Screens

    ''' <summary>One column of every row of a list view.</summary>
    Public Function Col(ByVal owner As Form, ByVal list As String, ByVal column As Integer) As String()
        ' Values come in the list's current display order, so assertions on this array check the
        ' sort too.
        Dim values As New List(Of String)
        For Each item As ListViewItem In Ui.Member(Of ListView)(owner, list).Items
            values.Add(item.SubItems(column).Text)
        Next
        Return values.ToArray
    End Function

    ''' <summary>
    ''' Each row is selected exactly when its column text is one of the values, so a call with no
    ''' values clears the selection.
    ''' </summary>
    Public Sub SelectRows(ByVal owner As Form, ByVal list As String, ByVal column As Integer, ParamArray values As String())
        For Each item As ListViewItem In Ui.Member(Of ListView)(owner, list).Items
            item.Selected = Array.IndexOf(values, item.SubItems(column).Text) >= 0
        Next
    End Sub

    ''' <summary>
    ''' Signs in as ADMIN, shows the search window and switches tabMain to the given index; this
    ''' file uses 1 for reminders and 2 for training.
    ''' </summary>
    Public Function MainWindow(ByVal tab As Integer) As frmEmployeeSearch
        Dim main As New frmEmployeeSearch("ADMIN", "admin")
        main.Show()
        Ui.Member(Of TabControl)(main, "tabMain").SelectedIndex = tab
        Return main
    End Function

    ''' <summary>The employee's record as Edit on the main window opens it, with the signed-in user's permissions, on one tab.</summary>
    Public Function Employee(ByVal empnum As Integer, ByVal tab As String) As frmEmployeeDetails
        ' A main window is opened only to read its permissions list, which the details form takes
        ' in its constructor; it is left open.
        Dim main As New frmEmployeeSearch("ADMIN", "admin")
        main.Show()
        Dim details As New frmEmployeeDetails(empnum, Ui.Member(Of ArrayList)(main, "permissions"))
        details.Show()
        ' tab names a TabPage member, such as tabReminders or tabTraining.
        Ui.Member(Of TabControl)(details, "tabControl").SelectedTab = Ui.Member(Of TabPage)(details, tab)
        Return details
    End Function

    ''' <summary>A fresh set of demo databases, without the seeded employees and reminders.</summary>
    Public Sub Fresh()
        TestDb.Create()
        ' These tests arrange their own employees and reminders.
        TestDb.Exec("DELETE FROM EMPTRANSACTIONS")
        TestDb.Exec("DELETE FROM EMPLOYEE")
        Ui.Reset()
    End Sub

End Module
