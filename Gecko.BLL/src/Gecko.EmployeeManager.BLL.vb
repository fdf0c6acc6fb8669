' Shared helpers for the employee-management screens and their batch jobs. The batch jobs roll
' open reminders forward, recalculate absence hours and check whether an employee can be deleted.
' The list helpers fill ComboBox, ListBox and DevExpress LookUpEdit controls with ArrayLists of
' CodedItem, binding "Description" as the displayed text and "Code" as the value. Database-backed
' methods pull rows from Gecko.DAL.EmpManager readers, where column 0 is the code and column 1 the
' description. They close their own readers and managers before returning. The class keeps no
' fields, so calls share no state beyond the database itself; in the sort lists the Code of each
' item is a SQL expression meant for an ORDER BY.
Imports Gecko.DAL
Imports Gecko.EmployeeManager.DAL

Public Class Utilities
    Inherits BaseUtilities

#Region " Methods "

    ''' <summary>
    ''' Rolls reminders forward. It first marks completed reminders using trainingDate, then reads
    ''' every open reminder and decides per row from AUTOSCHEDULE whether to create the next one. It
    ''' uses two managers: reminderMgr owns the reader that stays open for the whole loop, and
    ''' empMgr issues the updates and inserts while that reader is still open.
    ''' </summary>
    Public Shared Sub ProcessOpenReminders(ByVal trainingDate As DateTime)
        Dim reminderMgr As New Gecko.DAL.EmpManager
        Dim empMgr As Gecko.DAL.EmpManager = New Gecko.DAL.EmpManager
        Dim reader As IDataReader
        Dim autoSchedule As String = Nothing
        Dim createRecord As Boolean = False

        'update completed reminders
        empMgr.UpdateCompletedReminders(trainingDate)

        'get list of open reminders
        reader = reminderMgr.GetOpenReminders

        While reader.Read
            ' A null AUTOSCHEDULE becomes a string that matches none of the codes, so such rows
            ' fall to Case Else and create nothing.
            autoSchedule = FixNullString(reader("AUTOSCHEDULE"))
            ' The flag is reset on every row so a decision made for the previous reminder never
            ' carries over.
            createRecord = False
            'Determine if reminder should be processed
            Select Case autoSchedule
                Case "E"
                    'every time, create the reminder
                    createRecord = True
                ' Creates the next reminder once the due date is today or earlier. Only the date
                ' parts are compared, so a DUEDT of 3/1 at 4 PM still qualifies on 3/1 at 8 AM.
                Case "D"
                    'if the due date has past, create the reminder
                    If FixNullDate(reader("DUEDT")).Date <= DateTime.Now.Date Then
                        createRecord = True
                    End If
                ' Creates the next reminder only when the current one has been marked completed.
                Case "C"
                    'if completed box is checked, create the reminder
                    If FixNullBoolean(reader("COMPLETED")) Then
                        createRecord = True
                    End If
                Case Else
                    createRecord = False
            End Select

            ' Each created reminder causes two writes: the source transaction is stamped with
            ' today's date, and then a new transaction is inserted with the follow-up type, the
            ' required hours and a new due date.
            If createRecord Then
                'create the next reminder
                Dim args As New ArrayList

                'update autoschednexttran field
                Dim args2 As New ArrayList
                ' The stamp is today's short date string, taken from the clock rather than from
                ' trainingDate.
                args2.Add(OleGeneric.GetParameter("AUTOSCHEDNEXTTRAN", DateTime.Now.ToShortDateString))
                args2.Add(OleGeneric.GetParameter("ID", reader("ID")))
                empMgr.UpdateTransaction(args2)

                args.Add(OleGeneric.GetParameter("EMPNUM", reader("EMPNUM")))
                args.Add(OleGeneric.GetParameter("CATEGORY", reader("CATEGORY")))
                ' The new transaction's TYPE is the source row's NEXTTRANTYPE, which chains one
                ' reminder type to the next.
                args.Add(OleGeneric.GetParameter("TYPE", reader("NEXTTRANTYPE")))

                Dim dr As IDataReader
                ' A fresh manager per created reminder reads the follow-up type's details (RQDHR
                ' and DUE_EVERY); it is closed at the end of this block.
                Dim em As New EmpManager
                dr = em.GetNextReminderDetails(FixNullString(reader("CATEGORY")), FixNullString(reader("NEXTTRANTYPE")))
                ' Moves to the first details row. RQDHR and DUE_EVERY are read from that row only.
                dr.Read()
                args.Add(OleGeneric.GetParameter("RQDHR", dr("RQDHR")))
                ' Only a completed reminder can base the next due date on its completion date;
                ' otherwise the old due date is always the base.
                If FixNullBoolean(reader("COMPLETED")) Then
                    'modify due date
                    If FixNullString(reader("NEXTTRANDTBASEDON")) = "COMPLETEDT" Then
                        ' Next due date = COMPLETEDT + DUE_EVERY days. For example, completed 3/10
                        ' with DUE_EVERY 30 gives a due date of 4/9.
                        args.Add(OleGeneric.GetParameter("DUEDT", FixNullDate(reader("COMPLETEDT")).Add(New TimeSpan(FixNullInteger(dr("DUE_EVERY")), 0, 0, 0))))
                    Else
                        ' Completed, but NEXTTRANDTBASEDON is not "COMPLETEDT", so the cycle keeps
                        ' to the schedule: DUEDT 3/1 + 30 days = 3/31, whenever it was finished.
                        args.Add(OleGeneric.GetParameter("DUEDT", FixNullDate(reader("DUEDT")).Add(New TimeSpan(FixNullInteger(dr("DUE_EVERY")), 0, 0, 0))))
                    End If
                Else
                    ' Not completed (reached via "E" or "D"): the old due date + DUE_EVERY days. A
                    ' null DUE_EVERY is turned into an integer by FixNullInteger before the
                    ' TimeSpan is built.
                    args.Add(OleGeneric.GetParameter("DUEDT", FixNullDate(reader("DUEDT")).Add(New TimeSpan(FixNullInteger(dr("DUE_EVERY")), 0, 0, 0))))
                End If

                ' Inserted after the AUTOSCHEDNEXTTRAN update above, while the outer reader is
                ' still on the same source row.
                empMgr.CreateTransaction(args)
                dr.Close()
                em.Close()
            End If
        End While

        ' The reader is closed before its manager, and both are closed only after the loop,
        ' because the reader stays in use for the whole pass.
        reader.Close()
        reminderMgr.Close()
        empMgr.Close()
    End Sub

    ''' <summary>
    ''' Fills a plain ComboBox with the vehicle list. A blank entry comes first, and the drop-down
    ''' is widened to fit the longest description. The vehicle list is used whatever listType is
    ''' passed.
    ''' </summary>
    Private Shared Sub LoadLeadingBlankCodeList(ByVal comboControl As ComboBox, ByVal listType As BaseUtilities.ListType)
        'This is ugly.

        Dim text As String

        Dim orders As New Gecko.DAL.EmpManager
        Dim reader As IDataReader
        Dim gfx As Graphics

        Dim items As System.Collections.ArrayList

        reader = orders.GetVehicleList()
        items = New ArrayList

        ' A Graphics object for the combo is needed to measure each description in the control's
        ' own font. It is disposed once the items are bound.
        gfx = comboControl.CreateGraphics()

        ' The empty first entry lets the user clear the selection; its code is
        ' DBNull.Value.ToString, an empty string.
        items.Add(New CodedItem("", DBNull.Value.ToString))
        While reader.Read
            ' Column 1 of the vehicle reader is shown as the description and column 0 is stored as
            ' the code.
            text = Convert.ToString(reader.Item(1))
            Dim size As SizeF = gfx.MeasureString(text, comboControl.Font)
            ' Widens the drop-down to the text width plus 10 pixels of padding. It only ever
            ' grows: a description measuring 143.6 rounds to 144 and sets the width to 154 when
            ' the current width is 154 or less; shorter texts leave it unchanged.
            If (size.Width + 10.0) >= comboControl.DropDownWidth Then
                comboControl.DropDownWidth = Convert.ToInt32(size.Width) + 10
            End If
            items.Add(New CodedItem(text, Convert.ToString(reader.Item(0))))
        End While

        reader.Close()
        orders.Close()

        ' DisplayMember and ValueMember are set after DataSource, naming CodedItem's Description
        ' and Code properties.
        comboControl.DataSource = items
        gfx.Dispose()
        comboControl.DisplayMember = "Description"
        comboControl.ValueMember = "Code"
    End Sub

    ''' <summary>
    ''' Reports, before an employee is deleted, every table that still refers to the employee
    ''' number. All nine checks run, so the user sees every blocking table in one message instead of
    ''' one at a time. Returns True only when none match.
    ''' </summary>
    Public Shared Function ValidateEmployeeDelete(ByVal empCon As EmpManager, ByVal recordID As String) As Boolean
        Dim message As New Text.StringBuilder

        ' Each check passes a table, a column and the employee number to HasRecord. The order of
        ' the checks is the order of the lines in the message.
        If empCon.HasRecord("EMPLOYEEQUE", "EMPNUM", recordID, True) Then
            message.Append("Employee Record Found in Que." & ControlChars.CrLf)
        End If
        If empCon.HasRecord("CANCDRIV", "EMPNUM", recordID, True) Then
            message.Append("Employee Record Found in CANCDRIV." & ControlChars.CrLf)
        End If
        If empCon.HasRecord("EMPREF", "EMPNUM", recordID, True) Then
            message.Append("Employee Record Found in EMPREF." & ControlChars.CrLf)
        End If
        If empCon.HasRecord("TRIPEMPLOYEES", "EMPNUM", recordID, True) Then
            message.Append("Employee Record Found in TRIPEMPLOYEES." & ControlChars.CrLf)
        End If
        If empCon.HasRecord("MAKEUPDRIV", "EMPNUM", recordID, True) Then
            message.Append("Employee Record Found in MAKEUPDRIV." & ControlChars.CrLf)
        End If
        ' Here the employee number is looked up in EMPLOYEE.SUPERVISOR, which catches other
        ' employees who report to this one.
        If empCon.HasRecord("EMPLOYEE", "SUPERVISOR", recordID, True) Then
            message.Append("Employee Record Found as Supervisor." & ControlChars.CrLf)
        End If
        ' Also matches the employee as the instructor on training transactions, not only as the
        ' trainee.
        If empCon.HasRecord("EMPTRAIN_TRANS", "INSTR_EMPNUM", recordID, True) Then
            message.Append("Employee Record Found as Training Instructor." & ControlChars.CrLf)
        End If
        If empCon.HasRecord("CHECKIN_ARCHIVE", "EMPNUM", recordID, True) Then
            message.Append("Employee Record Found in Shift Archive." & ControlChars.CrLf)
        End If
        If empCon.HasRecord("CHECKIN_CURRENTSHIFT", "EMPNUM", recordID, True) Then
            message.Append("Employee Record Found in Current Shift." & ControlChars.CrLf)
        End If

        ' Any appended line blocks the delete. The dialog is shown from here, so callers need only
        ' test the result.
        If message.Length > 0 Then
            MessageBox.Show(message.ToString(), "Cannot Delete Employee, Related Records Found", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Rebuilds absence balances for every employee against every absence code from
    ''' GetAbsenceCodeList(True). The work is employees × codes: 50 employees and 4 codes make 200
    ''' passes through the checks below.
    ''' </summary>
    Public Shared Sub RecalculateAbsenceHours()
        Dim num As Integer
        Dim empMgr As New Gecko.DAL.EmpManager
        Dim reader As IDataReader
        Dim absenceCodes As ArrayList
        Dim absenceType As String
        Dim cntr As Integer

        ' The codes are copied into a list and their reader is closed first, so empMgr can be
        ' reused for the employee reader that follows.
        reader = empMgr.GetAbsenceCodeList(True)
        absenceCodes = New ArrayList
        While reader.Read
            absenceCodes.Add(FixNullString(reader("ABSENCECD")))
        End While
        reader.Close()

        reader = empMgr.GetEmployeeList
        ' A second manager runs the per-employee queries and updates while empMgr's employee
        ' reader is open.
        Dim em As New Gecko.DAL.EmpManager
        While reader.Read
            num = FixNullInteger(reader("EMPNUM"))
            For cntr = 0 To absenceCodes.Count - 1
                absenceType = Convert.ToString(absenceCodes(cntr))
                ' There are three outcomes. An existing absence type with transactions is
                ' recalculated; one with no transactions has its consumed hours set to 0; a code
                ' the employee lacks is created via CreateAbsenceFromDBase.
                If em.HasAbsenceType(num, absenceType) Then
                    If em.HasAbsenceTransactions(num, absenceType) Then
                        em.RecalculateAbsenceHours(num, absenceType)
                    Else
                        em.UpdateConsumedHours(num, absenceType, 0)
                    End If
                Else
                    em.CreateAbsenceFromDBase(num, absenceType)
                End If
            Next
        End While

        reader.Close()
        em.Close()
        empMgr.Close()
    End Sub

#End Region

#Region " Helper Methods "

    ''' <summary>
    ''' Opens the employee search dialog modally and copies the choice back to the caller's
    ''' controls. The label shows "Last, First" and the lookup receives the employee number. A
    ''' cancelled dialog leaves both controls as they were.
    ''' </summary>
    Public Shared Sub SearchEmployeesClick(ByVal lueControl As DevExpress.XtraEditors.LookUpEdit, ByVal lblControl As Label)
        Dim searchForm As New frmEmployeeLookup
        Dim res As DialogResult
        res = searchForm.ShowDialog()

        If res = DialogResult.OK Then
            lblControl.Text = searchForm.LastName + ", " + searchForm.FirstName
            lueControl.EditValue = searchForm.EmployeeNumber
        End If
    End Sub

    '**************************************************
    'Usage: Loads the controls with something
    '**************************************************
    Public Shared Sub LoadLookupEditor(ByRef lookupControl As DevExpress.XtraEditors.LookUpEdit, ByVal listType As BaseUtilities.ListType, ByVal dbCon As IDBManager)
        ' Stays Nothing for any list type without a case here, and for a user-defined type whose
        ' control name is not listed. Such lists then get only their fixed leading items.
        Dim reader As IDataReader = Nothing
        Dim j, l As Integer
        Dim items As ArrayList

        ' Picks the data source by listType. Most types cast dbCon to EmpManager, so the caller
        ' must pass a manager of the matching type or CType throws an InvalidCastException.
        Select Case listType
            Case BaseUtilities.ListType.Divisions
                reader = CType(dbCon, Gecko.DAL.EmpManager).GetDivisionList
            Case BaseUtilities.ListType.Departments
                reader = CType(dbCon, Gecko.DAL.EmpManager).GetDepartmentList
            Case BaseUtilities.ListType.EmployeeType
                reader = CType(dbCon, Gecko.DAL.EmpManager).GetEmployeeTypeList
            Case BaseUtilities.ListType.EmployeeStatus
                reader = CType(dbCon, Gecko.DAL.EmpManager).GetEmployeeStatusList
            Case BaseUtilities.ListType.Employees
                reader = CType(dbCon, Gecko.DAL.EmpManager).GetEmployeeList
            Case BaseUtilities.ListType.ReminderType
                reader = CType(dbCon, Gecko.DAL.EmpManager).GetReminderTypeList
            Case BaseUtilities.ListType.ActiveReminderTypeList
                reader = CType(dbCon, Gecko.DAL.EmpManager).GetActiveReminderTypeList
            Case BaseUtilities.ListType.ActiveReminderCategoryList
                reader = CType(dbCon, Gecko.DAL.EmpManager).GetActiveReminderCategoryList
            Case BaseUtilities.ListType.ReminderCategory
                reader = CType(dbCon, Gecko.DAL.EmpManager).GetReminderCategoryList
            Case BaseUtilities.ListType.Ethnicity
                reader = CType(dbCon, Gecko.DAL.EmpManager).GetEthnicityList
            ' AbsenceCodes and AbsenceList read the same list. They differ only in the leading
            ' item added further down.
            Case BaseUtilities.ListType.AbsenceCodes
                reader = CType(dbCon, Gecko.DAL.EmpManager).GetAbsenceList
            Case BaseUtilities.ListType.AbsenceList
                reader = CType(dbCon, Gecko.DAL.EmpManager).GetAbsenceList
            Case BaseUtilities.ListType.ShiftList
                reader = CType(dbCon, Gecko.DAL.EmpManager).GetShiftList
            Case BaseUtilities.ListType.Vehicle
                reader = CType(dbCon, Gecko.DAL.EmpManager).GetVehicleList
            Case BaseUtilities.ListType.VehicleTypes
                reader = CType(dbCon, Gecko.DAL.EmpManager).GetVehicleTypeList
            Case BaseUtilities.ListType.AccidentType
                reader = CType(dbCon, Gecko.DAL.EmpManager).GetAccidentTypeList
            Case BaseUtilities.ListType.InUseFor
                reader = CType(dbCon, Gecko.DAL.EmpManager).GetInUseForList
            Case BaseUtilities.ListType.AccidentInjury
                reader = CType(dbCon, Gecko.DAL.EmpManager).GetInjuryList
            Case BaseUtilities.ListType.AccidentDamage
                reader = CType(dbCon, Gecko.DAL.EmpManager).GetDamageList
            Case BaseUtilities.ListType.TrainingCode
                reader = CType(dbCon, Gecko.DAL.EmpManager).GetTrainingCodeList
            Case BaseUtilities.ListType.TrainingCategory
                reader = CType(dbCon, Gecko.DAL.EmpManager).GetTrainingCategoryList
            Case BaseUtilities.ListType.TrainingCategory2
                reader = CType(dbCon, Gecko.DAL.EmpManager).GetTrainingCategoryList2
            ' The user-defined accident lookups share one list type, so the field is chosen from
            ' the control's name: "lueAccidentUser3" reads the "User3" field types.
            Case BaseUtilities.ListType.AccidentUserDefined
                Select Case lookupControl.Name
                    Case "lueAccidentUser1"
                        reader = CType(dbCon, Gecko.DAL.EmpManager).GetUserDefinedAccidentFieldTypes("User1")
                    Case "lueAccidentUser2"
                        reader = CType(dbCon, Gecko.DAL.EmpManager).GetUserDefinedAccidentFieldTypes("User2")
                    Case "lueAccidentUser3"
                        reader = CType(dbCon, Gecko.DAL.EmpManager).GetUserDefinedAccidentFieldTypes("User3")
                    Case "lueAccidentUser4"
                        reader = CType(dbCon, Gecko.DAL.EmpManager).GetUserDefinedAccidentFieldTypes("User4")
                    Case "lueAccidentUser5"
                        reader = CType(dbCon, Gecko.DAL.EmpManager).GetUserDefinedAccidentFieldTypes("User5")
                    Case "lueAccidentUser6"
                        reader = CType(dbCon, Gecko.DAL.EmpManager).GetUserDefinedAccidentFieldTypes("User6")
                    Case "lueAccidentUser7"
                        reader = CType(dbCon, Gecko.DAL.EmpManager).GetUserDefinedAccidentFieldTypes("User7")
                End Select
            ' The same name-based choice for the generic user-defined fields, "lueUser1" through
            ' "lueUser10".
            Case BaseUtilities.ListType.GenericUserDefined
                Select Case lookupControl.Name
                    Case "lueUser1"
                        reader = CType(dbCon, Gecko.DAL.EmpManager).GetUserDefinedFieldTypes("User1")
                    Case "lueUser2"
                        reader = CType(dbCon, Gecko.DAL.EmpManager).GetUserDefinedFieldTypes("User2")
                    Case "lueUser3"
                        reader = CType(dbCon, Gecko.DAL.EmpManager).GetUserDefinedFieldTypes("User3")
                    Case "lueUser4"
                        reader = CType(dbCon, Gecko.DAL.EmpManager).GetUserDefinedFieldTypes("User4")
                    Case "lueUser5"
                        reader = CType(dbCon, Gecko.DAL.EmpManager).GetUserDefinedFieldTypes("User5")
                    Case "lueUser6"
                        reader = CType(dbCon, Gecko.DAL.EmpManager).GetUserDefinedFieldTypes("User6")
                    Case "lueUser7"
                        reader = CType(dbCon, Gecko.DAL.EmpManager).GetUserDefinedFieldTypes("User7")
                    Case "lueUser8"
                        reader = CType(dbCon, Gecko.DAL.EmpManager).GetUserDefinedFieldTypes("User8")
                    Case "lueUser9"
                        reader = CType(dbCon, Gecko.DAL.EmpManager).GetUserDefinedFieldTypes("User9")
                    Case "lueUser10"
                        reader = CType(dbCon, Gecko.DAL.EmpManager).GetUserDefinedFieldTypes("User10")
                End Select
            Case BaseUtilities.ListType.SecurityGroup
                ' Uses the shared Security call, so dbCon is not used for this type.
                reader = Gecko.DAL.Security.GetSecurityGroupList()
            Case BaseUtilities.ListType.CustomerTypes
                reader = CType(dbCon, Gecko.DAL.EmpManager).GetCustomerList()
            Case BaseUtilities.ListType.ReportGroups
                ' The report lists cast dbCon to ReportsManager instead of EmpManager.
                reader = CType(dbCon, Gecko.DAL.ReportsManager).GetReportGroupsList()
            Case BaseUtilities.ListType.ReportFamily
                reader = CType(dbCon, Gecko.DAL.ReportsManager).GetReportFamilyList()
            Case BaseUtilities.ListType.TrainingGroup
                reader = CType(dbCon, Gecko.DAL.EmpManager).GetTrainingGroupList()
            Case BaseUtilities.ListType.EmployeePayCodes
                reader = CType(dbCon, Gecko.DAL.EmpManager).GetPayCodesList()
        End Select

        items = New ArrayList
        ' ReportFamilyFilter has no reader. Its five fixed families come first, followed by the
        ' "All" entry added just below.
        If listType = BaseUtilities.ListType.ReportFamilyFilter Then
            items.Add(New CodedItem("Reminders", "Reminders"))
            items.Add(New CodedItem("Training", "Training"))
            items.Add(New CodedItem("Absences", "Absences"))
            items.Add(New CodedItem("Notes", "Notes"))
            items.Add(New CodedItem("Accidents", "Accidents"))
        End If
        ' Chooses the leading entry. EmployeeType gets none; AbsenceCodes and ReportFamilyFilter
        ' get "All" with code "ALL"; every other type gets a blank entry with an empty code so the
        ' field can be cleared.
        If listType <> BaseUtilities.ListType.EmployeeType Then
            If listType = BaseUtilities.ListType.AbsenceCodes Or listType = BaseUtilities.ListType.ReportFamilyFilter Then
                items.Add(New CodedItem("All", "ALL"))
            Else
                items.Add(New CodedItem(DBNull.Value.ToString, DBNull.Value.ToString))
            End If
        End If

        If Not reader Is Nothing Then
            While reader.Read
                ' Column 1 becomes the description and column 0 the code. FixNullString turns
                ' nulls into strings so CodedItem never receives DBNull.
                items.Add(New CodedItem(FixNullString(reader(1)), FixNullString(reader(0))))
            End While
            reader.Close()
        End If

        ' After binding, BestFit sizes the columns to their content, and the popup width is then
        ' set to the sum of those widths so no column is cut off.
        lookupControl.Properties.DataSource = items
        lookupControl.Properties.BestFit()
        j = 0
        For l = 0 To lookupControl.Properties.Columns.Count - 1
            j = j + lookupControl.Properties.Columns.Item(l).Width
        Next
        lookupControl.Properties.PopupWidth = j

        ' The popup shows at most 7 rows. A blank entry plus 3 rows gives 4 visible rows; 12 items
        ' give 7 rows and a scroll bar.
        If items.Count <= 7 Then
            lookupControl.Properties.DropDownRows = items.Count
        Else
            lookupControl.Properties.DropDownRows = 7
        End If
    End Sub

    ''' <summary>
    ''' Keeps a label in step with an employee lookup by showing the description of the selected
    ''' CodedItem.
    ''' </summary>
    Public Shared Sub EmployeesSelectedIndexChanged(ByVal lueControl As DevExpress.XtraEditors.LookUpEdit, ByVal lblControl As Label)
        Dim e As CodedItem
        ' In VB, comparing a string with Nothing treats Nothing as an empty string, so both a null
        ' and an empty EditValue take the Else branch and clear the label.
        If Convert.ToString(lueControl.EditValue) <> Nothing Then
            ' Finds the bound CodedItem whose Code equals the current EditValue, so the label
            ' shows the same description as the list.
            e = CType(lueControl.Properties.GetDataSourceRowByKeyValue(lueControl.EditValue), CodedItem)
            lblControl.Text = e.Description
        Else
            lblControl.Text = Nothing
        End If
    End Sub

#End Region

    '**************************************************
    'Usage: Loads the employee information
    '**************************************************
    Public Shared Sub LoadEmployeeInfo(ByVal control As Label, ByVal employee As EmployeeDetails)
        ' Produces text such as "Smith, Jane  ID#1042", with two spaces before "ID#" and the
        ' display ID rather than the internal number.
        control.Text = employee.LastName + ", " + employee.FirstName + "  ID#" + employee.DisplayID
    End Sub

    ''' <summary>
    ''' Sort choices for training lists. Each code is an ORDER BY expression, and "&amp;" is the
    ''' string concatenation operator of the query dialect.
    ''' </summary>
    Public Shared Sub LoadTrainingSortList(ByVal comboControl As ComboBox)
        Dim items As System.Collections.ArrayList

        items = New ArrayList
        ' The employee's name and the instructor's name come from two aliases of the employee
        ' table, EMPLOYEE and EMP.
        items.Add(New CodedItem("Name", "EMPLOYEE.LASTNAME & ', ' & EMPLOYEE.FIRSTNAME"))
        items.Add(New CodedItem("Training Date", "TRAININGDT"))
        items.Add(New CodedItem("Instructor", "EMP.LASTNAME & ', ' & EMP.FIRSTNAME"))
        items.Add(New CodedItem("Location", "LOCATION"))
        items.Add(New CodedItem("Type", "REMINDER.DESCRIPTION"))

        comboControl.DataSource = items
        comboControl.DisplayMember = "Description"
        comboControl.ValueMember = "Code"
    End Sub

    ''' <summary>
    ''' Sort choices for reminder lists, qualified with their tables so the expressions are
    ''' unambiguous in a joined query. "Ach Hrs" has no table prefix.
    ''' </summary>
    Public Shared Sub LoadRemindersSortList(ByVal comboControl As ComboBox)
        Dim items As System.Collections.ArrayList

        items = New ArrayList
        items.Add(New CodedItem("Category", "REMINDER.CATEGORY"))
        items.Add(New CodedItem("Type", "EMPTRANSACTIONS.TYPE"))
        items.Add(New CodedItem("Due Date", "EMPTRANSACTIONS.DUEDT"))
        items.Add(New CodedItem("Name", "EMPLOYEE.LASTNAME"))
        items.Add(New CodedItem("Complete Date", "EMPTRANSACTIONS.COMPLETEDT"))
        items.Add(New CodedItem("Rqd Hrs", "EMPTRANSACTIONS.RQDHR"))
        items.Add(New CodedItem("Ach Hrs", "ACHIEVEDHR"))

        comboControl.DataSource = items
        comboControl.DisplayMember = "Description"
        comboControl.ValueMember = "Code"
    End Sub

    ''' <summary>
    ''' Returns the employee sort choices instead of binding them, so the caller decides which
    ''' control shows them.
    ''' </summary>
    Public Shared Function GetEmployeeSortList() As ArrayList
        Dim items As System.Collections.ArrayList

        items = New ArrayList
        items.Add(New CodedItem("Employee #", "EMPLOYEE.EMPNUM_DISTRICT"))
        items.Add(New CodedItem("Last Name", "EMPLOYEE.LASTNAME"))
        items.Add(New CodedItem("First Name", "EMPLOYEE.FIRSTNAME"))
        ' "Type" and "Employee Type" both sort by EMPLOYEE.EMPTYPE.
        items.Add(New CodedItem("Type", "EMPLOYEE.EMPTYPE"))
        ' The address sort concatenates state, city and the two address lines with "+", so rows
        ' group by state first, then city.
        items.Add(New CodedItem("Address", "EMPLOYEE.STATE + EMPLOYEE.CITY + EMPLOYEE.ADDR1 + EMPLOYEE.ADDR2"))
        items.Add(New CodedItem("Ethnicity", "EMPLOYEE.ETHNICITY"))
        items.Add(New CodedItem("Date of Birth", "EMPLOYEE.BIRTHDAY"))
        items.Add(New CodedItem("Gender", "EMPLOYEE.GENDER"))
        items.Add(New CodedItem("License Expiration", "EMPLOYEE.LICEXPDATE"))
        items.Add(New CodedItem("License Class", "EMPLOYEE.LICCLASS"))
        items.Add(New CodedItem("License State", "EMPLOYEE.LICSTATE"))
        items.Add(New CodedItem("Certification Date", "EMPLOYEE.CERTDATE"))
        items.Add(New CodedItem("Division", "EMPLOYEE.DIVISION"))
        items.Add(New CodedItem("Department", "EMPLOYEE.DEPARTMENT"))
        items.Add(New CodedItem("Employee Type", "EMPLOYEE.EMPTYPE"))
        items.Add(New CodedItem("Supervisor's Last Name", "SUPERVISOR.LASTNAME"))
        items.Add(New CodedItem("Vehicle", "EMPLOYEE.VEHICLE"))
        items.Add(New CodedItem("Hire Date", "EMPLOYEE.HIREDATE"))
        items.Add(New CodedItem("Seniority", "EMPLOYEE.SENIORITY"))
        items.Add(New CodedItem("Status", "EMPLOYEE.EMPSTATUS"))

        Return items
    End Function

    '**************************************************
    'Usage: Load sorts for checkin lookups
    '**************************************************
    Public Shared Sub LoadCheckinSortList(ByVal comboControl As ComboBox)
        Dim items As System.Collections.ArrayList

        items = New ArrayList
        items.Add(New CodedItem("", DBNull.Value.ToString))
        items.Add(New CodedItem("Name", "EMPLOYEE.LASTNAME, EMPLOYEE.FIRSTNAME"))
        items.Add(New CodedItem("Time Scheduled", "TIME_SCHEDULED"))
        ' Convert.ToChar(34) inserts double quotes, building IIF(DATEDIFF("n", TIME_SCHEDULED,
        ' TIME()) > 0, DATEDIFF(...), 0). That is minutes late clamped at zero: scheduled 7:00 and
        ' now 7:12 gives 12, while an early arrival gives 0.
        items.Add(New CodedItem("Minutes Late", "IIF(DATEDIFF(" + Convert.ToChar(34) + "n" + Convert.ToChar(34) + ", TIME_SCHEDULED, TIME()) > 0, DATEDIFF(" + Convert.ToChar(34) + "n" + Convert.ToChar(34) + ", TIME_SCHEDULED, TIME()) , 0)"))
        items.Add(New CodedItem("Check-in Time", "TIME_IN"))
        items.Add(New CodedItem("Vehicle Number", "EMPLOYEE.VEHICLE"))

        comboControl.DataSource = items
        comboControl.DisplayMember = "Description"
        comboControl.ValueMember = "Code"
    End Sub

    ''' <summary>
    ''' Archived check-ins sort by the stored MINUTES_LATE column, unlike the live list above, which
    ''' computes lateness from the current time.
    ''' </summary>
    Public Shared Sub LoadCheckinArchiveSortList(ByVal comboControl As ComboBox)
        Dim items As System.Collections.ArrayList

        items = New ArrayList
        items.Add(New CodedItem("", DBNull.Value.ToString))
        items.Add(New CodedItem("First Name", "EMPLOYEE.FIRSTNAME"))
        items.Add(New CodedItem("Last Name", "EMPLOYEE.LASTNAME"))
        items.Add(New CodedItem("Transaction Date", "TRANDATE"))
        items.Add(New CodedItem("Shift", "Shift"))
        items.Add(New CodedItem("Time Scheduled", "TIME_SCHEDULED"))
        items.Add(New CodedItem("Minutes Late", "MINUTES_LATE"))
        items.Add(New CodedItem("Check-In Source", "CHECKIN_SOURCE"))

        comboControl.DataSource = items
        comboControl.DisplayMember = "Description"
        comboControl.ValueMember = "Code"
    End Sub

    ''' <summary>
    ''' Day codes follow Sunday = 1 through Saturday = 7, the same numbering as VB's Weekday with
    ''' Sunday first. The list is shown Monday first, so "Sun" comes last with code "1".
    ''' </summary>
    Public Shared Sub LoadRouteDayList(ByVal comboControl As ComboBox)
        Dim items As System.Collections.ArrayList

        items = New ArrayList
        items.Add(New CodedItem("Mon", "2"))
        items.Add(New CodedItem("Tue", "3"))
        items.Add(New CodedItem("Wed", "4"))
        items.Add(New CodedItem("Thu", "5"))
        items.Add(New CodedItem("Fri", "6"))
        items.Add(New CodedItem("Sat", "7"))
        items.Add(New CodedItem("Sun", "1"))


        comboControl.DataSource = items
        comboControl.DisplayMember = "Description"
        comboControl.ValueMember = "Code"
    End Sub

    ''' <summary>
    ''' Only DataSource is assigned here. Month codes run "1" to "12" as strings.
    ''' </summary>
    Public Shared Sub LoadMonthList(ByVal lookupControl As DevExpress.XtraEditors.LookUpEdit)
        Dim items As System.Collections.ArrayList

        items = New ArrayList
        items.Add(New CodedItem("January", "1"))
        items.Add(New CodedItem("February", "2"))
        items.Add(New CodedItem("March", "3"))
        items.Add(New CodedItem("April", "4"))
        items.Add(New CodedItem("May", "5"))
        items.Add(New CodedItem("June", "6"))
        items.Add(New CodedItem("July", "7"))
        items.Add(New CodedItem("August", "8"))
        items.Add(New CodedItem("September", "9"))
        items.Add(New CodedItem("October", "10"))
        items.Add(New CodedItem("November", "11"))
        items.Add(New CodedItem("December", "12"))

        lookupControl.Properties.DataSource = items
    End Sub

    ''' <summary>
    ''' Lists Monday through Friday only, using the same Sunday = 1 numbering as LoadRouteDayList.
    ''' No ValueMember is set, so the selected value is the CodedItem itself.
    ''' </summary>
    Public Shared Sub LoadDayofWeekList(ByVal lookupControl As ListBox)
        Dim items As System.Collections.ArrayList

        items = New ArrayList
        items.Add(New CodedItem("Monday", "2"))
        items.Add(New CodedItem("Tuesday", "3"))
        items.Add(New CodedItem("Wednesday", "4"))
        items.Add(New CodedItem("Thursday", "5"))
        items.Add(New CodedItem("Friday", "6"))

        lookupControl.DataSource = items
        lookupControl.DisplayMember = "Description"
    End Sub

    ''' <summary>
    ''' The codes are the literal SQL keywords ASC and DESC, to be placed after a sort expression.
    ''' </summary>
    Public Shared Sub LoadSortOrderList(ByVal comboControl As ComboBox)
        Dim items As System.Collections.ArrayList

        items = New ArrayList
        items.Add(New CodedItem("Ascending", "ASC"))
        items.Add(New CodedItem("Descending", "DESC"))

        comboControl.DataSource = items
        comboControl.DisplayMember = "Description"
        comboControl.ValueMember = "Code"
    End Sub

    '**************************************************
    '   Whether to set length fields to "due" or "completed", comboTransProcessing.
    '**************************************************
    Public Shared Sub LoadSetDueDateByList(ByVal comboControl As ComboBox)
        Dim items As System.Collections.ArrayList

        items = New ArrayList
        items.Add(New CodedItem("Due", "DUEDT"))
        items.Add(New CodedItem("Completed", "COMPLETEDT"))

        comboControl.DataSource = items
        comboControl.DisplayMember = "Description"
        comboControl.ValueMember = "Code"
    End Sub

    ''' <summary>
    ''' Returns the metadata a generic code-table screen needs for one lookup type: table, key and
    ''' description columns, titles, field lengths, report group, inactive-date column, and the
    ''' tables that refer to the code.
    ''' </summary>
    Public Shared Function GetValues(ByVal type As BaseUtilities.GenericType) As BaseUtilities.GenericInfo
        Dim emptyInfo As BaseUtilities.GenericInfo = Nothing
        Dim info As BaseUtilities.GenericInfo

        ' info starts from a default value and gets its own new linkedInfo list on every call, so
        ' entries added in one call never show up in another. A type with no case below returns
        ' only that empty list.
        info = emptyInfo
        info.linkedInfo = New ArrayList
        Select Case type
            Case BaseUtilities.GenericType.RminderCategory
                info.tableName = "REMINDERCATEGORY"
                info.keyField = "CATEGORY"
                info.descField = "DESCRIPTION"
                info.lookupTitle = "Lookup Reminder Categories"
                info.lookupLabelText = "Reminder Categories"
                info.detailsTitle = "Reminder Category"
                info.type = "Category"
                info.detailsLabelText = "Reminder Category"
                info.codeLength = 20
                info.descriptionLength = 50
                info.reportSelectorTitle = "Reminder Categories ReportsManager"
                info.reportSelectorGroup = "REMINDER_CATEGORIES"
                info.activeField = "INACTDATE"
                ' Each LinkedInfo names a referring table, its column and a label. Codes that
                ' appear in those tables are the ones still in use elsewhere.
                info.linkedInfo.Add(New LinkedInfo("REMINDER", "CATEGORY", "Reminders"))
            Case BaseUtilities.GenericType.Contributors
                info.tableName = "CONTRIBUTOR"
                info.keyField = "CONTRIBUTOR"
                info.descField = "DESCRIPTION"
                info.lookupTitle = "Lookup Accident Contributors"
                info.lookupLabelText = "Accident Contributors"
                info.detailsTitle = "Accident Contributor"
                info.detailsLabelText = "Accident Contributor"
                info.type = "Contributor"
                info.codeLength = 20
                info.descriptionLength = 50
                info.reportSelectorTitle = "Accident Contributing Factors ReportsManager"
                info.reportSelectorGroup = "ACCIDENT_CONTRIBUTING_FACTORS"
                info.activeField = "INACTDATE"
                info.linkedInfo.Add(New LinkedInfo("ACCIDENT_CONTRIBUTORS", "CONTRIBUTOR", "Accidents"))
            Case BaseUtilities.GenericType.InUseFor
                info.tableName = "ACCIDENT_INUSEFOR"
                info.keyField = "INUSEFOR"
                info.descField = "DESCRIPTION"
                info.lookupTitle = "Lookup Reasons In Use For"
                info.lookupLabelText = "Reasons In Use For"
                info.detailsTitle = "Reason In Use For"
                info.detailsLabelText = "Reason In Use For"
                info.type = "Reason In Use For"
                info.codeLength = 20
                info.descriptionLength = 50
                info.reportSelectorTitle = "Reason in Use ReportsManager"
                info.reportSelectorGroup = "ACCIDENT_REASON_IN_USE_CODES"
                info.activeField = "INACTDATE"
                info.linkedInfo.Add(New LinkedInfo("ACCIDENTS", "INUSEFOR", "Accidents"))
            Case BaseUtilities.GenericType.AccidentInjury
                info.tableName = "ACCIDENT_INJURY"
                info.keyField = "ACCIDENT_INJURY"
                info.descField = "DESCRIPTION"
                info.lookupTitle = "Lookup Accident Injury Codes"
                info.lookupLabelText = "Accident Injury Codes"
                info.detailsTitle = "Accident Injury Code"
                info.detailsLabelText = "Accident Injury Code"
                info.type = "Accident Injury Code"
                info.codeLength = 20
                info.descriptionLength = 50
                info.reportSelectorTitle = "Accident Injury Code ReportsManager"
                info.reportSelectorGroup = "ACCIDENT_INJURY_CODES"
                info.activeField = "INACTDATE"
                info.linkedInfo.Add(New LinkedInfo("ACCIDENTS", "ACCIDENT_INJURY", "Accidents"))
            Case BaseUtilities.GenericType.AccidentDamage
                info.tableName = "ACCIDENT_DAMAGE"
                info.keyField = "ACCIDENT_DAMAGE"
                info.descField = "DESCRIPTION"
                info.lookupTitle = "Lookup Accident Damage Codes"
                info.lookupLabelText = "Accident Damage Codes"
                info.detailsTitle = "Accident Damage Code"
                info.detailsLabelText = "Accident Damage Code"
                info.type = "Accident Damage Code"
                info.codeLength = 20
                info.descriptionLength = 50
                info.reportSelectorTitle = "Accident Damage Code ReportsManager"
                info.reportSelectorGroup = "ACCIDENT_DAMAGE_CODES"
                info.activeField = "INACTDATE"
                info.linkedInfo.Add(New LinkedInfo("ACCIDENTS", "ACCIDENT_DAMAGE", "Accidents"))
            Case BaseUtilities.GenericType.AccidentType
                info.tableName = "ACCIDENT_TYPE"
                info.keyField = "ACCIDENT_TYPE"
                info.descField = "DESCRIPTION"
                info.lookupTitle = "Lookup Accident Types"
                info.lookupLabelText = "Accident Types"
                info.detailsTitle = "Accident Type"
                info.detailsLabelText = "Accident Type"
                info.type = "Accident Type"
                info.codeLength = 20
                info.descriptionLength = 50
                info.reportSelectorTitle = "Accident Type ReportsManager"
                info.reportSelectorGroup = "ACCIDENT_TYPES"
                info.activeField = "INACTDATE"
                info.linkedInfo.Add(New LinkedInfo("ACCIDENTS", "ACCIDENT_TYPE", "Accidents"))
            Case BaseUtilities.GenericType.Department
                info.tableName = "EMPDEPARTMENTS"
                info.keyField = "DEPARTMENT"
                info.descField = "DESCRIPTION"
                info.lookupTitle = "Lookup Departments/Sections"
                info.lookupLabelText = "Departments/Sections"
                info.detailsTitle = "Department/Section"
                info.detailsLabelText = "Department/Section"
                info.type = "Department/Section"
                info.codeLength = 20
                info.descriptionLength = 50
                info.reportSelectorTitle = "Department ReportsManager"
                info.reportSelectorGroup = "DEPARTMENTS"
                info.activeField = "INACTDATE"
                info.linkedInfo.Add(New LinkedInfo("EMPLOYEE", "DEPARTMENT", "Employees"))
            Case BaseUtilities.GenericType.EmployeeStatus
                info.tableName = "EMPSTATUS"
                info.keyField = "EMPSTATUS"
                info.descField = "DESCRIPTION"
                info.lookupTitle = "Lookup Employee Statuses"
                info.lookupLabelText = "Employee Statuses"
                info.detailsTitle = "Employee Status"
                info.detailsLabelText = "Employee Status"
                info.type = "Employee Status"
                info.codeLength = 20
                info.descriptionLength = 50
                info.reportSelectorTitle = "Employee Status ReportsManager"
                info.reportSelectorGroup = "EMPLOYEE_STATUSES"
                info.activeField = "INACTDATE"
                info.linkedInfo.Add(New LinkedInfo("EMPLOYEE", "EMPSTATUS", "Employees"))
            Case BaseUtilities.GenericType.Ethnicity
                info.tableName = "ETHNICITY"
                info.keyField = "ETHNICITY"
                info.descField = "DESCRIPTION"
                info.lookupTitle = "Lookup Ethnicity Codes"
                info.lookupLabelText = "Ethnicity Codes"
                info.detailsTitle = "Ethnicity Code"
                info.detailsLabelText = "Ethnicity Code"
                info.type = "Ethnicity Code"
                info.codeLength = 20
                info.descriptionLength = 50
                info.reportSelectorTitle = "Ethnicity ReportsManager"
                info.reportSelectorGroup = "ETHNICITIES"
                info.activeField = "INACTDATE"
                info.linkedInfo.Add(New LinkedInfo("EMPLOYEE", "ETHNICITY", "Employees"))
            Case BaseUtilities.GenericType.Division
                info.tableName = "DIVISION"
                info.keyField = "DIVISION"
                info.descField = "DESCRIPTION"
                info.lookupTitle = "Lookup Division/Garages"
                info.lookupLabelText = "Division/Garages"
                info.detailsTitle = "Division/Garage"
                info.detailsLabelText = "Division/Garage"
                info.type = "Division/Garage"
                ' Field limits differ by table. Division codes allow 15 characters; employee types
                ' allow 5 with a 30-character description.
                info.codeLength = 15
                info.descriptionLength = 50
                info.reportSelectorTitle = "Division ReportsManager"
                info.reportSelectorGroup = "DIVISIONS"
                info.activeField = "INACTDATE"
                info.linkedInfo.Add(New LinkedInfo("EMPLOYEE", "DIVISION", "Employees"))
            Case BaseUtilities.GenericType.EmployeeType
                info.tableName = "EMPTYPE"
                info.keyField = "EMPTYPE"
                ' This table's description column is ETYPEDESC, not DESCRIPTION.
                info.descField = "ETYPEDESC"
                info.lookupTitle = "Lookup Employee Types"
                info.lookupLabelText = "Employee Types"
                info.detailsTitle = "Employee Type"
                info.detailsLabelText = "Employee Type"
                info.type = "Employee Type"
                info.codeLength = 5
                info.descriptionLength = 30
                info.reportSelectorTitle = "Employee Type ReportsManager"
                info.reportSelectorGroup = "EMPLOYEE_TYPES"
                info.activeField = "INACTDATE"
                info.linkedInfo.Add(New LinkedInfo("EMPLOYEE", "EMPTYPE", "Employees"))
            ' Vehicle types allow 3-character codes and are the only type with two referring
            ' tables: vehicles, and trips through TRIPS.TYPE.
            Case BaseUtilities.GenericType.VehicleTypes
                info.tableName = "VEHTYPE"
                info.keyField = "VEHTYPE"
                info.descField = "VTYPDESC"
                info.lookupTitle = "Lookup Vehicle Type"
                info.lookupLabelText = "Vehicle Types"
                info.detailsTitle = "Vehicle Type"
                info.detailsLabelText = "Vehicle Type"
                info.type = "Vehicle Type"
                info.codeLength = 3
                info.descriptionLength = 30
                info.reportSelectorTitle = "Vehicle Type ReportsManager"
                info.reportSelectorGroup = "VEHICLE_TYPES"
                info.activeField = "INACTDATE"
                info.linkedInfo.Add(New LinkedInfo("VEHICLE", "VEHTYPE", "Vehicles"))
                info.linkedInfo.Add(New LinkedInfo("TRIPS", "TYPE", "Trips"))
        End Select

        Return info
    End Function

    ''' <summary>
    ''' Opens the report selector modally for one report group. A Nothing whereClause leaves the
    ''' form's whereSQL unchanged, so the reports run unfiltered.
    ''' </summary>
    Public Shared Sub SetupReportselector(ByVal formTitle As String, ByVal groupID As String, ByVal whereClause As String)
        Dim reportForm As New frmReportSelector(False)
        reportForm.Title = formTitle
        reportForm.groupID = groupID
        If Not whereClause Is Nothing Then
            reportForm.whereSQL = whereClause
        End If
        reportForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Checks, before startup, that all three database paths are configured in the local-machine
    ''' registry and exist as files. It returns False at the first missing key, value or file.
    ''' </summary>
    Public Shared Function CheckForValidDatabases() As Boolean
        Dim empCon, secureCon, repCon As String
        ' The key is opened read-only, and Nothing is returned when the key does not exist.
        Dim regKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\\Gecko Solberio, Inc.\\T.O.M. Employee Management\\", False)
        If regKey Is Nothing Then
            Return False
        End If
        ' A missing value comes back as the default "NULL", which serves as the not-configured
        ' marker in the checks below.
        empCon = regKey.GetValue("EmpManager", "NULL").ToString
        repCon = regKey.GetValue("Reports", "NULL").ToString
        secureCon = regKey.GetValue("Security", "NULL").ToString
        ' The key is closed before the file checks, since only the three strings are needed after
        ' this.
        regKey.Close()

        'Check for empCon path
        If empCon = "NULL" Then
            Return False
        Else
            ' Each value must be the path of an existing file. A configured path whose file has
            ' been removed still fails.
            If Not IO.File.Exists(empCon) Then
                Return False
            End If
        End If

        'check for repCon path
        If repCon = "NULL" Then
            Return False
        Else
            If Not IO.File.Exists(repCon) Then
                Return False
            End If
        End If

        'check for security path
        If secureCon = "NULL" Then
            Return False
        Else
            If Not IO.File.Exists(secureCon) Then
                Return False
            End If
        End If

        ' Reached only when all three paths are set and each file exists.
        Return True
    End Function
End Class
