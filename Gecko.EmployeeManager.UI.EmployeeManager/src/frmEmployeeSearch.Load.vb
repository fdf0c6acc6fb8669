' Prepares the employee search form when it loads, and handles its exit, edit, reset, grouping and
' double-click commands. Load hides the form behind a splash screen, fills every lookup and sort
' list through m_empCon, and labels the user-defined fields from one settings row. It then binds
' the employee sort combos, applies defaults, runs a first reminder search and enables commands
' according to the user's permission codes. Each list view double-click reads an employee ID from
' a fixed column of the selected row and passes it to ShowEmployeeDetails.
Imports Gecko.BLL
Imports Gecko.DAL
Imports Gecko.EmployeeManager.BLL

Partial Friend Class frmEmployeeSearch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The order matters here: lists must be filled and bound before LoadDefaults picks values from
    ''' them, and the defaults must be set before SearchReminders runs. The form only becomes
    ''' visible at the end.
    ''' </summary>
    Private Sub frmEmployeeSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The form is hidden while it fills and is shown again by MyBase.Show near the end, so the
        ' user sees only the splash screen until every list is ready.
        Me.Hide()
        Dim splash As New frmSplashScreen
        splash.Show()
        ' TopMost keeps the splash above other windows during the slow lookup loads.
        splash.TopMost = True

        ' m_empCon is a form field. Every lookup load and the user-defined settings read go
        ' through it, and it is closed again at the end of Load.
        m_empCon = New EmpManager()

        ' A second manager is passed to each SetupUserDefines call while the settings reader
        ' opened on m_empCon is still open; it is closed together with m_empCon.
        Dim v_empCon As New EmpManager()
        ' Each lookup editor is filled with the rows of one list type. The employee pickers are
        ' composite controls, so their inner LookupControl is the one filled.
        Utilities.LoadLookupEditor(lueEthnicity, BaseUtilities.ListType.Ethnicity, m_empCon)
        Utilities.LoadLookupEditor(lueVehicle, BaseUtilities.ListType.Vehicle, m_empCon)
        Utilities.LoadLookupEditor(lueDivision, BaseUtilities.ListType.Divisions, m_empCon)
        Utilities.LoadLookupEditor(lueDepartment, BaseUtilities.ListType.Departments, m_empCon)
        Utilities.LoadLookupEditor(lueVehicleType, BaseUtilities.ListType.VehicleTypes, m_empCon)
        Utilities.LoadLookupEditor(employeeLookupControl.LookupControl, BaseUtilities.ListType.Employees, m_empCon)
        Utilities.LoadLookupEditor(lueStatus, BaseUtilities.ListType.EmployeeStatus, m_empCon)
        ' Each of the employee, reminder and training tabs has three sort levels, each made of a
        ' field combo and an order combo. The employee field combos are not filled here; they are
        ' bound to sortList further down.
        Utilities.LoadSortOrderList(cmbEmployeeSortOrder1)
        Utilities.LoadSortOrderList(cmbEmployeeSortOrder2)
        Utilities.LoadSortOrderList(cmbEmployeeSortOrder3)
        Utilities.LoadRemindersSortList(cmbReminderSort1)
        Utilities.LoadRemindersSortList(cmbReminderSort2)
        Utilities.LoadRemindersSortList(cmbReminderSort3)
        Utilities.LoadSortOrderList(cmbReminderSortOrder1)
        Utilities.LoadSortOrderList(cmbReminderSortOrder2)
        Utilities.LoadSortOrderList(cmbReminderSortOrder3)
        Utilities.LoadTrainingSortList(cmbTrainingSort1)
        Utilities.LoadTrainingSortList(cmbTrainingSort2)
        Utilities.LoadTrainingSortList(cmbTrainingSort3)
        Utilities.LoadSortOrderList(cmbTrainingSortOrder1)
        Utilities.LoadSortOrderList(cmbTrainingSortOrder2)
        Utilities.LoadSortOrderList(cmbTrainingSortOrder3)
        ' The birthday lookup is given a month list rather than a list from the data layer.
        Utilities.LoadMonthList(lueBirthday)

        ' lueType and lueTRAININGCODE both show the training code list.
        Utilities.LoadLookupEditor(lueType, BaseUtilities.ListType.TrainingCode, m_empCon)
        Utilities.LoadLookupEditor(lueCategory, BaseUtilities.ListType.TrainingCategory, m_empCon)
        Utilities.LoadLookupEditor(trainingEmployeeLookupControl.LookupControl, BaseUtilities.ListType.Employees, m_empCon)
        Utilities.LoadLookupEditor(lueTRAININGCODE, BaseUtilities.ListType.TrainingCode, m_empCon)
        Utilities.LoadLookupEditor(lueAbsenceCodes, BaseUtilities.ListType.AbsenceCodes, m_empCon)
        Utilities.LoadLookupEditor(lueAccidentVehicle, BaseUtilities.ListType.Vehicle, m_empCon)
        Utilities.LoadLookupEditor(lueAccidentType, BaseUtilities.ListType.AccidentType, m_empCon)
        Utilities.LoadLookupEditor(lueDamage, BaseUtilities.ListType.AccidentDamage, m_empCon)
        Utilities.LoadLookupEditor(lueInUseFor, BaseUtilities.ListType.InUseFor, m_empCon)
        Utilities.LoadLookupEditor(lueInjury, BaseUtilities.ListType.AccidentInjury, m_empCon)
        Utilities.LoadDayofWeekList(lstDayOfWeek)
        ' lueGroup is filled again by Reload_lueGroup after the group training dialog closes.
        Utilities.LoadLookupEditor(lueGroup, BaseUtilities.ListType.TrainingGroup, m_empCon)

        ' These two lists come from the form's own loaders rather than Utilities.
        LoadFactorsList()
        LoadEmpTypeList()

        ' Every lookup editor shares one KeyDown handler and every sort combo shares another. This
        ' includes the user-defined lookups, whose captions are only set further down.
        AddHandler lueEthnicity.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown
        AddHandler lueDivision.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown
        AddHandler lueDepartment.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown
        AddHandler lueVehicleType.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown
        AddHandler lueStatus.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown
        AddHandler lueBirthday.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown
        AddHandler lueType.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown
        AddHandler lueCategory.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown
        AddHandler lueAbsenceCodes.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown
        AddHandler lueAccidentType.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown
        AddHandler lueAccidentVehicle.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown
        AddHandler lueInUseFor.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown
        AddHandler lueDamage.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown
        AddHandler lueInjury.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown
        AddHandler lueAccidentUser1.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown
        AddHandler lueAccidentUser2.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown
        AddHandler lueAccidentUser3.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown
        AddHandler lueAccidentUser4.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown
        AddHandler lueAccidentUser5.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown
        AddHandler lueAccidentUser6.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown
        AddHandler lueAccidentUser7.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown
        AddHandler lueUser1.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown
        AddHandler lueUser2.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown
        AddHandler lueUser3.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown
        AddHandler lueUser4.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown
        AddHandler lueUser5.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown
        AddHandler lueUser6.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown
        AddHandler lueUser7.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown
        AddHandler lueUser8.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown
        AddHandler lueUser9.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown
        AddHandler lueUser10.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown
        AddHandler lueTRAININGCODE.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown
        AddHandler lueVehicle.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown
        AddHandler lueGroup.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown
        AddHandler cmbEmployeeSort1.KeyDown, AddressOf BaseUtilities.ComboBoxKeyDown
        AddHandler cmbEmployeeSort2.KeyDown, AddressOf BaseUtilities.ComboBoxKeyDown
        AddHandler cmbEmployeeSort3.KeyDown, AddressOf BaseUtilities.ComboBoxKeyDown
        AddHandler cmbEmployeeSortOrder1.KeyDown, AddressOf BaseUtilities.ComboBoxKeyDown
        AddHandler cmbEmployeeSortOrder2.KeyDown, AddressOf BaseUtilities.ComboBoxKeyDown
        AddHandler cmbEmployeeSortOrder3.KeyDown, AddressOf BaseUtilities.ComboBoxKeyDown
        AddHandler cmbReminderSort1.KeyDown, AddressOf BaseUtilities.ComboBoxKeyDown
        AddHandler cmbReminderSort2.KeyDown, AddressOf BaseUtilities.ComboBoxKeyDown
        AddHandler cmbReminderSort3.KeyDown, AddressOf BaseUtilities.ComboBoxKeyDown
        AddHandler cmbReminderSortOrder1.KeyDown, AddressOf BaseUtilities.ComboBoxKeyDown
        AddHandler cmbReminderSortOrder2.KeyDown, AddressOf BaseUtilities.ComboBoxKeyDown
        AddHandler cmbReminderSortOrder3.KeyDown, AddressOf BaseUtilities.ComboBoxKeyDown
        AddHandler cmbTrainingSort1.KeyDown, AddressOf BaseUtilities.ComboBoxKeyDown
        AddHandler cmbTrainingSort2.KeyDown, AddressOf BaseUtilities.ComboBoxKeyDown
        AddHandler cmbTrainingSort3.KeyDown, AddressOf BaseUtilities.ComboBoxKeyDown
        AddHandler cmbTrainingSortOrder1.KeyDown, AddressOf BaseUtilities.ComboBoxKeyDown
        AddHandler cmbTrainingSortOrder2.KeyDown, AddressOf BaseUtilities.ComboBoxKeyDown
        AddHandler cmbTrainingSortOrder3.KeyDown, AddressOf BaseUtilities.ComboBoxKeyDown

        ' Shows the current date in the long date format of the current culture.
        Me.lblDate.Text = Date.Now.ToLongDateString()

        ' A single row holds every user-defined caption. Read moves to that row, and all the
        ' captions below are taken from it.
        Dim dr As IDataReader = m_empCon.GetUserDefinedFields()
        dr.Read()

        ' label is reused for each caption. FixNullString is applied to every column so that a
        ' database null reaches SetupUserDefines as a string.
        Dim label As String = "" '** Accident-type User-defined fields
        Dim sortList As ArrayList

        ' The accident date captions go to lblAccidentUser8 and lblAccidentUser9 with their date
        ' editors. Nothing is passed as the sort list, so these fields never touch the employee
        ' sort options.
        label = BaseUtilities.FixNullString(dr("ACCUSERDATECAPT1"))
        SetupUserDefines(label, Me.lblAccidentUser8, dteAccidentUserDT1, Nothing, v_empCon)
        label = BaseUtilities.FixNullString(dr("ACCUSERDATECAPT2"))
        SetupUserDefines(label, Me.lblAccidentUser9, dteAccidentUserDT2, Nothing, v_empCon)

        ' The seven accident lookup captions pair lblAccidentUser1 to lblAccidentUser7 with
        ' lueAccidentUser1 to lueAccidentUser7, again with no sort list.
        label = BaseUtilities.FixNullString(dr("ACCUSERCAPT1"))
        SetupUserDefines(label, Me.lblAccidentUser1, lueAccidentUser1, Nothing, v_empCon)
        label = BaseUtilities.FixNullString(dr("ACCUSERCAPT2"))
        SetupUserDefines(label, Me.lblAccidentUser2, lueAccidentUser2, Nothing, v_empCon)
        label = BaseUtilities.FixNullString(dr("ACCUSERCAPT3"))
        SetupUserDefines(label, Me.lblAccidentUser3, lueAccidentUser3, Nothing, v_empCon)
        label = BaseUtilities.FixNullString(dr("ACCUSERCAPT4"))
        SetupUserDefines(label, Me.lblAccidentUser4, lueAccidentUser4, Nothing, v_empCon)
        label = BaseUtilities.FixNullString(dr("ACCUSERCAPT5"))
        SetupUserDefines(label, Me.lblAccidentUser5, lueAccidentUser5, Nothing, v_empCon)
        label = BaseUtilities.FixNullString(dr("ACCUSERCAPT6"))
        SetupUserDefines(label, Me.lblAccidentUser6, lueAccidentUser6, Nothing, v_empCon)
        label = BaseUtilities.FixNullString(dr("ACCUSERCAPT7"))
        SetupUserDefines(label, Me.lblAccidentUser7, lueAccidentUser7, Nothing, v_empCon)

        '** Employee-type User-defined fields
        sortList = Utilities.GetEmployeeSortList()

        ' The employee fields receive sortList, and that list is bound to the sort combos after
        ' this block. Any change SetupUserDefines makes to it therefore shows up as a sort choice.
        label = BaseUtilities.FixNullString(dr("USERCAPT1"))
        SetupUserDefines(label, Me.lblUser1, lueUser1, sortList, v_empCon)
        label = BaseUtilities.FixNullString(dr("USERCAPT2"))
        SetupUserDefines(label, Me.lblUser2, lueUser2, sortList, v_empCon)
        label = BaseUtilities.FixNullString(dr("USERCAPT3"))
        SetupUserDefines(label, Me.lblUser3, lueUser3, sortList, v_empCon)
        label = BaseUtilities.FixNullString(dr("USERCAPT4"))
        SetupUserDefines(label, Me.lblUser4, lueUser4, sortList, v_empCon)
        label = BaseUtilities.FixNullString(dr("USERCAPT5"))
        SetupUserDefines(label, Me.lblUser5, lueUser5, sortList, v_empCon)
        label = BaseUtilities.FixNullString(dr("USERCAPT6"))
        SetupUserDefines(label, Me.lblUser6, lueUser6, sortList, v_empCon)
        label = BaseUtilities.FixNullString(dr("USERCAPT7"))
        SetupUserDefines(label, Me.lblUser7, lueUser7, sortList, v_empCon)
        label = BaseUtilities.FixNullString(dr("USERCAPT8"))
        SetupUserDefines(label, Me.lblUser8, lueUser8, sortList, v_empCon)
        label = BaseUtilities.FixNullString(dr("USERCAPT9"))
        SetupUserDefines(label, Me.lblUser9, lueUser9, sortList, v_empCon)
        label = BaseUtilities.FixNullString(dr("USERCAPT10"))
        SetupUserDefines(label, Me.lblUser10, lueUser10, sortList, v_empCon)
        ' The five date captions continue the label numbering at lblUser11, so lblUser11 to
        ' lblUser15 go with dteUserDT1 to dteUserDT5.
        label = BaseUtilities.FixNullString(dr("USERDATECAPT1"))
        SetupUserDefines(label, Me.lblUser11, dteUserDT1, sortList, v_empCon)
        label = BaseUtilities.FixNullString(dr("USERDATECAPT2"))
        SetupUserDefines(label, Me.lblUser12, dteUserDT2, sortList, v_empCon)
        label = BaseUtilities.FixNullString(dr("USERDATECAPT3"))
        SetupUserDefines(label, Me.lblUser13, dteUserDT3, sortList, v_empCon)
        label = BaseUtilities.FixNullString(dr("USERDATECAPT4"))
        SetupUserDefines(label, Me.lblUser14, dteUserDT4, sortList, v_empCon)
        label = BaseUtilities.FixNullString(dr("USERDATECAPT5"))
        SetupUserDefines(label, Me.lblUser15, dteUserDT5, sortList, v_empCon)

        ' The reader is closed only after every caption column has been read from the current row.
        dr.Close()

        ' Each item is shown by its Description and selected by its Code.
        Me.cmbEmployeeSort1.DataSource = sortList
        Me.cmbEmployeeSort1.DisplayMember = "Description"
        Me.cmbEmployeeSort1.ValueMember = "Code"

        ' Clone gives the second and third combos their own list instances. If all three were
        ' bound to the same list in the form's BindingContext, they would share one position, and
        ' choosing a field in one combo would move the others too. Clone is shallow, so the items
        ' themselves are shared.
        Me.cmbEmployeeSort2.DataSource = sortList.Clone()
        Me.cmbEmployeeSort2.DisplayMember = "Description"
        Me.cmbEmployeeSort2.ValueMember = "Code"

        Me.cmbEmployeeSort3.DataSource = sortList.Clone()
        Me.cmbEmployeeSort3.DisplayMember = "Description"
        Me.cmbEmployeeSort3.ValueMember = "Code"

        ' Defaults are applied only after every list and binding above exists, and before the
        ' first search uses them.
        LoadDefaults()

        ' The reminders tab is shown first, and its search runs at once with the defaults just
        ' loaded.
        tabMain.SelectedTab = remindersTab

        SearchReminders()  '** Run a search based on defaults

        '*** Enable access to menu items based on permissions.
        If permissions.Contains("EMP110") Then cmdNew.Enabled = True
        ' Each permission code enables exactly one command or menu item. Nothing here disables a
        ' control, so when a code is absent the control keeps the state it already had.
        If permissions.Contains("EMP120") Then cmdEdit.Enabled = True
        If permissions.Contains("EMP130") Then cmdDelete.Enabled = True
        If permissions.Contains("EMP230") Then cmdGroupTraining.Enabled = True
        If permissions.Contains("EMP240") Then cmdGroupReminder.Enabled = True
        If permissions.Contains("EMP330") Then FileCheckinItem.Enabled = True
        If permissions.Contains("EMP340") Then FileAbsenceCodesItem.Enabled = True
        If permissions.Contains("EMP350") Then FileAccidentItem.Enabled = True
        If permissions.Contains("EMP360") Then FileRemindersItem.Enabled = True
        If permissions.Contains("EMP370") Then FileTrainingCodesItem.Enabled = True
        If permissions.Contains("EMP380") Then FileVehiclesItem.Enabled = True
        If permissions.Contains("EMP390") Then FileOtherItem.Enabled = True
        If permissions.Contains("EMP400") Then FileShiftsItem.Enabled = True
        If permissions.Contains("EMP410") Then SecurityItem.Enabled = True
        If permissions.Contains("EMP420") Then MaintainRepairCompactItem.Enabled = True
        If permissions.Contains("EMP430") Then MaintainBackupItem.Enabled = True
        If permissions.Contains("EMP440") Then MaintainRestoreItem.Enabled = True
        If permissions.Contains("EMP215") Then cmdDeleteAccident.Enabled = True
        If permissions.Contains("EMP175") Then cmdDeleteTraining.Enabled = True
        If permissions.Contains("EMP155") Then cmdDeleteReminders.Enabled = True
        If permissions.Contains("EMP460") Then MaintainEmployeePurge.Enabled = True
        If permissions.Contains("EMP195") Then cmdDeleteAbsences.Enabled = True
        If permissions.Contains("EMP450") Then MaintainRecalculateHours.Enabled = True
        If permissions.Contains("EMP242") Then cmdUpdateAbsenceHours.Enabled = True

        ' The form is shown before the splash is hidden and disposed, so there is no gap with no
        ' window on screen. Both managers are then closed, but m_empCon stays referenced by the
        ' field.
        MyBase.Show()
        splash.Hide()
        splash.Close()
        splash.Dispose()
        m_empCon.Close()
        v_empCon.Close()

    End Sub

    ''' <summary>
    ''' This fires on hide as well as show, so any day selection is cleared whenever the list's
    ''' visibility changes.
    ''' </summary>
    Private Sub lstDayOfWeek_VisibleChanged(sender As Object, e As EventArgs) Handles lstDayOfWeek.VisibleChanged
        lstDayOfWeek.ClearSelected()
    End Sub

    ''' <summary>
    ''' Closing the main search form ends the normal Form lifecycle, raising the form's closing
    ''' events.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    '*** For ListView product, expects to find the Employee ID
    '*** Column in column 9 (index 8)
    Private Sub lstEmployee_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstEmployee.DoubleClick

        Dim success As Boolean = False

        ' The row that was double-clicked is SelectedItems(0), and its ninth column holds the
        ' employee ID as text. For example, if that cell reads "1042", employee 1042 is opened.
        ' Text that is not numeric makes Convert.ToInt32 throw a FormatException.
        ShowEmployeeDetails(success, Convert.ToInt32(lstEmployee.SelectedItems(0).SubItems(8).Text))

    End Sub

    '*** For ListView product, expects to find the Employee ID
    '*** Column in column 10 (index 9)
    Private Sub lstTransactions_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstTransactions.DoubleClick

        Dim success As Boolean = False

        ' The transactions list keeps the ID at index 9, one column later than the employee list.
        ShowEmployeeDetails(success, Convert.ToInt32(lstTransactions.SelectedItems(0).SubItems(9).Text))

    End Sub

    '*** For ListView product, expects to find the Employee ID
    '*** Column in column 17 (index 16)
    Private Sub lstTraining_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstTraining.DoubleClick

        Dim success As Boolean = False

        ' The training list keeps the ID at index 16.
        ShowEmployeeDetails(success, Convert.ToInt32(lstTraining.SelectedItems(0).SubItems(16).Text))

    End Sub

    '*** For ListView product, expects to find the Employee ID
    '*** Column in column 11 (index 10)
    Private Sub lstAbsences_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstAbsences.DoubleClick

        Dim success As Boolean = False

        ' The absences list keeps the ID at index 10.
        ShowEmployeeDetails(success, Convert.ToInt32(lstAbsences.SelectedItems(0).SubItems(10).Text))

    End Sub

    '*** For ListView product, expects to find the Employee ID
    '*** Column in column 9 (index 8)
    Private Sub lstAccidents_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstAccidents.DoubleClick

        Dim success As Boolean = False

        ' The accidents list uses index 8, the same as the employee list.
        ShowEmployeeDetails(success, Convert.ToInt32(lstAccidents.SelectedItems(0).SubItems(8).Text))

    End Sub

    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click

        ' Unlike the double-click handlers, this button can be pressed with nothing selected, so
        ' the selection count is checked first and a message is shown instead of opening details.
        If lstEmployee.SelectedItems.Count <= 0 Then
            BaseUtilities.DisplayNoSelectionMessage("Employee", "Edit")
        Else
            Dim success As Boolean = False
            ShowEmployeeDetails(success, Convert.ToInt32(lstEmployee.SelectedItems(0).SubItems(8).Text))
        End If

    End Sub

    Private Sub cmdGroupReminder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGroupReminder.Click

        Dim criteria As New SearchCriteria

        ' PrepareSearch fills the criteria from the reminders tab, so the group reminder dialog
        ' works on the same set the current filters describe.
        PrepareSearch(criteria, Nothing, "Reminders")

        Dim lookup As New frmReminderGroupDetails(criteria)

        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
        ' explicitly.
        lookup.ShowDialog()
        lookup.Dispose()

    End Sub

    Private Sub cmdGroupTraining_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGroupTraining.Click

        Dim criteria As New SearchCriteria

        ' The criteria come from the training tab's filters.
        PrepareSearch(criteria, Nothing, "Training")
        Dim lookup As New frmTrainingGroupLookup(criteria, False)
        lookup.ShowDialog()

        ' The dialog may have added or changed training groups, so the group lookup is refilled
        ' after it closes.
        Reload_lueGroup()

    End Sub

    Private Sub cmdReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReset.Click

        ' The record count is blanked and each top-level control is reset, then defaults are
        ' applied again so the filters match their state after Load.
        Me.lblRecordsFound.Text = ""
        For Each ctl As Control In Me.Controls
            ResetControl(ctl)
        Next
        LoadDefaults()

    End Sub

    ''' <summary>
    ''' Despite its name, this handler runs when Label7 is clicked.
    ''' </summary>
    Private Sub cmdTrainingCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label7.Click

        Dim lookup As New frmTrainingCodeLookup("TRAINING")

        ' The training code lookup is only written back when the dialog returns OK. Cancelling
        ' leaves the current value unchanged.
        If lookup.ShowDialog() = DialogResult.OK Then
            Me.lueTRAININGCODE.EditValue = lookup.SelectedCode
        End If

    End Sub

End Class
