Imports Gecko.BLL
Imports Gecko.BLL.BaseUtilities
Imports Gecko.DAL

''' <summary>
''' Add/edit dialog for one training record (EMPTRAIN_TRANS) of an employee. Apply Training
''' Hours saves the record and adds its hours to an open reminder picked in frmTrainingApply.
''' </summary>
Public Class frmTrainingDetails

    Private employeeObject As Gecko.BLL.EmployeeDetails
    Private newRecord As Boolean
    Private recordID As Integer
    Private hoursApplied As Boolean = False
    ' True once this dialog has written the record, so Exit still returns OK to the caller.
    Private saved As Boolean = False
    Private loading As Boolean

#Region "Constructors"
    ''' <summary>
    ''' A blank new training record for this employee.
    ''' </summary>
    Public Sub New(ByRef employeeDetails As Gecko.BLL.EmployeeDetails)
        MyBase.New()
        InitializeComponent()
        newRecord = True
        employeeObject = employeeDetails
    End Sub

    ''' <summary>
    ''' Edits the stored training record with this ID; its data loads in the Load handler.
    ''' </summary>
    Public Sub New(ByRef employeeDetails As Gecko.BLL.EmployeeDetails, ByVal trainingID As Integer)
        MyBase.New()
        InitializeComponent()
        newRecord = False
        employeeObject = employeeDetails
        recordID = trainingID
    End Sub
#End Region

