Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports Gecko.BLL
Imports Gecko.DAL

Partial Friend Class frmEmployeeSearch
    Inherits Form

    Private Sub tabMain_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabMain.SelectedIndexChanged
        ' Reset both buttons first
        cmdSearch.Enabled = False
        cmdPrint.Enabled = False

        ' Decide which buttons to show based on the selected tab
        Select Case tabMain.SelectedIndex
            ' The indexes follow the tab order on the form, and each tab has its own pair of
            ' search and print codes. Reordering the tabs changes which codes apply.
            Case 0
                If permissions.Contains("EMP100") Then
                    cmdSearch.Enabled = True
                End If
                If permissions.Contains("EMP140") Then
                    cmdPrint.Enabled = True
                End If

                ' The label shows the row count of the list on the tab now shown, or stays blank
                ' when that list is empty.
                If lstEmployee.Items.Count = 0 Then
                    lblRecordsFound.Text = ""
                Else
                    lblRecordsFound.Text = lstEmployee.Items.Count.ToString & " Records(s) Found"
                End If
            Case 1
                If permissions.Contains("EMP150") Then
                    cmdSearch.Enabled = True
                End If
                If permissions.Contains("EMP160") Then
                    cmdPrint.Enabled = True
                End If

                If lstTransactions.Items.Count = 0 Then
                    lblRecordsFound.Text = ""
                Else
                    lblRecordsFound.Text = lstTransactions.Items.Count.ToString & " Records(s) Found"
                End If
            Case 2
                If permissions.Contains("EMP170") Then
                    cmdSearch.Enabled = True
                End If
                If permissions.Contains("EMP180") Then
                    cmdPrint.Enabled = True
                End If

                If lstTraining.Items.Count = 0 Then
                    lblRecordsFound.Text = ""
                Else
                    lblRecordsFound.Text = lstTraining.Items.Count.ToString & " Records(s) Found"
                End If
            Case 3
                If permissions.Contains("EMP190") Then
                    cmdSearch.Enabled = True
                End If
                If permissions.Contains("EMP200") Then
                    cmdPrint.Enabled = True
                End If

                If lstAbsences.Items.Count = 0 Then
                    lblRecordsFound.Text = ""
                Else
                    lblRecordsFound.Text = lstAbsences.Items.Count.ToString & " Records(s) Found"
                End If
            Case 4
                If permissions.Contains("EMP210") Then
                    cmdSearch.Enabled = True
                End If
                If permissions.Contains("EMP220") Then
                    cmdPrint.Enabled = True
                End If

                If lstAccidents.Items.Count = 0 Then
                    lblRecordsFound.Text = ""
                Else
                    lblRecordsFound.Text = lstAccidents.Items.Count.ToString & " Records(s) Found"
                End If
        End Select
    End Sub

    ' Time picker buttons
    Private Sub ClockPicker_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBeginClock.Click, cmdEndClock.Click
        ' Get the caller name
        Dim cmd As Windows.Forms.Button = CType(sender, Windows.Forms.Button)

        ' Dispatch goes by control name, so renaming either button in the designer makes its click
        ' do nothing.
        Select Case cmd.Name
            Case "cmdBeginClock"
                ShowTimePicker(txtBeginTime)
            Case "cmdEndClock"
                ShowTimePicker(txtEndTime)
            Case Else
                'Do Nothing;
        End Select
    End Sub

    ''' <summary>
    ''' This builds where and order text from the current tab's criteria and passes it to the report
    ''' selector.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click

        Dim frmPrint As New frmReportSelector(False)
        Dim whereSQL As New Text.StringBuilder(" WHERE ")
        Dim orderSQL As New Text.StringBuilder(" ORDER BY ")

        Dim fieldList As New ArrayList
        Dim sc As New SearchCriteria

        ' Tab names must match the designer names. A tab not listed here leaves the criteria and
        ' the field list empty.
        Select Case tabMain.SelectedTab.Name
            Case "employeeTab"
                PrepareSearch(sc, fieldList, "Employee")
            Case "remindersTab"
                PrepareSearch(sc, fieldList, "Reminders")
            Case "trainingTab"
                PrepareSearch(sc, fieldList, "Training")
            Case "accidentsTab"
                PrepareSearch(sc, fieldList, "Accidents")
            Case "absencesTab"
                PrepareSearch(sc, fieldList, "Absences")
        End Select


        ' Add necessary joins with the employee table based on the chosen criteria
        EmpManager.BuildEmployeeSearchWhereClause(sc, whereSQL)

        Select Case tabMain.SelectedTab.Name
            Case "employeeTab"
                frmPrint.Title = "Employee Search Reports"
                frmPrint.groupID = "EMPSEARCH" ' Add groupID for combo box preselection on the report selector form
            Case "remindersTab"
                frmPrint.Title = "Reminder Search Reports"
                frmPrint.groupID = "REMINDSEARCH" ' Add groupID for combo box preselection on the report selector form

                ' Add necessary joins with the reminder table based on the chosen criteria
                EmpManager.BuildReminderSearchWhereClause(sc, whereSQL)
            Case "trainingTab"
                frmPrint.Title = "Training Search Reports"
                frmPrint.groupID = "TRAINSEARCH" ' Add groupID for combo box preselection on the report selector form

                ' Add necessary joins with the training table based on the chosen criteria
                EmpManager.BuildTrainingSearchWhereClause(sc, whereSQL)
            Case "accidentsTab"
                frmPrint.Title = "Accident Search Reports"
                frmPrint.groupID = "ACCIDENTSEARCH" ' Add groupID for combo box preselection on the report selector form

                ' Add necessary joins with the accidents table based on the chosen criteria
                EmpManager.BuildAccidentSearchWhereClause(sc, whereSQL)
            Case "absencesTab"
                frmPrint.Title = "Absences Search Reports"
                frmPrint.groupID = "ABSENCESEARCH" ' Add groupID for combo box preselection on the report selector form

                ' Add necessary joins with the absences table based on the chosen criteria
                EmpManager.BuildAbsenceSearchWhereClause(sc, whereSQL)
        End Select

        ' Add field order criteria for the user chosen sorting options
        If Not fieldList Is Nothing Then
            ' Each field's ToString text goes into ORDER BY as is, in the order PrepareSearch put
            ' the fields.
            For index As Integer = 0 To fieldList.Count - 1 Step 1
                orderSQL.Append(fieldList.Item(index).ToString() & ", ")
            Next index
        End If

        ' Remove trailing AND
        whereSQL.Remove(whereSQL.Length - 5, 5)
        ' Remove trailing comma
        orderSQL.Remove(orderSQL.Length - 2, 2)

        ' Only overwrite the base property if we have some information
        If whereSQL.Length > 7 Then
            frmPrint.whereSQL = whereSQL.ToString()
        End If
        ' " ORDER BY " is 10 characters. With sort fields A and B the builder holds " ORDER BY A,
        ' B, ", and trimming two characters leaves " ORDER BY A, B". With no fields, trimming
        ' leaves " ORDER B" (8 characters), which fails this test.
        If orderSQL.Length > 10 Then
            frmPrint.orderSQL = orderSQL.ToString()

            'Training table needs slightly different orderSQL
            If tabMain.SelectedTab.Name = "trainingTab" Then
                frmPrint.orderSQL = orderSQL.ToString.Replace("EMPLOYEE.", "QRY_EMPDET_RPT.EMPLOYEE.")
                frmPrint.orderSQL = orderSQL.ToString.Replace("EMP.", "EMPLOYEE.")
            End If

            'EMPLOYEE tab needs to be corrected for SUPERVISOR Table ordering
            If tabMain.SelectedTab.Name = "employeeTab" Then
                frmPrint.orderSQL = orderSQL.ToString.Replace("SUPERVISOR.", "EMPLOYEE_1.")
            End If

        End If

        frmPrint.ShowDialog()

    End Sub

    Private Sub lueCategory_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lueCategory.EditValueChanged
        Dim empCon As New EmpManager
        Dim valueReader As IDataReader

        ' Enable the reminder type selector if a category is selected
        If Not IsStringEmpty(lueCategory.EditValue) Then
            lueType.Enabled = True
            valueReader = empCon.GetActiveReminderTypeList(lueCategory.EditValue.ToString)
        Else
            valueReader = empCon.GetActiveReminderTypeList()
        End If

        Dim tList As New ArrayList
        While valueReader.Read()
            ' Reader column 1 is passed first and column 0 second, so this order must match the
            ' columns the query returns.
            tList.Add(New CodedItem(Convert.ToString(valueReader.Item(1)), Convert.ToString(valueReader.Item(0))))
        End While
        ' The reader is closed before the connection it reads from.
        valueReader.Close()
        empCon.Close()

        lueType.Properties.DataSource = tList
        lueType.Properties.BestFit()

        ' Fix bug in Devexpress (auto expand all columns isn't working)
        Dim width As Integer = 0
        For i As Integer = 0 To lueType.Properties.Columns.Count - 1
            width += lueType.Properties.Columns(i).Width
        Next
        lueType.Properties.PopupWidth = width

        ' The type is cleared so a type picked under the previous category is not kept.
        lueType.EditValue = Nothing

    End Sub

    Private Sub nudDueWithin_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudDueWithin.ValueChanged, nudDueWithin.TextChanged
        ' TextChanged is handled as well as ValueChanged, so typing a number selects the custom
        ' option before the value is committed.
        radCustom.Checked = True
    End Sub

    Private Sub dteDueStart_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dteDueStart.EditValueChanged
        radDueDt.Checked = True
    End Sub

    Private Sub dteDueEnd_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dteDueEnd.EditValueChanged
        radDueDt.Checked = True
    End Sub

    ''' <summary>
    ''' Each selected employee and all of their records are deleted, but only after
    ''' ValidateEmployeeDelete passes for that employee.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        ' Make sure at least one employee is selected
        If lstEmployee.SelectedItems.Count <= 0 Then
            DisplayNoSelectionMessage("Employee", "Delete")
            Exit Sub
        End If

        ' Check to see if user really wants to delete everything connected with this employee 
        Dim delete As DialogResult = MessageBox.Show("Are you sure you would like to delete the selected employee(s) and all of the employee's training, absences, accidents, and/or reminder records? Make sure no one else is editing this employee and click Yes to continue.", "Confirm Delete?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If delete = DialogResult.Yes Then
            ' This is set when any selected employee fails validation. Those employees are
            ' skipped, the rest are still deleted, and a single message is shown after the loop.
            Dim employeeCannotbeDeleted As Boolean = False

            ' There is no need for a transaction here as long as the
            ' delete keeps track of what has been deleted
            Dim empCon As New EmpManager

            ' Change the cursor to an hourglass to indicate that an extensive action was initiated
            Cursor = Cursors.WaitCursor

            ' Loop through the list of employees to delete all of their records
            For Each li As ListViewItem In lstEmployee.SelectedItems
                ' Validate that the current id is not referenced anywhere else before attempting to delete
                If ValidateEmployeeDelete(empCon, li.SubItems(8).Text) Then
                    empCon.DeleteAllEmployeeRecords(Convert.ToInt32(li.SubItems(8).Text))
                Else
                    employeeCannotbeDeleted = True
                End If
            Next

            ' Change the cursor back to the default
            Cursor = Cursors.Default

            empCon.Close()

            If employeeCannotbeDeleted Then
                MessageBox.Show("Sorry, some of the employees selected were unable to be deleted because they are being referenced either by the Employee Management Check-In Routine OR as an Instructor on at least one training record in Employee Management OR by something in the T.O.M. Field Trip software.  You must remove all references to an employee before deleting.  1-Repeat a search on this group of employees from the Employee Management main search screen to determine exactly who was unable to be deleted,  2-Try to delete the employee individually and T.O.M. will tell you exactly where the Employee is referenced, 3-Delete or change the data that references the employee and retry.", "Unable to Delete Employee(s)", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            ' The search runs again so the list shows which employees remain, including any that
            ' could not be deleted.
            SearchEmployees()
        End If
    End Sub

    Private Sub cmdDeleteAccident_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteAccident.Click
        ' Make sure at least one record is selected
        If lstAccidents.SelectedItems.Count <= 0 Then
            DisplayNoSelectionMessage("Accidents", "Delete")
            Exit Sub
        End If

        ' Check to see if user really wants to delete 
        Dim delete As DialogResult = MessageBox.Show("Are you sure you would like to delete the selected accident(s)? Make sure no one else is editing employee accidents and click Yes to continue.", "Confirm Delete?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If delete = DialogResult.Yes Then
            ' There is no need for a partial delete as long as the
            ' delete keeps track of what has been deleted
            Dim empCon As New EmpManager
            For Each li As ListViewItem In lstAccidents.SelectedItems
                ' SubItems(7) is taken as the accident ID, and the contributor rows are deleted
                ' with the same ID after the accident.
                empCon.DeleteAccident(Convert.ToInt32(li.SubItems(7).Text))
                empCon.DeleteAccidentContributors(Convert.ToInt32(li.SubItems(7).Text))
                lstAccidents.Items.RemoveAt(li.Index)
            Next

            empCon.Close()

            SearchAccidents()
        End If
    End Sub

    Private Sub cmdDeleteTraining_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteTraining.Click
        ' Make sure at least one record is selected
        If lstTraining.SelectedItems.Count <= 0 Then
            DisplayNoSelectionMessage("Training", "Delete")
            Exit Sub
        End If

        ' Check to see if user really wants to delete
        Dim delete As DialogResult = MessageBox.Show("Are you sure you would like to delete the selected training record(s)? NOTE: If these training hours have not been applied to applicable reminders, do not delete them. See the User Manual for more information on applying training hours to reminders. To continue make sure no one else is editing employee training and click Yes.", "Confirm Delete?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If delete = DialogResult.Yes Then
            ' There is no need for a partial delete as long as the
            ' delete keeps track of what has been deleted
            Dim empCon As New EmpManager
            For Each li As ListViewItem In lstTraining.SelectedItems
                ' SubItems(17) is taken as the training record ID.
                empCon.DeleteTraining(Convert.ToInt32(li.SubItems(17).Text))
                lstTraining.Items.RemoveAt(li.Index)
            Next

            empCon.Close()

            SearchTraining()
        End If
    End Sub

    Private Sub cmdDeleteReminders_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteReminders.Click
        ' Make sure at least one record is selected
        If lstTransactions.SelectedItems.Count <= 0 Then
            DisplayNoSelectionMessage("Reminders", "Delete")
            Exit Sub
        End If

        ' Check to see if user really wants to delete
        Dim delete As DialogResult = MessageBox.Show("Are you sure you would like to delete the selected reminder(s)? NOTE: If these reminders are open and are supposed to be automatically rescheduled, do not delete them. See the User Manual for more information on setting up reminders to automatically reschedule. To continue, make sure no one else is editing employee reminders and click Yes.", "Confirm Delete?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If delete = DialogResult.Yes Then
            ' There is no need for a partial delete as long as the
            ' delete keeps track of what has been deleted
            Dim empCon As New EmpManager
            For Each li As ListViewItem In lstTransactions.SelectedItems
                ' SubItems(10) is taken as the reminder ID.
                empCon.DeleteTransaction(Convert.ToInt32(li.SubItems(10).Text))
            Next

            empCon.Close()

            SearchReminders()
        End If
    End Sub

    Private Sub cmdDeleteAbsences_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteAbsences.Click
        ' Make sure at least one record is selected
        If lstAbsences.SelectedItems.Count <= 0 Then
            DisplayNoSelectionMessage("Absences", "Delete")
            Exit Sub
        End If

        ' Check to see if user really wants to delete
        Dim delete As DialogResult = MessageBox.Show("Are you sure you would like to delete the selected absence(s)? Make sure no one else is editing employee absences and click Yes to continue.", "Confirm Delete?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If delete = DialogResult.Yes Then
            ' There is no need for a partial delete as long as the
            ' delete keeps track of what has been deleted
            Dim empCon As New EmpManager
            For Each li As ListViewItem In lstAbsences.SelectedItems
                ' SubItems(9) is taken as the absence ID.
                empCon.DeleteAbsenceTransaction(Convert.ToInt32(li.SubItems(9).Text))
            Next

            ' Recalculate the hours that were used (since a schedule item was removed)
            delete = MessageBox.Show("Would you like to recalculate the hours used? Answer yes to recalculate now (recommended).", "Recalculate Hours?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            ' The delete variable now holds the recalculation answer. Recalculation runs only
            ' after every selected absence has been sent for deletion.
            If delete = DialogResult.Yes Then
                ' Change the cursor to an hourglass to indicate that an extensive action was initiated
                Cursor = Cursors.WaitCursor

                ' Perform the action
                Utilities.RecalculateAbsenceHours()

                ' Change the cursor back to the default when finished
                Cursor = Cursors.Default
            End If

            empCon.Close()

            SearchAbsences()
        End If
    End Sub

    Private Sub cmdUpdateAbsenceHours_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdateAbsenceHours.Click
        Dim sc As New SearchCriteria

        ' Put search criteria into a SearchCriteria object for better organization
        PrepareSearch(sc, Nothing, "Employee")

        Dim updateHours As New frmUpdateAbsenceHours(sc)
        updateHours.ShowDialog()
    End Sub

    Private Sub cmdGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGroup.Click
        Dim sc As New SearchCriteria

        ' Put search criteria into a SearchCriteria object for better organization
        PrepareSearch(sc, Nothing, "Employee")

        ' Attempt to find a group for the be added based on the search
        Dim groupLookup As New frmTrainingGroupLookup(sc, True)
        If groupLookup.ShowDialog = DialogResult.OK Then
            ' Validate that a new string was returned indicating that a group was added
            If groupLookup.selectedGroupID.Length > 0 Then
                ' Add the new group to the list
                SelectItemInLookupEditor(lueGroup, groupLookup.selectedGroupID)
            End If
        End If
    End Sub

    Private Sub SetupUserDefines(ByVal dbValue As String, ByVal lblControl As Label, ByVal controlName As Control, ByRef list As ArrayList, ByVal empCon As IDBManager)
        ' An empty caption hides both the label and the control, and the field is not added to the
        ' sort list.
        If dbValue.Length <= 0 Then
            controlName.Visible = False
            lblControl.Visible = False
        Else
            ' The type is compared by its full name, so only an exact LookUpEdit gets a list
            ' loaded; other editors only get the caption.
            If controlName.GetType.ToString = "DevExpress.XtraEditors.LookUpEdit" Then
                ' A label name containing "Accident" loads the accident user list, and all other
                ' lookups load the employee user list.
                If lblControl.Name.IndexOf("Accident") <> -1 Then
                    Utilities.LoadLookupEditor(CType(controlName, LookUpEdit), ListType.AccidentUserDefined, empCon)
                Else
                    Utilities.LoadLookupEditor(CType(controlName, LookUpEdit), ListType.GenericUserDefined, empCon)
                End If
            End If

            lblControl.Text = dbValue & ":"

            ' Add to the search list
            If Not list Is Nothing Then
                Dim controlDBName As String

                ' Every user-defined control passed in with a sort list needs a case here; any
                ' other name throws.
                Select Case controlName.Name
                    Case "lueUser1"
                        controlDBName = "Employee.User1"
                    Case "lueUser2"
                        controlDBName = "Employee.User2"
                    Case "lueUser3"
                        controlDBName = "Employee.User3"
                    Case "lueUser4"
                        controlDBName = "Employee.User4"
                    Case "lueUser5"
                        controlDBName = "Employee.User5"
                    Case "lueUser6"
                        controlDBName = "Employee.User6"
                    Case "lueUser7"
                        controlDBName = "Employee.User7"
                    Case "lueUser8"
                        controlDBName = "Employee.User8"
                    Case "lueUser9"
                        controlDBName = "Employee.User9"
                    Case "lueUser10"
                        controlDBName = "Employee.User10"
                    Case "dteUserDT1"
                        controlDBName = "Employee.USERDATE1"
                    Case "dteUserDT2"
                        controlDBName = "Employee.USERDATE2"
                    Case "dteUserDT3"
                        controlDBName = "Employee.USERDATE3"
                    Case "dteUserDT4"
                        controlDBName = "Employee.USERDATE4"
                    Case "dteUserDT5"
                        controlDBName = "Employee.USERDATE5"
                    Case Else
                        Throw New Exception("Invalid Criteria for Employee Sorting")
                End Select

                ' The caption shown to the user is paired with the column name used for sorting.
                list.Add(New CodedItem(dbValue, controlDBName))

            End If

        End If
    End Sub

    Private Sub LoadDefaults()
        ' Set default sorting (employee screen)
        cmbEmployeeSort1.SelectedIndex = 1  ' Last Name
        cmbEmployeeSort2.SelectedIndex = 2  ' First Name
        cmbEmployeeSort3.SelectedIndex = 3  ' Employee ID

        ' Set default sorting (reminder screen)
        cmbReminderSort1.SelectedIndex = 2  ' Employee 3rd Key
        cmbReminderSort2.SelectedIndex = 0  ' Employee 1st Key
        cmbReminderSort3.SelectedIndex = 1  ' Employee 2nd Key

        ' Set default sorting (training screen)
        cmbTrainingSort1.SelectedIndex = 0  ' Employee 1st Key
        cmbTrainingSort2.SelectedIndex = 4  ' Reminder Type
        cmbTrainingSort3.SelectedIndex = 1  ' Employee 2nd Key

        ' Set the default settings for the criteria sections
        radWarning.Checked = True
        rdbActive.Checked = True
    End Sub

#Region " Search Page Data "

    Private Sub LoadFactorsList()
        Dim empReader As IDataReader = m_empCon.GetPotentialFactorsList()
        While empReader.Read()
            ' Factor List
            Dim factor As String = FixNullString(empReader.Item("CONTRIBUTOR"))
            ' The factor text is the only value, so both the value and display members point at
            ' Code.
            lstFactors.Items.Add(New CodedItem(Nothing, factor))
        End While
        lstFactors.ValueMember = "Code"
        lstFactors.DisplayMember = "Code"

        empReader.Close()
    End Sub

    Private Sub LoadEmpTypeList()
        Dim empReader As IDataReader = m_empCon.GetEmployeeTypeList()
        While empReader.Read()
            ' Employee Type List
            Dim empType As String = FixNullString(empReader.Item("EMPTYPE"))
            Dim empTypeDescription As String = FixNullString(empReader.Item("ETYPEDESC"))

            lstEmpType.Items.Add(New CodedItem(empTypeDescription, empType))
        End While
        lstEmpType.ValueMember = "Code"
        lstEmpType.DisplayMember = "Description"

        empReader.Close()
    End Sub

    ''' <summary>
    ''' This fills lstEmployee from the current criteria and sort order.
    ''' </summary>
    Private Sub SearchEmployees()
        ' Create array to hold the field ordering information
        Dim fieldList As New ArrayList

        ' Create a new search criteria object
        Dim sc As New SearchCriteria()

        ' Load search criteria
        lblRecordsFound.Text = "Searching..."
        ' Old rows are cleared before reading so the list holds only this search's results.
        lstEmployee.Items.Clear()

        ' Put search criteria into a SearchCriteria object for better organization
        PrepareSearch(sc, fieldList, "Employee")

        ' Start search
        Dim empCon As New EmpManager()
        Dim reader As IDataReader = empCon.SearchEmployees(sc, fieldList)

        Dim empCount As Integer = 0

        While reader.Read()
            ' Add row to list view
            Dim lvi As New ListViewItem(Convert.ToString(reader.Item(0)))
            For i As Integer = 1 To reader.FieldCount - 1
                lvi.SubItems.Add(Convert.ToString(reader.Item(i)))
            Next

            lstEmployee.Items.Add(lvi)
            ' DoEvents below lets the form repaint between rows, and it also lets other event
            ' handlers run while the reader is still open.
            empCount += 1

            ' Allow screen to repaint and responsiveness
            Windows.Forms.Application.DoEvents()
        End While

        reader.Close()
        empCon.Close()

        ' The count is the number of rows read, which equals the list's item count because the
        ' list was cleared first.
        lblRecordsFound.Text = empCount.ToString & " Record(s) Found"
    End Sub

#End Region

End Class
