#Region " Option Statements "
Option Explicit On 
Option Strict On
#End Region

#Region " Imports"
Imports Gecko.DAL
Imports Gecko.BLL
#End Region

''' <summary>
''' Dialog that either deletes the selected employees or purges a chosen transaction type, depending
''' on the flag given to the constructor.
''' </summary>
Public Class frmPurge

    Private purgeTransactions As Boolean
    Private searchCriteria As SearchCriteria

    Public Sub New(ByVal purgeTransactions As Boolean, ByRef employeeCriteria As Gecko.DAL.SearchCriteria)
        MyBase.New()
        InitializeComponent()
        Me.purgeTransactions = purgeTransactions
        Me.searchCriteria = employeeCriteria
    End Sub

    Private Sub Purge_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim empCon As EmpManager = New EmpManager
        ' The flag also picks which list fills lueType; in delete mode its panel is hidden and its
        ' value is never read.
        If Me.purgeTransactions = True Then
            lblType.Text = "Transaction Type:"
            Me.Text = "Purge Employee Transactions"
            Utilities.LoadLookupEditor(Me.lueType, Gecko.BLL.BaseUtilities.ListType.ReportFamilyFilter, empCon)
        Else
            Panel1.Visible = False
            Me.Text = "Purge Employees"
            Utilities.LoadLookupEditor(Me.lueType, Gecko.BLL.BaseUtilities.ListType.EmployeeStatus, empCon)
        End If
        empCon.Close()
        AddHandler Me.lueType.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown

        EmployeeAssignControl.PopulateAvailableEmployeesList(searchCriteria)
    End Sub


    Private Sub cmdPurge_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPurge.Click
        Dim empCon As EmpManager = New EmpManager
        Dim listItem As ListViewItem
        Dim recordCount As Integer = 0
        Dim purgeType As String

        ProgressBar.Value = 0
        ' Step is 1, so one PerformStep per selected employee fills the bar exactly; with no
        ' selection the loop never runs and 0 is reported.
        ProgressBar.Maximum = Me.EmployeeAssignControl.SelectedEmployees.Count
        ProgressBar.Visible = True

        For Each listItem In Me.EmployeeAssignControl.SelectedEmployees
            If purgeTransactions Then
                purgeType = CStr(lueType.EditValue)

                Select Case purgeType
                    Case "ALL"

                    Case "Notes"
                    Case "Reminders"

                    Case "Training"

                    Case "Absences"

                    Case "Accidents"

                End Select

            Else
                ' Column 3 holds the employee number; it goes to the checks as text and to the
                ' delete as an integer.
                If ValidateEmployeeDelete(empCon, listItem.SubItems(3).Text) Then
                    empCon.DeleteAllEmployeeRecords(CInt(listItem.SubItems(3).Text))
                    recordCount += 1
                End If

            End If

            ProgressBar.PerformStep()
        Next

        ' Counts only employees that passed validation and were deleted.
        MessageBox.Show(recordCount & " Records Purged Successfully.")
        empCon.Close()
    End Sub

    ''' <summary>
    ''' Checks every table that may still refer to the employee, so one message lists all blockers
    ''' at once. Each call overwrites DialogResult, so the last employee checked decides whether the
    ''' dialog closes with OK once the click handler returns.
    ''' </summary>
    Private Function ValidateEmployeeDelete(ByVal empCon As EmpManager, ByVal employeeID As String) As Boolean
        Dim validMsg As Text.StringBuilder = New Text.StringBuilder

        If empCon.HasRecord("EMPLOYEEQUE", "EMPNUM", employeeID, True) Then
            validMsg.Append("Employee Record Found in Que." & vbCrLf)
        End If

        If empCon.HasRecord("CANCDRIV", "EMPNUM", employeeID, True) Then
            validMsg.Append("Employee Record Found in CANCDRIV." & vbCrLf)
        End If

        If empCon.HasRecord("EMPREF", "EMPNUM", employeeID, True) Then
            validMsg.Append("Employee Record Found in EMPREF." & vbCrLf)
        End If

        If empCon.HasRecord("TRIPEMPLOYEES", "EMPNUM", employeeID, True) Then
            validMsg.Append("Employee Record Found in TRIPEMPLOYEES." & vbCrLf)
        End If

        If empCon.HasRecord("MAKEUPDRIV", "EMPNUM", employeeID, True) Then
            validMsg.Append("Employee Record Found in MAKEUPDRIV." & vbCrLf)
        End If

        If empCon.HasRecord("EMPLOYEE", "SUPERVISOR", employeeID, True) Then
            validMsg.Append("Employee Record Found as Supervisor." & vbCrLf)
        End If

        If empCon.HasRecord("EMPTRAIN_TRANS", "INSTR_EMPNUM", employeeID, True) Then
            validMsg.Append("Employee Record Found as Training Instructor." & vbCrLf)
        End If

        If empCon.HasRecord("CHECKIN_ARCHIVE", "EMPNUM", employeeID, True) Then
            validMsg.Append("Employee Record Found in Shift Archive." & vbCrLf)
        End If

        If empCon.HasRecord("CHECKIN_CURRENTSHIFT", "EMPNUM", employeeID, True) Then
            validMsg.Append("Employee Record Found in Current Shift." & vbCrLf)
        End If

        If validMsg.Length > 0 Then
            MessageBox.Show(validMsg.ToString, "Cannot Delete Employee...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.DialogResult = Windows.Forms.DialogResult.None
            Return False
        Else
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Return True
        End If
    End Function

End Class
