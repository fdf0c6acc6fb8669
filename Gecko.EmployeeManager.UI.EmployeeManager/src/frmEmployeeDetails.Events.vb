' Drives the employee details form: loading, permission checks, lazy per-tab loading, and the add,
' edit, delete and print buttons. Load decides between a new record and an existing one, then uses
' permission codes to enable buttons and panels and to remove whole tabs. Each tab's data is
' fetched the first time the tab is selected, and a flag records that it has been loaded. List
' rows keep their database ID in a fixed sub-item column, which the delete handlers pass to
' EmpManager. The isLoading flag stays True while controls are being filled, so change handlers
' don't start searches or stamp dates while that happens.
Imports Gecko.BLL
Imports Gecko.DAL
Imports Gecko.BLL.BaseUtilities
Imports OleDb

Partial Class frmEmployeeDetails
  Inherits System.Windows.Forms.Form

  Dim memStream As New System.IO.MemoryStream

#Region " Windows Form Designer generated code "
  ''' <summary>
  ''' Constructor for a new employee. Setting newRecord makes Load assign the next free EMPNUM
  ''' instead of reading an existing record.
  ''' </summary>
  Public Sub New(ByVal permissions As ArrayList)
    MyBase.New()

    'This call is required by the Windows Form Designer.
    InitializeComponent()

    'Add any initialization after the InitializeComponent() call
    newRecord = True

    Me.permissions = permissions
  End Sub
  ''' <summary>
  ''' Constructor for an existing employee. Load calls LoadEmployeeData with employeeID. The
  ''' permissions list reference is kept as given.
  ''' </summary>
  Public Sub New(ByVal employeeID As Integer, ByRef permissions As ArrayList)
    MyBase.New()

    'This call is required by the Windows Form Designer.
    InitializeComponent()

    'Add any initialization after the InitializeComponent() call
    recordID = employeeID
    Me.permissions = permissions

  End Sub

#End Region

