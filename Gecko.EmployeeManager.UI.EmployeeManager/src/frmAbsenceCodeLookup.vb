Imports Gecko.BLL
Imports Gecko.DAL

''' <summary>
''' Lists the absence codes and opens frmAbsenceCodeDetails for add and edit.
''' </summary>
Public Class frmAbsenceCodeLookup

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub frmAbsenceCodeLookup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadAbsenceCodeList()
    End Sub

    Private Sub LoadAbsenceCodeList()
        Me.lstAbsenceCodes.Items.Clear()
        Dim rowCount As Integer = 0
        ' Inactive codes are listed too, so they can be reactivated from here.
        Dim reader As IDataReader = EmpManager.GetGenericList("ABSENCE")
        While reader.Read
            ' The code must stay the first column; edit and delete read it from SubItems(0).
            Dim item As New ListViewItem(BaseUtilities.FixNullString(reader("ABSENCECD")))
            item.SubItems.Add(BaseUtilities.FixNullString(reader("DESCRIPTION")))
            item.SubItems.Add(BaseUtilities.FixNullDecimal(reader("MAXHRS")).ToString)
            item.SubItems.Add(BaseUtilities.FixNullString(reader("ACTIVITY_CD")))
            item.SubItems.Add(BaseUtilities.FixNullBoolean(reader("ACTIVE")).ToString)
            Me.lstAbsenceCodes.Items.Add(item)
            rowCount += 1
        End While
        reader.Close()

        Me.lblTOTAL.Text = rowCount.ToString()
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ShowAbsenceCodeDetails(True)
    End Sub

    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        If Me.lstAbsenceCodes.SelectedItems.Count > 0 Then
            ShowAbsenceCodeDetails(False)
        Else
            BaseUtilities.DisplayNoSelectionMessage("Absence Code", "Edit")
        End If
    End Sub

    Private Sub lstAbsenceCodes_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstAbsenceCodes.DoubleClick
        If Me.lstAbsenceCodes.SelectedItems.Count > 0 Then
            ShowAbsenceCodeDetails(False)
        End If
    End Sub

    Private Sub ShowAbsenceCodeDetails(ByVal createNew As Boolean)
        Dim detailsDialog As frmAbsenceCodeDetails
        If createNew Then
            detailsDialog = New frmAbsenceCodeDetails()
        Else
            ' Only the first selected row is opened, even when several are selected.
            detailsDialog = New frmAbsenceCodeDetails(Me.lstAbsenceCodes.SelectedItems(0).SubItems(0).Text)
        End If

        ' The list reloads only on OK, so a cancelled dialog leaves the rows and total as they
        ' were.
        Dim result As DialogResult = detailsDialog.ShowDialog()
        ' Disposed here, so it is never left to a finalizer.
        detailsDialog.Dispose()
        If result = Windows.Forms.DialogResult.OK Then
            LoadAbsenceCodeList()
        End If
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        If Me.lstAbsenceCodes.SelectedItems.Count <= 0 Then
            BaseUtilities.DisplayNoSelectionMessage("Absence Code", "Delete")
        ElseIf BaseUtilities.DisplayConfirmDeleteMessage Then
            Dim empCon As New EmpManager
            ' The selection is copied first, because removing rows changes SelectedItems.
            Dim selectedItems(Me.lstAbsenceCodes.SelectedItems.Count - 1) As ListViewItem
            Me.lstAbsenceCodes.SelectedItems.CopyTo(selectedItems, 0)
            For Each selectedItem As ListViewItem In selectedItems
                ' A code still used by an employee's allowance or absences is kept with a message;
                ' the other selected codes are still deleted.
                If empCon.HasRecord("EMPABSENCE_TRANS", "ABSENCECD", selectedItem.SubItems(0).Text, False) Then
                    BaseUtilities.DisplayRelatedTableMessage("Employee Absences")
                ElseIf empCon.HasRecord("EMPABSENCE", "ABSENCECD", selectedItem.SubItems(0).Text, False) Then
                    BaseUtilities.DisplayRelatedTableMessage("Employee Absence Allowances")
                Else
                    empCon.DeleteAbsenceCode(selectedItem.SubItems(0).Text)
                    Me.lstAbsenceCodes.Items.Remove(selectedItem)
                    Me.lblTOTAL.Text = (CInt(Me.lblTOTAL.Text) - 1).ToString()
                End If
            Next
            empCon.Close()
        End If
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Utilities.SetupReportselector("Absence Code Reports", "ABSENCE_CODES", Nothing)
    End Sub

End Class
