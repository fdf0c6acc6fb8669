Imports Gecko.DAL

''' <summary>
''' Lookup screen for shifts: lists them with a running total and opens frmShiftDetails to add or
''' edit. The list columns follow the field order returned by GetShifts.
''' </summary>
Public Class frmShiftLookup
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub


    '************************************************************************************* Load ***
    ' Description:  Load the form, call LoadShiftList to list the shifts.
    '************************************************************************************************
    Private Sub frmShiftLookup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadShiftList()
    End Sub


    '********************************************************************************* cmdEdit ***
    ' Description:  Confirms selection and calls ShowShiftDetails to edit existing shift.
    '************************************************************************************************
    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        ' Edit needs a selection because ShowShiftDetails reads the first selected row.
        If lstShifts.SelectedItems.Count <= 0 Then
            DisplayNoSelectionMessage("Shift", "Edit")
            Exit Sub
        End If

        'Show the Shift details
        ShowShiftDetails(False)

    End Sub


    '***************************************************************************** ShowShiftDetails ***
    ' Description:  Shows the selected/new Shift details on the frmShiftDetails.  
    ' Parameters:   boolean createNew - indicates whether to create a new shift (true) or edit an existing one.
    '************************************************************************************************
    Private Sub ShowShiftDetails(ByVal createNew As Boolean)
        Dim dlgShiftDetail As frmShiftDetails
        Dim returnValue As DialogResult

        If createNew = True Then
            dlgShiftDetail = New frmShiftDetails()
        Else
            ' The code of the first selected row is passed, so only one shift is edited even when
            ' several are selected.
            dlgShiftDetail = New frmShiftDetails(lstShifts.SelectedItems.Item(0).SubItems(0).Text)
        End If
        returnValue = dlgShiftDetail.ShowDialog
        dlgShiftDetail.Dispose()

        ' The list is reloaded only on OK; a cancelled dialog leaves it as it was.
        If returnValue = DialogResult.OK Then
            'Refresh the List
            LoadShiftList()

        End If
    End Sub


    '******************************************************************************* LoadShiftList ***
    ' Description:  Loads the list of shifts to the screen when needed.
    '************************************************************************************************
    Private Sub LoadShiftList()
        Dim empMgr As Gecko.DAL.EmpManager
        Dim oneOtherValue As IDataReader
        Dim itemX As ListViewItem
        Dim i, total As Integer
        Dim dtStart As DateTime

        ' Empty the list
        lstShifts.Items.Clear()

        empMgr = New Gecko.DAL.EmpManager

        ' Get a list of all the shifts
        oneOtherValue = empMgr.GetShifts()

        total = 0

        While oneOtherValue.Read
            ' The first field is the shift code; as item text it becomes SubItems(0), which edit
            ' and delete use as the key.
            itemX = New ListViewItem(FixNullString(oneOtherValue.Item(0)))

            ' Any field count works; extra fields become sub-items with no column header.
            For i = 1 To oneOtherValue.FieldCount() - 1
                ' Fields 2 and 3 are the start and end times; only the short time is shown, so the
                ' date part is dropped.
                If (i = 2) Or (i = 3) Then
                    dtStart = FixNullDate(oneOtherValue.Item(i))
                    itemX.SubItems.Add(dtStart.ToShortTimeString())
                Else
                    itemX.SubItems.Add(FixNullString(oneOtherValue.Item(i)))
                End If
            Next

            lstShifts.Items.Add(itemX)
            total = total + 1
        End While

        ' Close out the reader
        oneOtherValue.Close()

        ' Close out the connection
        empMgr.Close()

        ' The total counts rows read, so an empty result shows "0".
        lblTotal.Text = total.ToString()

    End Sub


    '********************************************************************************* cmdDelete ***
    ' Description:  Deletes the selected shift and updates the screen accordingly.
    '************************************************************************************************
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Dim empMgr As Gecko.DAL.EmpManager

        Dim item As ListViewItem
        Dim total As Integer
        If lstShifts.SelectedItems.Count <= 0 Then
            DisplayNoSelectionMessage("Shift", "Delete")

        ElseIf DisplayConfirmDeleteMessage() = True Then

            'Create a new instance of the DAL object
            empMgr = New Gecko.DAL.EmpManager

            For Each item In lstShifts.SelectedItems

                'Check if has record in table: CHECKIN_ARCHIVE
                If empMgr.HasRecord("CHECKIN_ARCHIVE", "SHIFT", item.SubItems(0).Text, False) = True Then
                    DisplayRelatedTableMessage("Checkin Archive")

                    'Check if has record in table: CHECKIN_CURRENTSHIFT
                ElseIf empMgr.HasRecord("CHECKIN_CURRENTSHIFT", "SHIFT", item.SubItems(0).Text, False) = True Then
                    DisplayRelatedTableMessage("Checkin Current Shift")

                Else
                    'Delete from the database
                    empMgr.DeleteShift(item.SubItems(0).Text)

                    'Update the List
                    lstShifts.Items.Remove(item)

                    'Update the count
                    total = CInt(lblTotal.Text) - 1
                    lblTotal.Text = total.ToString()
                End If
            Next

            'Close the connection
            empMgr.Close()
        End If
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ShowShiftDetails(True)
    End Sub

    Private Sub lstShift_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstShifts.DoubleClick
        If lstShifts.SelectedItems.Count <= 0 Then
            Exit Sub
        End If
        ShowShiftDetails(False)
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Utilities.SetupReportselector("Shift ReportsManager", "SHIFTS", Nothing)
    End Sub

End Class