#Region " Variables "
  ''' <summary>
  ''' Picks the branch taken in Load. It is also read by dagNoteGrid_Leave, which skips saving notes
  ''' while this is True.
  ''' </summary>
  Dim newRecord As Boolean = False
  ''' <summary>
  ''' Starts True and is cleared only at the end of Load. While it is True, the status, inactive
  ''' date, lookup, radio, sort and absence handlers do nothing. The reminders tab sets it briefly
  ''' again while it fills its sort combos.
  ''' </summary>
  Dim isLoading As Boolean = True

  ''' <summary>
  ''' Checked together with newRecord so that a new employee is saved automatically when the user
  ''' first moves past the opening tabs.
  ''' </summary>
  Dim saved As Boolean = False

  ' Booleans to determine if tabs have been Loaded
  Dim employmentLoaded As Boolean = False
  Dim userDefinedLoaded As Boolean = False
  Dim notesLoaded As Boolean = False
  Dim remindersLoaded As Boolean = False
  Dim accidentsLoaded As Boolean = False
  Dim absencesLoaded As Boolean = False
  Dim trainingLoaded As Boolean = False

  ''' <summary>
  ''' Permission code strings such as "EMP250", tested with Contains. The constructors replace this
  ''' empty list with the caller's list.
  ''' </summary>
  Private permissions As New ArrayList

#End Region

  ''' <summary>
  ''' The order matters here. m_empCon must exist before the lookups and the employee data are
  ''' loaded. The permission rules run after that, and isLoading is cleared last so nothing runs
  ''' during setup.
  ''' </summary>
  Private Sub frmEmployeeMgmt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    m_empCon = New EmpManager
    LoadListBoxes()
    LoadUserDefines()
    If newRecord Then
      ' A new record gets the highest existing EMPNUM plus one. For example, if the last key is
      ' 41, the form shows 42 in txtSTUID.
      recordID = Gecko.DAL.OleGeneric.GetLastPrimaryKey("EMPLOYEE", "EMPNUM") + 1
      txtSTUID.Text = recordID.ToString()
      ' For a new record the additional phone and address frame is disabled.
      AdditFrame.Enabled = False
    Else
      LoadEmployeeData(recordID)
    End If
    ' The focus starts on the employee number box whichever branch ran.
    Me.ActiveControl = txtSTUID
    m_empCon.Close()
    ' disable controls based on user permissions

    If permissions.Contains("EMP250") Then
      cmdOK.Enabled = True  ' allow changing of employee information
    End If
    If permissions.Contains("EMP260") Then
      cmdRoutes.Enabled = True ' allow changing of employee refunds (routes)
    End If
    ' physically remove all tabs that have no permissions allowed
    If Not permissions.Contains("EMP245") Then  ' notes
      Me.tabControl.TabPages.Remove(tabNotes)
    End If

    If permissions.Contains("EMP270") Then ' reminders
      Me.reminderPanel.Enabled = True
    End If
    If permissions.Contains("EMP280") Then ' employee notes
      Me.notesPanel.Enabled = True
    End If
    If permissions.Contains("EMP290") Then  ' accidents
      Me.accidentsPanel.Enabled = True
    End If
    If permissions.Contains("EMP300") Then ' absences
      Me.absencePanel.Enabled = True
    End If
    If permissions.Contains("EMP310") Then ' training
      Me.trainingPanel.Enabled = True
    End If
    If permissions.Contains("EMP320") Then  ' user access to reports based on permissions
      Me.cmdPrint.Enabled = True
    End If
    If Not permissions.Contains("EMP246") Then  ' reminders
      Me.tabControl.TabPages.Remove(Me.tabReminders)
    End If
    If Not permissions.Contains("EMP247") Then  ' Absences
      Me.tabControl.TabPages.Remove(Me.tabAbsences)
    End If
    If Not permissions.Contains("EMP248") Then  ' Training
      Me.tabControl.TabPages.Remove(Me.tabTraining)
    End If
    If Not permissions.Contains("EMP249") Then  ' Accidents
      Me.tabControl.TabPages.Remove(Me.tabAccidents)
    End If
    ' This line raises SelectedIndexChanged while isLoading is still True, so the tab handler
    ' skips lazy loading and the automatic save.
    tabControl.SelectedTab = tabGeneral
    isLoading = False
  End Sub

  Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
    ' The dialog closes with OK only when SaveEmployeeData returns True. On a failed save the form
    ' stays open.
    If SaveEmployeeData() Then Me.DialogResult = Windows.Forms.DialogResult.OK
  End Sub

  ''' <summary>
  ''' Runs on every close, including Cancel, so pending note edits are saved whichever way the form
  ''' is dismissed.
  ''' </summary>
  Public Sub frmEmployeeMgmt_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
    ' Save any notes that have been changed
    SaveNotes()
  End Sub

#Region " Navigation "

  Private Sub cmdRoutes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRoutes.Click
    ' The routes dialog is keyed by employeeObject.ID, not by recordID.
    Dim f As New frmEmployeeRoutes(employeeObject.ID)
    f.ShowDialog()
    ' Clearing DialogResult after the routes dialog returns keeps this form open when it is shown
    ' modally.
    Me.DialogResult = Windows.Forms.DialogResult.None
  End Sub

  ''' <summary>
  ''' Sets the report group and title from the name of the selected tab. There is no Case Else, so
  ''' any other tab name leaves the selector's defaults as they are.
  ''' </summary>
  Private Sub cmdPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrint.Click

    Dim f As New frmReportSelector(False)
    Select Case tabControl.SelectedTab.Name
      Case "tabGeneral", "tabEmployment", "tabUserDefined"
        f.Title = "Employee Detail Reports"
        f.groupID = "EMPLOYEE"

      Case "tabNotes"
        f.Title = "Employee Notes Reports"
        f.groupID = "EMPNOTES"

      Case "tabReminders"
        f.Title = "Employee Reminder Reports"
        f.groupID = "EMPREMIND"

      Case "tabAccidents"
        f.Title = "Employee Accident Reports"
        f.groupID = "EMPACCID"

      Case "tabAbsences"
        f.Title = "Employee Absences Reports"
        f.groupID = "EMPABS"

      Case "tabTraining"
        f.Title = "Employee Training Reports"
        f.groupID = "EMPTRAIN"

    End Select
    ' Training reports filter on the training transaction table. Every other group filters on
    ' EMPLOYEE. With recordID 42 this gives " WHERE EMPLOYEE.EMPNUM = 42".
    If Me.tabControl.SelectedTab.Name = "tabTraining" Then
      f.whereSQL = " WHERE EMPTRAIN_TRANS.EMPNUM = " & recordID
    Else
      f.whereSQL = " WHERE EMPLOYEE.EMPNUM = " & recordID
    End If

    f.ShowDialog()

  End Sub
