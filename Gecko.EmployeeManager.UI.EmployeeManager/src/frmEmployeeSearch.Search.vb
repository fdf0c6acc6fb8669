' The form's search tabs for reminders, training, absences and accidents each clear their list,
' build a SearchCriteria through PrepareSearch, ask a new EmpManager for a data reader, and copy
' every row into a ListViewItem. PrepareSearch is where the filter controls are read: it adds the
' employee filters shared by all tabs, then uses its type string to add that tab's own filters
' and, when given a list, its sort columns. The accident search runs only after
' ValidateAccidentSearchInput accepts the typed times. Each search closes the reader, then the
' manager, and ends by writing its row count to lblRecordsFound. ShowEmployeeDetails opens the
' details dialog, reruns SearchEmployees on OK, and reselects the matching row in lstEmployee.
Imports Gecko.BLL
Imports Gecko.BLL.BaseUtilities
Imports Gecko.DAL
Imports System.Text.RegularExpressions
Imports System.Text

Partial Friend Class frmEmployeeSearch
    Inherits Form

#Region " Private Methods "
#Region " Search "
    ''' <summary>
    ''' Reminder rows are copied column for column, so lstTransactions must have its columns in the
    ''' same order as the fields the reader returns.
    ''' </summary>
    Private Sub SearchReminders()
        Dim orderBy As New ArrayList
        lblRecordsFound.Text = "Searching..."
        lstTransactions.Items.Clear()

        Dim criteria As New SearchCriteria
        ' PrepareSearch fills orderBy with one "column direction" string for each reminder sort
        ' combo that has a selection, so it holds zero to three entries in combo order.
        PrepareSearch(criteria, orderBy, "Reminders")

        Dim mgr As New EmpManager
        Dim dataReader As IDataReader = mgr.SearchReminders(criteria, orderBy)

        Dim recordsFound As Integer = 0
        Dim item As ListViewItem
        While dataReader.Read
            ' Field 0 becomes the row's text and fields 1 onward become sub-items in reader order,
            ' so a nine-field row gives the text plus eight sub-items.
            item = New ListViewItem(Convert.ToString(dataReader(0)))
            For i As Integer = 1 To dataReader.FieldCount - 1
                ' Fields 4 and 7 are shown through FixNullDate and every other field through
                ' FixNullString, so those two positions must stay the date columns of the reminder
                ' query.
                If (i = 4 Or i = 7) Then
                    item.SubItems.Add(FixNullDate(dataReader(i)))
                Else
                    item.SubItems.Add(FixNullString(dataReader(i)))
                End If
            Next

            lstTransactions.Items.Add(item)
            recordsFound += 1
            ' Letting pending window messages run on each row keeps the form repainting and the
            ' "Searching..." label visible while a long result set is read.
            Application.DoEvents()
        End While
        ' The reader is closed before the manager that produced it is closed.
        dataReader.Close()
        mgr.Close()

        lblRecordsFound.Text = recordsFound.ToString & " Record(s) Found"
    End Sub

    ''' <summary>
    ''' Training rows are mapped field by field rather than in a loop, so each list column's
    ''' position is fixed here.
    ''' </summary>
    Private Sub SearchTraining()
        Dim orderBy As New ArrayList
        lblRecordsFound.Text = "Searching..."
        lstTraining.Items.Clear()

        Dim criteria As New SearchCriteria
        PrepareSearch(criteria, orderBy, "Training")

        Dim mgr As New EmpManager
        Dim dataReader As IDataReader = mgr.SearchTraining(criteria, orderBy)

        Dim recordsFound As Integer = 0
        While dataReader.Read
            Dim item As New ListViewItem(Convert.ToString(dataReader(0)))
            item.SubItems.Add(Convert.ToString(dataReader(1)))
            ' Field 2 is the only training column shown through FixNullDate; the Convert.ToString
            ' calls render DBNull as an empty string.
            item.SubItems.Add(FixNullDate(dataReader(2)))
            item.SubItems.Add(Convert.ToString(dataReader(3)))
            item.SubItems.Add(Convert.ToString(dataReader(4)))

            ' Fields 6 and 5 are added in swapped order, so the list's sixth sub-item shows field
            ' 6 and its seventh shows field 5.
            item.SubItems.Add(Convert.ToString(dataReader(6)))
            item.SubItems.Add(Convert.ToString(dataReader(5)))

            item.SubItems.Add(Convert.ToString(dataReader(7)))
            item.SubItems.Add(Convert.ToString(dataReader(8)))
            item.SubItems.Add(Convert.ToString(dataReader(9)))
            item.SubItems.Add(Convert.ToString(dataReader(10)))
            item.SubItems.Add(Convert.ToString(dataReader(11)))
            item.SubItems.Add(Convert.ToString(dataReader(12)))
            item.SubItems.Add(Convert.ToString(dataReader(13)))
            item.SubItems.Add(Convert.ToString(dataReader(14)))
            item.SubItems.Add(Convert.ToString(dataReader(15)))
            item.SubItems.Add(Convert.ToString(dataReader(16)))
            item.SubItems.Add(Convert.ToString(dataReader(17)))

            lstTraining.Items.Add(item)
            recordsFound += 1
            Application.DoEvents()
        End While
        dataReader.Close()
        mgr.Close()

        lblRecordsFound.Text = recordsFound.ToString & " Record(s) Found"
    End Sub

    ''' <summary>
    ''' The absence search passes Nothing as the sort list and calls SearchAbsences with criteria
    ''' only, so no sort columns are collected for this tab.
    ''' </summary>
    Private Sub SearchAbsences()
        lblRecordsFound.Text = "Searching..."
        lstAbsences.Items.Clear()

        Dim criteria As New SearchCriteria
        PrepareSearch(criteria, Nothing, "Absences")

        Dim mgr As New EmpManager
        Dim dataReader As IDataReader = mgr.SearchAbsences(criteria)

        Dim recordsFound As Integer = 0
        Dim item As ListViewItem
        While dataReader.Read
            item = New ListViewItem(FixNullString(dataReader(0)))

            ' Field 3 is shown as a date, the slot for field 4 shows a weekday, and all other
            ' fields go through FixNullString.
            For i As Integer = 1 To dataReader.FieldCount - 1
                If i = 3 Then
                    item.SubItems.Add(FixNullDate(dataReader(i)))
                ElseIf i = 4 Then
                    ' This slot ignores field 4's own value and reads the ABSENCEDATE column by
                    ' name, showing its weekday as the DayOfWeek enum name; an absence on a Monday
                    ' shows "Monday".
                    item.SubItems.Add(FixNullDate(dataReader("ABSENCEDATE")).DayOfWeek.ToString)
                Else
                    item.SubItems.Add(FixNullString(dataReader(i)))
                End If
            Next

            lstAbsences.Items.Add(item)
            recordsFound += 1
            Application.DoEvents()
        End While
        dataReader.Close()
        mgr.Close()

        lblRecordsFound.Text = recordsFound.ToString & " Record(s) Found"
    End Sub

    Private Sub SearchAccidents()
        ' When a typed time fails validation, the method does nothing further, so the accident
        ' list and the record-count label keep their previous contents.
        If ValidateAccidentSearchInput() Then

            lblRecordsFound.Text = "Searching..."
            lstAccidents.Items.Clear()

            Dim Criteria As New SearchCriteria
            PrepareSearch(Criteria, Nothing, "Accidents")

            Dim mgr As New EmpManager
            Dim dataReader As IDataReader = mgr.SearchAccidents(Criteria, Nothing)


            Dim recordsFound As Integer = 0
            Dim item As ListViewItem
            While dataReader.Read
                ' Field 0 goes through FixNullDate and becomes the row text by implicit conversion
                ' of the date to a string.
                item = New ListViewItem(FixNullDate(dataReader(0)))

                For i As Integer = 1 To dataReader.FieldCount - 1
                    If i = 1 Then
                        ' Field 1 is also read through FixNullDate, but only its time part is
                        ' shown, in the short time format.
                        item.SubItems.Add(FixNullDate(dataReader(i)).ToShortTimeString())
                    Else
                        item.SubItems.Add(Convert.ToString(dataReader(i)))
                    End If
                Next

                lstAccidents.Items.Add(item)
                recordsFound += 1
                Application.DoEvents()
            End While
            dataReader.Close()
            mgr.Close()

            lblRecordsFound.Text = recordsFound.ToString & " Record(s) Found"
        End If
    End Sub
