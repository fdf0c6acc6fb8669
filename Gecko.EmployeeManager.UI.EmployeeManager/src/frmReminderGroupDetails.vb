' Creates reminders for a group of employees picked in an employee list. The form keeps the search
' criteria it is given and uses them on Load to fill the list of available employees. On Load it
' also starts listening for changes to the reminder type, so it can fill in the default required
' hours. Clicking Schedule first validates the input. It then makes one EmpManager call for each
' selected employee, and which call is made depends on the due-date option that is checked.
Option Explicit On 

Imports Gecko.Options
Imports Gecko.DAL
Imports Gecko.BLL

Public Class frmReminderGroupDetails
    Inherits System.Windows.Forms.Form

    Private searchCriteria As SearchCriteria
    ''' <summary>
    ''' True only while Load runs, so LoadRequiredHours ignores any type change that happens while
    ''' the form is still being set up.
    ''' </summary>
    Private loading As Boolean


#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The criteria are only stored here and are not used until Load runs.
    ''' </summary>
    Public Sub New(ByVal employeeCriteria As SearchCriteria)
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
        Me.searchCriteria = employeeCriteria
    End Sub

#End Region

    Private Sub frmReminderGroupDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.loading = True
        Me.employeeControl.PopulateAvailableEmployeesList(Me.searchCriteria)
        ' Only a change to the type triggers the hours lookup, so changing just the category does
        ' not refresh the hours.
        AddHandler Me.reminderControl.TypeControl.EditValueChanged, AddressOf LoadRequiredHours
        Me.loading = False
    End Sub

    Private Sub LoadRequiredHours(ByVal sender As Object, ByVal e As EventArgs)
        If Me.loading = False Then

            ' Both type and category must have a value; otherwise whatever the user typed in the
            ' hours box is left alone.
            If BaseUtilities.IsStringEmpty(Me.reminderControl.TypeControl.EditValue) = False And BaseUtilities.IsStringEmpty(Me.reminderControl.CategoryControl.EditValue) = False Then
                Me.txtRQDHR.Text = Me.reminderControl.RequiredHours
            End If
        End If
    End Sub

#Region "methods/functions"

    Private Sub cmdSchedule_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSchedule.Click
        If ValidateInput() Then
            Me.progressBar.Value = 0
            ' The bar gets one step per selected employee, since PerformStep is called once each
            ' time through the loop.
            Me.progressBar.Maximum = Me.employeeControl.SelectedEmployees.Count
            Me.progressBar.Visible = True

            Dim reminderType As String = BaseUtilities.FixNullString(Me.reminderControl.TypeControl.EditValue)
            Dim reminderCategory As String = BaseUtilities.FixNullString(Me.reminderControl.CategoryControl.EditValue)
            Dim mgr As New EmpManager
            ' Schedule and the list are disabled so the selection cannot change, or a second run
            ' start, while DoEvents lets other events be handled.
            Me.cmdSchedule.Enabled = False
            Me.employeeControl.Enabled = False
            Try
                For Each item As ListViewItem In Me.employeeControl.SelectedEmployees
                    If Me.rbDAY.Checked Then
                        ' Every call passes the text of sub-item 3 of the list row, together with
                        ' the shared type, category, comment and hours.
                        mgr.CreateGroupReminderByDay(reminderType, reminderCategory, Me.dteDUEDT.EditValue.ToString, Me.txtComment.Text, Me.txtRQDHR.Text, item.SubItems(3).Text)
                    ElseIf Me.rbBIRTHDAY.Checked Then
                        mgr.CreateGroupReminderAnniversary(reminderType, reminderCategory, "BIRTHDAY", Me.txtComment.Text, Me.txtRQDHR.Text, item.SubItems(3).Text)
                    ElseIf Me.rbCERTDATE.Checked Then
                        mgr.CreateGroupReminderCertDate(reminderType, reminderCategory, Me.txtComment.Text, Me.txtRQDHR.Text, item.SubItems(3).Text)
                    ElseIf Me.rbANNIVERSARYCERTDATE.Checked Then
                        mgr.CreateGroupReminderAnniversary(reminderType, reminderCategory, "CERTDATE", Me.txtComment.Text, Me.txtRQDHR.Text, item.SubItems(3).Text)
                    ElseIf Me.rbLICEXPDATE.Checked Then
                        mgr.CreateGroupReminderLicExp(reminderType, reminderCategory, Me.txtComment.Text, Me.txtRQDHR.Text, item.SubItems(3).Text)
                    End If

                    ' Lets the progress bar repaint and the form stay responsive during a long
                    ' loop.
                    System.Windows.Forms.Application.DoEvents()
                    Me.progressBar.PerformStep()
                Next
            Finally
                ' Runs even if a manager call throws, so the form is never left disabled.
                Me.employeeControl.Enabled = True
                Me.cmdSchedule.Enabled = True
            End Try
            mgr.Close()
            Me.progressBar.Visible = False
            ' The count shown is the number of selected rows.
            Windows.Forms.MessageBox.Show(Me.employeeControl.SelectedEmployees.Count & " Transactions Created Successfully.", "Operation Successful", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Collects every error into one message, but moves focus only to the first field that fails,
    ''' because sb is empty only before the first append. Checks run in this order: category, type,
    ''' hours, date option.
    ''' </summary>
    Private Function ValidateInput() As Boolean
        Dim sb As New Text.StringBuilder

        If BaseUtilities.IsStringEmpty(Me.reminderControl.CategoryControl.EditValue) Then
            If sb.Length <= 0 Then
                Me.reminderControl.CategoryControl.Focus()
            End If
            sb.Append("Category Cannot Be Blank." & vbCrLf)
        End If

        If BaseUtilities.IsStringEmpty(Me.reminderControl.TypeControl.EditValue) Then
            If sb.Length <= 0 Then
                Me.reminderControl.TypeControl.Focus()
            End If
            sb.Append("Type Cannot Be Blank." & vbCrLf)
        End If

        ' An empty hours box is allowed and skips both numeric checks.
        If Me.txtRQDHR.Text.Length <> 0 Then
            If IsNumeric(Me.txtRQDHR.Text) = False Then
                If sb.Length <= 0 Then
                    Me.txtRQDHR.Focus()
                    Me.txtRQDHR.SelectAll()
                End If
                sb.Append("Required Hours Must Be Numeric." & vbCrLf)
            Else
                ' This rejects more than two digits after the last dot. For example, "12.345" has
                ' its dot at index 2, and 2 < 6-3 is true, so it fails; "12.34" gives 2 < 5-3,
                ' which is false, so it passes.
                If Me.txtRQDHR.Text.LastIndexOf(".") >= 0 AndAlso Me.txtRQDHR.Text.LastIndexOf(".") < (Me.txtRQDHR.Text.Length - 3) Then
                    If sb.Length <= 0 Then
                        Me.txtRQDHR.Focus()
                        Me.txtRQDHR.SelectAll()
                    End If
                    sb.Append("Required Hours Can Only Contain 2 Decimal Places." & vbCrLf)
                End If
            End If
        End If

        If (Me.rbBIRTHDAY.Checked Or Me.rbCERTDATE.Checked Or Me.rbLICEXPDATE.Checked Or Me.rbDAY.Checked Or Me.rbANNIVERSARYCERTDATE.Checked) = False Then
            ' No field takes focus here, since no due-date option is selected.
            sb.Append("Please Select A Due Date Type." & vbCrLf)
        Else
            ' A specific date is needed only for the by-day option; the other options get no date
            ' from this form.
            If Me.rbDAY.Checked And BaseUtilities.IsStringEmpty(Me.dteDUEDT.EditValue) Then
                If sb.Length <= 0 Then
                    Me.dteDUEDT.Focus()
                End If
                sb.Append("Please Select A Specific Day." & vbCrLf)
            End If
        End If

        If sb.Length > 0 Then
            MessageBox.Show(sb.ToString, "Please Correct the Following...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Else
            Return True
        End If
    End Function

#End Region

    Private Sub reminderControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles reminderControl.Load
        ' One manager serves both lookups and is closed once they are filled.
        Dim mgr As New EmpManager
        Utilities.LoadLookupEditor(Me.reminderControl.CategoryControl, BaseUtilities.ListType.ReminderCategory, mgr)
        Utilities.LoadLookupEditor(Me.reminderControl.TypeControl, BaseUtilities.ListType.ReminderType, mgr)
        mgr.Close()
    End Sub
End Class