#End Region

  ''' <summary>
  ''' Does nothing during Load. After that it keeps cmdPrint in line with permissions and loads each
  ''' tab's data only the first time that tab is opened.
  ''' </summary>
  Private Sub tabControl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabControl.SelectedIndexChanged

    If Not isLoading Then
      ' Indices 0 and 1 are the first two remaining pages. Selecting index 2 or higher on an
      ' unsaved new employee saves it before that tab's data is queried by employee ID.
      If newRecord And Not saved And tabControl.SelectedIndex > 1 Then
        SaveEmployeeData()
      End If

      ' disable print button if notes screen
      If permissions.Contains("EMP320") Then
        ' The notes tab needs its own code. Printing is turned off here and turned back on further
        ' down only if EMP321 is present.
        If Me.tabControl.SelectedTab.Name = "tabNotes" Then
          Me.cmdPrint.Enabled = False
        Else
          Me.cmdPrint.Enabled = True
        End If
      Else
        Me.cmdPrint.Enabled = False
      End If

      Select Case tabControl.SelectedTab.Name
        Case "tabNotes"
          If Not notesLoaded Then
            ' The notes DataSet is kept in trackingNotesData so SaveNotes can work on the same
            ' rows. The grid binds to its first table.
            trackingNotesData = m_empCon.GetNotes(employeeObject.ID)
            LoadDefaultNoteValues()
            dagNoteGrid.DataSource = trackingNotesData.Tables(0)
            notesLoaded = True
          End If
          If permissions.Contains("EMP321") Then
            cmdPrint.Enabled = True
          End If

        Case "tabReminders"
          If Not remindersLoaded Then
            ' set initial sort order
            isLoading = True
            cmbSort1.SelectedIndex = 2
            cmbSort2.SelectedIndex = 0
            cmbSort3.SelectedIndex = 1
            cmbSortOrder1.SelectedIndex = 1
            cmbSortOrder2.SelectedIndex = 0
            cmbSortOrder3.SelectedIndex = 0
            SearchReminders()
            remindersLoaded = True
            isLoading = False
          End If

        Case "tabAccidents"
          If Not accidentsLoaded Then
            LoadAccidentsList()
            accidentsLoaded = True
          End If

        Case "tabAbsences"
          If Not absencesLoaded Then
            ' The absence filter is set to "ALL" before the first search, so every absence code is
            ' listed initially.
            SelectItemInLookupEditor(lueABSENCECD, "ALL")
            SearchAbsences()
            absencesLoaded = True
          End If

        Case "tabTraining"
          If Not trainingLoaded Then
            LoadTrainingList()
            trainingLoaded = True
          End If

      End Select
    End If
  End Sub

  Private Sub cmdCopyAddress_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopyAddress.Click
    ' used to copy current permanent address to mailing address
    txtMAILADDR1.Text = txtAddr1.Text
    txtMAILADDR2.Text = txtAddr2.Text
    txtMAILCITY.Text = txtCity.Text
    txtMAILSTATE.Text = txtState.Text
    txtMAILZIP.Text = txtZip.Text
  End Sub

