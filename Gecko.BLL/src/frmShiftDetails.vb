' Dialog for creating a shift or editing an existing one, with the constructor used deciding the
' mode. In edit mode the Load handler fills the controls from the stored row and records whether
' the shift was active. The OK handler validates the input, collects named parameters from the
' controls and passes them to EmpManager to create or update. ValidateInput sets DialogResult, so
' the dialog closes only when every check passes.
Option Strict On
Option Explicit On 

Imports System.Data.SqlClient
Imports System.Text

Imports Gecko.DAL

Public Class frmShiftDetails

	Public Sub New()
		MyBase.New()

        'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call
		createNew = True
	End Sub

	''' <summary>
	''' In edit mode the code box is disabled, so the key identifying the row being edited cannot be
	''' changed here.
	''' </summary>
	Public Sub New(ByVal shiftID As String)
		MyBase.New()

		'This call is required by the Windows Form Designer.
        InitializeComponent()

		'Add any initialization after the InitializeComponent() call
		createNew = False
		Me.shiftID = shiftID
		txtCode.Enabled = False
	End Sub

	Private createNew As Boolean
	Private shiftID As String
	''' <summary>
	''' Holds the active state as loaded, and is compared on OK to detect an active-to-inactive
	''' change; it stays False for new shifts.
	''' </summary>
	Private previouslyActive As Boolean

    ''' <summary>
    ''' One handler serves both clock buttons, and the sender's Name picks which text box the time
    ''' picker fills.
    ''' </summary>
    Private Sub ClockPicker_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBeginClock.Click, cmdEndClock.Click
        Dim cmd As Button = CType(sender, Button)
        Select Case cmd.Name
            Case "cmdBeginClock"
				BaseUtilities.ShowTimePicker(txtBeginTime)
            Case "cmdEndClock"
				BaseUtilities.ShowTimePicker(txtEndTime)
        End Select
    End Sub

    Private Sub frmShiftDetails_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not createNew Then
            LoadShiftData()
        End If
    End Sub

    Private Sub LoadShiftData()
        Dim emp As EmpManager = New EmpManager()
        ' Only the first row is used, and if none comes back the controls stay blank. The Finally
        ' closes the reader and manager even when reading a field throws.
        Dim rdr As IDataReader = emp.GetShiftDetails(shiftID)
        Try
            If rdr.Read() Then
                txtCode.Text = BaseUtilities.FixNullString(rdr.Item("SHIFT"))
                txtDescription.Text = BaseUtilities.FixNullString(rdr.Item("DESCRIPTION"))
                ' Times pass through FixNullDate and are shown as the short time part only, so any
                ' date part is dropped.
                txtBeginTime.Text = BaseUtilities.FixNullDate(rdr.Item("BEGIN_TIME")).ToShortTimeString()
                txtEndTime.Text = BaseUtilities.FixNullDate(rdr.Item("END_TIME")).ToShortTimeString()

                chkActive.Checked = BaseUtilities.FixNullBoolean(rdr.Item("ACTIVE"))
                previouslyActive = chkActive.Checked
            End If
        Finally
            rdr.Close()
            emp.Close()
        End Try
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        If (ValidateInput()) Then
            Dim params As ArrayList = New ArrayList()
            params.Add(OleGeneric.GetParameter("SHIFT", txtCode.Text))
            params.Add(OleGeneric.GetParameter("DESCRIPTION", txtDescription.Text))
            params.Add(OleGeneric.GetParameter("ACTIVE", chkActive.Checked))
            params.Add(OleGeneric.GetParameter("BEGIN_TIME", txtBeginTime.Text))
            params.Add(OleGeneric.GetParameter("END_TIME", txtEndTime.Text))

            ' An active shift clears INACTDATE, and a shift that was active when loaded and is now
            ' unchecked gets today's date. A shift that was already inactive gets no INACTDATE
            ' parameter at all.
            If (chkActive.Checked) Then
                ' Clear any inactivation date
                params.Add(OleGeneric.GetParameter("INACTDATE", DBNull.Value))
            ElseIf (previouslyActive <> chkActive.Checked) Then
                'Shift is going to be made inactive - set the inactive date
                params.Add(OleGeneric.GetParameter("INACTDATE", DateTime.Now.ToShortDateString()))
            End If

            ' The manager is closed in the Finally whether the create or update call succeeds or
            ' throws.
            Dim emp As EmpManager = New EmpManager()
            Try
                If (createNew) Then
                    emp.CreateShift(params)
                Else
                    params.Add(OleGeneric.GetParameter("SHIFT", shiftID))
                    emp.UpdateShift(params)
                End If
            Finally
                emp.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Every failure is gathered into one message instead of stopping at the first one. Later
    ''' checks move focus only while the message is still empty, so focus lands on the first failing
    ''' box.
    ''' </summary>
    Private Function ValidateInput() As Boolean
        Dim validationFailures As StringBuilder = New StringBuilder()
        Dim errCount As Int32 = 0
        If (txtCode.Text.Length <= 0) Then
            errCount += 1
            validationFailures.Append("Shift Cannot Be Blank." & ControlChars.NewLine)
            txtCode.Focus()
            txtCode.SelectAll()
        ElseIf (shiftID <> txtCode.Text AndAlso Not OleGeneric.VerifyUniqueKey("SHIFT", "SHIFT", txtCode.Text, OleGeneric.DatabaseType.Emp_Main)) Then
            If (validationFailures.Length <= 0) Then
                txtCode.Focus()
                txtCode.SelectAll()
            End If
            errCount += 1
            validationFailures.Append("Shift Already Exists." & ControlChars.NewLine)
        End If

        ' Blank times are accepted. Only non-empty text is lowercased and matched against
        ' BaseUtilities.TimeRegEx.
        If (txtBeginTime.Text.Length > 0) Then
            If Not System.Text.RegularExpressions.Regex.IsMatch(txtBeginTime.Text.ToLower(), BaseUtilities.TimeRegEx) Then
                If (validationFailures.Length <= 0) Then
                    txtBeginTime.Focus()
                    txtBeginTime.SelectAll()
                End If
                errCount += 1
                validationFailures.Append("Begin Time In Incorrect Format." & ControlChars.NewLine)
            End If
        End If

        If (txtEndTime.Text.Length > 0) Then
            If Not System.Text.RegularExpressions.Regex.IsMatch(txtEndTime.Text.ToLower(), BaseUtilities.TimeRegEx) Then
                If (validationFailures.Length <= 0) Then
                    txtEndTime.Focus()
                    txtEndTime.SelectAll()
                End If
                errCount += 1
                validationFailures.Append("End Time In Incorrect Format." & ControlChars.NewLine)
            End If
        End If

        ' For example, a blank code plus a malformed end time gives errCount 2, puts focus on the
        ' code box, and shows both lines in one message box.
        If errCount > 0 Then
            MessageBox.Show(validationFailures.ToString(), "Please Correct the Following...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' cmdOK sets no DialogResult of its own (under Mono a modal form closes once it is
            ' set, even when reset to None), so None keeps the dialog open for a correction.
            DialogResult = DialogResult.None
            Return False
        Else
            DialogResult = DialogResult.OK
            Return True
        End If

    End Function

End Class
