Imports Gecko.DAL

''' <summary>
''' A security group (TMSCG): its id, description and active flag, its products and the
''' permissions within each (TMSCG_PP). Products are CodedItems as in frmUserProdPermDetails.
''' </summary>
Public Class frmGroupProdPermDetails

    ''' <summary>
    ''' The base constructor has already set newRecord True. A new group also starts as active.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        chkActive.Checked = True
    End Sub

    ''' <summary>
    ''' The base constructor sets groupID, previousID and newRecord False, so an unchanged ID skips
    ''' the uniqueness check.
    ''' </summary>
    Public Sub New(ByVal groupID As String)
        MyBase.New(groupID)
        InitializeComponent()
    End Sub

    Protected Overrides Sub LoadForm()
        Dim reader As IDataReader
        Dim selected As New ArrayList

        ' For a new group nothing is read, and every product goes to the available list.
        If Not newRecord Then
            reader = Security.GetGroupDetails(groupID)
            ' If the group row is missing, the boxes stay empty.
            If reader.Read Then
                txtGroupID.Text = BaseUtilities.FixNullString(reader("TMGSC1"))
                txtDesc.Text = BaseUtilities.FixNullString(reader("TMGSC3"))
                chkActive.Checked = BaseUtilities.FixNullBoolean(reader("ACTIVE"))
            End If
            reader.Close()

            reader = Security.GetGroupProducts(groupID)
            While reader.Read
                selected.Add(BaseUtilities.FixNullString(reader("PRODUCT")))
            End While
            reader.Close()
        End If

        ' GetGroupProducts gives only the keys; the descriptions come from the product list.
        reader = Security.GetProductList()
        While reader.Read
            ' Keys are compared as strings, and each product lands in exactly one of the two
            ' lists.
            If selected.Contains(BaseUtilities.FixNullString(reader("PRODUCT"))) Then
                lstSelectedProducts.Items.Add(frmUserProdPermDetails.NewProductItem(reader("PRODUCT"), reader("DESCRIPTION")))
            Else
                lstAvailableProducts.Items.Add(frmUserProdPermDetails.NewProductItem(reader("PRODUCT"), reader("DESCRIPTION")))
            End If
        End While
        reader.Close()

        If lstSelectedProducts.Items.Count > 0 Then
            ' Selecting index 0 raises SelectedIndexChanged in the base, which binds the grid to
            ' that product's permissions.
            lstSelectedProducts.SelectedIndex = 0
        End If
    End Sub

    Protected Overrides Function CreateParamCollection() As ArrayList
        Dim params As New ArrayList
        ' UpdateGroup appends the saved ID after these three, so the order of this list is part of
        ' what Security.UpdateGroup receives.
        params.Add(OleGeneric.GetParameter("TMGSC1", txtGroupID.Text))
        params.Add(OleGeneric.GetParameter("TMGSC3", txtDesc.Text))
        params.Add(OleGeneric.GetParameter("ACTIVE", chkActive.Checked))
        Return params
    End Function

    Protected Overrides Sub CreateGroup(ByVal paramCollection As ArrayList)
        Security.CreateGroup(paramCollection)
        ' Setting groupID at once makes later permission calls, and GetPermissionData, target the
        ' new group.
        groupID = txtGroupID.Text
    End Sub

    ''' <summary>
    ''' The saved id is the key; a changed id moves the group's permission rows with it.
    ''' </summary>
    Protected Overrides Sub UpdateGroup(ByVal paramCollection As ArrayList)
        ' Example: a group saved as OPS is renamed OPS2. The parameters become OPS2, description,
        ' active, OPS. The permission rows then move from OPS to OPS2, and groupID and previousID
        ' both become OPS2, so later validation skips the group's own row.
        paramCollection.Add(OleGeneric.GetParameter("TMGSC1", groupID))
        Security.UpdateGroup(paramCollection)
        If txtGroupID.Text <> groupID Then
            Security.UpdateGroupPermissions(groupID, txtGroupID.Text)
            groupID = txtGroupID.Text
            previousID = groupID
        End If
    End Sub

    Protected Overrides Function VerifyUniqueKey(ByVal tableName As String, ByVal columnName As String, ByVal key As String) As Boolean
        ' The uniqueness check runs against the security database.
        Return OleGeneric.VerifyUniqueKey(tableName, columnName, key, OleGeneric.DatabaseType.Emp_Security)
    End Function

    Protected Overrides Sub AddGroupProductPermission(ByVal groupID As String, ByVal desc As String)
        Security.AddGroupProductPermission(groupID, desc)
    End Sub

    Protected Overrides Sub DeleteGroupProductPermission(ByVal groupID As String, ByVal desc As String)
        Security.DeleteGroupProductPermission(groupID, desc)
    End Sub

    Protected Overrides Function GetPermissionData(ByVal product As String) As DataSet
        ' Reads the groupID field, not a parameter, and CreateGroup and UpdateGroup keep that
        ' field in step with the saved ID.
        Return Security.GetGroupProductPermissions(groupID, product)
    End Function

    ''' <summary>
    ''' Each change of the AUTHORITY box is saved at once.
    ''' </summary>
    Protected Overrides Sub DataRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
        ' AUTHORITY is read as a Boolean and sent as its text, so a null value is sent as "False".
        Security.UpdateGroupPermission(groupID, BaseUtilities.FixNullString(e.Row("PERM")), BaseUtilities.FixNullBoolean(e.Row("AUTHORITY")).ToString)
    End Sub

    Protected Overrides Function HasExistingGroupPermission(ByVal groupID As String, ByVal product As String) As Boolean
        Return Security.HasExistingGroupPermissions(groupID, product)
    End Function

    Protected Overrides Sub UpdateExistingPermissions(ByVal groupID As String, ByVal product As String)
        ' Reached only after the user answers Yes to the prompt in the base OK handler.
        Security.UpdateExistingPermissions(groupID, product)
    End Sub

End Class
