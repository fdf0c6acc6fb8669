Option Explicit On 
Option Strict On
''' <summary>
''' Base dialog with empty overridable data members. Subclasses load the lists, fill the grid, write
''' permission rows and set dataTable, which the RowChanged, Accept and Reject calls all depend on.
''' </summary>
Public Class frmUserProdPermDetailsBase
    Protected userID As String = Nothing
    Protected group As String = Nothing
    Protected userDesc As String = Nothing

    Protected WithEvents dataTable As System.Data.DataTable = Nothing

    Public Sub New()

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' group may be empty when the user has no group. cmdAdd_Click then adds user-level permissions
    ''' only.
    ''' </summary>
    Public Sub New(ByVal userID As String, ByVal userDesc As String, ByVal group As String)

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Me.userID = userID
        Me.userDesc = userDesc
        Me.group = group

    End Sub
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click

        Dim tsdProduct As CodedItem

        If (Me.lstAvailableProducts.SelectedIndex = -1) Then
            'No Available Permission selected and IndexChanged handler does the initial update
            'so just display message
            BaseUtilities.DisplayNoSelectionMessage("Available Product", "To Add")

        Else

            tsdProduct = CType(Me.lstAvailableProducts.SelectedItem, CodedItem)
            'Get the users group is there is one
            If (BaseUtilities.IsStringEmpty(Me.group) = True) Then
                'no user group add a user permission
                AddUserProductPermission(Me.userID, tsdProduct.Description)
            Else
                'User is in a group
                'Verify that the selected product is also permitted to the user's group
                Dim bGroupPermissionNotFound As Boolean = VerifyUniqueMultiKey("TMSCG_PP", "PRODUCT", tsdProduct.Description, "TMGSC1", Me.group)
                If (bGroupPermissionNotFound = True) Then
                    'no permission for the product on the user's group.
                    Dim response As DialogResult
                    response = MessageBox.Show("No Product Permissions are defined for this user’s group, " + Me.group + "." & vbCrLf & _
                      "To set up permissions for the group go to Security, Group from the main menu.  Click Yes to continue setting up this user’s specific permissions (ignoring the user’s group) or No to exit.", _
                      "Permissions Not Found", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    ' Yes adds a user-level permission that ignores the group.
                    If (response = DialogResult.Yes) Then
                        'they want to continue with setting up user level product permissions
                        'even though they have no permission setup on the group
                        AddUserProductPermission(Me.userID, tsdProduct.Description)
                    Else
                        'no user/product exception wanted. Reject all changes made in this 'session'
                        Me.dataTable.RejectChanges()
                        Me.DialogResult = DialogResult.Ignore
                        Me.Close()
                        Exit Sub
                    End If
                Else
                    'permission exists on the group for this product
                    AddUserProductPermissionByGroup(Me.userID, Me.group, tsdProduct.Description)
                End If
            End If
            'Move the item
            Me.lstSelectedProducts.Items.Add(Me.lstAvailableProducts.SelectedItem)
            ' The item is added to the other list before it is removed because SelectedItem is
            ' read again here and would no longer point at it once removed.
            Me.lstAvailableProducts.Items.Remove(Me.lstAvailableProducts.SelectedItem)
        End If

    End Sub
    Private Sub cmdRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemove.Click

        Dim tsdProduct As CodedItem

        If (Me.lstSelectedProducts.SelectedIndex = -1) Then
            BaseUtilities.DisplayNoSelectionMessage("User Product", "To Remove")

        Else
            tsdProduct = CType(Me.lstSelectedProducts.SelectedItem, CodedItem)
            RemoveItem(tsdProduct.Description)
            'Move the item
            Me.lstAvailableProducts.Items.Add(Me.lstSelectedProducts.SelectedItem)
            ' Same order as in cmdAdd_Click: add first, then remove, while SelectedItem still
            ' refers to the moved product.
            Me.lstSelectedProducts.Items.Remove(Me.lstSelectedProducts.SelectedItem)
        End If


    End Sub
    Private Sub frmUserProdPermDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Populate the controls
        'Load the product list
        LoadProductList()

        'Display the user and group
        Me.lblUSER_DESC.Text = Me.userID + " - " + Me.userDesc
        Me.Label5.Text = Me.group

        'populate the grid with the first product
        If (Me.lstSelectedProducts.Items.Count > 0) Then
            ' Setting the index raises SelectedIndexChanged, which fills the grid for the first
            ' product.
            Me.lstSelectedProducts.SelectedIndex = 0
        End If

    End Sub

    Private Sub dataTable_RowChanged(ByVal sender As Object, ByVal e As System.Data.DataRowChangeEventArgs) Handles dataTable.RowChanged

        ' Only edits to existing rows reach DataRowChanged. Added and deleted rows are not passed
        ' on.
        If (e.Action = DataRowAction.Change) Then
            DataRowChanged(e)
        End If

    End Sub
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        If (Not Me.dataTable Is Nothing) Then
            ' After this, RejectChanges in cmdAdd_Click can no longer undo the rows. dataTable
            ' stays Nothing if a subclass never sets it.
            Me.dataTable.AcceptChanges()
        End If

    End Sub

    Private Sub lstSelectedProducts_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstSelectedProducts.SelectedIndexChanged

        If (Me.lstSelectedProducts.SelectedItems.Count > 0) Then
            ' Only the first selected item is shown. Its Description is the product key used
            ' everywhere in this form.
            PopulateGrid(CType(Me.lstSelectedProducts.SelectedItems.Item(0), CodedItem).Description)
        End If

    End Sub
    ''' <summary>
    ''' Must return True when no row in tableName holds both keys. The base returns False, so
    ''' without an override every add for a grouped user goes through
    ''' AddUserProductPermissionByGroup.
    ''' </summary>
    Protected Overridable Function VerifyUniqueMultiKey(ByVal tableName As String, ByVal columnOne As String, ByVal keyOne As String, _
      ByVal columnTwo As String, ByVal keyTwo As String) As Boolean

    End Function
    Protected Overridable Sub AddUserProductPermissionByGroup(ByVal userID As String, ByVal groupID As String, ByVal desc As String)

    End Sub

    Protected Overridable Sub AddUserProductPermission(ByVal userID As String, ByVal desc As String)

    End Sub
    Protected Overridable Sub LoadProductList()


    End Sub
    Protected Overridable Sub PopulateGrid(ByVal product As String)


    End Sub
    Protected Overridable Sub DataRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)

    End Sub
    Protected Overridable Sub RemoveItem(ByVal desc As String)

    End Sub
End Class
