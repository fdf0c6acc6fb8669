' A dialog that applies one maximum-hours change for a single absence code to every employee
' selected in the assignment control. The constructor stores the search criteria, and Load uses
' them to fill the absence-code lookup and the available-employee list. Picking a code loads that
' code's maximum into nudMax and enables the hours group. The update button validates, asks for
' confirmation, then sets or adds hours for each employee, creating any missing absence record
' first, and finally recalculates available hours.
Imports System.ComponentModel
Imports System.Text
Imports Gecko.DAL
Imports Gecko.BLL

Public Class frmUpdateAbsenceHours
    ''' <summary>
    ''' Kept from the constructor until Load passes it to PopulateAvailableEmployeesList.
    ''' </summary>
    Dim searchCriteria As SearchCriteria

    Public Sub New(ByVal employeeCriteria As SearchCriteria)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        searchCriteria = employeeCriteria
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub frmUpdateAbsenceHours_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim empMan As New Gecko.DAL.EmpManager
        Utilities.LoadLookupEditor(lueABSENCECD, BaseUtilities.ListType.AbsenceCodes, empMan)
        AddHandler lueABSENCECD.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown
        Debug.WriteLine(searchCriteria.Count)
        EmployeeAssignControl.PopulateAvailableEmployeesList(searchCriteria)

    End Sub


    Private Sub lueABSENCECD_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lueABSENCECD.EditValueChanged
        Dim empMan As New EmpManager
        ' Runs before the enable check, so nudMax is overwritten on every change of code,
        ' including when the code is cleared.
        nudMax.Value = Convert.ToDecimal(empMan.GetMaxHours(Convert.ToString(lueABSENCECD.EditValue)))
        empMan.Close()

        ' A null edit value converts to an empty string, so the hours group stays disabled until a
        ' code is chosen.
        If Convert.ToString(lueABSENCECD.EditValue).Length > 0 Then
            gbHours.Enabled = True
        Else
            gbHours.Enabled = False
        End If

    End Sub

    Private Sub cmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        If ValidateInput() Then

            Dim dlgResult As DialogResult
            If rbReset.Checked Then
                ' On the reset path nudMax is an absolute value; on the other path NumericUpDown1
                ' is an amount added to the existing maximum.
                dlgResult = MessageBox.Show("Are you sure you want to set the maximum hours for absence type " & Convert.ToString(lueABSENCECD.EditValue).ToLower() & " to " & nudMax.Value & ", for all the selected employees?", "Are You Sure?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            Else
                dlgResult = MessageBox.Show("Are you sure you want to add " & NumericUpDown1.Value & " to the selected employees' maximum " & Convert.ToString(lueABSENCECD.EditValue).ToLower() & " hours?", "Are You Sure?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            End If
            If dlgResult = DialogResult.Yes Then
                'update the employee(s)' absence hours
                Dim empMan As New EmpManager
                Dim absenceCode As String = Convert.ToString(lueABSENCECD.EditValue)

                ' Set Cursor to hourglass
                Cursor = Cursors.WaitCursor

                ' The bar's maximum is one unit per selected employee, and the loop steps it once
                ' per employee.
                progressBar.Maximum = EmployeeAssignControl.SelectedEmployees.Count
                progressBar.Value = 0
                progressBar.Visible = True

                For Each lvItem As ListViewItem In EmployeeAssignControl.SelectedEmployees
                    ' The employee id comes from the fourth subitem (index 3) of each selected
                    ' list item; a non-numeric value there throws and stops the loop partway.
                    Dim id As Integer = Convert.ToInt32(lvItem.SubItems(3).Text)
                    ' The final flag is False when resetting to nudMax and True when adding
                    ' NumericUpDown1.
                    If empMan.HasAbsenceType(id, absenceCode) Then
                        If rbReset.Checked Then
                            empMan.UpdateMaxHours(id, absenceCode, Convert.ToSingle(nudMax.Value), False)
                        Else
                            empMan.UpdateMaxHours(id, absenceCode, Convert.ToSingle(NumericUpDown1.Value), True)
                        End If
                    Else
                        ' An employee without this code gets a new record. A reset creates it
                        ' directly with nudMax. An add creates it from the database, then applies
                        ' the increment through the same update used for existing records.
                        If rbReset.Checked Then
                            empMan.CreateAbsence(id, absenceCode, Convert.ToSingle(nudMax.Value))
                        Else
                            empMan.CreateAbsenceFromDBase(id, absenceCode)
                            empMan.UpdateMaxHours(id, absenceCode, Convert.ToSingle(NumericUpDown1.Value), True)
                        End If
                    End If
                    ' Lets the progress bar repaint during a long loop, but also processes any
                    ' other queued window messages.
                    Application.DoEvents()
                    progressBar.PerformStep()
                Next

                ' Now recalculate the Available Hours
                Utilities.RecalculateAbsenceHours()

                'set Cursor to regular default
                Cursor = Cursors.Default

                ' Reports the number of selected employees, not a count returned by the updates.
                MessageBox.Show(CType(EmployeeAssignControl.SelectedEmployees.Count, String) & " records Update.", "Update Successful.", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Setting DialogResult closes the form when it is shown modally.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enforces business rules
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ValidateInput() As Boolean
        Dim errors As New StringBuilder

        ' The Or evaluates both sides. CType of Nothing gives Nothing, which equals "" in VB
        ' string comparison, so a null code is already caught by the first test.
        If CType(lueABSENCECD.EditValue, String) = "" Or lueABSENCECD.EditValue Is Nothing Then
            If errors.Length <= 0 Then
                lueABSENCECD.Focus()
            End If
            errors.Append("Asbence Code Cannot Be Blank." & vbNewLine)
        End If

        If Not rbReset.Checked And Not rbAdd.Checked Then
            errors.Append("Must select a method for maximum hours." & vbNewLine)
        End If

        If EmployeeAssignControl.SelectedEmployees.Count <= 0 Then
            errors.Append("You Must Select an Employee." & vbNewLine)
        End If

        ' Every failed rule is collected first, so the user sees all problems in one message.
        If errors.Length > 0 Then
            MessageBox.Show(errors.ToString, "Please Correct the Following...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Else
            Return True
        End If

    End Function

End Class
