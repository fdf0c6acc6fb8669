Imports OleDb
Imports Gecko.BLL
Imports Gecko.DAL
Imports Gecko.BLL.Utilities
Imports Gecko.BLL.BaseUtilities
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports System.IO

Partial Friend Class frmEmployeeDetails
    Inherits System.Windows.Forms.Form

#Region " Record Saving "

		Private Function SaveEmployeeData() As Boolean

			Dim data As EmpManager

			If ValidateInput() Then
				data = New EmpManager()
				Try
					Dim parameters As New ArrayList()
					Dim stream As New MemoryStream()

					'valid input, save phase 1 information to employee data
					'first, check to see if we have a photo

					If imgPHOTO.Image IsNot Nothing And imageChanged Then

						'save it to the database
						stream = New MemoryStream
						' RawFormat keeps the image's original encoding, so the stored bytes are not
						' converted to another format.
						imgPHOTO.Image.Save(stream, imgPHOTO.Image.RawFormat)
						Dim PicData() As Byte = stream.ToArray
						parameters.Add(OleGeneric.GetParameter("PHOTO", PicData))

					End If

					'check for a supervisor
					If Not employeeLookupControl.LookupControl.EditValue Is Nothing AndAlso employeeLookupControl.LookupControl.EditValue.ToString <> "" Then

						'We've got a supervisor

						Dim supervisorID As String = data.GetInternalEmployeeID(employeeLookupControl.LookupControl.EditValue.ToString)
						' The lookup holds the displayed employee value, which is turned into the
						' internal ID before it is stored; an empty lookup stores a database null.
						parameters.Add(OleGeneric.GetParameter("SUPERVISOR", supervisorID))

					Else
						parameters.Add(OleGeneric.GetParameter("SUPERVISOR", DBNull.Value))
					End If

					parameters.Add(OleGeneric.GetParameter("EMPNum_District", txtSTUID.Text))
					parameters.Add(OleGeneric.GetParameter("SOCSEC", txeSSN.Text))
					parameters.Add(OleGeneric.GetParameter("FirstName", txtFirstName.Text))
					parameters.Add(OleGeneric.GetParameter("MiddleName", txtMiddleName.Text))
					parameters.Add(OleGeneric.GetParameter("LastName", txtLastName.Text))
					parameters.Add(OleGeneric.GetParameter("BirthDay", dteDOB.EditValue))
					parameters.Add(OleGeneric.GetParameter("BirthPlace", txtBirthPlace.Text))
					parameters.Add(OleGeneric.GetParameter("Phone", txePhone.Text))
					parameters.Add(OleGeneric.GetParameter("EMail", txtEMail.Text))

					'Home address has been left for backwards compatibility. we 
					'will ask first for the mailing address.

					'Mailing address.  Note that we can do some kind of
					'duplicated checking here if they want to default the mailing
					'address is the same as the home address.

					If txtMAILADDR1.Text.Length > 0 Then
						parameters.Add(OleGeneric.GetParameter("MAILADDR1", txtMAILADDR1.Text))
						parameters.Add(OleGeneric.GetParameter("MAILADDR2", txtMAILADDR2.Text))
						parameters.Add(OleGeneric.GetParameter("MAILCITY", txtMAILCITY.Text))
						parameters.Add(OleGeneric.GetParameter("MAILSTATE", txtMAILSTATE.Text))
						parameters.Add(OleGeneric.GetParameter("MAILZIP", txtMAILZIP.Text))
					Else
						parameters.Add(OleGeneric.GetParameter("MAILADDR1", txtAddr1.Text))
						parameters.Add(OleGeneric.GetParameter("MAILADDR2", txtAddr2.Text))
						parameters.Add(OleGeneric.GetParameter("MAILCITY", txtCity.Text))
						parameters.Add(OleGeneric.GetParameter("MAILSTATE", txtState.Text))
						parameters.Add(OleGeneric.GetParameter("MAILZIP", txtZip.Text))
					End If

					parameters.Add(OleGeneric.GetParameter("Addr1", txtAddr1.Text))
					parameters.Add(OleGeneric.GetParameter("Addr2", txtAddr2.Text))

					parameters.Add(OleGeneric.GetParameter("City", txtCity.Text))
					parameters.Add(OleGeneric.GetParameter("State", txtState.Text))
					parameters.Add(OleGeneric.GetParameter("Zip", txtZip.Text))
					parameters.Add(OleGeneric.GetParameter("Ethnicity", lueETHNICITY.EditValue))

					'Added for Version 1.1
					'	Task #: 125342
					parameters.Add(OleGeneric.GetParameter("AdditPhone", txeAdditPhone.Text))
					parameters.Add(OleGeneric.GetParameter("AdditPhoneDesc", txtAdditPhoneDesc.Text))

					'Added for Version 1.3
					'	Task #: 132676
					If txtPIN.Text.Length > 0 Then
						parameters.Add(OleGeneric.GetParameter("PIN", txtPIN.Text))
					Else
						parameters.Add(OleGeneric.GetParameter("PIN", txtSTUID.Text))
					End If

					' strGender stays Nothing when neither option is checked, and that is what gets
					' saved.
					Dim strGender As String
					If optFemale.Checked Then
						strGender = "F"
					ElseIf optMale.Checked Then
						strGender = "M"
					End If

					parameters.Add(OleGeneric.GetParameter("Gender", strGender))

					parameters.Add(OleGeneric.GetParameter("CERTNUM", txtCERTNUM.Text))
					parameters.Add(OleGeneric.GetParameter("CERTDATE", dteCERTDATE.EditValue))
					parameters.Add(OleGeneric.GetParameter("LICNUM", txtLICNUM.Text))
					parameters.Add(OleGeneric.GetParameter("LICEXPDATE", dteLICEXPDATE.EditValue))
					parameters.Add(OleGeneric.GetParameter("LICSTATE", txtLICSTATE.Text))
					parameters.Add(OleGeneric.GetParameter("LICCLASS", txtLICCLASS.Text))

					'	Version 1.2.0.0
					'	Added to support Seniority Dates
					parameters.Add(OleGeneric.GetParameter("SENIORITY", txtSENIORITY.Text))

					parameters.Add(OleGeneric.GetParameter("HIREDATE", dteHIREDATE.EditValue))
					parameters.Add(OleGeneric.GetParameter("EMPType", lueEMPTYPE.EditValue))
					parameters.Add(OleGeneric.GetParameter("EMPSTATUS", lueEMPSTATUS.EditValue))

					'Added for Version 1.1
					'	Task #: 124906
					' 	Item related to replacing Tenure (Years) with the InactiveDate for employees
					parameters.Add(OleGeneric.GetParameter("DIVISION", lueDivision.EditValue))
					parameters.Add(OleGeneric.GetParameter("DEPARTMENT", lueDEPARTMENT.EditValue))

					parameters.Add(OleGeneric.GetParameter("EMPSTATUSDATE", dteEMPSTATUSDATE.EditValue))
					parameters.Add(OleGeneric.GetParameter("ACTIVE", chkActive.Checked))

					'Added for Version 1.1
					'	Task #: 94527
					' 	Item relating to the Vehicle Number
					parameters.Add(OleGeneric.GetParameter("VEHICLE", lueVehicle.EditValue))

					' INACTDATE is only sent when the checkbox differs from the state at load:
					' clearing it stamps today's date, and setting it again clears the date.
					If Not chkActive.Checked = previouslyActiveState Then
						If Not chkActive.Checked Then
							parameters.Add(OleGeneric.GetParameter("INACTDATE", DateTime.Now.ToShortDateString))
						Else
							parameters.Add(OleGeneric.GetParameter("INACTDATE", DBNull.Value))
						End If
					End If

					' Notes can only be saved against an existing record, so a new employee's notes
					' wait until a later save.
					If Not newRecord Then
						'we need to end our edit here.
						Dim view As ColumnView = dagNoteGrid.KeyboardFocusView
						' Ending the grid edit first moves a half-typed cell into the dataset; without
						' it HasChanges misses that cell.
						view.CloseEditor() ' close editor
						view.UpdateCurrentRow() ' move value from editor to dataset

						'saves tracking notes information
						If Not trackingNotesData Is Nothing Then
							If trackingNotesData.HasChanges Then
								data.UpdateNotes(trackingNotesData, recordID)
								' Accepting the changes stops the same rows from being sent again on
								' the next save.
								trackingNotesData.AcceptChanges()
							End If
						End If
					End If

					'least stringent, least efficient use of the application logic, but definately least code needed
					parameters.Add(OleGeneric.GetParameter("USER1", txtUser1.Text))
					parameters.Add(OleGeneric.GetParameter("USER2", txtUser2.Text))
					parameters.Add(OleGeneric.GetParameter("USER3", txtUser3.Text))
					parameters.Add(OleGeneric.GetParameter("USER4", txtUser4.Text))
					parameters.Add(OleGeneric.GetParameter("USER5", txtUser5.Text))
					parameters.Add(OleGeneric.GetParameter("USER6", txtUser6.Text))
					parameters.Add(OleGeneric.GetParameter("USER7", txtUser7.Text))
					parameters.Add(OleGeneric.GetParameter("USER8", txtUser8.Text))
					parameters.Add(OleGeneric.GetParameter("USER9", txtUser9.Text))
					parameters.Add(OleGeneric.GetParameter("USER10", txtUser10.Text))

					parameters.Add(OleGeneric.GetParameter("USERDATE1", dteUserDT1.EditValue))
					parameters.Add(OleGeneric.GetParameter("USERDATE2", dteUserDT2.EditValue))
					parameters.Add(OleGeneric.GetParameter("USERDATE3", dteUserDT3.EditValue))
					parameters.Add(OleGeneric.GetParameter("USERDATE4", dteUserDT4.EditValue))
					parameters.Add(OleGeneric.GetParameter("USERDATE5", dteUserDT5.EditValue))

					If newRecord Then
						'create record
						data.CreateEmployeeDetails(parameters)
						' Clearing newRecord makes the next save take the update path instead of
						' creating a second record.
						newRecord = False
						recordID = OleGeneric.GetLastPrimaryKey("EMPLOYEE", "EMPNUM")
						employeeDistrictID = txtSTUID.Text
						previousPin = txtPIN.Text
						employeeObject = New EmployeeDetails
						employeeObject.ID = recordID
						employeeObject.LastName = txtLastName.Text
						employeeObject.FirstName = txtFirstName.Text
						employeeObject.DisplayID = txtSTUID.Text

						'Load the label
						Utilities.LoadEmployeeInfo(lblStatus, employeeObject)

					Else
						'update record
						parameters.Add(OleGeneric.GetParameter("EMPNUM", recordID))
						'save employee data
						data.UpdateEmployeeDetails(parameters)

					End If

					'check for changed license expiration, and update any transactions in the transaction renewal
					'screen if he changed it.
					If Not dteLICEXPDATE.DateTime = previousLicenseExpiration Then

						If Not previousLicenseExpiration = Nothing And data.HasLicenseTransaction(recordID) Then
							'aye, we've changed the date.  Update transaction details and create a new record
							Dim valueParameters As New ArrayList()
							Dim keyParameters As New ArrayList()
							' These are the values written; keyParameters select the rows, so only
							' this employee's open LICENSE items in LicenseCert are marked completed.
							valueParameters.Add(OleGeneric.GetParameter("COMPLETED", True))
							valueParameters.Add(OleGeneric.GetParameter("COMPLETEDT", DateTime.Now.ToShortDateString))
							valueParameters.Add(OleGeneric.GetParameter("COMMENT", "User " & recordID & " updated Employee License Expiration from " & previousLicenseExpiration & " to " & CStr(dteLICEXPDATE.EditValue)))
							keyParameters.Add(OleGeneric.GetParameter("EMPNUM", recordID))
							keyParameters.Add(OleGeneric.GetParameter("CATEGORY", "LicenseCert"))
							keyParameters.Add(OleGeneric.GetParameter("TYPE", "LICENSE"))
							keyParameters.Add(OleGeneric.GetParameter("COMPLETED", False))
							data.UpdateTransaction(valueParameters, keyParameters)

						End If

						'if we've changed our dates, and there is a transaction record, let's create a new
						'transaction to be updated

						If Not dteLICEXPDATE.EditValue Is Nothing And data.IsTransTypeActive("LICENSE") Then
							If previousLicenseExpiration = Nothing Then
								ShowReminderDetails(recordID, "LICENSE", dteLICEXPDATE.DateTime, False)
							Else
								ShowReminderDetails(recordID, "LICENSE", dteLICEXPDATE.DateTime, True)
							End If
						End If

					End If

					'Adding more stuff to pages, bec i do that
					AdditFrame.Enabled = True

					' The manager is only created on the valid path, so nothing needs closing when
					' validation fails.
					stream.Close()
				Finally
					data.Close()
				End Try

				Return True
			Else
				Return False
			End If


		End Function

		Private Sub SaveNotes()

			'saves tracking notes information
			If Not trackingNotesData Is Nothing Then
				If trackingNotesData.HasChanges Then
					Dim data As New EmpManager
					data.UpdateNotes(trackingNotesData, recordID)
					trackingNotesData.AcceptChanges()
					' The dataset is reloaded after saving so it matches what is stored, including
					' new rows.
					trackingNotesData = data.GetNotes(employeeObject.ID)
					dagNoteGrid.DataSource = trackingNotesData.Tables(0)
					data.Close()
				End If
			End If
		End Sub
		