#Region " Address Functions "

  Private Sub lstPhoneAddr_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstPhoneAddr.DoubleClick
    ' This local hides the form-level newRecord. Passing False opens the selected phone or address
    ' for editing and leaves the form's own flag unchanged.
    Dim newRecord As Boolean = False
    ShowAdditionalPhoneDetails(newRecord)
  End Sub

  Private Sub cmdDeleteAddress_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteAddress.Click
    ' A count of zero means nothing is selected, so a message is shown instead of running the
    ' delete.
    If Me.lstPhoneAddr.SelectedItems.Count <= 0 Then
      DisplayNoSelectionMessage("an Address", "Delete")
    Else
      If DisplayConfirmDeleteMessage() Then
        Dim m As New EmpManager
        ' The record ID is read from the fourth sub-item. Only the first selected row is deleted,
        ' first in the database and then from the list.
        m.DeleteAdditionalPhone(Convert.ToInt32(lstPhoneAddr.SelectedItems.Item(0).SubItems(3).Text))
        m.Close()
        lstPhoneAddr.Items.RemoveAt(lstPhoneAddr.SelectedIndices(0))
      End If
    End If
  End Sub

  Private Sub cmdEditAddress_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEditAddress.Click
    If Me.lstPhoneAddr.SelectedItems.Count <= 0 Then
      DisplayNoSelectionMessage("an Address", "Edit")
    Else
      ' show details of the selected phone record
      Dim newRecord As Boolean = False
      ShowAdditionalPhoneDetails(newRecord)
    End If
  End Sub

  Private Sub cmdAddAddress_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAddAddress.Click
    ' Show entry form to create a new address
    Dim newRecord As Boolean = True
    ShowAdditionalPhoneDetails(newRecord)
  End Sub

  ''' <summary>
  ''' A manual status change stamps today's date as the status date. During Load the stored date is
  ''' kept.
  ''' </summary>
  Private Sub lueEMPSTATUS_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lueEMPSTATUS.EditValueChanged
    If Not isLoading Then
      dteEMPSTATUSDATE.EditValue = DateTime.Now.ToShortDateString
    End If
  End Sub

  Private Sub cmdShowAddrRes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShowAddrRes.Click
    ' Show Map Point Control
    Dim m As New MapPointWrapper
    ' The label is built as "Last, First" and passed with street, city and zip. The constant 29 is
    ' passed through unchanged.
    m.LocateSingleAddress(txtLastName.Text & ", " & txtFirstName.Text, _
  txtAddr1.Text, txtCity.Text, txtZip.Text, 29)
  End Sub

#End Region
  Private Sub chkActive_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkActive.CheckedChanged
    ' The inactive date is set to today only when the user clears chkActive.
    If Not isLoading AndAlso Not chkActive.Checked Then
      dteINACTDATE.EditValue = DateTime.Now.ToShortDateString
    End If
  End Sub

