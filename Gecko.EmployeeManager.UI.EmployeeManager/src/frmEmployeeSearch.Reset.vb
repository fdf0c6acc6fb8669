' Resets a form's input controls recursively to empty or default states, and refills the group
' lookup editor using a temporary EmpManager.
Imports Gecko.BLL.Utilities
Imports Gecko.DAL
Imports Gecko.EmployeeManager.BLL

Partial Friend Class frmEmployeeSearch
    Inherits System.Windows.Forms.Form

    Public Sub ResetControl(ByVal control As Control)
        ' Exact type-name matching means subclasses of listed types fall to Case Else unchanged,
        ' though their children are still visited.
        Select Case control.GetType.ToString
            Case "DevExpress.XtraEditors.LookUpEdit"
                CType(control, DevExpress.XtraEditors.LookUpEdit).EditValue = Nothing
            Case "DevExpress.XtraEditors.TextBoxMaskBox"
                CType(control, DevExpress.XtraEditors.TextBoxMaskBox).Text = ""
            Case "System.Windows.Forms.TextBox"
                control.Text = Nothing
            Case "System.Windows.Forms.CheckBox"
                CType(control, System.Windows.Forms.CheckBox).Checked = False
            Case "System.Windows.Forms.RadioButton"
                CType(control, System.Windows.Forms.RadioButton).Checked = False
            Case "System.Windows.Forms.ListView"
                CType(control, System.Windows.Forms.ListView).Items.Clear()
            Case "System.Windows.Forms.ComboBox"
                ' Combos return to their first item; empty ones are skipped because index 0 would
                ' be invalid.
                If CType(control, System.Windows.Forms.ComboBox).Items.Count > 0 Then
                    CType(control, System.Windows.Forms.ComboBox).SelectedIndex = 0
                End If
            Case "System.Windows.Forms.ListBox"
                CType(control, System.Windows.Forms.ListBox).SelectedIndex = -1
            Case "System.Windows.Forms.NumericUpDown"
                ' Setting 0 throws when 0 lies outside Minimum to Maximum.
                CType(control, System.Windows.Forms.NumericUpDown).Value = 0
            Case Else
        End Select

        ' Every control's children are reset, so panels and group boxes clear their contents.
        For Each c As Control In control.Controls
            ResetControl(c)
        Next
    End Sub

    Public Sub Reload_lueGroup()
        Dim dbman As New EmpManager

        LoadLookupEditor(lueGroup, Gecko.BLL.BaseUtilities.ListType.TrainingGroup, dbman)

        ' Closed after LoadLookupEditor, which is handed the manager for the training group list.
        dbman.Close()
    End Sub

End Class
