Imports Gecko.DAL

Public Class EmployeeAssignControl
    Inherits System.Windows.Forms.UserControl

    Private lvwColumnSorterAvailable As ListViewColumnSorter
    Private lvwColumnSorterSelected As ListViewColumnSorter
    Private availableList As ArrayList
    Private selectedList As ArrayList
    ''' <summary>
    ''' True: reset empties the selection and reruns an all-employee search. False: reset restores
    ''' the last SaveStatus snapshot, so SaveStatus must have run first or the restore loops have no
    ''' lists to read.
    ''' </summary>
    Public getAllEmployeesOnReset As Boolean = True

#Region "UserControl Based Property"
    ''' <summary>
    ''' Changes made through the exposed collections do not refresh lblCount. Only this control's
    ''' own handlers call GetCount.
    ''' </summary>
    Public ReadOnly Property SelectedEmployees() As ListView.ListViewItemCollection
        Get
            SelectedEmployees = lstSelEmps.Items
        End Get
    End Property

    Public ReadOnly Property SelectedEmployeeList() As ListView
        Get
            SelectedEmployeeList = lstSelEmps
        End Get
    End Property

    Public ReadOnly Property AvailableEmployeeList() As ListView
        Get
            AvailableEmployeeList = lstAvailEmps
        End Get
    End Property

    Public ReadOnly Property AvailableEmployees() As ListView.ListViewItemCollection
        Get
            AvailableEmployees = lstAvailEmps.Items
        End Get
    End Property

    Public ReadOnly Property AddButton() As Button
        Get
            AddButton = cmdAddEmp
        End Get
    End Property

    Public ReadOnly Property AddAllButton() As Button
        Get
            AddAllButton = cmdAddAll
        End Get
    End Property

    Public ReadOnly Property RemoveButton() As Button
        Get
            RemoveButton = cmdRemoveEmp
        End Get
    End Property

    Public ReadOnly Property RemoveAllButton() As Button
        Get
            RemoveAllButton = cmdRemoveAll
        End Get
    End Property

    Public ReadOnly Property ResetButton() As Button
        Get
            ResetButton = cmdReset
        End Get
    End Property

#End Region

#Region "UserControl Based Method"
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' Each list has its own sorter, so each keeps its own column and direction.
        lvwColumnSorterAvailable = New ListViewColumnSorter
        lvwColumnSorterSelected = New ListViewColumnSorter
    End Sub

    Public Sub PopulateAvailableEmployeesList(ByVal searchCriteria As SearchCriteria)
        Dim item As ListViewItem
        Dim empReader As IDataReader
        Dim empMgr As EmpManager

        ' Clearing first makes each search replace the available list instead of appending to it.
        lstAvailEmps.Items.Clear()
        Dim sortList As New ArrayList
        ' Rows arrive ordered by last name. That order holds until a column header is clicked.
        sortList.Add("EMPLOYEE.LASTNAME")

        ' gets all available employees
        empMgr = New EmpManager
        empReader = empMgr.SearchEmployees(searchCriteria, sortList)

        ' each item in list populated with their information
        Do While empReader.Read() = True

            ' initialize and populate columns for each row
            item = New ListViewItem(BaseUtilities.FixNullString(empReader("EMPNUM_DISTRICT")))
            ' Shown as "LASTNAME, FIRSTNAME". The comma is added even when either part is empty.
            item.SubItems.Add(BaseUtilities.FixNullString(empReader("LASTNAME")) & ", " & BaseUtilities.FixNullString(empReader("FIRSTNAME")))
            item.SubItems.Add(BaseUtilities.FixNullString(empReader("ETYPEDESC")))
            ' This fourth subitem has no column header in either list, so EMPNUM is never shown
            ' but travels with the item when it moves between lists.
            item.SubItems.Add(BaseUtilities.FixNullString(empReader("EMPNUM")))

            ' adds employee to available pool of employees
            lstAvailEmps.Items.Add(item)
        Loop

        empReader.Close()
        empMgr.Close()

        ' appropriately save status
        If (getAllEmployeesOnReset = True) Then
            SaveStatus()
        End If
    End Sub
#End Region

#Region "UserControl Based Function"

#Region "Employee Add / Remove"
    ' reset control to beginning state
    Private Sub cmdReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReset.Click
        Dim item As ListViewItem

        ' clear all employees
        lstSelEmps.Items.Clear()
        ' Both lists are emptied before restoring, because the saved snapshot holds these same
        ' ListViewItem objects and an item cannot belong to two ListViews at once.
        lstAvailEmps.Items.Clear()

        If (getAllEmployeesOnReset = True) Then
            ' populate all employees to available
            PopulateAvailableEmployeesList(New SearchCriteria)
        Else
            'restores status
            For Each item In availableList
                lstAvailEmps.Items.Add(item)
            Next
            For Each item In selectedList
                lstSelEmps.Items.Add(item)
            Next
        End If
        GetCount()
    End Sub

    ' add all of the employees
    Private Sub cmdAddAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddAll.Click
        Dim item As ListViewItem

        ' each item, remove from available and add to selected
        For Each item In New ArrayList(lstAvailEmps.Items)
            lstAvailEmps.Items.Remove(item)
            lstSelEmps.Items.Add(item)
        Next
        GetCount()
    End Sub

    ' remove all of the employees
    Private Sub cmdRemoveAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemoveAll.Click
        Dim item As ListViewItem

        ' each item, remove from selected and add to available
        For Each item In New ArrayList(lstSelEmps.Items)
            lstSelEmps.Items.Remove(item)
            lstAvailEmps.Items.Add(item)
        Next
        GetCount()
    End Sub

    ' redefine the ColumnClick event handler for list of selected employees
    Private Sub lstSelEmps_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lstSelEmps.ColumnClick
        ' Determine whether the column is the same as the last column clicked.
        If e.Column = lvwColumnSorterSelected.SortColumn Then

            ' Reverse the current sort direction for this column.
            If lvwColumnSorterSelected.Order = SortOrder.Ascending Then
                lvwColumnSorterSelected.Order = SortOrder.Descending
            Else
                lvwColumnSorterSelected.Order = SortOrder.Ascending
            End If

        Else

            ' Set the column number that is to be sorted; default to ascending.
            lvwColumnSorterSelected.SortColumn = e.Column
            lvwColumnSorterSelected.Order = SortOrder.Ascending
        End If

        ' Perform the sort with these new sort options.
        If lstSelEmps.ListViewItemSorter Is Nothing Then lstSelEmps.ListViewItemSorter = lvwColumnSorterSelected
        lstSelEmps.Sort()
    End Sub

    ' redefine the ColumnClick event handler for list of available employees
    Private Sub lstAvailEmps_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lstAvailEmps.ColumnClick
        ' Determine whether the column is the same as the last column clicked.
        If e.Column = lvwColumnSorterAvailable.SortColumn Then

            ' Reverse the current sort direction for this column.
            If lvwColumnSorterAvailable.Order = SortOrder.Ascending Then
                lvwColumnSorterAvailable.Order = SortOrder.Descending
            Else
                lvwColumnSorterAvailable.Order = SortOrder.Ascending
            End If

        Else

            ' Set the column number that is to be sorted; default to ascending.
            lvwColumnSorterAvailable.SortColumn = e.Column
            lvwColumnSorterAvailable.Order = SortOrder.Ascending
        End If

        ' Perform the sort with these new sort options.
        If lstAvailEmps.ListViewItemSorter Is Nothing Then lstAvailEmps.ListViewItemSorter = lvwColumnSorterAvailable
        lstAvailEmps.Sort()
    End Sub

    ' add selected employee
    Private Sub cmdAddEmp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddEmp.Click
        Dim item As ListViewItem

        ' if an employee has not been selected
        If lstAvailEmps.SelectedItems.Count = 0 Then
            ' GetCount still runs after the message, leaving the count unchanged.
            BaseUtilities.DisplayNoSelectionMessage("An Employee", "To Add")
        Else

            ' each item, remove from available and add to selected
            For Each item In New ArrayList(lstAvailEmps.SelectedItems)
                lstAvailEmps.Items.Remove(item)
                lstSelEmps.Items.Add(item)
            Next
        End If
        GetCount()
    End Sub

    ' updates the count label
    Private Sub GetCount()
        ' For example, three items give "3 selected".
        lblCount.Text = lstSelEmps.Items.Count.ToString & " selected"
    End Sub

    ' remove selected employee
    Private Sub cmdRemoveEmp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemoveEmp.Click
        Dim item As ListViewItem

        ' if an employee has not been selected
        If lstSelEmps.SelectedItems.Count = 0 Then
            BaseUtilities.DisplayNoSelectionMessage("An Employee", "To Remove")
        Else

            ' each item is removed and added back to the other listview
            For Each item In New ArrayList(lstSelEmps.SelectedItems)
                lstSelEmps.Items.Remove(item)
                lstAvailEmps.Items.Add(item)
            Next
        End If
        GetCount()
    End Sub

    ' saves the status of what is available and selected
    Public Sub SaveStatus()
        ' New lists on every call replace the previous snapshot. They hold references to the live
        ' items, not copies.
        availableList = New ArrayList
        selectedList = New ArrayList

        Dim item As ListViewItem
        For Each item In lstAvailEmps.Items
            availableList.Add(item)
        Next
        For Each item In lstSelEmps.Items
            selectedList.Add(item)
        Next
    End Sub
#End Region

#End Region

End Class