#End Region

#Region " Misc Private "
    ''' <summary>
    ''' The shared employee filters are added for every type, including text boxes left empty; only
    ''' gender, active state, supervisor and employee type are skipped when nothing is chosen. The
    ''' type string then picks which block of extra criteria and sort columns follows.
    ''' </summary>
    Private Sub PrepareSearch(ByVal criteria As SearchCriteria, ByVal orderByList As ArrayList, ByVal type As String)
        ' Employee Tab
        criteria.Add("FirstName", txtFirstName.Text)
        criteria.Add("LastName", txtLastName.Text)
        criteria.Add("DistrictID", txtEmpNum_District.Text)
        criteria.Add("SocSec", txeSSN.Text)

        ' With neither gender option checked, no Gender entry is added, so gender does not narrow
        ' the search.
        If optMale.Checked Then
            criteria.Add("Gender", "M")
        ElseIf optFemale.Checked Then
            criteria.Add("Gender", "F")
        End If

        ' Active is passed as the string "True" or "False", and it is left out when neither radio
        ' button is checked.
        If rdbActive.Checked Then
            criteria.Add("Active", "True")
        ElseIf rdbInactive.Checked Then
            criteria.Add("Active", "False")
        End If

        criteria.Add("Ethnicity", lueEthnicity.EditValue)
        criteria.Add("SearchEntire", chkSearchEntire.Checked)

        criteria.Add("Address", txtAddress.Text)
        criteria.Add("Division", lueDivision.EditValue)
        criteria.Add("Department", lueDepartment.EditValue)
        criteria.Add("Vehicle", lueVehicle.EditValue)
        criteria.Add("VehicleType", lueVehicleType.EditValue)

        ' Employee Search reqires special handling on the Supervisor
        If Not employeeLookupControl.LookupControl.EditValue Is Nothing Then
            Dim mgr As New EmpManager
            Dim supervisor As String = mgr.GetInternalEmployeeID(employeeLookupControl.LookupControl.EditValue.ToString)
            mgr.Close()
            criteria.Add("Supervisor", supervisor)
        End If

        criteria.Add("Status", lueStatus.EditValue)
        criteria.Add("Seniority", txtSeniority.Text)
        criteria.Add("LicState", txtLicState.Text)

        ' Date ranges are passed as short date strings, so their text follows the current
        ' culture's date format.
        criteria.Add("HireStart", dteHireStart.DateTime.ToShortDateString)
        criteria.Add("HireEnd", dteHireEnd.DateTime.ToShortDateString)
        criteria.Add("BirthdayStart", dteBirthdayStart.DateTime.ToShortDateString)
        criteria.Add("BirthdayEnd", dteBirthdayEnd.DateTime.ToShortDateString)
        criteria.Add("Birthday", lueBirthday.EditValue)
        criteria.Add("LicStart", dteLicStart.DateTime.ToShortDateString)
        criteria.Add("LicEnd", dteLicEnd.DateTime.ToShortDateString)
        criteria.Add("CertStart", dteCertStart.DateTime.ToShortDateString)
        criteria.Add("CertEnd", dteCertEnd.DateTime.ToShortDateString)
        criteria.Add("InactiveStart", dteInactiveStart.DateTime.ToShortDateString)
        criteria.Add("InactiveEnd", dteInactiveEnd.DateTime.ToShortDateString)

        criteria.Add("UserField1", lueUser1.EditValue)
        criteria.Add("UserField2", lueUser2.EditValue)
        criteria.Add("UserField3", lueUser3.EditValue)
        criteria.Add("UserField4", lueUser4.EditValue)
        criteria.Add("UserField5", lueUser5.EditValue)
        criteria.Add("UserField6", lueUser6.EditValue)
        criteria.Add("UserField7", lueUser7.EditValue)
        criteria.Add("UserField8", lueUser8.EditValue)
        criteria.Add("UserField9", lueUser9.EditValue)
        criteria.Add("UserField10", lueUser10.EditValue)

        criteria.Add("UserDate1", dteUserDT1.EditValue)
        criteria.Add("UserDate2", dteUserDT2.EditValue)
        criteria.Add("UserDate3", dteUserDT3.EditValue)
        criteria.Add("UserDate4", dteUserDT4.EditValue)
        criteria.Add("UserDate5", dteUserDT5.EditValue)

        ' Employee types are added as a list of CodedItem codes and only when at least one is
        ' selected; the loop bound uses SelectedIndices.Count, which equals the number of selected
        ' items.
        If lstEmpType.SelectedItems.Count > 0 Then
            Dim list As New ArrayList
            For i As Integer = 0 To lstEmpType.SelectedIndices.Count - 1
                ' Employee types are matched by Code, as are days of week and accident factors
                ' below.
                list.Add(CType(lstEmpType.SelectedItems(i), CodedItem).Code)
            Next
            criteria.Add("EmpType", list)
        End If

        ' Each known type ends with Return after adding its own criteria; an unknown type only
        ' writes a debug line and leaves just the shared employee criteria.
        Select Case type
            Case "Employee"
                ' The sort list may be Nothing; when it is, the sort combos are not read.
                If Not orderByList Is Nothing Then
                    If cmbEmployeeSort1.SelectedIndex > -1 Then
                        ' Each entry joins the sort column combo's text and the matching order
                        ' combo's text with a space, so a column "X" with order "Y" gives "X Y".
                        orderByList.Add(cmbEmployeeSort1.SelectedItem.ToString & " " & cmbEmployeeSortOrder1.SelectedItem.ToString)
                    End If
                    If cmbEmployeeSort2.SelectedIndex > -1 Then
                        orderByList.Add(cmbEmployeeSort2.SelectedItem.ToString & " " & cmbEmployeeSortOrder2.SelectedItem.ToString)
                    End If
                    If cmbEmployeeSort3.SelectedIndex > -1 Then
                        orderByList.Add(cmbEmployeeSort3.SelectedItem.ToString & " " & cmbEmployeeSortOrder3.SelectedItem.ToString)
                    End If
                End If
                Return

            Case "Reminders"
                criteria.Add("Type", lueType.EditValue)
                criteria.Add("Category", lueCategory.EditValue)

                ' radAll adds no TransType. Custom also passes the numeric box's value as
                ' CustomLength, and DueDt passes the raw text of the two due-date editors rather
                ' than formatted dates.
                If radAll.Checked Then
                    ' Do Nothing
                ElseIf radPending.Checked Then
                    criteria.Add("TransType", "Pending")
                ElseIf radOverdue.Checked Then
                    criteria.Add("TransType", "Overdue")
                ElseIf radCustom.Checked Then
                    criteria.Add("TransType", "Custom")
                    criteria.Add("CustomLength", nudDueWithin.Value)
                ElseIf radWarning.Checked Then
                    criteria.Add("TransType", "Warning")
                ElseIf radDueDt.Checked Then
                    criteria.Add("TransType", "DueDt")
                    criteria.Add("DueST", dteDueStart.Text)
                    criteria.Add("DueEnd", dteDueEnd.Text)
                End If

                If Not orderByList Is Nothing Then
                    If cmbReminderSort1.SelectedIndex > -1 Then
                        orderByList.Add(cmbReminderSort1.SelectedItem.ToString & " " & cmbReminderSortOrder1.SelectedItem.ToString)
                    End If
                    If cmbReminderSort2.SelectedIndex > -1 Then
                        orderByList.Add(cmbReminderSort2.SelectedItem.ToString & " " & cmbReminderSortOrder2.SelectedItem.ToString)
                    End If
                    If cmbReminderSort3.SelectedIndex > -1 Then
                        orderByList.Add(cmbReminderSort3.SelectedItem.ToString & " " & cmbReminderSortOrder3.SelectedItem.ToString)
                    End If
                End If
                Return

            Case "Training"
                criteria.Add("TrainingCode", lueTRAININGCODE.EditValue)

                ' Training Search reqires special handling on the Instructor
                If Not trainingEmployeeLookupControl.LookupControl.EditValue Is Nothing Then
                    Dim mgr As New EmpManager
                    Dim instructor As String = mgr.GetInternalEmployeeID(trainingEmployeeLookupControl.LookupControl.EditValue.ToString)
                    mgr.Close()
                    criteria.Add("TrainingInstructor", instructor)
                End If

                criteria.Add("TrainingSearchEntire", chkTrainingSearchEntire.Checked)
                criteria.Add("TrainingLocation", txtLocation.Text)

                criteria.Add("TrainingStart", dteTrainingStart.DateTime.ToShortDateString)
                criteria.Add("TrainingEnd", dteTrainingEnd.DateTime.ToShortDateString)

                criteria.Add("GroupID", lueGroup.EditValue)

                ' The hour bounds are added only when IsNumeric accepts the text, so a non-numeric
                ' entry silently drops that bound.
                If IsNumeric(txtMinHrs.Text) Then
                    criteria.Add("MinHours", txtMinHrs.Text)
                End If
                If IsNumeric(txtMaxHrs.Text) Then
                    criteria.Add("MaxHours", txtMaxHrs.Text)
                End If

                If Not orderByList Is Nothing Then
                    If cmbTrainingSort1.SelectedIndex > -1 Then
                        orderByList.Add(cmbTrainingSort1.SelectedItem.ToString & " " & cmbTrainingSortOrder1.SelectedItem.ToString)
                    End If
                    If cmbTrainingSort2.SelectedIndex > -1 Then
                        orderByList.Add(cmbTrainingSort2.SelectedItem.ToString & " " & cmbTrainingSortOrder2.SelectedItem.ToString)
                    End If
                    If cmbTrainingSort3.SelectedIndex > -1 Then
                        orderByList.Add(cmbTrainingSort3.SelectedItem.ToString & " " & cmbTrainingSortOrder3.SelectedItem.ToString)
                    End If
                End If
                Return

            Case "Absences"
                criteria.Add("AbsenceCode", lueAbsenceCodes.EditValue)
                criteria.Add("AbsenceStart", dteAbsenceStart.DateTime.ToShortDateString)
                criteria.Add("AbsenceEnd", dteAbsenceEnd.DateTime.ToShortDateString)

                Dim dayList As New ArrayList
                For i As Integer = 0 To lstDayOfWeek.SelectedItems.Count - 1
                    dayList.Add(CType(lstDayOfWeek.SelectedItems(i), CodedItem).Code)
                Next
                ' DayOfWeek is added only when at least one day is selected, as a list of the
                ' selected items' codes.
                If dayList.Count > 0 Then
                    criteria.Add("DayOfWeek", dayList)
                End If
                ' UsdHrsGTMxHrs is added only when the box is checked, so its value is always
                ' True; unchecked means no filter, not a filter for False.
                If chkHrsUsedGTMxHrs.Checked Then
                    criteria.Add("UsdHrsGTMxHrs", chkHrsUsedGTMxHrs.Checked)
                End If


                Return

            Case "Accidents"
                criteria.Add("AccidentNum", txtAccidentNum.Text)
                criteria.Add("AccidentLocation", txtAccidentLocation.Text)

                criteria.Add("AccidentStart", dteAccidentStart.DateTime.ToShortDateString)
                criteria.Add("AccidentEnd", dteAccidentEnd.DateTime.ToShortDateString)
                criteria.Add("AccidentSearchEntire", chkAccidentSearchEntire.Checked)
                criteria.Add("AccidentType", lueAccidentType.EditValue)
                criteria.Add("AccidentVehicle", lueAccidentVehicle.EditValue)
                criteria.Add("AccidentStartTime", txtBeginTime.Text)
                criteria.Add("AccidentEndTime", txtEndTime.Text)
                criteria.Add("AccidentDamage", lueDamage.EditValue)
                criteria.Add("AccidentInjury", lueInjury.EditValue)
                criteria.Add("AccidentInUseFor", lueInUseFor.EditValue)
                criteria.Add("AccidentRun", txtRUN.Text)

                ' Fire extinguisher and first aid entries are added only when their boxes are
                ' checked, so an unchecked box does not filter for False.
                If chkFIREEXT.Checked Then criteria.Add("FireExt", chkFIREEXT.Checked)
                If chkFIRSTAID.Checked Then criteria.Add("FirstAid", chkFIRSTAID.Checked)

                If IsNumeric(txtNumPassengers.Text) Then
                    criteria.Add("AccidentPassengers", txtNumPassengers.Text)
                End If
                ' Citation has three states: either radio button adds True or False, and neither
                ' adds no entry.
                If radCitation.Checked Then
                    criteria.Add("AccidentCitation", True)
                ElseIf radNoCitation.Checked Then
                    criteria.Add("AccidentCitation", False)
                End If
                If chkPreventable.Checked Then
                    criteria.Add("Preventable", True)
                End If

                ' Accident factors are added as a list of codes, only when at least one factor is
                ' selected.
                If lstFactors.SelectedItems.Count > 0 Then
                    Dim list As New ArrayList
                    For i As Integer = 0 To lstFactors.SelectedIndices.Count - 1
                        list.Add(CType(lstFactors.SelectedItems(i), CodedItem).Code)
                    Next
                    criteria.Add("AccidentFactors", list)
                End If

                criteria.Add("AccidentUser1", lueAccidentUser1.EditValue)
                criteria.Add("AccidentUser2", lueAccidentUser2.EditValue)
                criteria.Add("AccidentUser3", lueAccidentUser3.EditValue)
                criteria.Add("AccidentUser4", lueAccidentUser4.EditValue)
                criteria.Add("AccidentUser5", lueAccidentUser5.EditValue)
                criteria.Add("AccidentUser6", lueAccidentUser6.EditValue)
                criteria.Add("AccidentUser7", lueAccidentUser7.EditValue)

                ' These two user dates are passed as short date strings of DateTime, while the
                ' employee user dates above pass EditValue unchanged.
                criteria.Add("AccidentUserDate1", dteAccidentUserDT1.DateTime.ToShortDateString)
                criteria.Add("AccidentUserDate2", dteAccidentUserDT2.DateTime.ToShortDateString)
                Return

            Case Else
                Debug.WriteLine("Type Error Constructing Search Criteria, Type: " & type)

        End Select

    End Sub

    ''' <summary>
    ''' Each time box is checked only when it has text, lowercased, against TimeRegEx, so a blank
    ''' box always passes. All failures are reported together in one message box.
    ''' </summary>
    Public Function ValidateAccidentSearchInput() As Boolean
        Dim errorList As New StringBuilder

        If txtBeginTime.Text.Length > 0 Then
            If Not Regex.IsMatch(txtBeginTime.Text.ToLower, TimeRegEx) Then
                ' An empty errorList means this is the first failure, so focus and selection go to
                ' the first bad box, and the second box never takes focus from the first.
                If errorList.Length <= 0 Then
                    txtBeginTime.Focus()
                    txtBeginTime.SelectAll()
                End If
                errorList.Append("Begin Time In Incorrect Format." & vbCrLf)
            End If
        End If

        If txtEndTime.Text.Length > 0 Then
            If Not Regex.IsMatch(txtEndTime.Text.ToLower, TimeRegEx) Then
                If errorList.Length <= 0 Then
                    txtEndTime.Focus()
                    txtEndTime.SelectAll()
                End If
                errorList.Append("End Time In Incorrect Format." & vbCrLf)
            End If
        End If

        If errorList.Length > 0 Then
            MessageBox.Show(errorList.ToString, "Please Correct the Following...", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            ' On failure the form's DialogResult is set to None and False is returned; on success
            ' it is set to OK, which also closes the form when it is shown as a modal dialog.
            Me.DialogResult = Windows.Forms.DialogResult.None
            Return False
        Else
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Return True
        End If
    End Function

    ''' <summary>
    ''' isNew chooses between the details form's new-employee constructor and the one that loads
    ''' employeeNum; both receive the form's permissions.
    ''' </summary>
    Private Sub ShowEmployeeDetails(ByRef isNew As Boolean, ByVal employeeNum As Integer)
        Dim frmDetails As frmEmployeeDetails

        If isNew Then
            frmDetails = New frmEmployeeDetails(permissions)
        Else
            frmDetails = New frmEmployeeDetails(employeeNum, permissions)
        End If

        Dim answer As DialogResult = frmDetails.ShowDialog()

        ' Only an OK result reruns SearchEmployees, so edits made in the dialog show up in the
        ' list.
        If answer = Windows.Forms.DialogResult.OK Then
            SearchEmployees()
        End If

        ' This reselect pass runs whether or not the search was rerun, and every row whose ninth
        ' sub-item equals employeeNum is selected and scrolled into view.
        For Each item As ListViewItem In lstEmployee.Items
            ' The ninth sub-item's text is parsed with Convert.ToInt32, which throws if that text
            ' is not a whole number.
            If Convert.ToInt32(item.SubItems(8).Text) = employeeNum Then
                item.Selected = True
                lstEmployee.Select()
                lstEmployee.EnsureVisible(item.Index)
            End If
        Next
    End Sub
#End Region
#End Region

End Class
