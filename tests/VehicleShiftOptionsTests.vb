Imports System.Linq
Imports DevExpress.XtraEditors
Imports Gecko.Options

''' <summary>
''' Vehicles and shifts (File > Vehicles, File > Shifts) and the district and employee-management
''' options (File > Other > District Options), driven as a user would.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class VehicleShiftOptionsTests

    ''' <summary>
    ''' The per-test temp folder from TestDb.Create, holding the demo databases; tests also write
    ''' their logo, sound and text files here.
    ''' </summary>
    Private folder As String

    <SetUp>
    Public Sub MakeDatabases()
        folder = TestDb.Create()
        Ui.Reset()
    End Sub

    ''' <summary>
    ''' Joins the first four columns of each row with "|", so a vehicle with no description reads
    ''' "14|School bus|" and a shift row shows code, description, begin and end.
    ''' </summary>
    Private Shared Function Rows(ByVal list As ListView) As List(Of String)
        Return list.Items.Cast(Of ListViewItem).Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Take(4).Select(Function(s) s.Text))).ToList()
    End Function

    ''' <summary>
    ''' Sets Selected on every item, so only the row whose first-column text equals key stays
    ''' selected and any earlier selection is cleared.
    ''' </summary>
    Private Shared Sub Select1(ByVal list As ListView, ByVal key As String)
        For Each item As ListViewItem In list.Items
            item.Selected = (item.Text = key)
        Next
    End Sub

    ''' <summary>Presses the clock's buttons, in order, then OK.</summary>
    Private Shared Sub Clock(ByVal ParamArray buttons As String())
        ' Only queues the handler. Callers must call this before the click that opens the clock,
        ' because handlers are given out to modal windows in the order they were queued.
        Ui.OnDialog(Of frmTimeClock)(Sub(c)
                                         For Each name As String In buttons
                                             Ui.Click(c, name)
                                         Next
                                         ' OK is pressed after all the given buttons.
                                         Ui.Click(c, "cmdOK")
                                     End Sub)
    End Sub

    ''' <summary>Answers the next file dialog: types the path in its file name box and presses Open.</summary>
    Private Shared Sub ChooseFile(ByVal file As String)
        ' The handler receives the next modal window, which is expected to be the file dialog; the
        ' caller must queue it before the action that opens the dialog.
        Ui.OnDialog(Sub(dialog As Form) AbsenceAccidentTests.PickFile(dialog, file))
    End Sub

    <Test>
    Public Sub VehiclesAreAddedEditedAndDeletedOnlyWhenUnused()
        ' The details dialog's type lookup needs a vehicle type row to choose.
        TestDb.Exec("INSERT INTO VEHTYPE (VEHTYPE, VTYPDESC, ACTIVE) VALUES ('BUS', 'School bus', 1)")
        Dim lookup As New frmVehicleLookup
        lookup.Show()
        Dim list As ListView = Ui.Member(Of ListView)(lookup, "lstVehicles")
        ' The fresh demo database has no vehicles.
        Assert.AreEqual(0, list.Items.Count)
        ' A double-click with no row selected opens nothing.
        Ui.Run(lookup, "lstVehicles_DoubleClick", Nothing, EventArgs.Empty)

        ' Queued before cmdNew; it runs when the new-vehicle dialog shows modally.
        Ui.OnDialog(Of frmVehicleDetails)(Sub(d)
                                              Ui.Member(Of TextBox)(d, "txtVehNumber").Text = "12"
                                              Ui.Member(Of LookUpEdit)(d, "lueVehicleType").EditValue = "BUS"
                                              Ui.Member(Of TextBox)(d, "txtDescription").Text = "Route 12"
                                              Ui.Member(Of NumericUpDown)(d, "nudYear").Value = 2015
                                              Ui.Member(Of CheckBox)(d, "chkACTIVE").Checked = True
                                              Ui.Click(d, "cmdOK")
                                          End Sub)
        ' The assertions that follow rely on the click returning only after the dialog has closed
        ' and the list has been refreshed.
        Ui.Click(lookup, "cmdNew")
        Assert.AreEqual(New String() {"12|School bus|Route 12"}, Rows(list).ToArray)
        ' The total label counts the listed vehicles.
        Assert.AreEqual("1", Ui.Member(Of Label)(lookup, "lblTotal").Text)

        ' The same number again, or no type, is refused with the form's message; the dialog stays
        ' open for the correction.
        Ui.OnDialog(Of frmVehicleDetails)(Sub(d)
                                              ' A duplicate number with the type left blank. The
                                              ' Answer queued next is for the refusal box that
                                              ' cmdOK opens; this dialog's own handler has already
                                              ' been taken from the queue, so that answer comes
                                              ' next.
                                              Ui.Member(Of TextBox)(d, "txtVehNumber").Text = "12"
                                              Ui.Answer(DialogResult.OK)
                                              Ui.Click(d, "cmdOK")
                                              Assert.That(Ui.Messages.Last, Does.Contain("Vehicle # Already Exists.").And.Contains("Vehicle Type Cannot Be Blank."))
                                              ' The refused OK wrote nothing.
                                              Assert.AreEqual(1, Count("SELECT COUNT(*) FROM VEHICLE"))
                                              ' The same dialog stayed open, so this handler
                                              ' corrects the values and presses OK again.
                                              Ui.Member(Of TextBox)(d, "txtVehNumber").Text = "14"
                                              Ui.Member(Of LookUpEdit)(d, "lueVehicleType").EditValue = "BUS"
                                              Ui.Click(d, "cmdOK")
                                          End Sub)
        Ui.Click(lookup, "cmdNew")
        ' Vehicle 14 was saved without a description, so its row ends with an empty column.
        Assert.AreEqual(New String() {"12|School bus|Route 12", "14|School bus|"}, Rows(list).ToArray)

        ' Editing shows the stored record and writes the changes back.
        Select1(list, "12")
        ' The edit dialog is checked against the values stored by the first add, then changed.
        Ui.OnDialog(Of frmVehicleDetails)(Sub(d)
                                              Assert.AreEqual("BUS", Ui.Member(Of LookUpEdit)(d, "lueVehicleType").EditValue)
                                              Assert.AreEqual(2015, Ui.Member(Of NumericUpDown)(d, "nudYear").Value)
                                              Ui.Member(Of TextBox)(d, "txtDescription").Text = "Route 14"
                                              Ui.Member(Of NumericUpDown)(d, "nudMiles").Value = 52000
                                              ' Clearing Active stamps today's date into
                                              ' INACTDATE, as the check on the stored row below
                                              ' shows.
                                              Ui.Member(Of CheckBox)(d, "chkACTIVE").Checked = False
                                              Ui.Click(d, "cmdOK")
                                          End Sub)
        Ui.Click(lookup, "cmdEdit")
        Assert.AreEqual("12|School bus|Route 14", Rows(list)(0))
        Assert.AreEqual(52000, Convert.ToInt32(TestDb.Scalar("SELECT MILES FROM VEHICLE WHERE VEHICLE = '12'")))
        Assert.AreEqual(Date.Today, TestDb.Scalar("SELECT INACTDATE FROM VEHICLE WHERE VEHICLE = '12'"))

        ' A vehicle still in use is not deleted; one message lists every table that uses it.
        TestDb.Exec("INSERT INTO EMPLOYEE (EMPNUM, EMPNUM_DISTRICT, LASTNAME, EMPTYPE, VEHICLE) VALUES (1, 'D-7', 'Smith', 'DRV', '12')")
        ' Vehicle 12 is now used by an employee, a trip employee and an accident.
        TestDb.Exec("INSERT INTO TRIPEMPLOYEES (EMPNUM, VEHICLE) VALUES (1, '12')")
        TestDb.Exec("INSERT INTO ACCIDENTS (INT_ACCIDENTNUM, EMPNUM, VEHICLE) VALUES (1, 1, '12')")
        Select1(list, "12")
        ' Answers are queued in the order the boxes appear: Yes for the delete confirmation, then
        ' OK for the refusal listing the uses.
        Ui.Answer(DialogResult.Yes)
        Ui.Answer(DialogResult.OK)
        Ui.Click(lookup, "cmdDelete")
        ' The message shows the district employee number (D-7), not the internal EMPNUM 1.
        Assert.That(Ui.Messages.Last, Does.Contain("Vehicle Record Found in Employee.").And.Contains("Employee #: D-7"))
        Assert.That(Ui.Messages.Last, Does.Contain("Vehicle Record Found in Trip Employee.").And.Contains("Vehicle Record Found in Accidents."))
        ' Both vehicles are still listed.
        Assert.AreEqual(2, list.Items.Count)

        ' With no rows left that use it, vehicle 12 can be deleted.
        TestDb.Exec("DELETE FROM EMPLOYEE")
        TestDb.Exec("DELETE FROM TRIPEMPLOYEES")
        TestDb.Exec("DELETE FROM ACCIDENTS")
        Select1(list, "12")
        ' Only the confirmation is answered; if an unexpected box appeared, the Ui watcher would
        ' cancel it because the queue is empty.
        Ui.Answer(DialogResult.Yes)
        Ui.Click(lookup, "cmdDelete")
        Assert.AreEqual(New String() {"14|School bus|"}, Rows(list).ToArray)
        Assert.AreEqual("1", Ui.Member(Of Label)(lookup, "lblTotal").Text)
        Assert.AreEqual(0, Count("SELECT COUNT(*) FROM VEHICLE WHERE VEHICLE = '12'"))
        lookup.Close()

        ' Shown modally, as the File menu shows it, the lookup stays open after a delete.
        Dim left As Integer = -1
        ' Three answers in queue order: this one deletes vehicle 14 in the modal lookup, the Yes
        ' confirms that delete, and the second lookup handler runs once the lookup is still open
        ' after the first handler returns.
        Ui.OnDialog(Of frmVehicleLookup)(Sub(l)
                                             Select1(Ui.Member(Of ListView)(l, "lstVehicles"), "14")
                                             Ui.Click(l, "cmdDelete")
                                         End Sub)
        Ui.Answer(DialogResult.Yes)
        Ui.OnDialog(Of frmVehicleLookup)(Sub(l)
                                             ' Taken while the lookup is still open, so a count of
                                             ' 0 shows it stayed open and refreshed after deleting
                                             ' its last vehicle.
                                             left = Ui.Member(Of ListView)(l, "lstVehicles").Items.Count
                                             Ui.Click(l, "cmdExit")
                                         End Sub)
        ' Blocks until cmdExit closes the dialog.
        Call New frmVehicleLookup().ShowDialog()
        Assert.AreEqual(0, left)
        ' Zero pending means every queued answer was used, so each expected dialog really
        ' appeared.
        Assert.AreEqual(0, Ui.Pending)
    End Sub

    <Test>
    Public Sub ShiftTimesAreSetWithTheClockAndBadTimesRefused()
        Dim lookup As New frmShiftLookup
        lookup.Show()
        Dim list As ListView = Ui.Member(Of ListView)(lookup, "lstShifts")
        ' Formats a time of day the way the list shows it, using the current culture's short time,
        ' so the expected rows do not depend on the machine's culture; the date part is ignored.
        Dim shown As Func(Of Integer, Integer, String) = Function(h, m) New Date(2000, 1, 1, h, m, 0).ToShortTimeString()

        Ui.OnDialog(Of frmShiftDetails)(Sub(d)
                                            Ui.Member(Of TextBox)(d, "txtCode").Text = "AM"
                                            Ui.Member(Of TextBox)(d, "txtDescription").Text = "Morning run"
                                            Ui.Member(Of CheckBox)(d, "chkActive").Checked = True
                                            ' Hour 6, minutes 3 then 0, and AM give 6:30 AM; the
                                            ' clock handler must be queued before cmdBeginClock
                                            ' opens the clock.
                                            Clock("cmdHour6", "cmdMinute3", "cmdMinute0", "cmdAM")
                                            Ui.Click(d, "cmdBeginClock")
                                            ' Hour 2, minutes 4 and 5, and PM give 2:45 PM, which
                                            ' is stored as 14:45.
                                            Clock("cmdHour2", "cmdMinute4", "cmdMinute5", "cmdPM")
                                            Ui.Click(d, "cmdEndClock")
                                            Assert.AreEqual("6:30 AM", Ui.Member(Of TextBox)(d, "txtBeginTime").Text)
                                            Assert.AreEqual("2:45 PM", Ui.Member(Of TextBox)(d, "txtEndTime").Text)
                                            Ui.Click(d, "cmdOK")
                                        End Sub)
        Ui.Click(lookup, "cmdNew")
        Assert.AreEqual(New String() {"AM|Morning run|" & shown(6, 30) & "|" & shown(14, 45)}, Rows(list).ToArray)
        ' END_TIME comes back as a date value, so only its time of day is compared.
        Assert.AreEqual(New TimeSpan(14, 45, 0), CDate(TestDb.Scalar("SELECT END_TIME FROM SHIFT")).TimeOfDay)

        ' Editing: the clock starts from the shown time; a time typed wrong is refused.
        Select1(list, "AM")
        Ui.OnDialog(Of frmShiftDetails)(Sub(d)
                                            ' The code is the key of the shift and cannot be
                                            ' changed on edit.
                                            Assert.IsFalse(Ui.Member(Of TextBox)(d, "txtCode").Enabled)
                                            Assert.AreEqual(shown(6, 30), Ui.Member(Of TextBox)(d, "txtBeginTime").Text)
                                            ' cmdClear empties the clock's starting time first,
                                            ' and then 7:15 AM is entered.
                                            Clock("cmdClear", "cmdHour7", "cmdMinute1", "cmdMinute5", "cmdAM")
                                            Ui.Click(d, "cmdBeginClock")
                                            ' "13:00 PM" is refused; the queued OK answers the
                                            ' format error box.
                                            Ui.Member(Of TextBox)(d, "txtEndTime").Text = "13:00 PM"
                                            Ui.Answer(DialogResult.OK)
                                            ' After the refusal the dialog stays open, so the Ui
                                            ' watcher gives it this nested handler. It finds the
                                            ' begin time kept and enters an end time that is
                                            ' accepted.
                                            Ui.OnDialog(Of frmShiftDetails)(Sub(again)
                                                                                Assert.AreEqual("7:15 AM", Ui.Member(Of TextBox)(again, "txtBeginTime").Text)
                                                                                Ui.Member(Of TextBox)(again, "txtEndTime").Text = "13:05"
                                                                                Ui.Click(again, "cmdOK")
                                                                            End Sub)
                                            ' This click raises the format error and leaves the
                                            ' dialog open for the nested handler.
                                            Ui.Click(d, "cmdOK")
                                        End Sub)
        Ui.Click(lookup, "cmdEdit")
        ' Has.Some finds the error among all recorded messages, not only the last one.
        Assert.That(Ui.Messages, Has.Some.Contains("End Time In Incorrect Format."))
        Assert.AreEqual(New String() {"AM|Morning run|" & shown(7, 15) & "|" & shown(13, 5)}, Rows(list).ToArray)

        ' A shift the check-in tables still use is not deleted.
        TestDb.Exec("INSERT INTO CHECKIN_ARCHIVE (ID, BATCHID, EMPNUM, SHIFT) VALUES (1, 1, 1, 'AM')")
        ' A row in the check-in archive blocks the delete; Yes confirms it and OK closes the
        ' refusal.
        Select1(list, "AM")
        Ui.Answer(DialogResult.Yes)
        Ui.Answer(DialogResult.OK)
        Ui.Click(lookup, "cmdDelete")
        Assert.That(Ui.Messages.Last, Does.Contain("Related Row Exists in Checkin Archive."))
        TestDb.Exec("DELETE FROM CHECKIN_ARCHIVE")
        ' The current-shift table blocks it the same way.
        TestDb.Exec("INSERT INTO CHECKIN_CURRENTSHIFT (ID, EMPNUM, SHIFT) VALUES (1, 1, 'AM')")
        Select1(list, "AM")
        Ui.Answer(DialogResult.Yes)
        Ui.Answer(DialogResult.OK)
        Ui.Click(lookup, "cmdDelete")
        Assert.That(Ui.Messages.Last, Does.Contain("Related Row Exists in Checkin Current Shift."))
        ' Both refused deletes left the shift in place.
        Assert.AreEqual(1, Count("SELECT COUNT(*) FROM SHIFT"))

        ' With no check-in rows left, the shift is deleted from both the list and the table.
        TestDb.Exec("DELETE FROM CHECKIN_CURRENTSHIFT")
        Select1(list, "AM")
        Ui.Answer(DialogResult.Yes)
        Ui.Click(lookup, "cmdDelete")
        Assert.AreEqual(0, list.Items.Count)
        Assert.AreEqual(0, Count("SELECT COUNT(*) FROM SHIFT"))
        ' Every queued answer was used.
        Assert.AreEqual(0, Ui.Pending)
        lookup.Close()
    End Sub

    <Test>
    Public Sub DistrictOptionsSaveTheFieldsThePhoneDigitsAndANewLogo()
        ' The phone is stored as ten digits; the form shows it as (555)123-4567.
        TestDb.Exec("UPDATE DISTRICT SET DISTPHONE = '5551234567', DISTCITY = 'Salem'")
        ' A 3×2 picture, so its size identifies it after it is saved and loaded again.
        Dim logo As String = Path.Combine(folder, "logo.png")
        Using picture As New Bitmap(3, 2)
            picture.Save(logo, Imaging.ImageFormat.Png)
        End Using

        Dim options As New frmDistrictOptions
        options.Show()
        ' The demo database ships with this district name.
        Assert.AreEqual("Demo School District", Ui.Member(Of TextBox)(options, "txtDISTNAME").Text)
        Assert.AreEqual("Salem", Ui.Member(Of TextBox)(options, "txtDISTCITY").Text)
        Assert.AreEqual("(555)123-4567", Ui.Member(Of TextEdit)(options, "txeDISTPHONE").Text)
        ' The demo district has no logo yet.
        Assert.IsNull(Ui.Member(Of PictureBox)(options, "imgDISTLOGO").Image)

        Ui.Member(Of TextBox)(options, "txtDISTCITY").Text = "Eugene"
        Ui.Member(Of TextEdit)(options, "txeDISTFAX").Text = "555 765 4321"
        ' Double-clicking the picture opens a file dialog for the new logo.
        ChooseFile(logo)
        ' Calls the private handler directly, with no sender and empty arguments; the file-dialog
        ' handler queued just before answers the dialog it opens.
        Ui.Run(options, "imgDISTLOGO_DoubleClick", Nothing, EventArgs.Empty)
        ' The chosen picture is shown right away.
        Assert.AreEqual(New Size(3, 2), Ui.Member(Of PictureBox)(options, "imgDISTLOGO").Image.Size)
        ' OK saves; the fax typed with spaces is stored as digits only.
        Ui.Click(options, "cmdOK")
        options.Close()

        Assert.AreEqual("Eugene", TestDb.Scalar("SELECT DISTCITY FROM DISTRICT"))
        Assert.AreEqual("5551234567", TestDb.Scalar("SELECT DISTPHONE FROM DISTRICT"))
        Assert.AreEqual("5557654321", TestDb.Scalar("SELECT DISTFAX FROM DISTRICT"))
        ' DISTLOGO2 holds the image bytes, decoded here to compare their size.
        Using stored As Image = Image.FromStream(New MemoryStream(CType(TestDb.Scalar("SELECT DISTLOGO2 FROM DISTRICT"), Byte())))
            Assert.AreEqual(New Size(3, 2), stored.Size)
        End Using

        ' Opened again, the form shows the stored logo.
        options = New frmDistrictOptions
        ' A new form loads the saved logo and shows the stored fax digits formatted.
        options.Show()
        Assert.AreEqual(New Size(3, 2), Ui.Member(Of PictureBox)(options, "imgDISTLOGO").Image.Size)
        Assert.AreEqual("(555)765-4321", Ui.Member(Of TextEdit)(options, "txeDISTFAX").Text)
        options.Close()

        ' A picked file that is not an image is refused, and OK leaves the stored logo as it was.
        Dim storedLogo As Byte() = TestDb.StoreJpeg("UPDATE DISTRICT SET DISTLOGO2 = ?")
        Dim notAnImage As String = Path.Combine(folder, "notes.txt")
        File.WriteAllText(notAnImage, "Bus 12 needs new tires.")
        options = New frmDistrictOptions
        options.Show()
        ' Two answers in order: the file dialog picks the text file, then OK closes the "not a
        ' valid image" box.
        ChooseFile(notAnImage)
        Ui.Answer(DialogResult.OK)
        Ui.Run(options, "imgDISTLOGO_DoubleClick", Nothing, EventArgs.Empty)
        ' OK is pressed after the refused pick.
        Ui.Click(options, "cmdOK")
        options.Close()
        Assert.That(Ui.Messages, Has.Some.Contains("File Is Not A Valid Image."))
        ' The stored logo bytes are unchanged.
        Assert.AreEqual(storedLogo, TestDb.Scalar("SELECT DISTLOGO2 FROM DISTRICT"))
        Assert.AreEqual(0, Ui.Pending)
    End Sub

    <Test>
    Public Sub EmployeeManagementOptionsSaveEachFieldToItsOwnRecord()
        ' These captions are expected in the DISTRICT table, the next group in DISTRICT_EMPMGMT;
        ' the test checks that each field is written to its own table.
        Dim districtFields As String() = {"USERCAPT1", "USERCAPT2", "USERCAPT3", "USERCAPT4", "USERCAPT5", "USERDATECAPT1", "USERDATECAPT2"}
        Dim managementFields As String() = {"USERCAPT6", "USERCAPT7", "USERCAPT8", "USERCAPT9", "USERCAPT10", "USERDATECAPT3", "USERDATECAPT4", "USERDATECAPT5",
            "ACCUSERCAPT1", "ACCUSERCAPT2", "ACCUSERCAPT3", "ACCUSERCAPT4", "ACCUSERCAPT5", "ACCUSERCAPT6", "ACCUSERCAPT7", "ACCUSERDATECAPT1", "ACCUSERDATECAPT2"}
        ' Maps columns whose text boxes do not follow the "txt" plus column name pattern to the
        ' names of those boxes.
        Dim boxes As New Dictionary(Of String, String) From {{"LATE_WARNING_SOUND", "txtLateWarningSound"}, {"CRITICAL_WARNING_SOUND", "txtCriticalWarningSound"}, {"CHECKIN_MESSAGE", "txtCheckinMessage"}}
        For Each f As String In districtFields
            ' Each value is "d", then the name's length, then its last character, for example
            ' USERCAPT1 gives "d91" and USERDATECAPT1 gives "d131", which keeps the values
            ' distinct.
            TestDb.Exec("UPDATE DISTRICT SET " & f & " = 'd" & f.Length & f.Last & "'")
        Next
        For Each f As String In managementFields.Concat(boxes.Keys)
            ' Management values are "m" plus the column name, distinct for each column.
            TestDb.Exec("UPDATE DISTRICT_EMPMGMT SET " & f & " = 'm" & f & "'")
        Next
        ' Values that the dialog should show on load; the begin date is also expected to be
        ' unchanged after the save.
        TestDb.Exec("UPDATE DISTRICT_EMPMGMT SET PREP_TIME = 5, CRITICAL_LATE = 9, LASTBATCHID = 42, MESSAGE_BEGIN_DATE = #3/1/2024#")
        Dim sound As String = Path.Combine(folder, "late.wav")
        ' Only the path of this file is expected to be saved.
        File.WriteAllBytes(sound, New Byte() {0})

        Dim options As New frmDistrictOptions
        options.Show()
        ' Runs when cmdEmployeeManagement opens the dialog modally.
        Ui.OnDialog(Of frmEmployeeManagementOptions)(
            Sub(d)
                For Each f As String In districtFields
                    ' Checks the loaded value, then writes an upper-case version so that a saved
                    ' value can be told apart from the one that was loaded.
                    Assert.AreEqual("d" & f.Length & f.Last, Ui.Member(Of TextBox)(d, "txt" & f).Text, f)
                    Ui.Member(Of TextBox)(d, "txt" & f).Text = "D" & f.Length & f.Last
                Next
                For Each f As String In managementFields
                    Assert.AreEqual("m" & f, Ui.Member(Of TextBox)(d, "txt" & f).Text, f)
                    Ui.Member(Of TextBox)(d, "txt" & f).Text = "M" & f
                Next
                For Each f As String In boxes.Keys
                    Assert.AreEqual("m" & f, Ui.Member(Of TextBox)(d, boxes(f)).Text, f)
                    Ui.Member(Of TextBox)(d, boxes(f)).Text = "M" & f
                Next
                ' The last batch id is shown only as a label.
                Assert.AreEqual("42", Ui.Member(Of Label)(d, "lblLastBatchID").Text)
                Assert.AreEqual(5D, Ui.Member(Of SpinEdit)(d, "spePrepTime").Value)
                Assert.AreEqual(9D, Ui.Member(Of SpinEdit)(d, "speCriticalLate").Value)
                Assert.AreEqual(#3/1/2024#, Ui.Member(Of DateEdit)(d, "dteStart").DateTime)
                ' On the check-in tab the late sound is picked with the browse button; the critical one is cleared.
                Ui.Member(Of TabControl)(d, "TabControl1").SelectedTab = Ui.Member(Of TabPage)(d, "CheckIN")
                ' Queued before cmdBrowse1 opens the file dialog.
                ChooseFile(sound)
                Ui.Click(d, "cmdBrowse1")
                ' Clears the critical sound path.
                Ui.Click(d, "cmdClear2")
                Ui.Member(Of SpinEdit)(d, "spePrepTime").Value = 7
                Ui.Member(Of SpinEdit)(d, "speCriticalLate").Value = 15
                Ui.Member(Of DateEdit)(d, "dteEnd").DateTime = #3/31/2024#
                Ui.Click(d, "cmdOK")
            End Sub)
        ' Returns after the dialog's OK has saved and closed it.
        Ui.Click(options, "cmdEmployeeManagement")
        options.Close()

        For Each f As String In districtFields
            Assert.AreEqual("D" & f.Length & f.Last, TestDb.Scalar("SELECT " & f & " FROM DISTRICT"), f)
        Next
        ' CHECKIN_MESSAGE is the only one of the three mapped boxes whose typed text is checked;
        ' the two sound paths were set by browsing and clearing.
        For Each f As String In managementFields.Concat({"CHECKIN_MESSAGE"})
            Assert.AreEqual("M" & f, TestDb.Scalar("SELECT " & f & " FROM DISTRICT_EMPMGMT"), f)
        Next
        Assert.AreEqual(sound, TestDb.Scalar("SELECT LATE_WARNING_SOUND FROM DISTRICT_EMPMGMT"))
        ' Convert.ToString turns a database Null into an empty string, so either Null or an empty
        ' value passes.
        Assert.AreEqual("", Convert.ToString(TestDb.Scalar("SELECT CRITICAL_WARNING_SOUND FROM DISTRICT_EMPMGMT")))
        Assert.AreEqual(7, Convert.ToInt32(TestDb.Scalar("SELECT PREP_TIME FROM DISTRICT_EMPMGMT")))
        Assert.AreEqual(15, Convert.ToInt32(TestDb.Scalar("SELECT CRITICAL_LATE FROM DISTRICT_EMPMGMT")))
        ' The begin date was left as loaded.
        Assert.AreEqual(#3/1/2024#, TestDb.Scalar("SELECT MESSAGE_BEGIN_DATE FROM DISTRICT_EMPMGMT"))
        Assert.AreEqual(#3/31/2024#, TestDb.Scalar("SELECT MESSAGE_END_DATE FROM DISTRICT_EMPMGMT"))
        ' Every queued answer was used.
        Assert.AreEqual(0, Ui.Pending)
    End Sub

End Class