#Region " Transaction Functions "
  Private Sub cmdAddTransaction_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAddTransaction.Click
    ' Show entry form to create a new reminder
    ShowReminderDetails(True)
  End Sub

  ''' <summary>
  ''' Edit mode of ShowReminderDetails works on the currently selected transaction, so a selection
  ''' is required first.
  ''' </summary>
  Private Sub cmdEditTransaction_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdEditTransaction.Click

    ' Determine if a transaction was selected
    If Me.lstTransactions.SelectedItems.Count <= 0 Then
      DisplayNoSelectionMessage("a Transaction", "Edit")
    Else
      ShowReminderDetails(False)
    End If
  End Sub

  ''' <summary>
  ''' Every selected transaction is deleted one by one. The ID comes from the eighth sub-item, and
  ''' each deletion opens and closes its own EmpManager.
  ''' </summary>
  Private Sub cmdDeleteTransaction_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDeleteTransaction.Click
    ' Determine if a transaction was selected
    If Me.lstTransactions.SelectedItems.Count <= 0 Then
      DisplayNoSelectionMessage("a Transaction", "Delete")
    Else
      If DisplayConfirmDeleteMessage() Then
        ' Delete transactions selected
        For Each myItem As ListViewItem In lstTransactions.SelectedItems
          Dim empCon As New EmpManager
          empCon.DeleteTransaction(CInt(myItem.SubItems(7).Text))
          empCon.Close()
          lstTransactions.Items.Remove(myItem)
        Next
      End If
    End If
  End Sub

  ''' <summary>
  ''' Shared by lueType and lueCATEGORY. Only a category change rebuilds the type list, but either
  ''' change reruns the reminder search outside Load.
  ''' </summary>
  Private Sub LookupControl_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lueType.EditValueChanged, lueCATEGORY.EditValueChanged
    If DirectCast(sender, DevExpress.XtraEditors.LookUpEdit).Name = "lueCATEGORY" Then
      Dim empCon As New EmpManager
      Dim r As IDataReader
      ' An empty category lists all active reminder types. Otherwise only the types for that
      ' category are listed.
      If Not IsStringEmpty(lueCATEGORY.EditValue) Then
        r = empCon.GetActiveReminderTypeList(CStr(lueCATEGORY.EditValue.ToString()))
      Else
        r = empCon.GetActiveReminderTypeList()
      End If
      Dim list As New ArrayList
      Dim retItem As CodedItem
      While r.Read()
        ' Each reader row becomes a CodedItem built from column 1, then column 0.
        retItem = New CodedItem(Convert.ToString(r.Item(1)), Convert.ToString(r.Item(0)))
        list.Add(retItem)
      End While
      r.Close()
      empCon.Close()
      lueType.Properties.DataSource = list
      lueType.Properties.BestFit()
      ' After BestFit the popup width is set to the sum of the column widths. For example, columns
      ' of 80 and 150 give a 230-pixel popup.
      Dim w As Integer = 0
      For i As Integer = 0 To Me.lueType.Properties.Columns.Count - 1
        w += lueType.Properties.Columns(i).Width
      Next
      lueType.Properties.PopupWidth = w
      ' The type selection is cleared because the previous type may not belong to the new
      ' category.
      lueType.EditValue = Nothing
    End If
    If Not isLoading Then  ' don't SearchReminders while loading date and control is disabling
      SearchReminders()
    End If
  End Sub

  Private Sub Radio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radOverdue.CheckedChanged, radCustom.CheckedChanged, radAll.CheckedChanged, radWarning.CheckedChanged, radPending.CheckedChanged
    If Not isLoading Then
      Dim CurrentRadio As RadioButton = DirectCast(sender, RadioButton)
      ' Switching radios raises CheckedChanged on both the old and the new button. Acting only on
      ' the checked one gives a single search per switch.
      If CurrentRadio.Checked = True Then
        SearchReminders()
      End If
    End If
  End Sub

  Private Sub nudDueWithin_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudDueWithin.ValueChanged, nudDueWithin.TextChanged
    ' Typing or spinning a day count switches the filter to Custom. This handler is not guarded by
    ' isLoading.
    radCustom.Checked = True
    SearchReminders()
  End Sub

  Private Sub SortOrder_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSortOrder3.SelectedIndexChanged, cmbSortOrder2.SelectedIndexChanged, cmbSortOrder1.SelectedIndexChanged, cmbSort3.SelectedIndexChanged, cmbSort2.SelectedIndexChanged, cmbSort1.SelectedIndexChanged
    If Not isLoading Then
      SearchReminders()
    End If
  End Sub

  Private Sub lstTransactions_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstTransactions.DoubleClick
    ' Double-click editing needs the reminder edit permission that also enables reminderPanel in
    ' Load.
    If permissions.Contains("EMP270") Then
      ShowReminderDetails(False)
    End If
  End Sub

#End Region

#Region " Tracking Notes Functions "
  ''' <summary>
  ''' Skipped for a new employee. CloseEditor and UpdateCurrentRow push the cell being edited into
  ''' its DataRow before SaveNotes, so the last typed value is included.
  ''' </summary>
  Private Sub dagNoteGrid_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dagNoteGrid.Leave
    If Me.newRecord = False Then
      Dim view As DevExpress.XtraGrid.Views.Base.ColumnView = CType(dagNoteGrid.KeyboardFocusView, DevExpress.XtraGrid.Views.Base.ColumnView)
      view.CloseEditor()
      view.UpdateCurrentRow()
      SaveNotes()
    End If
  End Sub

  Private Sub cmdDeleteNote_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDeleteNote.Click
    ' Delete tracking note clicked
    If Me.dagNoteView.SelectedRowsCount <= 0 Then
      DisplayNoSelectionMessage("a Note", "Delete")
    Else
      If DisplayConfirmDeleteMessage() Then
        ' The DataRows are gathered before any deletion. Deleting changes the grid's selection and
        ' row handles, which would make later GetSelectedRows indices wrong.
        Dim notes(dagNoteView.SelectedRowsCount - 1) As DataRow
        For i As Integer = 0 To Me.dagNoteView.SelectedRowsCount - 1
          notes(i) = dagNoteView.GetDataRow(dagNoteView.GetSelectedRows(i))
        Next

        ' Sorting is suspended while rows are deleted. The Finally ensures EndSort runs even if a
        ' Delete throws.
        dagNoteView.BeginSort()
        Try
          For Each row As DataRow In notes
            row.Delete()
          Next
        Finally
          dagNoteView.EndSort()
        End Try

      End If
    End If
    ' Runs after the deletion and also after a cancelled or empty selection, so any pending note
    ' changes are saved too.
    SaveNotes()
  End Sub

  Private Sub cmdInsertNote_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdInsertNote.Click
    ' Insert tracking note clicked
    LoadDefaultNoteValues()
    dagNoteView.AddNewRow()
  End Sub
