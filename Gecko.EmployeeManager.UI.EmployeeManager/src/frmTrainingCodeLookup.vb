Imports Gecko.BLL
Imports Gecko.DAL

''' <summary>
''' Lists the training codes by category. Opened without a category it maintains them (New, Edit,
''' Delete, Print); opened with a category it only picks one of that category's active codes,
''' which the caller reads from SelectedCode after OK.
''' </summary>
Public Class frmTrainingCodeLookup

    Private lookupOnly As Boolean
    Private lookupCategory As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        lookupOnly = False
    End Sub

    ''' <summary>
    ''' Pick mode: the list holds only the active codes of this category, and Print becomes OK.
    ''' </summary>
    Public Sub New(ByVal category As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        lookupOnly = True
        lookupCategory = category
        Me.cmdNew.Visible = False
        Me.cmdEdit.Visible = False
        Me.cmdDelete.Visible = False
        Me.lueCATEGORY.Enabled = False
        Me.cmdPrint.Text = "OK"
        Me.cmdExit.Text = "Cancel"
        Me.AcceptButton = Me.cmdPrint
    End Sub

    ''' <summary>
    ''' The code of the first selected row; an empty string when nothing is selected.
    ''' </summary>
    Public ReadOnly Property SelectedCode() As String
        Get
            If Me.lstCodes.SelectedItems.Count > 0 Then
                Return Me.lstCodes.SelectedItems(0).SubItems(1).Text
            End If
            Return ""
        End Get
    End Property

    Private Sub frmTrainingCodeLookup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AddHandler lueCATEGORY.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown
        Dim empCon As New EmpManager
        Utilities.LoadLookupEditor(Me.lueCATEGORY, BaseUtilities.ListType.TrainingCategory, empCon)
        empCon.Close()
        If lookupOnly Then
            BaseUtilities.SelectItemInLookupEditor(Me.lueCATEGORY, lookupCategory)
        End If
        LoadTrainingCodeList()
    End Sub

    Private Sub LoadTrainingCodeList()
        Me.lstCodes.Items.Clear()
        Dim rowCount As Integer = 0
        Dim category As String
        ' In pick mode the category comes from the caller, so a category without active codes
        ' (missing from the lookup list) still filters the list.
        If lookupOnly Then
            category = BaseUtilities.FixNullString(lookupCategory)
        Else
            category = BaseUtilities.FixNullString(Me.lueCATEGORY.EditValue)
        End If

        Dim empCon As New EmpManager
        Dim reader As IDataReader = empCon.GetTrainingCodes(category)
        While reader.Read
            Dim active As Boolean = BaseUtilities.FixNullBoolean(reader("ACTIVE"))
            ' Inactive codes are maintained here but cannot be picked.
            If active Or Not lookupOnly Then
                Dim item As New ListViewItem(BaseUtilities.FixNullString(reader("TRAININGCODECAT")))
                item.SubItems.Add(BaseUtilities.FixNullString(reader("TRAININGCODE")))
                item.SubItems.Add(active.ToString)
                Me.lstCodes.Items.Add(item)
                rowCount += 1
            End If
        End While
        reader.Close()
        empCon.Close()

        Me.lblTOTAL.Text = rowCount.ToString()
    End Sub

    Private Sub lueCATEGORY_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lueCATEGORY.EditValueChanged
        If Not lookupOnly Then LoadTrainingCodeList()
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ShowTrainingCodeDetails(True)
    End Sub

    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        If Me.lstCodes.SelectedItems.Count > 0 Then
            ShowTrainingCodeDetails(False)
        Else
            BaseUtilities.DisplayNoSelectionMessage("Training Code", "Edit")
        End If
    End Sub

    Private Sub lstCodes_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstCodes.DoubleClick
        If Me.lstCodes.SelectedItems.Count <= 0 Then Exit Sub
        If lookupOnly Then
            ' A double-click picks the code, as OK does.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            ShowTrainingCodeDetails(False)
        End If
    End Sub

    Private Sub ShowTrainingCodeDetails(ByVal createNew As Boolean)
        Dim detailsDialog As frmTrainingCodeDetails
        If createNew Then
            detailsDialog = New frmTrainingCodeDetails()
        Else
            ' Only the first selected row is opened, even when several are selected.
            detailsDialog = New frmTrainingCodeDetails(Me.lstCodes.SelectedItems(0).SubItems(0).Text, Me.lstCodes.SelectedItems(0).SubItems(1).Text)
        End If

        Dim result As DialogResult = detailsDialog.ShowDialog()
        ' Disposed here, so it is never left to a finalizer.
        detailsDialog.Dispose()
        If result = Windows.Forms.DialogResult.OK Then
            ' A new category appears in the filter only after the lookup list is reloaded.
            Dim category As String = BaseUtilities.FixNullString(Me.lueCATEGORY.EditValue)
            Dim empCon As New EmpManager
            Utilities.LoadLookupEditor(Me.lueCATEGORY, BaseUtilities.ListType.TrainingCategory, empCon)
            empCon.Close()
            BaseUtilities.SelectItemInLookupEditor(Me.lueCATEGORY, category)
            LoadTrainingCodeList()
        End If
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        If Me.lstCodes.SelectedItems.Count <= 0 Then
            BaseUtilities.DisplayNoSelectionMessage("Training Code", "Delete")
        ElseIf BaseUtilities.DisplayConfirmDeleteMessage Then
            Dim empCon As New EmpManager
            ' The selection is copied first, because removing rows changes SelectedItems.
            Dim selectedItems(Me.lstCodes.SelectedItems.Count - 1) As ListViewItem
            Me.lstCodes.SelectedItems.CopyTo(selectedItems, 0)
            For Each selectedItem As ListViewItem In selectedItems
                ' A code still used by training records or classes is kept with a message; the
                ' other selected codes are still deleted.
                If empCon.HasRecord("EMPTRAIN_TRANS", "TRAININGCODE", selectedItem.SubItems(1).Text, False) Then
                    BaseUtilities.DisplayRelatedTableMessage("Employee Training")
                ElseIf empCon.HasRecord("TRAININGGROUP", "TRAININGCODE", selectedItem.SubItems(1).Text, False) Then
                    BaseUtilities.DisplayRelatedTableMessage("Training Classes")
                Else
                    empCon.DeleteTrainingCode(selectedItem.SubItems(0).Text, selectedItem.SubItems(1).Text)
                    Me.lstCodes.Items.Remove(selectedItem)
                    Me.lblTOTAL.Text = (CInt(Me.lblTOTAL.Text) - 1).ToString()
                End If
            Next
            empCon.Close()
        End If
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        If lookupOnly Then
            ' OK without a selection keeps the dialog open.
            If Me.lstCodes.SelectedItems.Count <= 0 Then
                BaseUtilities.DisplayNoSelectionMessage("a Training Code", "OK")
            Else
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        Else
            Utilities.SetupReportselector("Training Code Reports", "TRAINING_CODES", Nothing)
        End If
    End Sub

End Class
