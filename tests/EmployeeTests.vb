Imports System.Linq
Imports DevExpress.XtraEditors
Imports Gecko.EmployeeManager.UI.EmployeeManager

''' <summary>
''' The employee record (frmEmployeeDetails from the main window's New and Edit) with its
''' additional phones and addresses, notes and bus runs.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class EmployeeTests

    ''' <summary>
    ''' Recreated for each test, so the demo employees (101 is the one opened below), the next new
    ''' employee number (104) and reminder 101 are the same at the start of every test.
    ''' </summary>
    <SetUp>
    Public Sub MakeDatabases()
        TestDb.Create()
        Ui.Reset()
    End Sub

    ''' <summary>Signs ADMIN in as the main window does and opens an employee as its Edit does.</summary>
    Private Shared Function OpenEmployee(ByVal id As Integer) As frmEmployeeDetails
        ' The search window is built with ADMIN's credentials only to take its private permissions
        ' list, which the details form needs. The window is never shown.
        Dim main As New frmEmployeeSearch("ADMIN", "admin")
        Dim details As New frmEmployeeDetails(id, Ui.Member(Of ArrayList)(main, "permissions"))
        details.Show()
        Return details
    End Function

    ''' <summary>The first row of a query, its values joined by "|" (dates as yyyy-MM-dd, times as HH:mm).</summary>
    Private Shared Function Row(ByVal sql As String) As String
        ' Reads only the first row. An empty result gives "", which the runs helper uses to skip
        ' days with no run.
        Dim reader As IDataReader = OleGeneric.GetDataReader(sql)
        Dim values As New List(Of String)
        If reader.Read() Then
            For i As Integer = 0 To reader.FieldCount - 1
                Dim value As Object = reader(i)
                If TypeOf value Is Date Then
                    ' A Date before 1900 is taken as a time alone, because Access stores times on
                    ' its base date of 30 December 1899; it is written as HH:mm. Any other Date is
                    ' written as yyyy-MM-dd.
                    values.Add(If(CDate(value).Year < 1900, CDate(value).ToString("HH:mm"), CDate(value).ToString("yyyy-MM-dd")))
                Else
                    ' Convert.ToString turns DBNull into an empty string, so null columns show as
                    ' nothing between the separators.
                    values.Add(Convert.ToString(value))
                End If
            Next
        End If
        reader.Close()
        Return String.Join("|", values)
    End Function

    Private Shared Sub SelectRow(ByVal list As ListView, ByVal index As Integer)
        ' Only sets this row selected. If the list allows several selections, earlier ones stay
        ' selected.
        list.Items(index).Selected = True
    End Sub

    <Test>
    Public Sub EmployeeIsAddedFoundEditedAndDeletedOnlyWhenUnreferenced()
        ' Gives the first user-defined field a caption before the window opens. The new employee's
        ' USER1 value XL is then stored and reloads into txtUser1 on Edit.
        TestDb.Exec("UPDATE DISTRICT SET USERCAPT1 = 'Shirt'")
        Dim main As New frmEmployeeSearch("ADMIN", "admin")
        main.Show()
        ' The first tab holds the employee list that New, Edit, Delete and Search act on.
        Ui.Member(Of TabControl)(main, "tabMain").SelectedIndex = 0
        Dim list As ListView = Ui.Member(Of ListView)(main, "lstEmployee")

        Ui.OnDialog(Of frmEmployeeDetails)(Sub(d)
                                               ' The new-employee form starts with 104, the next
                                               ' employee number, in txtSTUID. The test overwrites
                                               ' it with 2001, and the row is still saved as EMPNUM
                                               ' 104.
                                               Assert.AreEqual("104", Ui.Member(Of TextBox)(d, "txtSTUID").Text)
                                               Ui.Member(Of TextBox)(d, "txtSTUID").Text = "2001"
                                               Ui.Member(Of TextBox)(d, "txtFirstName").Text = "Rosa"
                                               Ui.Member(Of TextBox)(d, "txtLastName").Text = "Baker"
                                               Ui.Member(Of TextBox)(d, "txtAddr1").Text = "3 Pine Rd"
                                               Ui.Member(Of DateEdit)(d, "dteHIREDATE").EditValue = New Date(2024, 8, 19)
                                               Ui.Member(Of LookUpEdit)(d, "lueEMPTYPE").EditValue = "DRV"
                                               Ui.Member(Of CheckBox)(d, "chkActive").Checked = True
                                               Ui.Member(Of TextBox)(d, "txtPIN").Text = "7788"
                                               Ui.Member(Of TextBox)(d, "txtUser1").Text = "XL"
                                               Ui.Click(d, "cmdOK")
                                           End Sub)
        Ui.Click(main, "cmdNew")
        ' Only ADDR1 was typed, yet MAILADDR1 is saved with the same value.
        Assert.AreEqual("Baker|3 Pine Rd|3 Pine Rd|7788|XL|2024-08-19", Row("SELECT LASTNAME, ADDR1, MAILADDR1, PIN, USER1, HIREDATE FROM EMPLOYEE WHERE EMPNUM = 104"))

        ' Found by name and address (either address line, with the name holding for both), edited
        ' (the record loads into the form), and saved.
        TestDb.Exec("UPDATE EMPLOYEE SET ADDR2 = '3 Pine Rd' WHERE EMPNUM = 101")
        ' "Bak" matches Baker. "3 Pine" matches 104's ADDR1 and the ADDR2 just given to 101. Only
        ' 104 is listed, because 101's name does not match.
        Ui.Member(Of TextBox)(main, "txtLastName").Text = "Bak"
        Ui.Member(Of TextBox)(main, "txtAddress").Text = "3 Pine"
        ' The supervisor list's blank entry, picked to clear a chosen supervisor, searches without one.
        Ui.Member(Of EmployeeLookupControl)(main, "employeeLookupControl").LookupControl.EditValue = ""
        Ui.Click(main, "cmdSearch")
        Assert.AreEqual({"2001"}, list.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray())
        ' Clearing the address filter leaves "Bak" as the only criterion for the list refreshes
        ' that follow.
        Ui.Member(Of TextBox)(main, "txtAddress").Text = ""
        ' A file that is not an image is refused, and the stored photo is not written again.
        Dim photo As Byte() = TestDb.StoreJpeg("UPDATE EMPLOYEE SET PHOTO = ? WHERE EMPNUM = 104")
        ' A temporary plain-text file is the file picked for the photo.
        Dim notAnImage As String = Path.GetTempFileName()
        File.WriteAllText(notAnImage, "Bus 12 needs new tires.")
        SelectRow(list, 0)
        Ui.OnDialog(Of frmEmployeeDetails)(Sub(d)
                                               Assert.AreEqual("XL", Ui.Member(Of TextBox)(d, "txtUser1").Text)
                                               Ui.Member(Of TextBox)(d, "txtFirstName").Text = "Rose"
                                               ' Inside the details dialog, the file dialog handler
                                               ' picks the text file and OK answers the
                                               ' invalid-image message. The photo's double-click
                                               ' handler uses both before cmdOK saves the name
                                               ' change.
                                               Ui.OnDialog(Sub(f As Form) AbsenceAccidentTests.PickFile(f, notAnImage))
                                               Ui.Answer(DialogResult.OK)
                                               Ui.Run(d, "imgPHOTO_DoubleClick", d, EventArgs.Empty)
                                               Ui.Click(d, "cmdOK")
                                           End Sub)
        Ui.Click(main, "cmdEdit")
        Assert.AreEqual("Rose", TestDb.Scalar("SELECT FIRSTNAME FROM EMPLOYEE WHERE EMPNUM = 104"))
        Assert.That(Ui.Messages, Has.Some.Contains("File Is Not A Valid Image."))
        Assert.AreEqual(photo, TestDb.Scalar("SELECT PHOTO FROM EMPLOYEE WHERE EMPNUM = 104"))
        ' The list row is updated in place: its third column shows the new first name.
        Assert.AreEqual("Rose", list.Items(0).SubItems(2).Text)

        ' An employee who supervises another is kept, and the message says where it is used.
        TestDb.Exec("UPDATE EMPLOYEE SET SUPERVISOR = 104 WHERE EMPNUM = 101")
        ' Yes confirms the delete, and two OK answers are prepared for the messages that follow.
        ' The message asserted below names the supervisor use.
        SelectRow(list, 0)
        Ui.Answer(DialogResult.Yes)
        Ui.Answer(DialogResult.OK)
        Ui.Answer(DialogResult.OK)
        Ui.Click(main, "cmdDelete")
        Assert.That(Ui.Messages, Has.Some.Contains("Employee Record Found as Supervisor."))
        ' The row survives the refused delete.
        Assert.AreEqual(1, Count("SELECT COUNT(*) FROM EMPLOYEE WHERE EMPNUM = 104"))

        TestDb.Exec("UPDATE EMPLOYEE SET SUPERVISOR = NULL")
        ' A note for 104 does not block the delete, and the note is removed along with the
        ' employee.
        TestDb.Exec("INSERT INTO EMPNOTES (EMPNUM, NOTEVALUE) VALUES (104, 'x')")
        SelectRow(list, 0)
        Ui.Answer(DialogResult.Yes)
        Ui.Click(main, "cmdDelete")
        ' The list is empty because 104 was the only match for "Bak".
        Assert.AreEqual(0, list.Items.Count)
        Assert.AreEqual(0, Count("SELECT COUNT(*) FROM EMPLOYEE WHERE EMPNUM = 104"))
        Assert.AreEqual(0, Count("SELECT COUNT(*) FROM EMPNOTES WHERE EMPNUM = 104"))

        ' The next new employee gets a new number. Moving to the Notes tab saves it and keeps the
        ' window open; OK saves the later change under that number and lists the employee.
        Ui.OnDialog(Of frmEmployeeDetails)(Sub(d)
                                               Ui.Member(Of TextBox)(d, "txtSTUID").Text = "2002"
                                               Ui.Member(Of TextBox)(d, "txtFirstName").Text = "Ana"
                                               Ui.Member(Of TextBox)(d, "txtLastName").Text = "Baker"
                                               Ui.Member(Of DateEdit)(d, "dteHIREDATE").EditValue = New Date(2024, 8, 19)
                                               Ui.Member(Of LookUpEdit)(d, "lueEMPTYPE").EditValue = "DRV"
                                               Ui.Member(Of TabControl)(d, "tabControl").SelectedTab = Ui.Member(Of TabPage)(d, "tabNotes")
                                           End Sub)
        ' The first handler ended by switching tabs rather than clicking OK. This second handler
        ' therefore meets the same open window, changes the first name and saves.
        Ui.OnDialog(Of frmEmployeeDetails)(Sub(d)
                                               Ui.Member(Of TextBox)(d, "txtFirstName").Text = "Anna"
                                               Ui.Click(d, "cmdOK")
                                           End Sub)
        Ui.Click(main, "cmdNew")
        ' The new employee is saved as 105, so the deleted 104 is not reused. 104 stays absent, so
        ' the second save updated the row rather than inserting another.
        Assert.AreEqual("Anna", TestDb.Scalar("SELECT FIRSTNAME FROM EMPLOYEE WHERE EMPNUM = 105"))
        Assert.AreEqual(0, Count("SELECT COUNT(*) FROM EMPLOYEE WHERE EMPNUM = 104"))
        Assert.AreEqual({"2002"}, list.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray())
        ' Ui.Pending is expected to be zero once every prepared dialog handler and answer has been
        ' used.
        Assert.AreEqual(0, Ui.Pending)
        main.Close()
    End Sub

    <Test>
    Public Sub DuplicateDistrictNumberAndPinAndMissingTypeAreRefused()
        Dim main As New frmEmployeeSearch("ADMIN", "admin")
        ' The constructor without an employee number opens a blank new-employee form.
        Dim details As New frmEmployeeDetails(Ui.Member(Of ArrayList)(main, "permissions"))
        details.Show()
        ' 1001 as the district number and 1002 as the PIN are expected to clash with demo
        ' employees, and the type is left empty.
        Ui.Member(Of TextBox)(details, "txtSTUID").Text = "1001"
        Ui.Member(Of TextBox)(details, "txtPIN").Text = "1002"
        Ui.Member(Of TextBox)(details, "txtFirstName").Text = "Rosa"
        Ui.Member(Of TextBox)(details, "txtLastName").Text = "Baker"
        Ui.Member(Of DateEdit)(details, "dteHIREDATE").EditValue = New Date(2024, 8, 19)
        Ui.Member(Of LookUpEdit)(details, "lueEMPTYPE").EditValue = Nothing
        Ui.Answer(DialogResult.OK)
        Ui.Click(details, "cmdOK")
        ' All three problems come in one message, one line each ending with vbNewLine: district
        ' number, then PIN, then type. Nothing is saved, so the table keeps its three demo
        ' employees.
        Assert.AreEqual("Employee ID Already Exists." & vbNewLine & "Check-IN PIN Already Exists." & vbNewLine & "Employee Type Cannot Be Blank." & vbNewLine, Ui.Messages.Single())
        Assert.AreEqual(3, Count("SELECT COUNT(*) FROM EMPLOYEE"))
        details.Close()
    End Sub

    <Test>
    Public Sub ChangingTheLicenceExpiryClosesTheOpenReminderAndOffersANewOne()
        Dim details As frmEmployeeDetails = OpenEmployee(101)
        ' Changing the licence expiry brings up a reminder dialog whose due date is already set to
        ' the new expiry.
        Ui.Member(Of DateEdit)(details, "dteLICEXPDATE").EditValue = New Date(2029, 6, 30)
        Ui.OnDialog(Of frmReminderDetails)(Sub(r)
                                               Assert.AreEqual(New Date(2029, 6, 30), Ui.Member(Of DateEdit)(r, "dteDUEDT").DateTime)
                                               Ui.Click(r, "cmdOK")
                                           End Sub)
        Ui.Click(details, "cmdOK")
        ' The stored phone keeps its formatted form, so the save leaves the rest of the record as
        ' it was.
        Assert.AreEqual("(217)555-0101", TestDb.Scalar("SELECT PHONE FROM EMPLOYEE WHERE EMPNUM = 101"))
        ' The open reminder 101 is marked completed with today's date, and a new uncompleted
        ' LICENSE reminder carries the new expiry.
        Assert.AreEqual(True, TestDb.Scalar("SELECT COMPLETED FROM EMPTRANSACTIONS WHERE ID = 101"))
        Assert.AreEqual(Date.Today, TestDb.Scalar("SELECT COMPLETEDT FROM EMPTRANSACTIONS WHERE ID = 101"))
        Assert.AreEqual(New Date(2029, 6, 30), TestDb.Scalar("SELECT DUEDT FROM EMPTRANSACTIONS WHERE EMPNUM = 101 AND TYPE = 'LICENSE' AND COMPLETED = FALSE"))
        Assert.AreEqual(0, Ui.Pending)
    End Sub

    <Test>
    Public Sub AdditionalPhonesAreAddedEditedAndDeleted()
        Dim details As frmEmployeeDetails = OpenEmployee(101)
        Dim list As ListView = Ui.Member(Of ListView)(details, "lstPhoneAddr")
        ' The Employment tab is selected first, and the add, edit and delete buttons below are
        ' clicked while it shows.
        Ui.Member(Of TabControl)(details, "tabControl").SelectedTab = Ui.Member(Of TabPage)(details, "tabEmployment")
        Ui.OnDialog(Of frmAddrPhone)(Sub(d)
                                         Ui.Member(Of TextBox)(d, "txtDescription").Text = "Cell"
                                         Ui.Member(Of TextBox)(d, "txtPhone").Text = "5559876"
                                         Ui.Member(Of TextBox)(d, "txtAddress").Text = "PO Box 9"
                                         Ui.Click(d, "cmdOK")
                                     End Sub)
        Ui.Click(details, "cmdAddAddress")
        ' The list row's first three columns are description, phone and address. The phone is also
        ' in EMPPHONEADDR at once, before the form is saved.
        Assert.AreEqual("Cell|5559876|PO Box 9", String.Join("|", list.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem)().Take(3).Select(Function(s) s.Text)))
        Assert.AreEqual("5559876", TestDb.Scalar("SELECT PHONE FROM EMPPHONEADDR WHERE EMPNUM = 101"))

        SelectRow(list, 0)
        Ui.OnDialog(Of frmAddrPhone)(Sub(d)
                                         Assert.AreEqual("PO Box 9", Ui.Member(Of TextBox)(d, "txtAddress").Text)
                                         Ui.Member(Of TextBox)(d, "txtPhone").Text = "5550000"
                                         Ui.Click(d, "cmdOK")
                                     End Sub)
        Ui.Click(details, "cmdEditAddress")
        ' The edit updates both the list's phone column and the table row.
        Assert.AreEqual("5550000", list.Items(0).SubItems(1).Text)
        Assert.AreEqual("5550000", TestDb.Scalar("SELECT PHONE FROM EMPPHONEADDR WHERE EMPNUM = 101"))

        SelectRow(list, 0)
        Ui.Answer(DialogResult.Yes)
        ' Yes confirms, and the row goes from the list and from EMPPHONEADDR.
        Ui.Click(details, "cmdDeleteAddress")
        Assert.AreEqual(0, list.Items.Count)
        Assert.AreEqual(0, Count("SELECT COUNT(*) FROM EMPPHONEADDR"))
        details.Close()
    End Sub

    <Test>
    Public Sub NotesAreInsertedEditedInTheGridAndDeletedAndSavedOnLeavingAndClosing()
        ' One existing note, NOTEID 1, so the grid starts with a single row.
        TestDb.Exec("INSERT INTO EMPNOTES (NOTEID, EMPNUM, NOTEVALUE, NOTEDATE) VALUES (1, 101, 'Old note', #1/5/2026#)")
        Dim details As frmEmployeeDetails = OpenEmployee(101)
        Ui.Member(Of TabControl)(details, "tabControl").SelectedTab = Ui.Member(Of TabPage)(details, "tabNotes")
        ' dagNoteGrid is a control holding an inner DataGridView named Grid, which is reached by
        ' member name.
        Dim gridControl As Control = Ui.Member(Of Control)(details, "dagNoteGrid")
        Dim grid As DataGridView = Ui.Member(Of DataGridView)(gridControl, "Grid")
        ' The note column is found by its data property rather than by position.
        Dim noteColumn As Integer = grid.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.DataPropertyName = "NOTEVALUE").Index
        Assert.AreEqual(1, grid.Rows.Count)

        ' A new note gets the date and the signed-in user; leaving the grid saves it.
        Ui.Click(details, "cmdInsertNote")
        grid.CurrentRow.Cells(noteColumn).Value = "New note"
        ' Focusing the grid and then cmdDeleteNote, with DoEvents letting the focus events run,
        ' leaves the grid. The new note must be in the table afterwards, stamped with ADMIN and
        ' today's date.
        grid.Focus()
        Ui.Member(Of Control)(details, "cmdDeleteNote").Focus()
        Application.DoEvents()
        Assert.AreEqual("ADMIN", TestDb.Scalar("SELECT ENTEREDBY FROM EMPNOTES WHERE NOTEVALUE = 'New note'"))
        Assert.AreEqual(Date.Today, CDate(TestDb.Scalar("SELECT NOTEDATE FROM EMPNOTES WHERE NOTEVALUE = 'New note'")).Date)

        ' The old note, edited in the grid (moving to the other row ends the edit), is saved when the form closes.
        Dim old As Integer = grid.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(noteColumn).Value) = "Old note").Index
        grid.CurrentCell = grid.Rows(old).Cells(noteColumn)
        grid.Rows(old).Cells(noteColumn).Value = "Edited note"
        ' With two rows, 1 - old is the index of the other row.
        grid.CurrentCell = grid.Rows(1 - old).Cells(noteColumn)
        ' Closing the form is what writes the edited note.
        details.Close()
        Assert.AreEqual("Edited note", TestDb.Scalar("SELECT NOTEVALUE FROM EMPNOTES WHERE NOTEID = 1"))

        ' Deleting a selected note saves at once.
        details = OpenEmployee(101)
        Ui.Member(Of TabControl)(details, "tabControl").SelectedTab = Ui.Member(Of TabPage)(details, "tabNotes")
        grid = Ui.Member(Of DataGridView)(Ui.Member(Of Control)(details, "dagNoteGrid"), "Grid")
        ' noteColumn is reused from the first form's grid.
        old = grid.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(noteColumn).Value) = "Edited note").Index
        ' Clearing the selection first leaves only the edited note selected for the delete.
        grid.ClearSelection()
        grid.Rows(old).Selected = True
        Ui.Answer(DialogResult.Yes)
        Ui.Click(details, "cmdDeleteNote")
        ' Only the new note remains in the table, checked before the form is closed.
        Assert.AreEqual(New String() {"New note"}, TestDb.Column(OleGeneric.GetDataReader("SELECT NOTEVALUE FROM EMPNOTES")).ToArray)
        details.Close()
    End Sub

    <Test>
    Public Sub RunsAreAddedEditedCopiedToOtherDaysRetimedAsAGroupAndDeleted()
        Dim details As frmEmployeeDetails = OpenEmployee(101)
        ' Joins every EMPROUTE row into one string, visiting DAYNUM 1 to 7 in order, writing each
        ' as day|start|end|description and skipping days that give "". Row reads only one run per
        ' day, which fits these steps, where no day holds two.
        Dim runs As Func(Of String) = Function() String.Join(",", Enumerable.Range(1, 7).Select(Function(day) Row("SELECT ROUTEDAY, STARTTIME, ENDTIME, ROUTEDESC FROM EMPROUTE WHERE DAYNUM = " & day)).Where(Function(r) r <> ""))
        ' The routes window is driven inside this handler: each nested handler is set up before
        ' the button that opens its dialog, and cmdExit closes the window at the end.
        Ui.OnDialog(Of frmEmployeeRoutes)(
            Sub(r)
                Dim list As ListView = Ui.Member(Of ListView)(r, "lstRoutes")
                Ui.OnDialog(Of frmRouteDetails)(Sub(d)
                                                    ' Index 1 of cmbDay is Monday. The runs string shows
                                                    ' it as Mon, and 7:00 AM typed here reads back as
                                                    ' 07:00.
                                                    Ui.Member(Of ComboBox)(d, "cmbDay").SelectedIndex = 1
                                                    Ui.Member(Of TextBox)(d, "txtTract").Text = "5"
                                                    Ui.Member(Of TextBox)(d, "txtStartTime").Text = "7:00 AM"
                                                    Ui.Member(Of TextBox)(d, "txtEndTime").Text = "8:15 AM"
                                                    Ui.Member(Of TextBox)(d, "txtDescription").Text = "North loop"
                                                    Ui.Click(d, "cmdOK")
                                                End Sub)
                Ui.Click(r, "cmdNew")
                Assert.AreEqual("Mon|07:00|08:15|North loop", runs())

                SelectRow(list, 0)
                Ui.OnDialog(Of frmRouteDetails)(Sub(d)
                                                    ' The edit form shows the stored start time in the
                                                    ' h:mm AM form again.
                                                    Assert.AreEqual("7:00 AM", Ui.Member(Of TextBox)(d, "txtStartTime").Text)
                                                    Ui.Member(Of TextBox)(d, "txtDescription").Text = "North run"
                                                    Ui.Click(d, "cmdOK")
                                                End Sub)
                Ui.Click(r, "cmdEdit")
                Assert.AreEqual("North run", list.Items(0).SubItems(3).Text)

                ' Copied to the other ticked weekdays (Mon to Fri are ticked; Mon is its own day).
                SelectRow(list, 0)
                Ui.OnDialog(Of frmCopyRoute)(Sub(d)
                                                 ' Mon is disabled as the run's own day. Unticking
                                                 ' Fri leaves Tue, Wed and Thu, which gives four runs
                                                 ' in all.
                                                 Assert.IsFalse(Ui.Member(Of CheckBox)(d, "Mon").Enabled)
                                                 Ui.Member(Of CheckBox)(d, "Fri").Checked = False
                                                 Ui.Click(d, "cmdCopy")
                                             End Sub)
                Ui.Click(r, "cmdCopy")
                Assert.AreEqual("Mon|07:00|08:15|North run,Tue|07:00|08:15|North run,Wed|07:00|08:15|North run,Thu|07:00|08:15|North run", runs())
                Assert.AreEqual(4, list.Items.Count)

                ' The runs starting at 7:00 get new times and description together; without an old
                ' time or tract the dialog warns and stays open.
                Ui.OnDialog(Of frmGroupChange)(Sub(d)
                                                   ' The first attempt gives only new times, with no
                                                   ' old time or tract.
                                                   Ui.Member(Of TextBox)(d, "txtBeginTimeNew").Text = "6:45 AM"
                                                   Ui.Member(Of TextBox)(d, "txtEndTimeNew").Text = "8:00 AM"
                                                   Ui.Click(d, "cmdChange")
                                               End Sub)
                ' OK dismisses the warning. The next handler then fills the old start time and a
                ' description on the still-open dialog.
                Ui.Answer(DialogResult.OK)
                Ui.OnDialog(Of frmGroupChange)(Sub(d)
                                                   Ui.Member(Of TextBox)(d, "txtBeginTimeOld").Text = "7:00 AM"
                                                   Ui.Member(Of TextBox)(d, "txtDescription").Text = "Early run"
                                                   Ui.Click(d, "cmdChange")
                                               End Sub)
                Ui.Click(r, "cmdGroupChange")
                ' All four runs started at 7:00, so all get 6:45 to 8:00 and the new description.
                Assert.AreEqual("Mon|06:45|08:00|Early run,Tue|06:45|08:00|Early run,Wed|06:45|08:00|Early run,Thu|06:45|08:00|Early run", runs())

                ' Row 3 is the last of the four. Yes confirms, and the run goes from both the list
                ' and the table.
                SelectRow(list, 3)
                Ui.Answer(DialogResult.Yes)
                Ui.Click(r, "cmdDelete")
                Assert.AreEqual(3, list.Items.Count)
                Assert.AreEqual(3, Count("SELECT COUNT(*) FROM EMPROUTE"))
                Ui.Click(r, "cmdExit")
            End Sub)
        Ui.Click(details, "cmdRoutes")
        Assert.AreEqual(0, Ui.Pending)
        ' The count still holds after the routes window is exited and control returns to the
        ' details form.
        Assert.AreEqual(3, Count("SELECT COUNT(*) FROM EMPROUTE"))
        details.Close()
    End Sub

End Class