#Region "Event Handlers"
    Private Sub frmTrainingDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        loading = True
        Utilities.LoadEmployeeInfo(lblName, employeeObject)

        Dim empCon As New EmpManager
        Utilities.LoadLookupEditor(lueTRAININGCODE, ListType.TrainingCode, empCon)
        Utilities.LoadLookupEditor(lueInstructor, ListType.Employees, empCon)
        Utilities.LoadLookupEditor(lueBUS, ListType.Vehicle, empCon)
        empCon.Close()

        AddHandler lueTRAININGCODE.KeyDown, AddressOf LookUpEditorKeyDown
        AddHandler lueBUS.KeyDown, AddressOf LookUpEditorKeyDown

        If newRecord Then
            dteTRAININGDT.EditValue = Date.Today
        Else
            LoadTrainingData()
        End If

        ' Hours already applied to a reminder cannot be applied, or changed, a second time.
        cmdApplyHours.Enabled = Not hoursApplied
        nudHRS.Enabled = Not hoursApplied
        loading = False
    End Sub

    Private Sub LoadTrainingData()
        Dim empCon As New EmpManager
        Dim reader As IDataReader = empCon.GetTrainingDetails(recordID)
        If reader.Read Then
            If IsStringEmpty(reader("TRAININGDT")) Then
                dteTRAININGDT.EditValue = Nothing
            Else
                dteTRAININGDT.EditValue = FixNullDate(reader("TRAININGDT"))
            End If
            SelectItemInLookupEditor(lueTRAININGCODE, FixNullString(reader("TRAININGCODE")))
            ' The instructor lookup is keyed by the district employee number, which the details
            ' query joins in for INSTR_EMPNUM.
            SelectItemInLookupEditor(lueInstructor, FixNullString(reader("EMPNUM_DISTRICT")))
            Utilities.EmployeesSelectedIndexChanged(lueInstructor, lblInstructorName)
            Dim hours As Decimal = FixNullDecimal(reader("HRS"))
            If hours > nudHRS.Maximum Then hours = nudHRS.Maximum
            If hours < nudHRS.Minimum Then hours = nudHRS.Minimum
            nudHRS.Value = hours
            txtLOCATION.Text = FixNullString(reader("LOCATION"))
            txtCOMMENT.Text = FixNullString(reader("COMMENT"))
            txtUNITS.Text = FixNullString(reader("UNITS"))
            txtINSERVICECD.Text = FixNullString(reader("INSERVICECD"))
            SelectItemInLookupEditor(lueBUS, FixNullString(reader("BUS")))
            txtTCC.Text = FixNullString(reader("TCC"))
            txtBTWCD.Text = FixNullString(reader("BTWCD"))
            txtBRAKECD.Text = FixNullString(reader("BRAKECD"))
            txtEQUIPCD.Text = FixNullString(reader("EQUIPCD"))
            chkPROFICIENT.Checked = FixNullBoolean(reader("PROFICIENT"))

            Dim groupID As String = FixNullString(reader("GROUPID"))
            If groupID.Length > 0 Then
                lblGroup.Text = "Training Class #" & groupID
            End If
            If Not IsStringEmpty(reader("HRSAPPLIEDDT")) Then
                hoursApplied = True
                lblHoursApplied.Text = "Hours Applied to a Reminder on " & FixNullDateString(reader("HRSAPPLIEDDT"))
            End If
        End If
        reader.Close()
        empCon.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        If ValidateInput() Then
            SaveTraining()
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

    ''' <summary>
    ''' Saves the record first, so a cancelled pick still leaves the training saved; the dialog
    ''' closes with OK once the hours are applied.
    ''' </summary>
    Private Sub cmdApplyHours_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdApplyHours.Click
        If Not ValidateInput() Then Exit Sub
        If nudHRS.Value <= 0 Then
            MessageBox.Show("Hours Must Be Greater Than 0 To Apply Them To A Reminder.", "Please Correct the Following...", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            nudHRS.Focus()
            Exit Sub
        End If

        SaveTraining()

        Dim apply As New frmTrainingApply(employeeObject.ID, False)
        Dim result As DialogResult = apply.ShowDialog()
        Dim transactionID As Integer = apply.TransactionID
        ' Disposed here, so it is never left to a finalizer.
        apply.Dispose()
        If result = DialogResult.OK Then
            ApplyHours(transactionID)
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' A record saved by Apply Training Hours is reported as a change even when the pick was
        ' cancelled, so the caller reloads its lists.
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
        LookUpEditorKeyDown(sender, e, lblInstructorName)
    End Sub
#End Region

#Region "Methods"
    Private Sub SaveTraining()
        Dim empCon As New EmpManager
        Dim instructor As String = ""
        If Not IsStringEmpty(lueInstructor.EditValue) Then
            instructor = empCon.GetInternalEmployeeID(lueInstructor.EditValue.ToString)
        End If

        Dim params As New ArrayList
        params.Add(OleGeneric.GetParameter("EMPNUM", employeeObject.ID))
        params.Add(OleGeneric.GetParameter("INSTR_EMPNUM", instructor))
        params.Add(OleGeneric.GetParameter("TRAININGDT", dteTRAININGDT.EditValue))
        params.Add(OleGeneric.GetParameter("HRS", nudHRS.Value))
        params.Add(OleGeneric.GetParameter("LOCATION", txtLOCATION.Text))
        params.Add(OleGeneric.GetParameter("TRAININGCODE", lueTRAININGCODE.EditValue))
        params.Add(OleGeneric.GetParameter("COMMENT", txtCOMMENT.Text))
        params.Add(OleGeneric.GetParameter("UNITS", txtUNITS.Text))
        params.Add(OleGeneric.GetParameter("INSERVICECD", txtINSERVICECD.Text))
        params.Add(OleGeneric.GetParameter("BUS", lueBUS.EditValue))
        params.Add(OleGeneric.GetParameter("TCC", txtTCC.Text))
        params.Add(OleGeneric.GetParameter("BTWCD", txtBTWCD.Text))
        params.Add(OleGeneric.GetParameter("BRAKECD", txtBRAKECD.Text))
        params.Add(OleGeneric.GetParameter("EQUIPCD", txtEQUIPCD.Text))
        params.Add(OleGeneric.GetParameter("PROFICIENT", chkPROFICIENT.Checked))

        If newRecord Then
            empCon.CreateTraining(params)
            ' The new row's autonumber is the highest one, which Apply Training Hours needs.
            recordID = OleGeneric.GetLastPrimaryKey("EMPTRAIN_TRANS", "EMPTRAIN_TRANSID")
            newRecord = False
        Else
            ' The key goes last; the update's WHERE clause is built from it.
            params.Add(OleGeneric.GetParameter("EMPTRAIN_TRANSID", recordID))
            empCon.UpdateTraining(params)
        End If
        empCon.Close()
        saved = True
    End Sub

    ''' <summary>
    ''' Adds the training hours to the chosen reminder, stamps the training as applied and lets
    ''' the reminders that are now complete be closed and rescheduled.
    ''' </summary>
    Private Sub ApplyHours(ByVal transactionID As Integer)
        Dim empCon As New EmpManager
        empCon.UpdateReminderHours(transactionID, CInt(nudHRS.Value))

        Dim params As New ArrayList
        params.Add(OleGeneric.GetParameter("HRSAPPLIEDDT", Date.Now.ToShortDateString))
        params.Add(OleGeneric.GetParameter("EMPTRAIN_TRANSID", recordID))
        empCon.UpdateTraining(params)
        empCon.Close()

        hoursApplied = True
        Utilities.ProcessOpenReminders(dteTRAININGDT.DateTime)
    End Sub

    Private Function ValidateInput() As Boolean
        Dim sb As New System.Text.StringBuilder

        If IsStringEmpty(dteTRAININGDT.EditValue) Then
            ' Only the first failing field takes focus; messages keep check order.
            If sb.Length = 0 Then dteTRAININGDT.Focus()
            sb.Append("Training Date Cannot Be Blank." & vbCrLf)
        End If

        If IsStringEmpty(lueTRAININGCODE.EditValue) Then
            If sb.Length = 0 Then lueTRAININGCODE.Focus()
            sb.Append("Training Code Cannot Be Blank." & vbCrLf)
        End If

        ' The training searches join the instructor, so a record without one would not be
        ' found there.
        If IsStringEmpty(lueInstructor.EditValue) Then
            If sb.Length = 0 Then lueInstructor.Focus()
            sb.Append("Instructor Cannot Be Blank." & vbCrLf)
        End If

        If txtUNITS.Text.Length > 0 AndAlso Not IsNumeric(txtUNITS.Text) Then
            If sb.Length = 0 Then
                txtUNITS.Focus()
                txtUNITS.SelectAll()
            End If
            sb.Append("Units Must Be Numeric." & vbCrLf)
        End If

        If sb.Length > 0 Then
            MessageBox.Show(sb.ToString, "Please Correct the Following...", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Return False
        End If
        Return True
    End Function
#End Region

End Class
