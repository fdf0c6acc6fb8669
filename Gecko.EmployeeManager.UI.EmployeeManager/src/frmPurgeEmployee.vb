''' <summary>
''' Purges employee records in bulk. The load handler fills a status lookup from the data layer. The
''' purge handler builds a confirmation message from the lookup and the Both/Active/Inactive radio
''' buttons, and on Yes uses the same two choices to pick one of four retrieval overloads. It then
''' deletes each returned employee that passes a delete-validation check. A purge opens two data
''' managers, one to read and validate and one to delete, and closes both at the end.
''' </summary>
Public Class frmPurgeEmployee

    Private Sub frmPurgeEmployee_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim DBManager As New Gecko.DAL.EmpManager()
        Gecko.BLL.Utilities.LoadLookupEditor(Me.lueStatus, Gecko.BLL.BaseUtilities.ListType.EmployeeStatus, DBManager)
        ' The manager is closed as soon as the lookup is filled, so the form holds no connection
        ' between events.
        DBManager.Close()
    End Sub
    Private Sub cmdPurge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPurge.Click
        Dim strEmployeeStatus As String
        ' Convert.ToString turns a Nothing EditValue into an empty string, so an empty lookup
        ' gives length zero and means "any status" below. The lowercased value is used in both the
        ' message and the query.
        strEmployeeStatus = Convert.ToString(Me.lueStatus.EditValue).ToLower

        Dim WarningResults As DialogResult

        ' These branches only choose the message wording. Nothing is deleted unless the user
        ' answers Yes.
        If strEmployeeStatus.Length <= 0 Then
            If Me.rdbBoth.Checked = True Then
                WarningResults = MessageBox.Show("This process will purge all Employees. Would you like to continue? To continue make sure no one else is editing employee information and click Yes.", "Confirm Delete?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            Else
                WarningResults = MessageBox.Show("This process will purge all " & strEmployeeStatus & " Employees. Would you like to continue? To continue make sure no one else is editing employee information and click Yes.", "Confirm Delete?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            End If
        Else
            If Me.rdbBoth.Checked = True Then
                WarningResults = MessageBox.Show("This process will purge all " & strEmployeeStatus & " Employees. Would you like to continue? To continue make sure no one else is editing employee information and click Yes.", "Confirm Delete?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            Else
                Dim strActivityLevel As String
                If rdbActive.Checked = True Then
                    strActivityLevel = "Active"
                Else
                    strActivityLevel = "Inactive"
                End If

                WarningResults = MessageBox.Show("This process will purge all " & strActivityLevel & " " & strEmployeeStatus & " Employees. Would you like to continue? To continue make sure no one else is editing employee information and click Yes.", "Confirm Delete?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            End If
        End If

        If WarningResults = DialogResult.Yes Then
            Me.Cursor = Cursors.WaitCursor

            Dim RetrievalManager As New Gecko.DAL.EmpManager()
            Dim rdrRows As IDataReader
            ' For example, status "full time" with Active checked calls the two-argument overload
            ' with True. No status with Both calls the parameterless overload. No status with a
            ' radio choice filters by the active flag only.
            If strEmployeeStatus.Length <= 0 Then
                If Me.rdbBoth.Checked = True Then
                    rdrRows = RetrievalManager.GetEmployeesByStatus()
                Else
                    rdrRows = RetrievalManager.GetEmployeesByStatus(rdbActive.Checked)
                End If
            Else
                If Me.rdbBoth.Checked = True Then
                    rdrRows = RetrievalManager.GetEmployeesByStatus(strEmployeeStatus)
                Else
                    rdrRows = RetrievalManager.GetEmployeesByStatus(strEmployeeStatus, Me.rdbActive.Checked)
                End If
            End If

            Dim blnEmployeeFailedToDelete As Boolean = False
            ' A separate manager performs the deletes, leaving RetrievalManager to hold the open
            ' reader and run validation.
            Dim DeleteEmployeeManager As New Gecko.DAL.EmpManager()

            While rdrRows.Read()
                ' EMPNUM is passed through FixNullString for validation and converted with
                ' Convert.ToInt32 for the delete. An employee that fails validation is skipped
                ' rather than ending the loop.
                If Gecko.BLL.Utilities.ValidateEmployeeDelete(RetrievalManager, Gecko.BLL.BaseUtilities.FixNullString(rdrRows("EMPNUM"))) = True Then
                    DeleteEmployeeManager.DeleteAllEmployeeRecords(Convert.ToInt32(Gecko.BLL.BaseUtilities.FixNullString(rdrRows("EMPNUM"))))
                Else
                    ' A single failure switches the final message to the error text. The loop
                    ' still deletes every other employee that validates.
                    blnEmployeeFailedToDelete = True
                End If
            End While

            ' The delete manager closes first, then the reader, then RetrievalManager, which
            ' produced it.
            DeleteEmployeeManager.Close()
            rdrRows.Close()
            RetrievalManager.Close()

            If blnEmployeeFailedToDelete = True Then
                MessageBox.Show("Sorry, some of the employees selected were unable to be deleted because they are being referenced either by the Employee Management Check-In Routine OR as an Instructor on at least one training record in Employee Management OR by something in the T.O.M. Field Trip software.  You must remove all references to an employee before deleting.  1-Repeat a search on this group of employees from the Employee Management main search screen to determine exactly who was unable to be deleted,  2-Try to delete the employee individually and T.O.M. will tell you exactly where the Employee is referenced, 3-Delete or change the data that references the employee and retry.", "Unable to Delete Employee(s)", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Purge Complete!", "Status Update.", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            ' The cursor is restored only inside the Yes branch because that is the only place it
            ' was changed.
            Me.Cursor = Cursors.Default
        End If
    End Sub
End Class
