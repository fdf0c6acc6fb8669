' Displays one employee reminder so it can be created, edited, completed or reopened, and saves it
' through EmpManager as a parameter list. Three constructors pick the mode: a prefilled new
' reminder created by auto-scheduling, a blank new reminder, or an existing reminder loaded by ID.
' The Load handler shows the employee, reads any stored record, preselects category and type, and
' only then connects type changes to the required-hours refresh. The OK handler validates the
' input and handles the prompts for reopening a reminder. When a reminder is completed for the
' first time and its auto-schedule code is "C" or "E", it opens a nested instance of this form for
' the follow-up before saving its own record.
Imports Gecko.BLL
Imports Gecko.BLL.BaseUtilities
Imports Gecko.DAL
Imports Gecko.DAL.OleGeneric
Imports System.IO
Imports System.Diagnostics
Imports System.ComponentModel

Public Class frmReminderDetails
    ''' <summary>
    ''' Employee whose ID is sent as EMPNUM on save and is used for the duplicate open-reminder
    ''' check.
    ''' </summary>
    Private employeeObject As Gecko.BLL.EmployeeDetails
    ''' <summary>
    ''' Selects CreateTransaction or UpdateTransaction in cmdOK_Click and decides whether Load reads
    ''' a stored record.
    ''' </summary>
    Private newRecord As Boolean
    ''' <summary>
    ''' Set only by the reminder-ID constructor; it picks the row in LoadScheduleData and is sent as
    ''' the ID parameter on update.
    ''' </summary>
    Private recordID As Integer
    ''' <summary>
    ''' Filled by the prefilled constructor or by LoadScheduleData; Load uses category and type to
    ''' preselect the dropdowns and skips that step only when both are Nothing.
    ''' </summary>
    Private category As String
    Private type As String
    ''' <summary>
    ''' Completion state as stored, which separates completing for the first time (auto-schedule)
    ''' from reopening (warnings and clearing AUTOSCHEDNEXTTRAN).
    ''' </summary>
    Private previouslyCompleted As Boolean = False
    ''' <summary>
    ''' While True, LoadRequiredHours returns without changing the required hours.
    ''' </summary>
    Private loading As Boolean
    ''' <summary>
    ''' Kept across OK clicks on the same dialog, so the reopen prompts appear only on the first
    ''' click.
    ''' </summary>
    Private previouslyWarned As Boolean = False
    ''' <summary>
    ''' Set when a completed reminder is reopened; on update it makes AUTOSCHEDNEXTTRAN be written
    ''' as DBNull.
    ''' </summary>
    Private eraseScheduledDate As Boolean = False

#Region "Constructors"
    ''' <summary>
    ''' Builds the follow-up reminder offered after a completion: the due date and the required
    ''' hours are filled in, and the category is derived from the type.
    ''' </summary>
    Public Sub New(ByRef employeeDetails As Gecko.BLL.EmployeeDetails, type As String, dueDate As DateTime, repeatItem As Boolean, hours As String)
        MyBase.New()
        InitializeComponent()
        newRecord = True
        nudRQDHR.Text = hours
        employeeObject = employeeDetails
        Me.type = type
        ' A separate EmpManager looks up the category for the given type and is closed right after
        ' the lookup.
        Dim empManager As New EmpManager
        category = empManager.GetReminderCategory(type)
        empManager.Close()
        dteDUEDT.DateTime = dueDate
        ' Both dropdowns are locked so the follow-up keeps the category and type chosen by the
        ' completed reminder.
        reminderControl.CategoryControl.Enabled = False
        reminderControl.TypeControl.Enabled = False
        lblMessage.Text = "Click OK to schedule a Reminder with this new due date or change the due date and click OK. Exit will cancel the Reminder."
        dteDUEDT.StyleController = StyleController2
    End Sub

    ''' <summary>
    ''' Blank new reminder; category and type stay Nothing, so Load preselects nothing.
    ''' </summary>
    Public Sub New(ByRef employeeDetails As Gecko.BLL.EmployeeDetails)
        MyBase.New()
        InitializeComponent()
        newRecord = True
        employeeObject = employeeDetails
    End Sub
    ''' <summary>
    ''' Existing reminder; its fields are read in the Load handler, not here.
    ''' </summary>
    Public Sub New(ByRef employeeDetails As Gecko.BLL.EmployeeDetails, reminderID As Integer)
        MyBase.New()
        InitializeComponent()
        newRecord = False
        employeeObject = employeeDetails
        recordID = reminderID
    End Sub
#End Region

#Region "Event Handlers"
    Private Sub frmEmployeeSched_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Raised so that the dropdown selections made below do not overwrite the required hours.
        loading = True
        Utilities.LoadEmployeeInfo(lblName, employeeObject)

        ' Existing reminders keep their category locked, but the type can still be changed.
        If Not newRecord = True Then
            LoadScheduleData()
            reminderControl.CategoryControl.Enabled = False
        End If

        If Not (type Is Nothing And category Is Nothing) Then
            'Set the category and type dropdowns to match the incoming parameters.
            SelectItemInLookupEditor(reminderControl.CategoryControl, category)
            SelectItemInLookupEditor(reminderControl.TypeControl, type)
            LoadRequiredHours(Nothing, Nothing)
        End If

        'Assign an interactive event.
        AddHandler reminderControl.TypeControl.EditValueChanged, AddressOf LoadRequiredHours
        loading = False
    End Sub
    ''' <summary>
    ''' Copies reminderControl.RequiredHours into the required-hours box, but only when not loading
    ''' and when both category and type have a value.
    ''' </summary>
    Private Sub LoadRequiredHours(sender As Object, e As EventArgs)
        If Not loading Then
            If Not BaseUtilities.IsStringEmpty(reminderControl.TypeControl.EditValue) And Not BaseUtilities.IsStringEmpty(reminderControl.CategoryControl.EditValue) Then
                nudRQDHR.Text = reminderControl.RequiredHours
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads the first row returned for recordID and maps each column through the FixNull helpers,
    ''' so database nulls become empty strings, defaults or False.
    ''' </summary>
    Private Sub LoadScheduleData()
        Dim empManager As New EmpManager()
        Dim reader As IDataReader = empManager.GetTransactionDetails(recordID)
        reader.Read()

        Me.type = FixNullString(reader("TYPE"))
        Me.category = FixNullString(reader("CATEGORY"))
        dteDUEDT.EditValue = CStr(FixNullDate(reader("DUEDT")))
        ' Setting Checked raises chkCOMPLETED_CheckedChanged, which writes today's date; the next
        ' steps then overwrite it with the stored completion date, so this order matters.
        chkCOMPLETED.Checked = FixNullBoolean(reader("COMPLETED"))
        previouslyCompleted = chkCOMPLETED.Checked
        dteCOMPLETEDT.EditValue = FixNullDateString(reader("COMPLETEDT"))
        txtComment.Text = FixNullString(reader("COMMENT"))
        Dim attachment1 As String = FixNullString(reader("ATTACHMENT1"))
        Dim attachment2 As String = FixNullString(reader("ATTACHMENT2"))
        Dim attachment3 As String = FixNullString(reader("ATTACHMENT3"))

        nudRQDHR.Text = FixNullString(reader("RQDHR"))
        nudACHIEVEDHR.Text = FixNullString(reader("ACHIEVEDHR"))

        llbAttachment1.Text = attachment1.ToString()
        ' LinkData holds the path that LinkClicked opens and cmdOK_Click saves; the label text
        ' only displays it.
        llbAttachment1.Links(0).LinkData = attachment1
        llbAttachment2.Text = attachment2
        llbAttachment2.Links(0).LinkData = attachment2
        llbAttachment3.Text = attachment3
        llbAttachment3.Links(0).LinkData = attachment3

        ' The auto-scheduled date is shown only when the column is not empty; otherwise its label
        ' and box stay hidden.
        If FixNullString(reader("AUTOSCHEDNEXTTRAN")).Length > 0 Then
            'Display the date next reminder was auto scheduled.
            lblAUTOSCHEDNEXTTRAN.Visible = True
            txtAUTOSCHEDNEXTTRAN.Visible = True
            txtAUTOSCHEDNEXTTRAN.Text = CDate(reader("AUTOSCHEDNEXTTRAN")).ToShortDateString
        End If

        ' The reader is closed before its manager.
        reader.Close()
        empManager.Close()
    End Sub

    Private Sub chkCOMPLETED_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCOMPLETED.CheckedChanged
        ' Checking the box fills in today's date, while unchecking leaves the date in place, which
        ' ValidateInput then rejects until the date is cleared.
        If chkCOMPLETED.Checked Then
            dteCOMPLETEDT.EditValue = DateTime.Now.ToShortDateString
        End If
    End Sub

    Private Sub cmdOK_Click(sender As System.Object, e As System.EventArgs) Handles cmdOK.Click
        ' Nothing is saved unless validation passes; on failure the dialog stays open.
        If ValidateInput() Then
            Dim empManager As New EmpManager()
            Dim command As New ArrayList

            ' Base parameters shared by create and update; AUTOSCHEDNEXTTRAN and ID may be
            ' appended below.
            command.Add(GetParameter("CATEGORY", reminderControl.CategoryControl.EditValue))
            command.Add(GetParameter("EMPNUM", employeeObject.ID))
            command.Add(GetParameter("TYPE", reminderControl.TypeControl.EditValue))
            command.Add(GetParameter("DUEDT", dteDUEDT.EditValue))
            command.Add(GetParameter("COMPLETED", chkCOMPLETED.Checked))
            command.Add(GetParameter("COMPLETEDT", dteCOMPLETEDT.EditValue))
            command.Add(GetParameter("COMMENT", txtComment.Text))
            command.Add(GetParameter("RQDHR", nudRQDHR.Text))
            command.Add(GetParameter("ACHIEVEDHR", nudACHIEVEDHR.Text))
            command.Add(GetParameter("ATTACHMENT1", llbAttachment1.Links(0).LinkData))
            command.Add(GetParameter("ATTACHMENT2", llbAttachment2.Links(0).LinkData))
            command.Add(GetParameter("ATTACHMENT3", llbAttachment3.Links(0).LinkData))

            ' Reopen case: the reminder was completed when loaded and is now unchecked.
            If Not chkCOMPLETED.Checked And previouslyCompleted Then
                'If the item was previously completed, and was re-opened, make sure there is no duplicate reminder in
                'place.

                If empManager.HasOpenReminder(employeeObject.ID, reminderControl.CategoryControl.EditValue.ToString(), reminderControl.TypeControl.EditValue.ToString()) And Not previouslyWarned Then
                    Dim result As DialogResult = MessageBox.Show("This employee already has an open reminder for this category and type. Are you sure you want to reopen this reminder?", "Duplicate Reminder Found!", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    ' Answering No sets DialogResult to OK and returns before any save, so the
                    ' dialog closes with the stored record left as it was.
                    If result = DialogResult.No Then
                        DialogResult = Windows.Forms.DialogResult.OK
                        Return
                    End If
                End If
                ' Reaching this point means the reopen is accepted, so the stored auto-schedule
                ' date will be cleared on update.
                eraseScheduledDate = True

                'If item is re-opened, and has an achieved hour q&t over 0 then make sure the user is aware of the implications.
                If nudACHIEVEDHR.Value > 0 And Not previouslyWarned Then
                    MessageBox.Show("This reminder was reopened, please verify the achieved hours and resave.")
                    previouslyWarned = True
                    ' The dialog stays open: the user must check the hours and click OK again. On that
                    ' second click previouslyWarned skips both this prompt and the duplicate-reminder prompt.
                    Return
                End If
            End If


            'If this item is being closed because it has been marked "Complete", and it is supposed to be auto-scheduled, and it hasn't previously been marked Complete
            '(if previously marked complete, then it has already been confirmed and been auto-scheduled for after the system was restarted last)
            'This will fire a new instance of this form.
            If chkCOMPLETED.Checked And Not previouslyCompleted Then
                ' Only the codes "C" and "E" start the follow-up; any other value saves the
                ' completion without one.
                Dim autoSchedStatus As String = empManager.GetReminderAutoSchedule(reminderControl.CategoryControl.EditValue.ToString(), reminderControl.TypeControl.EditValue.ToString())

                If autoSchedStatus = "C" Or autoSchedStatus = "E" Then
                    'Set that a tran for the next reminder has been scheduled so ProcessReminders does
                    'not auto-schedule the same or duplicate next transaction.
                    command.Add(GetParameter("AUTOSCHEDNEXTTRAN", DateTime.Now.ToShortDateString))

                    ' A second manager supplies the current type's next-transaction settings:
                    ' which date to count from, the next type and its required hours.
                    Dim empManager2 As New EmpManager
                    Dim nextDetailsReader As IDataReader = empManager2.GetNextReminderDetails(reminderControl.CategoryControl.EditValue.ToString(), reminderControl.TypeControl.EditValue.ToString())
                    nextDetailsReader.Read()
                    Dim nextTran As String = FixNullString(nextDetailsReader("NEXTTRANDTBASEDON"))
                    Dim nextTranType As String = FixNullString(nextDetailsReader("NEXTTRANTYPE"))
                    Dim nextValue As String = FixNullString(nextDetailsReader("RQDHR"))


                    ' Looks up the settings of the next type to get its DUE_EVERY interval in
                    ' days.
                    Dim newAutoSchedReminderReader As IDataReader = empManager.GetNextReminderDetails(reminderControl.CategoryControl.EditValue.ToString(), nextTranType)
                    If newAutoSchedReminderReader.Read Then
                        Dim nextDueDate As Date
                        ' A NEXTTRANDTBASEDON of "COMPLETEDT" counts from the completion date, and
                        ' any other value counts from the due date; for example, DUE_EVERY 90
                        ' gives the base date plus 90 whole days.
                        If nextTran = "COMPLETEDT" Then
                            nextDueDate = dteCOMPLETEDT.DateTime.Add(New TimeSpan((FixNullInteger(newAutoSchedReminderReader("DUE_EVERY"))), 0, 0, 0))
                        Else
                            nextDueDate = dteDUEDT.DateTime.Add(New TimeSpan((FixNullInteger(newAutoSchedReminderReader("DUE_EVERY"))), 0, 0, 0))
                        End If

                        'Fire the form.
                        Dim frmNewAuto As New frmReminderDetails(employeeObject, nextTranType, nextDueDate, True, nextValue)
                        ' ShowDialog blocks, so the follow-up form runs and can save its own new
                        ' record before this reminder is saved, whatever the user does there.
                        frmNewAuto.ShowDialog()
                    End If
                    ' The follow-up reader is closed only when the code is "C" or "E"; the other
                    ' manager is closed after it.
                    newAutoSchedReminderReader.Close()

                    nextDetailsReader.Close()
                    empManager2.Close()
                End If
            End If


            ' New records are inserted; existing ones are updated by ID with any parameters
            ' appended above.
            If newRecord = True Then
                'Create the reminder.
                empManager.CreateTransaction(command)
            Else
                'Check to see if we are updating the reminder, and re-opening a previously closed reminder. If so, then
                'wipe out the scheduled autoschedRemindercompleted date and let it rebuild.
                If eraseScheduledDate Then
                    command.Add(GetParameter("AUTOSCHEDNEXTTRAN", DBNull.Value))
                End If

                'The ID was passed into this instance of the forms object, update it.
                command.Add(GetParameter("ID", recordID))
                ' ID is added last, after the optional AUTOSCHEDNEXTTRAN.
                empManager.UpdateTransaction(command)
            End If
            empManager.Close()
            ' Setting DialogResult closes the modal dialog and reports success to the form that
            ' opened it.
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub cmdBrowse_Click(sender As System.Object, e As System.EventArgs) Handles cmdBrowse1.Click, cmdBrowse2.Click, cmdBrowse3.Click
        Dim picLabel As LinkLabel = Nothing

        ' The button name selects which of the three attachment labels receives the chosen path.
        Select Case CType(sender, Button).Name
            Case "cmdBrowse1"
                picLabel = llbAttachment1
            Case "cmdBrowse2"
                picLabel = llbAttachment2
            Case "cmdBrowse3"
                picLabel = llbAttachment3
        End Select

        Dim dialog As New OpenFileDialog()
        Dim result As DialogResult = dialog.ShowDialog()

        ' Cancelling the file dialog leaves the current attachment as it is.
        If result = DialogResult.OK Then
            picLabel.Text = dialog.FileName
            picLabel.Links(0).LinkData = dialog.FileName
        End If
    End Sub

    Private Sub cmdClear_Click(sender As System.Object, e As System.EventArgs) Handles cmdClear1.Click, cmdClear2.Click, cmdClear3.Click
        Dim picLabel As LinkLabel = Nothing
        Select Case CType(sender, Button).Name
            Case "cmdClear1"
                picLabel = llbAttachment1
            Case "cmdClear2"
                picLabel = llbAttachment2
            Case "cmdClear3"
                picLabel = llbAttachment3
        End Select

        ' Both the text and LinkData are cleared, so the attachment is saved as Nothing.
        picLabel.Text = Nothing
        picLabel.Links(0).LinkData = Nothing
    End Sub
    Private Sub llbAttachment_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llbAttachment1.LinkClicked, llbAttachment2.LinkClicked, llbAttachment3.LinkClicked
        ' The stored path is opened with the shell's default program for that file type, but only
        ' if the file still exists.
        If File.Exists(CType(e.Link.LinkData, String)) Then
            Process.Start(CType(e.Link.LinkData, String))
        Else
            MessageBox.Show("File Does Not Exist.")
        End If
    End Sub

    ''' <summary>
    ''' Gathers every error in order, focuses the first invalid control (the empty-buffer test
    ''' allows only one focus), and shows all the messages together.
    ''' </summary>
    Private Function ValidateInput() As Boolean
        Dim sb = New System.Text.StringBuilder()

        If CStr(reminderControl.CategoryControl.EditValue) Is "" Or reminderControl.CategoryControl.EditValue Is Nothing Then
            If Not sb.Length > 0 Then reminderControl.CategoryControl.Focus()
            sb.Append("Category Cannot Be Blank." & Chr(13) & Chr(10))
        End If

        If CStr(reminderControl.TypeControl.EditValue) Is "" Or reminderControl.TypeControl.EditValue Is Nothing Then
            If Not sb.Length > 0 Then reminderControl.TypeControl.Focus()
            sb.Append("Type Cannot Be Blank." & Chr(13) & Chr(10))
        End If

        ' The completed flag and the completion date must agree: a checked reminder needs a date,
        ' and a date needs a checked reminder.
        If chkCOMPLETED.Checked = True And FixNullString(dteCOMPLETEDT.EditValue).Length = 0 Then
            If Not sb.Length > 0 Then Me.dteCOMPLETEDT.Focus()
            sb.Append("Complete Date Cannot Be Blank If Reminder Marked Complete." & Chr(13) & Chr(10))
        End If

        If FixNullString(dteCOMPLETEDT.EditValue).Length > 0 And chkCOMPLETED.Checked = False Then
            If Not sb.Length > 0 Then chkCOMPLETED.Focus()
            sb.Append("Reminder Must Be Marked Complete When Complete Date Is Not Blank." & Chr(13) & Chr(10))
        End If

        If (sb.Length > 0) Then
            'Build the message, while retaining the order.
            'Write the message and reset the cursor focus.

            MessageBox.Show(sb.ToString(), "Please Correct the Following...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' None keeps the modal dialog open so the user can correct the input.
            Me.DialogResult = DialogResult.None
            Return False
        Else
            Return True
        End If

    End Function

    Private Sub reminderControl_Load(sender As Object, e As EventArgs) Handles reminderControl.Load
        ' Fills both dropdowns from the same manager, which is closed afterwards.
        Dim empManager As New EmpManager()
        Utilities.LoadLookupEditor(reminderControl.CategoryControl, BaseUtilities.ListType.ReminderCategory, empManager)
        Utilities.LoadLookupEditor(reminderControl.TypeControl, BaseUtilities.ListType.ReminderType, empManager)
        empManager.Close()
    End Sub

#End Region

End Class
