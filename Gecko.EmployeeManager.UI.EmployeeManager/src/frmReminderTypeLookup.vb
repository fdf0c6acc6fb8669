' Lists reminder types in a list view, filtered by the category picked in the lookup editor, and
' lets the user add, edit, delete or print them. Each listing or delete opens its own EmpManager
' and closes it when done. Category and type, in the first two columns, together identify a row;
' edit and delete read them back from there. The details dialog handles saving, and the list is
' reloaded only when it returns OK.
Imports Gecko.BLL
Imports Gecko.DAL
Public Class frmReminderTypeLookup

    Private empCon As New EmpManager()

    Private Sub frmReminderLookup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim empCon As New EmpManager
        ' The category editor is filled before the first listing, so the list is filtered by
        ' whatever value it holds at that point.
        Utilities.LoadLookupEditor(Me.lueCATEGORY, BaseUtilities.ListType.ReminderCategory, empCon)
        empCon.Close()
        LoadReminderList()
    End Sub

    Private Sub LoadReminderList()
        Me.lstReminders.Items.Clear()
        Dim rowCount As Integer = 0
        Dim empCon As New EmpManager
        With empCon
            ' A null category value is passed through FixNullString before it goes to
            ' GetReminderTypes.
            Dim reader As IDataReader = .GetReminderTypes(BaseUtilities.FixNullString(Me.lueCATEGORY.EditValue), Nothing)
            While reader.Read
                Dim item As ListViewItem
                With reader
                    ' Category must stay in column 0 and type in column 1, because edit, delete
                    ' and the details dialog read the row's key from those positions.
                    item = New ListViewItem(BaseUtilities.FixNullString(.Item("CATEGORY")))
                    item.SubItems.Add(BaseUtilities.FixNullString(.Item("TYPE")))
                    item.SubItems.Add(BaseUtilities.FixNullInteger(.Item("WARNING_PD")).ToString)
                    item.SubItems.Add(BaseUtilities.FixNullInteger(.Item("RQDHR")).ToString)
                    item.SubItems.Add(BaseUtilities.FixNullBoolean(.Item("ACTIVE")).ToString)
                    item.SubItems.Add(BaseUtilities.FixNullString(.Item("AUTOSCHEDULE")))
                    item.SubItems.Add(BaseUtilities.FixNullString(.Item("NEXTTRANTYPE")))
                    item.SubItems.Add(BaseUtilities.FixNullInteger(.Item("DUE_EVERY")).ToString)
                    Me.lstReminders.Items.Add(item)
                    rowCount += 1
                End With
            End While

            ' The total counts only the rows this read returned, so it follows the current
            ' category filter.
            Me.lblTOTAL.Text = rowCount.ToString()
            reader.Close()
        End With
        'make sure everything derived from empCon is also closed

        empCon.Close()

    End Sub

    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        If Me.lstReminders.SelectedItems.Count > 0 Then
            ShowReminderTypeDetails(False)
        Else
            BaseUtilities.DisplayNoSelectionMessage("Reminder", "Edit")
            Exit Sub
        End If
    End Sub
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        If Me.lstReminders.SelectedItems.Count > 0 Then
            If BaseUtilities.DisplayConfirmDeleteMessage Then
                Dim empCon As New EmpManager
                With empCon
                    For Each selectedItem As ListViewItem In Me.lstReminders.SelectedItems
                        ' A type still used by rows in EMPTRANSACTIONS with the same type and
                        ' category is kept, and a message is shown; the other selected rows are
                        ' still handled.
                        If .HasRecord("EMPTRANSACTIONS", "TYPE", selectedItem.SubItems(1).Text, "CATEGORY", selectedItem.SubItems(0).Text) Then
                            BaseUtilities.DisplayRelatedTableMessage("Employee Reminders")
                        Else
                            .DeleteReminderType(selectedItem.SubItems(0).Text, selectedItem.SubItems(1).Text)
                            Me.lstReminders.Items.Remove(selectedItem)
                            ' The total is lowered in place rather than reloaded; for example, 5
                            ' rows with two unused types deleted leaves 3.
                            Me.lblTOTAL.Text = (CInt(Me.lblTOTAL.Text) - 1).ToString()
                        End If
                    Next
                End With
                'make sure everything derived from empCon is also closed
                empCon.Close()
            End If
        Else
            BaseUtilities.DisplayNoSelectionMessage("Reminder", "Delete")
            Exit Sub
        End If
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ShowReminderTypeDetails(True)
    End Sub

    Private Sub ShowReminderTypeDetails(ByVal createNew As Boolean)
        Dim detailsDialog As frmReminderTypeDetails
        If createNew Then
            detailsDialog = New frmReminderTypeDetails()
        Else
            ' With several rows selected, only the first one's category and type are opened.
            detailsDialog = New frmReminderTypeDetails(Me.lstReminders.SelectedItems(0).SubItems(0).Text, Me.lstReminders.SelectedItems(0).SubItems(1).Text)
        End If
        Dim result As DialogResult = detailsDialog.ShowDialog()

        ' Any other result leaves the list as it is, so a cancelled dialog costs no reload.
        If result = Windows.Forms.DialogResult.OK Then
            LoadReminderList()
        End If
    End Sub
    
    Private Sub lstReminders_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstReminders.DoubleClick
        ShowReminderTypeDetails(False)
    End Sub

    Private Sub lueCATEGORY_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lueCATEGORY.EditValueChanged
        ' Each change of category runs a new query and rebuilds the list and total.
        LoadReminderList()
    End Sub
    Private Sub cmdPrint_Click(sender As System.Object, e As System.EventArgs) Handles cmdPrint.Click
        Gecko.BLL.Utilities.SetupReportselector("Reminder Type Reports", "REMINDER_TYPES", Nothing)
    End Sub

End Class