#End Region

#Region " Absence Functions "

  Private Sub lueABSENCECD_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lueABSENCECD.EditValueChanged
    ' if we are loaded the screen we shouldn't do this
    If Not isLoading Then
      ' An empty lookup is reset to "ALL" before searching. That assignment raises this same event
      ' again.
      If lueABSENCECD.EditValue Is Nothing Then
        lueABSENCECD.EditValue = "ALL"  ' not currently used but added incase of future
      End If
      SearchAbsences()
    End If
  End Sub

  Private Sub cmdDelAbsenceTrans_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelAbsenceTrans.Click
    If Me.lstAbsences.SelectedItems.Count <= 0 Then
      DisplayNoSelectionMessage("an Absence", "Delete")
    Else
      If DisplayConfirmDeleteMessage() Then

        ' Delete Absence selected
        Dim m As New EmpManager
        ' The absence is identified by employee, the ID in the fifth sub-item, the text in the
        ' second, and the amount in the third converted to Single, so "7.5" becomes 7.5. Only the
        ' first selected row is used.
        m.DeleteAbsenceTransaction(recordID, Convert.ToInt32(lstAbsences.SelectedItems.Item(0).SubItems(4).Text), lstAbsences.SelectedItems.Item(0).SubItems(1).Text, Convert.ToSingle(lstAbsences.SelectedItems.Item(0).SubItems(2).Text))
        m.Close()
        lstAbsences.Items.RemoveAt(lstAbsences.SelectedIndices(0))
        ' After the one row is removed from the list, the list is reloaded so it matches the
        ' database.
        SearchAbsences()
      End If
    End If
  End Sub

  Private Sub cmdEditAbsenceTrans_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEditAbsenceTrans.Click
    If Me.lstAbsences.SelectedItems.Count <= 0 Then
      DisplayNoSelectionMessage("an Absence", "Edit")
    Else
      ShowAbsenceDetails(Convert.ToInt32(lstAbsences.SelectedItems.Item(0).SubItems(4).Text))
    End If
  End Sub

  ''' <summary>
  ''' Needs the absence edit permission and opens the first selected row by its ID in the fifth
  ''' sub-item.
  ''' </summary>
  Private Sub lstAbsences_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstAbsences.DoubleClick
    If permissions.Contains("EMP300") Then
      ShowAbsenceDetails(Convert.ToInt32(lstAbsences.SelectedItems.Item(0).SubItems(4).Text))
    End If
  End Sub

  Private Sub cmdAddAbsenceTrans_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddAbsenceTrans.Click
    ' An ID of -1 opens the absence dialog in add mode. The list is refreshed afterwards to show
    ' whatever was saved.
    ShowAbsenceDetails(-1)
    SearchAbsences()
  End Sub
  ''' <summary>
  ''' Passes the employee, the current absence code filter and the text of lblStatus to
  ''' frmEmpAbsence, then refreshes the list when the dialog closes.
  ''' </summary>
  Private Sub cmdEMPABSENCE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEMPABSENCE.Click
    Dim empID As Integer = recordID
    Dim type As String = CStr(lueABSENCECD.EditValue)
    Dim status As String = lblStatus.Text
    Dim f As New frmEmpAbsence(empID, type, status)
    f.ShowDialog()
    SearchAbsences()
  End Sub

