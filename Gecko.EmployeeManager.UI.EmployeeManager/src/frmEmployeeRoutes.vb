Imports Gecko.BLL
Imports Gecko.DAL

''' <summary>
''' Lists an employee's bus runs (EMPROUTE) and opens the run details, copy and group change
''' dialogs.
''' </summary>
Public Class frmEmployeeRoutes

    ''' <summary>
    ''' The employee whose bus runs are listed; set once in the constructor and passed to every data
    ''' call and child dialog below.
    ''' </summary>
    Private employeeID As Integer

    Public Sub New(ByVal employeeID As Integer)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        Me.employeeID = employeeID
    End Sub

    Private Sub frmEmployeeRoutes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadRouteList()
    End Sub

    ''' <summary>
    ''' Column 5 holds the ROUTENUM key.
    ''' </summary>
    Private Sub LoadRouteList()
        ' Clearing first means each call rebuilds the list from the database rather than
        ' appending, so every handler can call this again after a change.
        lstRoutes.Items.Clear()
        Dim empCon As New EmpManager
        Dim reader As IDataReader = empCon.GetEmployeeRoutes(employeeID)
        While reader.Read
            Dim item As New ListViewItem(BaseUtilities.FixNullString(reader("ROUTEDAY")))
            item.SubItems.Add(BaseUtilities.FixNullTimeString(reader("STARTTIME")))
            item.SubItems.Add(BaseUtilities.FixNullTimeString(reader("ENDTIME")))
            item.SubItems.Add(BaseUtilities.FixNullString(reader("ROUTEDESC")))
            item.SubItems.Add(BaseUtilities.FixNullString(reader("TRACT")))
            ' The row is built as ROUTEDAY (index 0), STARTTIME (1), ENDTIME (2), ROUTEDESC (3),
            ' TRACT (4) and ROUTENUM (5); the handlers below read the key and the group fields by
            ' these indexes, so reordering these adds breaks them.
            item.SubItems.Add(BaseUtilities.FixNullString(reader("ROUTENUM")))
            lstRoutes.Items.Add(item)
        End While
        ' The reader is closed before its connection, and both are released before the count is
        ' shown.
        reader.Close()
        empCon.Close()
        lblTOTAL.Text = lstRoutes.Items.Count.ToString
    End Sub

    Private Sub ShowRouteDetails(ByVal createNew As Boolean)
        Dim details As frmRouteDetails
        If createNew Then
            details = New frmRouteDetails(employeeID)
        Else
            ' Only the first selected row is opened, even if several are selected; Convert.ToInt32
            ' throws if the key text is not a whole number, for example when a null ROUTENUM
            ' became blank text.
            details = New frmRouteDetails(Convert.ToInt32(lstRoutes.SelectedItems(0).SubItems(5).Text), employeeID)
        End If
        ' The list is reloaded only when the dialog returns OK, so cancelling leaves the rows as
        ' they are.
        If details.ShowDialog() = DialogResult.OK Then
            LoadRouteList()
        End If
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ShowRouteDetails(True)
    End Sub

    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        If lstRoutes.SelectedItems.Count > 0 Then
            ' Editing needs a selected row because ShowRouteDetails(False) reads SelectedItems(0)
            ' without checking.
            ShowRouteDetails(False)
        Else
            BaseUtilities.DisplayNoSelectionMessage("Bus Run", "Edit")
        End If
    End Sub

    Private Sub lstRoutes_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstRoutes.DoubleClick
        If lstRoutes.SelectedItems.Count > 0 Then
            ShowRouteDetails(False)
        End If
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        If lstRoutes.SelectedItems.Count > 0 Then
            If BaseUtilities.DisplayConfirmDeleteMessage Then
                Dim empCon As New EmpManager
                For Each item As ListViewItem In lstRoutes.SelectedItems
                    ' Unlike edit, delete removes every selected run, one call per row over a
                    ' single connection, then reloads once.
                    empCon.DeleteRoute(Convert.ToInt32(item.SubItems(5).Text))
                Next
                empCon.Close()
                LoadRouteList()
            End If
        Else
            BaseUtilities.DisplayNoSelectionMessage("Bus Run", "Delete")
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected run on every day: all of the employee's runs with its start time and
    ''' tract.
    ''' </summary>
    Private Sub cmdDeleteGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteGroup.Click
        If lstRoutes.SelectedItems.Count > 0 Then
            Dim item As ListViewItem = lstRoutes.SelectedItems(0)
            ' Start time and tract come from the list's display text, so the group is matched on
            ' the values as FixNullTimeString and FixNullString produced them.
            Dim msg As String = "Delete this employee's bus runs starting at " & item.SubItems(1).Text & _
                " on tract " & item.SubItems(4).Text & " for every day?"
            If MessageBox.Show(msg, "Confirm Delete?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Dim empCon As New EmpManager
                empCon.DeleteRouteGroup(employeeID, item.SubItems(1).Text, "", item.SubItems(4).Text)
                empCon.Close()
                LoadRouteList()
            End If
        Else
            BaseUtilities.DisplayNoSelectionMessage("Bus Run", "Delete")
        End If
    End Sub

    Private Sub cmdCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopy.Click
        If lstRoutes.SelectedItems.Count > 0 Then
            Dim item As ListViewItem = lstRoutes.SelectedItems(0)
            ' The copy dialog gets the run key and its day text from the first selected row only.
            Dim f As New frmCopyRoute(Convert.ToInt32(item.SubItems(5).Text), item.SubItems(0).Text)
            If f.ShowDialog() = DialogResult.OK Then
                LoadRouteList()
            End If
        Else
            BaseUtilities.DisplayNoSelectionMessage("Bus Run", "Copy")
        End If
    End Sub

    Private Sub cmdGroupChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGroupChange.Click
        ' Unlike the other actions, group change needs no selection; it is given only the
        ' employee.
        Dim f As New frmGroupChange(employeeID)
        If f.ShowDialog() = DialogResult.OK Then
            LoadRouteList()
        End If
    End Sub

End Class
