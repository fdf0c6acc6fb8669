' Lists training groups read from the data layer and lets the user add, edit and delete them, or,
' in lookup mode, pick one and confirm with OK. The list is filled on form load and again after
' every change, so it always reflects the data layer rather than local edits. New and edit both
' open the training group details dialog and reload only when it returns OK. Delete checks each
' selected group for employee training transactions before removing it. In lookup mode, callers
' read the chosen group's ID through selectedGroupID after the dialog closes.
Imports Gecko.DAL
Imports Gecko.BLL

Public Class frmTrainingGroupLookup

    ''' <summary>
    ''' Set only by the first constructor and passed to the details form when creating a group; it
    ''' stays Nothing when the lookup-only constructor is used.
    ''' </summary>
    Private employeeCriteria As SearchCriteria

    Private lookupOnly As Boolean
    ''' <summary>
    ''' In lookup mode the editing buttons are hidden and Print/Exit become OK/Cancel, so ShowDialog
    ''' returns those results to the caller.
    ''' </summary>
    Public Sub New(ByVal searchCriteria As SearchCriteria, ByVal lookupOnly As Boolean)
        InitializeComponent()
        Me.employeeCriteria = searchCriteria
        Me.lookupOnly = lookupOnly
        If lookupOnly Then
            Me.cmdNew.Visible = False
            Me.cmdEdit.Visible = False
            Me.cmdDelete.Visible = False
            Me.cmdPrint.Text = "OK"
            Me.cmdPrint.DialogResult = Windows.Forms.DialogResult.OK
            Me.cmdExit.Text = "Cancel"
            Me.cmdExit.DialogResult = Windows.Forms.DialogResult.Cancel
        End If
    End Sub
    ''' <summary>
    ''' Same setup as the other constructor but without criteria, so cmdNew later passes Nothing to
    ''' the details form.
    ''' </summary>
    Public Sub New(ByVal lookupOnly As Boolean)
        InitializeComponent()
        Me.lookupOnly = lookupOnly
        If lookupOnly Then
            Me.cmdNew.Visible = False
            Me.cmdEdit.Visible = False
            Me.cmdDelete.Visible = False
            Me.cmdPrint.Text = "OK"
            Me.cmdPrint.DialogResult = Windows.Forms.DialogResult.OK
            Me.cmdExit.Text = "Cancel"
            Me.cmdExit.DialogResult = Windows.Forms.DialogResult.Cancel
        End If
    End Sub

    ''' <summary>
    ''' Returns the first column, the GROUPID, of the first selected row, or an empty string when
    ''' nothing is selected.
    ''' </summary>
    Public ReadOnly Property selectedGroupID() As String
        Get
            If Me.lstTraining.SelectedItems.Count > 0 Then
                Return Me.lstTraining.SelectedItems(0).SubItems(0).Text
            End If
            Return ""
        End Get
    End Property

    Private Sub lstTraining_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstTraining.DoubleClick
        ' In lookup mode a double-click does nothing, so a choice is confirmed only through OK.
        If Not Me.lookupOnly Then ShowDetails()
    End Sub

    Private Sub cmdNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        Dim detail As New frmTrainingGroupDetails(employeeCriteria, True)
        ' The list is reloaded only on OK, so a cancelled dialog leaves it untouched.
        If detail.ShowDialog() = Windows.Forms.DialogResult.OK Then LoadTrainingGroupList()
    End Sub

    Private Sub frmTrainingGroupLookup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadTrainingGroupList()
    End Sub

    Private Sub LoadTrainingGroupList()
        ' Clearing first keeps reloads after add, edit or delete from duplicating rows.
        Me.lstTraining.Items.Clear()
        Dim dal As New EmpManager()
        Dim dr As IDataReader = dal.GetTrainingGroups()
        Dim i As Integer = 0
        Dim item As ListViewItem
        Dim value As Object
        While dr.Read
            ' Sub-item order must match the list columns: group ID, date, code, instructor,
            ' location and hours. Sub-item 0 holds the ID that selectedGroupID, ShowDetails and
            ' delete rely on.
            value = dr("GROUPID")
            item = New ListViewItem(BaseUtilities.FixNullString(value))
            With item.SubItems
                value = dr("TRAININGDT")
                Dim tmpString As String = CStr(BaseUtilities.FixNullDate(value))
                .Add(tmpString)
            End With
            With item.SubItems
                value = dr("TRAININGCODE")
                .Add(BaseUtilities.FixNullString(value))
            End With
            With item.SubItems
                value = dr("INSTRUCTOR")
                .Add(BaseUtilities.FixNullString(value))
            End With
            With item.SubItems
                value = dr("LOCATION")
                .Add(BaseUtilities.FixNullString(value))
            End With
            With item.SubItems
                value = dr("HRS")
                .Add(BaseUtilities.FixNullString(value))
            End With
            Me.lstTraining.Items.Add(item)
            i += 1
        End While
        ' i counts the rows read, so three groups show "3" in lblTotal.
        dr.Close()
        dal.Close()
        Me.lblTotal.Text = i.ToString
    End Sub

    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        If Me.lstTraining.SelectedItems.Count <= 0 Then
            BaseUtilities.DisplayNoSelectionMessage("Training Group", "Edit")
        Else
            ShowDetails()
        End If
    End Sub

    Private Sub ShowDetails()
        ' The Text of the first selected item is its GROUPID. cmdEdit checks that something is
        ' selected before calling this.
        Dim detail As New frmTrainingGroupDetails(Me.lstTraining.SelectedItems(0).Text)
        If detail.ShowDialog() = Windows.Forms.DialogResult.OK Then LoadTrainingGroupList()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        If Me.lstTraining.SelectedItems.Count <= 0 Then
            BaseUtilities.DisplayNoSelectionMessage("Training Class", "Delete")
        ElseIf BaseUtilities.DisplayConfirmDeleteMessage Then
            Dim dal As New EmpManager
            ' Each selected group is checked on its own. One with rows in EMPTRAIN_TRANS is
            ' skipped with a message, while the others are still deleted.
            For Each item As ListViewItem In Me.lstTraining.SelectedItems
                If dal.HasRecord("EMPTRAIN_TRANS", "GROUPID", item.SubItems(0).Text, True) Then
                    MessageBox.Show("Sorry, you must first delete the individual employee training transactions created by this group. Edit the selected group and click 'Remove All'. Then you may delete this group.", "Unable to Delete", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    dal.DeleteTrainingGroup(item.SubItems(0).Text)
                End If
            Next
            dal.Close()
            ' The list is reloaded once after the loop, so it shows every deletion together.
            LoadTrainingGroupList()
        End If
    End Sub

End Class