#End Region

#Region " Accident Functions "
  Private Sub cmdAddAccident_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddAccident.Click
    ' Show entry form to create a new accident
    ShowAccidentDetails(True)
  End Sub

  Private Sub cmdEditAccident_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEditAccident.Click
    ' Determine if an accident was selected
    If Me.lstAccidents.SelectedItems.Count <= 0 Then
      DisplayNoSelectionMessage("an Accident", "Edit")
    Else
      ShowAccidentDetails(False)
    End If
  End Sub

  ''' <summary>
  ''' Deletes only the first selected accident, using the ID in the sixth sub-item, in the database
  ''' and then in the list.
  ''' </summary>
  Private Sub cmdDeleteAccident_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteAccident.Click
    ' Determine if an accident was selected
    If Me.lstAccidents.SelectedItems.Count <= 0 Then
      DisplayNoSelectionMessage("an Accident", "Delete")
    Else
      If DisplayConfirmDeleteMessage() Then
        ' Delete Accidents selected
        Dim m As New EmpManager
        m.DeleteAccident(Convert.ToInt32(lstAccidents.SelectedItems.Item(0).SubItems(5).Text))
        m.Close()
        lstAccidents.Items.RemoveAt(lstAccidents.SelectedIndices(0))
      End If
    End If
  End Sub

  ''' <summary>
  ''' Double-click editing needs the accident permission that also enables accidentsPanel in Load.
  ''' </summary>
  Private Sub lstAccidents_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstAccidents.DoubleClick
    If permissions.Contains("EMP290") Then
      ShowAccidentDetails(False)
    End If
  End Sub


#End Region

#Region " Training Functions "
  Private Sub cmdAddTrain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddTrain.Click
    ' Show entry form to create a new training
    ShowTrainingDetails(True)
  End Sub

  Private Sub cmdEditTrain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEditTrain.Click
    ' Determine if Training was selected
    If Me.lstTraining.SelectedItems.Count <= 0 Then
      DisplayNoSelectionMessage("a Training", "Edit")
    Else
      ShowTrainingDetails(False)
    End If
  End Sub

  ''' <summary>
  ''' One EmpManager serves the whole loop and is closed after it. Each selected row is checked and
  ''' deleted separately, using the ID in the fifteenth sub-item.
  ''' </summary>
  Private Sub cmdDelTrain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelTrain.Click
    ' Determine if Training was selected
    If Me.lstTraining.SelectedItems.Count <= 0 Then
      DisplayNoSelectionMessage("a Training", "Delete")
    Else
      If DisplayConfirmDeleteMessage() Then
        ' Delete training selected
        Dim m As New EmpManager
        For Each vsItem As ListViewItem In lstTraining.SelectedItems
          Dim msgRes As DialogResult = DialogResult.Yes
          ' If hours from this training were already applied to a reminder, the user must confirm.
          ' Answering No skips only this row.
          If m.HasHoursApplied(vsItem.SubItems(14).Text) Then
            msgRes = MessageBox.Show("Warning - Hours for this training class have already been applied to a reminder?  Are you sure you want to delete this training?", "Are You Sure?", _
            MessageBoxButtons.YesNo, MessageBoxIcon.Question)
          End If
          If msgRes = DialogResult.Yes Then
            ' Group membership only triggers an information message. The deletion still goes ahead
            ' and removes just this employee's entry.
            If m.IsTrainingInGroup(vsItem.SubItems(14).Text) Then
              MessageBox.Show("Training is part of a group (or class), this employee will be removed from this class but no other members of the group will be affected.", "Warning...", _
                      MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            Dim myInt As Integer = Convert.ToInt32(vsItem.SubItems(14).Text)
            m.DeleteTraining(myInt)
            lstTraining.Items.Remove(vsItem)
          End If
        Next
        m.Close()
      End If
    End If
  End Sub

  Private Sub lstTraining_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstTraining.DoubleClick
    ' Double-click editing needs the training permission that also enables trainingPanel in Load.
    If permissions.Contains("EMP310") Then
      ShowTrainingDetails(False)
    End If
  End Sub

#End Region

End Class
