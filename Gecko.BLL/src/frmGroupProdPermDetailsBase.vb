''' <summary>
''' Provides a dialog for editing a permission group and the product permissions attached to it,
''' with all data access left to overridable hooks that a subclass fills in. Products move between
''' an available list and a selected list. Each move is saved at once through the add and delete
''' hooks, and selecting a product loads its permissions into the grid. Edits to the grid mark the
''' product in productsChanged. On OK, the input is validated and the group is created or updated,
''' and for each changed product that already has a group permission the user is asked whether that
''' group's users should be updated. The newRecord and previousID fields, set by the constructors
''' and by cmdAdd_Click, decide whether the group still needs creating and whether the ID must be
''' checked for uniqueness.
''' </summary>
Public Class frmGroupProdPermDetailsBase
    Inherits System.Windows.Forms.Form

#Region " Class Level Declarations "
    Protected hasChange As Boolean
    Protected groupID As String
    Protected newRecord As Boolean
    ''' <summary>
    ''' Last group ID known to be stored. ValidateInput skips the uniqueness lookup while the
    ''' textbox still matches it.
    ''' </summary>
    Protected previousID As String
#End Region

#Region " Event Handlers "
    Private Sub frmGroupProdPermDetails_Load(ByVal sender As System.Object, _
                                            ByVal e As System.EventArgs) Handles MyBase.Load
        'dont call any base class methods here....
        LoadForm()
    End Sub

    ''' <summary>
    ''' Because dataTable is declared WithEvents, assigning the new table moves the RowChanged
    ''' handler onto it and detaches it from the table shown before.
    ''' </summary>
    Private Sub PopulateGrid(ByVal product As String)
        Dim permissionDataList As DataSet = GetPermissionData(product)

        dagPermissions.DataSource = permissionDataList.Tables(0)
        dataTable = permissionDataList.Tables(0)

    End Sub

    Protected WithEvents dataTable As DataTable = Nothing

    Private Sub dataTable_RowChanged(ByVal sender As Object, ByVal e As System.Data.DataRowChangeEventArgs) Handles dataTable.RowChanged
        ' AcceptChanges raises RowChanged with the Commit action. This filter keeps those calls
        ' from marking changes or reaching DataRowChanged.
        If (e.Action = DataRowAction.Change) Then
            Me.hasChange = True

            ' The column at index 5 is taken as the product key. Repeated edits to rows of the
            ' same product add it only once.
            If Not productsChanged.Contains(e.Row(5).ToString()) Then
                productsChanged.Add(e.Row(5).ToString())
            End If

            DataRowChanged(e)
        End If
    End Sub

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        If ValidateInput() = True Then
            If Not dataTable Is Nothing Then
                ' Commits the grid's pending edits before the save hooks run. The resulting Commit
                ' events are ignored by dataTable_RowChanged.
                dataTable.AcceptChanges()
            End If

            Dim paramCollection As ArrayList = CreateParamCollection()

            'based on whether or not we are adding a new record
            If newRecord = True Then
                CreateGroup(paramCollection)
            Else
                UpdateGroup(paramCollection)

                ' For an existing group, productsChanged can hold both products added through
                ' cmdAdd_Click and products whose grid rows were edited. Each one is checked
                ' separately.
                If Me.hasChange Then

                    For i As Integer = 0 To productsChanged.Count - 1
                        ' The prompt appears only for products where the hook reports an existing
                        ' group permission. Each one gets its own Yes/No answer.
                        Dim result As Boolean = HasExistingGroupPermission(txtGroupID.Text, productsChanged(i).ToString())
                        If result = True Then
                            Dim dialogResult As DialogResult = MessageBox.Show(txtGroupID.Text & " permissions for " & productsChanged(i).ToString() & " have changed, do you want to update each of the user’s in this group?", "Update Permissions?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                            If dialogResult = DialogResult.Yes Then
                                UpdateExistingPermissions(txtGroupID.Text, productsChanged(i).ToString())
                            End If
                        End If
                    Next
                End If

            End If

            Me.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub lstSelectedProducts_SelectedIndexChanged(ByVal sender As System.Object, _
                                            ByVal e As System.EventArgs) _
                                            Handles lstSelectedProducts.SelectedIndexChanged


        ' Commits edits to the product currently shown so that the grid can be replaced without
        ' losing them.
        If Not dataTable Is Nothing Then
            dataTable.AcceptChanges()
        End If

        If lstSelectedProducts.SelectedItems.Count > 0 Then
            PopulateGrid((CType(lstSelectedProducts.SelectedItems(0), CodedItem).Description))
        End If

    End Sub

    Private Sub cmdAdd_Click(ByVal sender As System.Object, _
                            ByVal e As System.EventArgs) Handles cmdAdd.Click
        ' SelectedIndex -1 means nothing is selected in the available list.
        If lstAvailableProducts.SelectedIndex = -1 Then
            BaseUtilities.DisplayNoSelectionMessage("Available Product", "To Add")
        Else
            Dim isValid As Boolean = True
            Dim selectedProduct As CodedItem

            'set form hasChange flag
            Me.hasChange = True

            'set local variables
            selectedProduct = CType(lstAvailableProducts.SelectedItem, CodedItem)

            'add to list of added prod/perms if we need to new group
            If Not productsChanged.Contains(selectedProduct.Description) Then
                ' The product is recorded even if the save below fails validation.
                productsChanged.Add(selectedProduct.Description)
            End If

            'validate Group ID
            Dim validKeyCheck As Boolean = VerifyUniqueKey("TMSCG", "TMGSC1", Me.txtGroupID.Text)

            ' valid key check
            If validKeyCheck = True Then
                ' VerifyUniqueKey returning True means the ID is not stored yet. The group is then
                ' created before its first product permission is saved, because the permission
                ' needs an existing group.
                isValid = ValidateInput()
                If isValid = True Then
                    Dim paramCollection As ArrayList = CreateParamCollection()
                    CreateGroup(paramCollection)
                    ' The group now exists, so OK will update it instead of creating it again.
                    ' Setting previousID makes later validation accept this ID without another
                    ' uniqueness lookup, and disabling the textbox keeps it from changing.
                    Me.newRecord = False
                    Me.previousID = Me.txtGroupID.Text()
                    txtGroupID.Enabled = False
                End If
            End If

            ' isValid stays True when the ID already exists, so the permission is saved against
            ' that stored group. It is False only when validation of a new ID failed.
            If isValid Then
                ' save the selected prop/prod 
                AddGroupProductPermission(Me.txtGroupID.Text(), selectedProduct.Description)


                lstSelectedProducts.Items.Add(lstAvailableProducts.SelectedItem)
                lstAvailableProducts.Items.Remove(lstAvailableProducts.SelectedItem)
            End If

            'so ok button doesnt close form
            Me.DialogResult = DialogResult.None
        End If
    End Sub

    Private Sub cmdRemove_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) Handles cmdRemove.Click
        If lstSelectedProducts.SelectedIndex = -1 Then
            BaseUtilities.DisplayNoSelectionMessage("Group Product", "To Remove")
        Else
            Dim selectedProduct As CodedItem
            'set local variables
            selectedProduct = CType(lstSelectedProducts.SelectedItem, CodedItem)

            ' The delete uses groupID, the value passed to the constructor, rather than the
            ' textbox.
            DeleteGroupProductPermission(groupID, selectedProduct.Description)

            'move item from selected to available list
            lstAvailableProducts.Items.Add(lstSelectedProducts.SelectedItem)
            lstSelectedProducts.Items.Remove(lstSelectedProducts.SelectedItem)
        End If
    End Sub

#End Region

#Region " Private Methods "
    ''' <summary>
    ''' Collects all messages into one box and focuses the textbox only for the first error. For
    ''' example, a blank ID reports only "Cannot Be Blank" because the uniqueness check is skipped.
    ''' </summary>
    Private Function ValidateInput() As Boolean
        Dim errMessage As New System.Text.StringBuilder

        'group id
        If txtGroupID.Text.Length <= 0 Then
            errMessage.Append("Group ID Cannot Be Blank." + ControlChars.CrLf)
            txtGroupID.Focus()
            txtGroupID.SelectAll()
        Else
            ' When editing an existing group, previousID equals the loaded ID, so an unchanged ID
            ' passes without a lookup. A new form has previousID Nothing, so any entered ID is
            ' looked up.
            If txtGroupID.Text <> previousID Then
                Dim validKeyCheck As Boolean = VerifyUniqueKey("TMSCG", "TMGSC1", Me.txtGroupID.Text)

                'valid key check
                If validKeyCheck = False Then
                    ' Keeps focus on the earlier error if one was already reported.
                    If errMessage.Length <= 0 Then
                        txtGroupID.Focus()
                        txtGroupID.SelectAll()
                    End If
                    errMessage.Append("Group ID Already Exists." + ControlChars.CrLf)
                End If
            End If
        End If

        ' Show MessageBox and Return
        If errMessage.Length > 0 Then
            MessageBox.Show(errMessage.ToString, _
                    "Please Correct the Following...", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' cmdOK carries no DialogResult (under Mono it would close the form before this check);
            ' setting None keeps it open.
            Me.DialogResult = DialogResult.None
            Return False
        End If

        'No Errors
        Return True

    End Function

#End Region

#Region " Required Methods to Override "

    ''' <summary>
    ''' Without an override, this returns Nothing, and that value is passed straight to CreateGroup
    ''' or UpdateGroup.
    ''' </summary>
    Protected Overridable Function CreateParamCollection() As ArrayList
        'populate required param fields in the using class
    End Function

    Protected Overridable Sub AddGroupProductPermission(ByVal groupID As String, _
                                            ByVal desc As String)
        'populate SaveGroupPermission(PARAMETERS)
    End Sub

    Protected Overridable Function GetPermissionData(ByVal product As String) As DataSet
        'populate GetPermissionData(PARAMETERS)
    End Function

    Protected Overridable Sub CreateGroup(ByVal paramCollection As ArrayList)
        'populate CreatePermissionGroup(PARAMETERS)
    End Sub
    Protected Overridable Sub UpdateGroup(ByVal paramCollection As ArrayList)
        'populate UpdatePermissionGroup(PARAMETERS)
    End Sub
    Protected Overridable Sub LoadForm()
        'populate all the values for the form
    End Sub
    ''' <summary>
    ''' Without an override, this returns False. cmdAdd_Click then never creates the group, and
    ''' ValidateInput reports any changed ID as already existing.
    ''' </summary>
    Protected Overridable Function VerifyUniqueKey(ByVal tableName As String, _
                                        ByVal columnName As String, _
                                        ByVal key As String) As Boolean
        'populate ValidKey (PARAMETERS)
    End Function

    Protected Overridable Sub DeleteGroupProductPermission(ByVal groupID As String, _
                                           ByVal desc As String)
        'populate DelGroupProductPermission(PARAMETERS)
    End Sub

    Protected Overridable Sub DataRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)

    End Sub

    ''' <summary>
    ''' Without an override, this returns False, so OK never prompts for user updates.
    ''' </summary>
    Protected Overridable Function HasExistingGroupPermission(ByVal groupID As String, ByVal product As String) As Boolean
        'populate the boolean response for checking for existing group permissions
    End Function

    Protected Overridable Sub UpdateExistingPermissions(ByVal groupID As String, ByVal product As String)
    End Sub
#End Region

    Protected m_useSql As Boolean = False
    Public Property UseSQL() As Boolean
        Get
            Return m_useSql
        End Get
        Set(ByVal value As Boolean)
            m_useSql = value
        End Set
    End Property
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' A blank form starts as a new record with no previousID, so the entered ID must pass the
        ' uniqueness check.
        newRecord = True

    End Sub

    Public Sub New(ByVal groupID As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        newRecord = False
        Me.groupID = groupID
        ' Seeding previousID lets the existing group's own ID pass validation.
        previousID = groupID

    End Sub

    ''' <summary>
    ''' Product names touched by adds or grid edits during this dialog session. The shown code only
    ''' adds names, each at most once.
    ''' </summary>
    Protected productsChanged As New ArrayList()
End Class