#End Region


#Region " Phone/Address Handling "
		
		
		''' <summary>
		''' For an existing entry a row must be selected; column 3 holds the PHONEADDRID key.
		''' </summary>
		Private Sub ShowAdditionalPhoneDetails(ByRef isNew As Boolean)

			Dim details As frmAddrPhone

			If isNew Then
				details = New frmAddrPhone(recordID)
			Else
				details = New frmAddrPhone(Convert.ToInt32(lstPhoneAddr.SelectedItems(0).SubItems(3).Text), recordID)
			End If

			Dim result As DialogResult = details.ShowDialog

			If result = System.Windows.Forms.DialogResult.OK Then
				If isNew Then
					'add a new item
					Dim newItem As New ListViewItem(details.Description)
					newItem.SubItems.Add(details.Phone)
					newItem.SubItems.Add(details.Address)
					' The key is read back as the last primary key of EMPPHONEADDR, so it is right
					' only if the dialog's insert is the latest one in that table.
					newItem.SubItems.Add(Gecko.DAL.OleGeneric.GetLastPrimaryKey("EMPPHONEADDR", "PHONEADDRID").ToString)
					lstPhoneAddr.Items.Add(newItem)
				Else
					'update the item
					Dim updatedItem As ListViewItem = lstPhoneAddr.SelectedItems(0)
					updatedItem.SubItems(0).Text = details.Description
					updatedItem.SubItems(1).Text = details.Phone
					updatedItem.SubItems(2).Text = details.Address
				End If
			End If

		End Sub
#End Region

#Region " Transaction Handling "
		''' <summary>
		''' For an existing accident a row must be selected; column 5 holds the accident number.
		''' </summary>
		Private Sub ShowAccidentDetails(ByVal createNew As Boolean)
			Dim details As frmAccidentDetails

			If createNew Then
				details = New frmAccidentDetails(employeeObject)
			Else
				details = New frmAccidentDetails(Convert.ToInt32(lstAccidents.SelectedItems(0).SubItems(5).Text))
			End If

			Dim result As DialogResult = details.ShowDialog

			If result = System.Windows.Forms.DialogResult.OK Then

				If createNew Then
					'add a new item
					Dim newItem As New ListViewItem(details.AccidentDate)
					newItem.SubItems.Add(details.AccidentTime)
					newItem.SubItems.Add(details.AccidentType)
					newItem.SubItems.Add(details.AccidentLocation)
					newItem.SubItems.Add(details.Vehicle)
					' The accident number comes from the last key in ACCIDENTS, so it relies on
					' the dialog's insert being the latest one.
					newItem.SubItems.Add(Gecko.DAL.OleGeneric.GetLastPrimaryKey("ACCIDENTS", "INT_ACCIDENTNUM").ToString)
					lstAccidents.Items.Add(newItem)

				Else
					'update the item
					Dim updatedItem As ListViewItem = lstAccidents.SelectedItems(0)
					updatedItem.SubItems(0).Text = details.AccidentDate
					updatedItem.SubItems(1).Text = details.AccidentTime
					updatedItem.SubItems(2).Text = details.AccidentType
					updatedItem.SubItems(3).Text = details.AccidentLocation
					updatedItem.SubItems(4).Text = details.Vehicle

				End If
			End If
		End Sub

		''' <summary>
		''' Opens a reminder prefilled with the type and due date; the list is refreshed only when
		''' the dialog returns OK.
		''' </summary>
		Private Sub ShowReminderDetails(ByVal employeeID As Integer, ByVal transType As String, ByVal DueDate As Date, ByVal repeatItem As Boolean)

			'Use this kind of form to get the right method.
			Dim details As New frmReminderDetails(employeeObject, transType, DueDate, repeatItem, Nothing)
			Dim result As DialogResult = details.ShowDialog

			If result = DialogResult.OK Then
				SearchReminders()
			End If
		End Sub

		Private Sub ShowReminderDetails(ByVal isNew As Boolean)

			Dim details As frmReminderDetails

			If isNew Then
				details = New frmReminderDetails(employeeObject)
			Else
				' Column 7 is the ID that SearchReminders adds as the eighth subitem; the two must
				' stay in step.
				details = New frmReminderDetails(employeeObject, Convert.ToInt32(lstTransactions.SelectedItems(0).SubItems(7).Text))
			End If

			Dim result As DialogResult = details.ShowDialog

			If result = System.Windows.Forms.DialogResult.OK Then
				SearchReminders()
			End If

		End Sub

		''' <summary>
		''' The status label text is passed along as display text for the absence dialog.
		''' </summary>
		Private Sub ShowAbsenceDetails(ByVal absenceID As Integer)
			Dim details As New frmEmpAbsenceTrans(absenceID, lblStatus.Text, recordID)
			Dim result As DialogResult = details.ShowDialog
			If result = DialogResult.OK Then
				SearchAbsences()
			End If
		End Sub
    Private Sub ShowTrainingDetails(ByVal createNew As Boolean)

      Dim details As frmTrainingDetails

      If createNew Then
        details = New frmTrainingDetails(employeeObject)
      Else
        ' Column 14 holds the training record ID.
        details = New frmTrainingDetails(employeeObject, Convert.ToInt32(lstTraining.SelectedItems(0).SubItems(14).Text))
      End If

      Dim result As DialogResult = details.ShowDialog

      ' Training items also show up as reminders, so both lists are reloaded.
      If result = System.Windows.Forms.DialogResult.OK Then

        'No matter what, the transaction list in the "USER" page needs to be updated
        SearchReminders()

        'Reload the training tabs to reflect current information
        LoadTrainingList()

      End If
    End Sub
#End Region


#Region " Tracking Notes Handling "
		''' <summary>
		''' Defaults are evaluated once, when this runs, so rows added later get that moment's date
		''' and time, not the time of entry.
		''' </summary>
		Private Sub LoadDefaultNoteValues()


			'Tracking notes tasks added for version 1.1 (Bug #89679)

			'Load our default values for the dataset
			'	Sets the NOTEDATE to the current date (server date)
			'	Sets the NOTETIME to the current time (server time)
			'	Sets the ENTEREDBY to the current user (user name)
			'	Sets the ENTERDATE to the current time (server time)

			trackingNotesData.Tables(0).Columns("NOTEDATE").DefaultValue = Date.Now
			trackingNotesData.Tables(0).Columns("NOTETIME").DefaultValue = Date.Now.ToShortTimeString
			trackingNotesData.Tables(0).Columns("ENTEREDBY").DefaultValue = frmEmployeeSearch.username
			' ENTERDATE receives only a time string, not a full date.
			trackingNotesData.Tables(0).Columns("ENTERDATE").DefaultValue = Date.Now.ToShortTimeString

		End Sub

#End Region

#Region " List Box Handling "

		''' <summary>
		''' Searches the transactions listed for a particular
		''' employee.
		''' </summary>
		''' <remarks>Modified for version 1.2 to utilize the gecko.dal
		'''          for the search and its related business logic..</remarks>
		Private Sub SearchReminders()

			' The list is cleared first so results replace rather than append.
			lstTransactions.Items.Clear()

			Dim criteria As New SearchCriteria()
			
			'We can solve the problem of having to add the active
			'part of the expression.  Really neat, i might want this
			'to be returned as an arraylist, though.
			criteria.Add("TYPE", lueType.EditValue)
			criteria.Add("CATEGORY", lueCATEGORY.EditValue)
			criteria.Add("CustomLength", nudDueWithin.Value)

			Dim sorts As New ArrayList()

			' Each chosen sort adds "code order" in the order 1, 2, 3; an unselected sort field is
			' skipped.
			If cmbSort1.SelectedIndex <> -1 Then
				sorts.Add(CType(cmbSort1.SelectedItem, Gecko.BLL.CodedItem).Code + " " + CType(cmbSortOrder1.SelectedItem, Gecko.BLL.CodedItem).Code)
			End If

			If cmbSort2.SelectedIndex <> -1 Then
				sorts.Add(CType(cmbSort2.SelectedItem, Gecko.BLL.CodedItem).Code + " " + CType(cmbSortOrder2.SelectedItem, Gecko.BLL.CodedItem).Code)
			End If

			If cmbSort3.SelectedIndex <> -1 Then
				sorts.Add(CType(cmbSort3.SelectedItem, Gecko.BLL.CodedItem).Code + " " + CType(cmbSortOrder3.SelectedItem, Gecko.BLL.CodedItem).Code)
			End If

			' If no option is checked, searchType keeps the enum's zero value.
			Dim searchType As EmpManager.TransSearchType

			If radAll.Checked Then
				searchType = EmpManager.TransSearchType.All
			ElseIf radPending.Checked Then
				searchType = EmpManager.TransSearchType.Pending
			ElseIf radOverdue.Checked Then
				searchType = EmpManager.TransSearchType.Overdue
			ElseIf radCustom.Checked Then
				searchType = EmpManager.TransSearchType.Custom
			ElseIf radWarning.Checked Then
				searchType = EmpManager.TransSearchType.Warning
			End If

			'Perform a search here.  We can hope that set by reference passes sends criteria with a value
			'	that can let criteria.keys return the Hashtable.Keys
			Dim data As New EmpManager()
			Dim reader As IDataReader = data.SearchTransactions(recordID, criteria, searchType, sorts)
			While reader.Read
				Dim item As New Windows.Forms.ListViewItem(BaseUtilities.FixNullString(reader.Item("REMINDER.CATEGORY")))
				item.SubItems.Add(BaseUtilities.FixNullString(reader.Item("TYPE")))
				item.SubItems.Add(BaseUtilities.FixNullDate(reader.Item("DUEDT")))
				item.SubItems.Add(BaseUtilities.FixNullString(reader.Item("RQDHR")))
				item.SubItems.Add(BaseUtilities.FixNullString(reader.Item("ACHIEVEDHR")))

				'we need to substitute a check mark if it has been completed
				If Not reader.Item("COMPLETEDT") Is DBNull.Value Then
					item.SubItems.Add(BaseUtilities.FixNullDate(reader.Item("COMPLETEDT")))
				Else
					item.SubItems.Add("")
				End If

				item.SubItems.Add(BaseUtilities.FixNullString(reader.Item("COMMENT")))
				' The ID must remain the eighth subitem (index 7) for editing to find the record.
				item.SubItems.Add(BaseUtilities.FixNullString(reader.Item("ID")))

				lstTransactions.Items.Add(item)
			End While
			' The reader is closed before the manager's connection.
			reader.Close()
			data.Close()

		End Sub

		''' <summary>
		''' Loads the fields for the listboxes
		''' </summary>
		''' <remarks></remarks>
		Private Sub LoadListBoxes()

			' Every call attaches another handler, so this is meant to run once per form.
			AddHandler lueETHNICITY.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown
			AddHandler lueEMPTYPE.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown
			AddHandler lueDivision.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown

			AddHandler lueEMPSTATUS.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown
			AddHandler lueVehicle.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown
			AddHandler lueDEPARTMENT.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown
			AddHandler lueType.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown
			AddHandler lueCATEGORY.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown
			AddHandler lueABSENCECD.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown

			AddHandler cmbSortOrder1.KeyDown, AddressOf BaseUtilities.ComboBoxKeyDown
			AddHandler cmbSortOrder2.KeyDown, AddressOf BaseUtilities.ComboBoxKeyDown
			AddHandler cmbSortOrder3.KeyDown, AddressOf BaseUtilities.ComboBoxKeyDown
			AddHandler cmbSort1.KeyDown, AddressOf BaseUtilities.ComboBoxKeyDown
			AddHandler cmbSort2.KeyDown, AddressOf BaseUtilities.ComboBoxKeyDown
			AddHandler cmbSort3.KeyDown, AddressOf BaseUtilities.ComboBoxKeyDown

			'load our lookup editors
			LoadLookupEditor(lueETHNICITY, ListType.ETHNICITY, m_empCon)
			LoadLookupEditor(lueEMPTYPE, ListType.EmployeeType, m_empCon)
			LoadLookupEditor(lueDivision, ListType.Divisions, m_empCon)
			LoadLookupEditor(lueEMPSTATUS, ListType.EmployeeStatus, m_empCon)
			' The supervisor lookup uses the EMPLOYEE list; its value is turned into the internal
			' ID on save.
			LoadLookupEditor(employeeLookupControl.LookupControl, ListType.Employees, m_empCon)
			LoadLookupEditor(lueVehicle, ListType.VEHICLE, m_empCon)
			LoadLookupEditor(lueDEPARTMENT, ListType.Departments, m_empCon)
			LoadLookupEditor(lueType, ListType.ReminderType, m_empCon)
			LoadLookupEditor(lueCATEGORY, ListType.ReminderCategory, m_empCon)

			LoadSortOrderList(cmbSortOrder1)
			LoadSortOrderList(cmbSortOrder2)
			LoadSortOrderList(cmbSortOrder3)

			LoadRemindersSortList(cmbSort1)
			LoadRemindersSortList(cmbSort2)
			LoadRemindersSortList(cmbSort3)

			LoadLookupEditor(lueABSENCECD, ListType.AbsenceCodes, m_empCon)


		End Sub

#End Region

    End Class
