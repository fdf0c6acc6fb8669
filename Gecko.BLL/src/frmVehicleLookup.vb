Option Strict On
Option Explicit On 

Imports System.Text
Imports Gecko.DAL

Public Class frmVehicleLookup

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub frmVehicleLookup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load the Vehicle List
        LoadVehicleList()
    End Sub

    Private Sub LoadVehicleList()
        ' Clear the ListBox
        lstVehicles.Items.Clear()

        ' Create the Manager
        Dim genCon As EmpManager = New EmpManager
        Dim dr As IDataReader = genCon.GetVehicles

        ' Load the List View
        Dim total As Integer = 0
        Dim i As Integer
        While dr.Read
            ' Declare List Item
            Dim item As ListViewItem = New ListViewItem(BaseUtilities.FixNullString(dr(0)))

            ' Reader columns after the first become subitems in query order, so they must match
            ' the Type and Description headers. Column 0 is the vehicle number used as the key for
            ' edit and delete.
            For i = 1 To dr.FieldCount - 1
                item.SubItems.Add(BaseUtilities.FixNullString(dr(i)))
            Next
            lstVehicles.Items.Add(item)
            total += 1
        End While
        ' The reader is closed before the manager's connection is released.
        dr.Close()
        If Not genCon Is Nothing Then
            genCon.Close()
        End If

        ' Set Total Label
        lblTotal.Text = total.ToString
    End Sub

    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        ' Make Sure There is a Selected Item in the ListBox
        If lstVehicles.SelectedItems.Count <= 0 Then
            BaseUtilities.DisplayNoSelectionMessage("Vehicle", "Edit")
            Exit Sub
        End If

        ' Show the Current Record
        ShowVehicleDetails(False)
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        If lstVehicles.SelectedItems.Count <= 0 Then
            BaseUtilities.DisplayNoSelectionMessage("Vehicle", "Delete")
        ElseIf BaseUtilities.DisplayConfirmDeleteMessage() Then
            ' Confirm the Delete
            Dim tempItem As ListViewItem

            ' Delete the Vehicles
            Dim empCon As EmpManager = New EmpManager
            For Each tempItem In lstVehicles.SelectedItems
                If ValidateDelete(empCon, tempItem) Then
                    empCon.DeleteVehicle(tempItem.SubItems(0).Text)
                    lstVehicles.Items.Remove(tempItem)
                    ' This assumes lblTotal still holds the integer count written by
                    ' LoadVehicleList, or the conversion throws.
                    lblTotal.Text = (CType(lblTotal.Text, Integer) - 1).ToString
                End If
            Next

            ' Release the DB Connection
            empCon.Close()
        End If
        DialogResult = DialogResult.None         'make sure we dont' exit at this stage
    End Sub

    ''' <summary>
    ''' Returns True only when no employee, trip-employee or accident record references the vehicle
    ''' number. Otherwise it shows every conflict in one message and returns False.
    ''' </summary>
    Private Function ValidateDelete(ByVal empCon As EmpManager, ByVal item As ListViewItem) As Boolean
        Dim message As StringBuilder = New StringBuilder

        ' Check for Vehicles in the Employees
        If empCon.HasRecord("EMPLOYEE", "VEHICLE", item.SubItems(0).Text, False) Then
            message.Append("Vehicle Record Found in Employee.")
            message.Append(ControlChars.NewLine)
            ' Only the employee conflicts are listed one by one. Trip and accident conflicts get a
            ' single line each.
            Dim dr As IDataReader = empCon.GetConflictingRecords("EMPLOYEE", "VEHICLE", item.SubItems(0).Text, "EMPNUM", False)
            Do While dr.Read
                message.Append(ControlChars.Tab & "Employee #: " + EmpManager.GetEmployeeDistrictNumber(BaseUtilities.FixNullInteger(dr("EMPNUM"))))
                message.Append(ControlChars.NewLine)
            Loop
            dr.Close()
        End If

        ' Check for Vehicles in Trip Employees
        If empCon.HasRecord("TRIPEMPLOYEES", "VEHICLE", item.SubItems(0).Text, False) Then
            message.Append("Vehicle Record Found in Trip Employee.")
            message.Append(ControlChars.NewLine)
        End If

        ' Check for Vehicles in Accidents
        If empCon.HasRecord("ACCIDENTS", "VEHICLE", item.SubItems(0).Text, False) Then
            message.Append("Vehicle Record Found in Accidents.")
            message.Append(ControlChars.NewLine)
        End If

        ' Out Put the Error Message
        If message.Length > 0 Then
            MessageBox.Show(message.ToString, "Cannot Delete Vehicle...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            DialogResult = DialogResult.None         'make sure we dont' exit at this stage
            Return False
        End If
        Return True
    End Function

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ' Create a New Record
        ShowVehicleDetails(True)
    End Sub

    Private Sub ShowVehicleDetails(ByVal createNew As Boolean)
        ' Create the Form
        Dim form As frmVehicleDetails = Nothing
        If createNew Then
            form = New frmVehicleDetails
        Else
            ' With several rows selected, only the first one is edited.
            form = New frmVehicleDetails(lstVehicles.SelectedItems.Item(0).SubItems(0).Text)
        End If
        ' Show the Dialog
        Dim result As DialogResult = form.ShowDialog
        form.Dispose()

        ' Update the Vehicle ListView if Anything has Changed
        If result = DialogResult.OK Then
            ' The list is rebuilt only when the details dialog returns OK, which also recounts the
            ' total.
            LoadVehicleList()
        End If
    End Sub

#Region "List View Events"

    Private Sub lstVehicles_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstVehicles.DoubleClick
        If lstVehicles.SelectedItems.Count <= 0 Then
            Exit Sub
        End If
        ShowVehicleDetails(False)
    End Sub

#End Region

#Region "Print Reports"

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Utilities.SetupReportselector("Vehicle ReportsManager", "VEHICLES", Nothing)
    End Sub

#End Region

End Class
