Imports Gecko.BLL
Imports Gecko.DAL
Imports OleDb

''' <summary>
''' Add/edit dialog for a training class (TRAININGGROUP). Each member gets an EMPTRAIN_TRANS row
''' carrying the class's GROUPID; Apply Training Hours adds the class hours to each member's open
''' reminder of the type picked in frmTrainingGroupApply.
''' </summary>
Public Class frmTrainingGroupDetails

    Private employeeCriteria As SearchCriteria
    Private newRecord As Boolean
    Private groupID As String
    Private groupHoursApplied As Boolean = False
    ' EMPNUMs of the members as last saved, to tell added from removed members on save.
    Private savedMembers As New ArrayList
    ' True once this dialog has written the class, so Exit still returns OK to the caller.
    Private saved As Boolean = False
    Private loading As Boolean

#Region "Constructors"
    ''' <summary>
    ''' A new class; the employees found by these criteria are offered as members. With
    ''' getAllEmployeesOnReset, Reset offers every employee; otherwise it restores that first list.
    ''' </summary>
    Public Sub New(ByVal employeeCriteria As SearchCriteria, ByVal getAllEmployeesOnReset As Boolean)
        MyBase.New()
        InitializeComponent()
        newRecord = True
        If employeeCriteria Is Nothing Then
            Me.employeeCriteria = New SearchCriteria
        Else
            Me.employeeCriteria = employeeCriteria
        End If
        Me.employeeControl.getAllEmployeesOnReset = getAllEmployeesOnReset
    End Sub

    ''' <summary>
    ''' Edits the stored class with this ID; every employee is offered and its members are
    ''' selected. Reset restores the members as loaded.
    ''' </summary>
    Public Sub New(ByVal groupID As String)
        MyBase.New()
        InitializeComponent()
        newRecord = False
        Me.groupID = groupID
        Me.employeeCriteria = New SearchCriteria
        Me.employeeControl.getAllEmployeesOnReset = False
    End Sub
#End Region

#Region "Event Handlers"
    Private Sub frmTrainingGroupDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        loading = True
        Dim empCon As New EmpManager
        Utilities.LoadLookupEditor(lueTRAININGCODE, BaseUtilities.ListType.TrainingCode, empCon)
        Utilities.LoadLookupEditor(lueInstructor, BaseUtilities.ListType.Employees, empCon)
        empCon.Close()
        AddHandler lueTRAININGCODE.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown

        Me.employeeControl.PopulateAvailableEmployeesList(employeeCriteria)

        If newRecord Then
            dteTRAININGDT.EditValue = Date.Today
        Else
            LoadGroupData()
            LoadGroupMembers()
            ' Reset goes back to the members as loaded.
            Me.employeeControl.SaveStatus()
        End If

        ' Class hours already applied cannot be applied, or changed, a second time.
        cmdApplyHours.Enabled = Not groupHoursApplied
        nudHRS.Enabled = Not groupHoursApplied
        loading = False
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        If ValidateInput() Then
            SaveGroup()
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

    ''' <summary>
    ''' Saves the class first. Each member's hours go to that member's open reminder of the
    ''' picked category and type that is due first; members without one get none.
    ''' </summary>
    Private Sub cmdApplyHours_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdApplyHours.Click
        If Not ValidateInput() Then Exit Sub
        If nudHRS.Value <= 0 Then
            MessageBox.Show("Hours Must Be Greater Than 0 To Apply Them To A Reminder.", "Please Correct the Following...", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            nudHRS.Focus()
            Exit Sub
        End If
        If Me.employeeControl.SelectedEmployees.Count = 0 Then
            MessageBox.Show("This Class Has No Employees To Apply Training Hours To.", "Please Correct the Following...", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Exit Sub
        End If

        SaveGroup()

        Dim apply As New frmTrainingGroupApply
        apply.DefaultCategory = "TRAINING"
        Dim result As DialogResult = apply.ShowDialog()
        Dim category As String = Nothing
        Dim type As String = Nothing
        If apply.SelectedReminder IsNot Nothing Then
            category = apply.SelectedReminder.Text
            type = apply.SelectedReminder.SubItems(1).Text
        End If
        ' Disposed here, so it is never left to a finalizer.
        apply.Dispose()
        If result <> DialogResult.OK OrElse category Is Nothing Then Exit Sub

        Dim appliedCount As Integer = 0
        Dim empCon As New EmpManager
        For Each empNum As String In savedMembers
            If Not empCon.HasHoursApplied(empNum, groupID) Then
                Dim reminderID As Integer = empCon.GetRecordIDOfTransaction(type, category, CInt(empNum))
                If reminderID > 0 Then
                    empCon.UpdateReminderHours(reminderID, CInt(nudHRS.Value))
                    empCon.SetTrainingAppliedDate(empNum, groupID, Date.Now.ToShortDateString)
                    appliedCount += 1
                End If
            End If
        Next

        Dim params As New ArrayList
        params.Add(OleGeneric.GetParameter("HRSAPPLIEDDT", Date.Now.ToShortDateString))
        params.Add(OleGeneric.GetParameter("GROUPID", groupID))
        empCon.UpdateTrainingGroup(params)
        empCon.Close()

        Utilities.ProcessOpenReminders(dteTRAININGDT.DateTime)

        MessageBox.Show(appliedCount & " of " & savedMembers.Count & " Employees Had Training Hours Applied.", "Operation Successful", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' A class saved by Apply Training Hours is reported as a change even when the pick was
        ' cancelled, so the caller reloads its list.
        If saved Then Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub cmdSearchInstructor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearchInstructor.Click
        Utilities.SearchEmployeesClick(lueInstructor, lblInstructorName)
    End Sub

    Private Sub lueInstructor_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lueInstructor.EditValueChanged
        If Not loading Then
            Utilities.EmployeesSelectedIndexChanged(lueInstructor, lblInstructorName)
        End If
    End Sub

    Private Sub lueInstructor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lueInstructor.KeyDown
        BaseUtilities.LookUpEditorKeyDown(sender, e, lblInstructorName)
    End Sub
#End Region

#Region "Methods"
    Private Sub LoadGroupData()
        Dim empCon As New EmpManager
        Dim reader As IDataReader = empCon.GetTrainingGroupDetails(groupID)
        If reader.Read Then
            lblGroupID.Text = "Class #" & BaseUtilities.FixNullString(reader("GROUPID"))
            If BaseUtilities.IsStringEmpty(reader("TRAININGDT")) Then
                dteTRAININGDT.EditValue = Nothing
            Else
                dteTRAININGDT.EditValue = BaseUtilities.FixNullDate(reader("TRAININGDT"))
            End If
            BaseUtilities.SelectItemInLookupEditor(lueTRAININGCODE, BaseUtilities.FixNullString(reader("TRAININGCODE")))
            ' The instructor lookup is keyed by the district employee number, which the details
            ' query joins in for INSTR_EMPNUM.
            BaseUtilities.SelectItemInLookupEditor(lueInstructor, BaseUtilities.FixNullString(reader("EMPNUM_DISTRICT")))
            Utilities.EmployeesSelectedIndexChanged(lueInstructor, lblInstructorName)
            txtLOCATION.Text = BaseUtilities.FixNullString(reader("LOCATION"))
            Dim hours As Decimal = BaseUtilities.FixNullDecimal(reader("HRS"))
            If hours > nudHRS.Maximum Then hours = nudHRS.Maximum
            If hours < nudHRS.Minimum Then hours = nudHRS.Minimum
            nudHRS.Value = hours
            If Not BaseUtilities.IsStringEmpty(reader("HRSAPPLIEDDT")) Then
                groupHoursApplied = True
                lblHoursApplied.Text = "Hours Applied on " & BaseUtilities.FixNullDateString(reader("HRSAPPLIEDDT"))
            End If
        End If
        reader.Close()
        empCon.Close()
    End Sub

    ''' <summary>
    ''' Moves the class members from the available list to the selected list. A member missing
    ''' from the available list is added with the same four columns.
    ''' </summary>
    Private Sub LoadGroupMembers()
        Dim empCon As New EmpManager
        Dim reader As IDataReader = empCon.GetEmployeesInTrainingGroup(groupID)
        savedMembers.Clear()
        While reader.Read
            Dim empNum As String = BaseUtilities.FixNullString(reader("EMPNUM"))
            If empNum.Length = 0 OrElse savedMembers.Contains(empNum) Then Continue While
            savedMembers.Add(empNum)

            Dim member As ListViewItem = Nothing
            For Each item As ListViewItem In Me.employeeControl.AvailableEmployees
                If item.SubItems(3).Text = empNum Then
                    member = item
                    Exit For
                End If
            Next
            If member Is Nothing Then
                member = New ListViewItem(BaseUtilities.FixNullString(reader("EMPNUM_DISTRICT")))
                member.SubItems.Add(BaseUtilities.FixNullString(reader("NAME")))
                member.SubItems.Add(BaseUtilities.FixNullString(reader("ETYPEDESC")))
                member.SubItems.Add(empNum)
            Else
                Me.employeeControl.AvailableEmployees.Remove(member)
            End If
            Me.employeeControl.SelectedEmployees.Add(member)
        End While
        reader.Close()
        empCon.Close()
    End Sub

    ''' <summary>
    ''' The class's own columns; a new list each call, because saving changes the values of the
    ''' parameters it is given.
    ''' </summary>
    Private Function GetGroupParameters(ByVal instructor As String, ByVal includeHours As Boolean) As ArrayList
        Dim params As New ArrayList
        params.Add(OleGeneric.GetParameter("TRAININGDT", dteTRAININGDT.EditValue))
        params.Add(OleGeneric.GetParameter("TRAININGCODE", lueTRAININGCODE.EditValue))
        params.Add(OleGeneric.GetParameter("INSTR_EMPNUM", instructor))
        params.Add(OleGeneric.GetParameter("LOCATION", txtLOCATION.Text))
        If includeHours Then
            params.Add(OleGeneric.GetParameter("HRS", nudHRS.Value))
        End If
        Return params
    End Function

    Private Sub SaveGroup()
        Dim empCon As New EmpManager
        Dim instructor As String = empCon.GetInternalEmployeeID(lueInstructor.EditValue.ToString)
        Dim params As ArrayList

        ' Applied hours are kept as they were applied.
        params = GetGroupParameters(instructor, Not groupHoursApplied)
        If newRecord Then
            empCon.CreateTrainingGroup(params)
            ' The new class's autonumber is the highest one; the members' rows need it.
            groupID = OleGeneric.GetLastPrimaryKey("TRAININGGROUP", "GROUPID").ToString
            lblGroupID.Text = "Class #" & groupID
            newRecord = False
        Else
            params.Add(OleGeneric.GetParameter("GROUPID", groupID))
            empCon.UpdateTrainingGroup(params)
            ' The members' rows follow the class; the WHERE clause is built from the last
            ' parameter, the group.
            params = GetGroupParameters(instructor, Not groupHoursApplied)
            params.Add(OleGeneric.GetParameter("GROUPID", groupID))
            empCon.UpdateTraining(params)
        End If

        Dim currentMembers As New ArrayList
        For Each item As ListViewItem In Me.employeeControl.SelectedEmployees
            currentMembers.Add(item.SubItems(3).Text)
        Next

        ' Removed members: a row whose hours were applied stays as the employee's own training,
        ' outside the class; any other row is deleted.
        For Each empNum As String In savedMembers
            If Not currentMembers.Contains(empNum) Then
                If empCon.HasHoursApplied(empNum, groupID) Then
                    empCon.ClearTrainingGroupID(empNum, groupID)
                Else
                    DeleteMemberTraining(empNum)
                End If
            End If
        Next

        ' Added members get the class's training row. Once the class hours are applied, a new
        ' member must have them applied too, or leaves the class (frmTrainingApply warns).
        Dim leftMembers As New ArrayList
        Dim anyApplied As Boolean = False
        For Each empNum As String In currentMembers
            If Not savedMembers.Contains(empNum) Then
                params = GetGroupParameters(instructor, True)
                params.Add(OleGeneric.GetParameter("EMPNUM", empNum))
                params.Add(OleGeneric.GetParameter("GROUPID", groupID))
                empCon.CreateTraining(params)

                If groupHoursApplied Then
                    Dim apply As New frmTrainingApply(CInt(empNum), True)
                    Dim result As DialogResult = apply.ShowDialog()
                    Dim transactionID As Integer = apply.TransactionID
                    apply.Dispose()
                    If result = DialogResult.OK Then
                        empCon.UpdateReminderHours(transactionID, CInt(nudHRS.Value))
                        empCon.SetTrainingAppliedDate(empNum, groupID, Date.Now.ToShortDateString)
                        anyApplied = True
                    Else
                        empCon.ClearTrainingGroupID(empNum, groupID)
                        leftMembers.Add(empNum)
                    End If
                End If
            End If
        Next
        empCon.Close()

        If anyApplied Then
            Utilities.ProcessOpenReminders(dteTRAININGDT.DateTime)
        End If

        ' What was just saved is the base for the next save and for Reset; members who left the
        ' class on a cancelled apply go back to the available list.
        savedMembers = New ArrayList
        Dim selectedItems(Me.employeeControl.SelectedEmployees.Count - 1) As ListViewItem
        Me.employeeControl.SelectedEmployees.CopyTo(selectedItems, 0)
        For Each item As ListViewItem In selectedItems
            If leftMembers.Contains(item.SubItems(3).Text) Then
                Me.employeeControl.SelectedEmployees.Remove(item)
                Me.employeeControl.AvailableEmployees.Add(item)
            Else
                savedMembers.Add(item.SubItems(3).Text)
            End If
        Next
        Me.employeeControl.SaveStatus()
        saved = True
    End Sub

    Private Sub DeleteMemberTraining(ByVal empNum As String)
        Dim cmd As New OleDbCommand("DELETE FROM EMPTRAIN_TRANS WHERE EMPNUM = ? AND GROUPID = ?")
        Dim args As New ArrayList
        args.Add(OleGeneric.GetParameter("EMPNUM", empNum))
        args.Add(OleGeneric.GetParameter("GROUPID", groupID))
        OleGeneric.AttachParameters(args, cmd)
        OleGeneric.ExecuteNonQueryWithCommand(cmd)
    End Sub

    Private Function ValidateInput() As Boolean
        Dim sb As New System.Text.StringBuilder

        If BaseUtilities.IsStringEmpty(dteTRAININGDT.EditValue) Then
            ' Only the first failing field takes focus; messages keep check order.
            If sb.Length = 0 Then dteTRAININGDT.Focus()
            sb.Append("Training Date Cannot Be Blank." & vbCrLf)
        End If

        If BaseUtilities.IsStringEmpty(lueTRAININGCODE.EditValue) Then
            If sb.Length = 0 Then lueTRAININGCODE.Focus()
            sb.Append("Training Code Cannot Be Blank." & vbCrLf)
        End If

        ' The training searches join the instructor, so a class without one would not be found
        ' there.
        If BaseUtilities.IsStringEmpty(lueInstructor.EditValue) Then
            If sb.Length = 0 Then lueInstructor.Focus()
            sb.Append("Instructor Cannot Be Blank." & vbCrLf)
        End If

        If sb.Length > 0 Then
            MessageBox.Show(sb.ToString, "Please Correct the Following...", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Return False
        End If
        Return True
    End Function
#End Region

End Class
