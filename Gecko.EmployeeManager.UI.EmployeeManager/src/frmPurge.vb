' A dialog that either purges chosen kinds of transaction records for the selected employees or
' deletes the selected employees outright, depending on a flag given to its constructor. The
' constructor stores that flag and the search criteria. Load uses the flag to set the captions and
' fill the type lookup, then fills the employee list from the criteria. The purge button walks the
' selected employees and sends each one either to the per-kind Purge functions or through a
' validation check before a full delete, keeping a running count. Each handler creates its own
' EmpManager and closes it when done.
#Region " Option Statements "
Option Explicit On 
Option Strict On
#End Region

#Region " Imports"
Imports Gecko.DAL
Imports Gecko.BLL
#End Region

Public Class frmPurge

    ''' <summary>
    ''' Set once at construction, it decides both how Load sets up the form and which branch
    ''' cmdPurge_Click takes for every employee.
    ''' </summary>
    Private purgeTransactions As Boolean
    Private searchCriteria As SearchCriteria

    ''' <summary>
    ''' The criteria are stored in the field so that Load can use them to fill the list of employees
    ''' available for selection.
    ''' </summary>
    Public Sub New(ByVal purgeTransactions As Boolean, ByRef employeeCriteria As Gecko.DAL.SearchCriteria)
        MyBase.New()
        InitializeComponent()
        Me.purgeTransactions = purgeTransactions
        Me.searchCriteria = employeeCriteria
    End Sub

    Private Sub Purge_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim empCon As EmpManager = New EmpManager
        If Me.purgeTransactions = True Then
            lblType.Text = "Transaction Type:"
            Me.Text = "Purge Employee Transactions"
            ' The purge loop compares this lookup's EditValue with "ALL", "Notes", "Reminders",
            ' "Training", "Absences" and "Accidents". Any other value purges nothing for that
            ' employee but still advances the progress bar.
            Utilities.LoadLookupEditor(Me.lueType, Gecko.BLL.BaseUtilities.ListType.ReportFamilyFilter, empCon)
        Else
            ' In employee mode Panel1 is hidden and the lookup is filled with employee statuses,
            ' but the purge loop reads the lookup only in transaction mode.
            Panel1.Visible = False
            Me.Text = "Purge Employees"
            Utilities.LoadLookupEditor(Me.lueType, Gecko.BLL.BaseUtilities.ListType.EmployeeStatus, empCon)
        End If
        ' The manager is closed once the lookup is filled and before the employee list is
        ' populated.
        empCon.Close()
        AddHandler Me.lueType.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown

        EmployeeAssignControl.PopulateAvailableEmployeesList(searchCriteria)
    End Sub


    Private Sub cmdPurge_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPurge.Click
        Dim empCon As EmpManager = New EmpManager
        Dim listItem As ListViewItem
        Dim recordCount As Integer = 0
        Dim purgeType As String
        Dim employeeID As Integer

        ProgressBar.Value = 0
        ' Maximum equals the number of selected employees, so one PerformStep per employee, with a
        ' Step of 1, fills the bar; for example, 4 selected gives Maximum 4 and four steps.
        ProgressBar.Maximum = Me.EmployeeAssignControl.SelectedEmployees.Count
        ProgressBar.Visible = True

        For Each listItem In Me.EmployeeAssignControl.SelectedEmployees
            If purgeTransactions Then
                ' The lookup is read inside the loop, but nothing changes it during the click, so
                ' every employee is purged by the same type.
                purgeType = CStr(lueType.EditValue)
                ' Column 3 of the list item holds the employee ID, and CInt throws if that text is
                ' not numeric.
                employeeID = CInt(listItem.SubItems(3).Text)

                Select Case purgeType
                    Case "ALL"
                        ' "ALL" runs all five purges in order and adds their counts; for example,
                        ' 2 notes and 3 absences add 5 to recordCount.
                        recordCount += PurgeNotes(empCon, employeeID) + PurgeReminders(empCon, employeeID) + PurgeTraining(empCon, employeeID) + PurgeAbsences(empCon, employeeID) + PurgeAccidents(empCon, employeeID)
                    Case "Notes"
                        recordCount += PurgeNotes(empCon, employeeID)
                    Case "Reminders"
                        recordCount += PurgeReminders(empCon, employeeID)
                    Case "Training"
                        recordCount += PurgeTraining(empCon, employeeID)
                    Case "Absences"
                        recordCount += PurgeAbsences(empCon, employeeID)
                    Case "Accidents"
                        recordCount += PurgeAccidents(empCon, employeeID)
                End Select

            Else
                ' An employee that fails validation is skipped after an error message and adds
                ' nothing to the count. The ID is passed here as text but converted with CInt for
                ' the delete.
                If ValidateEmployeeDelete(empCon, listItem.SubItems(3).Text) Then
                    empCon.DeleteAllEmployeeRecords(CInt(listItem.SubItems(3).Text))
                    recordCount += 1
                End If

            End If

            ProgressBar.PerformStep()
        Next

        ' Deleting counts only employees that passed validation and were deleted; purging counts
        ' the records deleted.
        MessageBox.Show(recordCount & " Records Purged Successfully.")
        empCon.Close()
    End Sub

    ''' <summary>
    ''' Each Purge function deletes one kind of record of one employee through the manager's own
    ''' delete for that kind, and returns how many it deleted.
    ''' </summary>
    Private Function PurgeNotes(ByVal empCon As EmpManager, ByVal employeeID As Integer) As Integer
        ' The rows are only marked deleted here and are written back in one UpdateNotes call,
        ' whose return value is taken as the number purged.
        Dim notes As DataSet = empCon.GetNotes(employeeID)
        For Each row As DataRow In notes.Tables(0).Rows
            row.Delete()
        Next
        Return empCon.UpdateNotes(notes, employeeID)
    End Function

    Private Function PurgeReminders(ByVal empCon As EmpManager, ByVal employeeID As Integer) As Integer
        ' Reminders are found by a transaction search with fresh, empty SearchCriteria and type
        ' All, and each row's ID column is handed to DeleteTransaction.
        Return DeleteEach(empCon.SearchTransactions(employeeID, New SearchCriteria, EmpManager.TransSearchType.All, Nothing), "ID", AddressOf empCon.DeleteTransaction)
    End Function

    Private Function PurgeTraining(ByVal empCon As EmpManager, ByVal employeeID As Integer) As Integer
        Return DeleteEach(empCon.GetTraining(employeeID), "EMPTRAIN_TRANSID", AddressOf empCon.DeleteTraining)
    End Function

    ''' <summary>
    ''' Each absence is deleted with its hours taken off the employee's consumed hours.
    ''' </summary>
    Private Function PurgeAbsences(ByVal empCon As EmpManager, ByVal employeeID As Integer) As Integer
        Dim count As Integer = 0
        Dim absenceID As Integer
        Dim reader As IDataReader = empCon.SearchAbsenceTransactions(employeeID, "ALL")
        While reader.Read
            absenceID = CInt(reader("EMPABSENCE_TRANSID"))
            ' A null absence code or null hours are replaced through FixNullString and
            ' FixNullDecimal, and the hours are narrowed to Single for the delete call.
            empCon.DeleteAbsenceTransaction(employeeID, absenceID, BaseUtilities.FixNullString(reader("ABSENCECD")), CSng(BaseUtilities.FixNullDecimal(reader("HRS"))))
            count += 1
        End While
        reader.Close()
        Return count
    End Function

    Private Function PurgeAccidents(ByVal empCon As EmpManager, ByVal employeeID As Integer) As Integer
        Return DeleteEach(empCon.GetAccidents(employeeID), "INT_ACCIDENTNUM", AddressOf empCon.DeleteAccident)
    End Function

    ''' <summary>
    ''' Deletes the record of each row a list gives, by its key column, and returns how many.
    ''' </summary>
    Private Function DeleteEach(ByVal reader As IDataReader, ByVal keyColumn As String, ByVal delete As Action(Of Integer)) As Integer
        Dim count As Integer = 0
        While reader.Read
            ' The key column's value must convert to Integer. The count rises only after the
            ' delete call returns.
            delete(CInt(reader(keyColumn)))
            count += 1
        End While
        reader.Close()
        Return count
    End Function

    ''' <summary>
    ''' Checks nine tables for references to the employee and adds one message line per table hit,
    ''' so a single hit is enough to block the delete.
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
            ' The form's DialogResult ends up reflecting the last employee checked. OK closes a
            ' modally shown form once the click handler returns, while None keeps it open.
            Me.DialogResult = Windows.Forms.DialogResult.None
            Return False
        Else
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Return True
        End If
    End Function

End Class
