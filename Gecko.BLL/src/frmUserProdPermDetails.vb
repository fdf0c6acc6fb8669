Imports Gecko.DAL

''' <summary>
''' A user's products and the permissions within each (GKTMSC1.MDB, TMSCU_PP). Each product is a
''' CodedItem whose Description is the product key and whose Code is the text shown.
''' </summary>
Public Class frmUserProdPermDetails

    Public Sub New(ByVal userID As String, ByVal userDesc As String, ByVal group As String)
        MyBase.New(userID, userDesc, group)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The user's products go to the selected list, every other product to the available list.
    ''' </summary>
    Protected Overrides Sub LoadProductList()
        Dim reader As IDataReader
        Dim selected As New ArrayList

        reader = Security.GetUserProducts(userID)
        While reader.Read
            lstSelectedProducts.Items.Add(NewProductItem(reader("PRODUCT"), reader("DESCRIPTION")))
            selected.Add(BaseUtilities.FixNullString(reader("PRODUCT")))
        End While
        reader.Close()

        reader = Security.GetProductList()
        While reader.Read
            If Not selected.Contains(BaseUtilities.FixNullString(reader("PRODUCT"))) Then
                lstAvailableProducts.Items.Add(NewProductItem(reader("PRODUCT"), reader("DESCRIPTION")))
            End If
        End While
        reader.Close()

        ' Until a product is shown, an empty table stands in for the grid's rows.
        dataTable = New DataTable()
    End Sub

    Friend Shared Function NewProductItem(ByVal product As Object, ByVal description As Object) As CodedItem
        Dim text As String = BaseUtilities.FixNullString(description)
        If text.Length = 0 Then
            text = BaseUtilities.FixNullString(product)
        End If
        Return New CodedItem(BaseUtilities.FixNullString(product), text)
    End Function

    Protected Overrides Sub PopulateGrid(ByVal product As String)
        Dim data As DataSet = Security.GetUserProductPermissions(userID, product)
        dagPermissions.DataSource = data.Tables(0)
        dataTable = data.Tables(0)
    End Sub

    ''' <summary>
    ''' Each change of the AUTHORITY box is saved at once.
    ''' </summary>
    Protected Overrides Sub DataRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
        Security.UpdateUserPermission(userID, BaseUtilities.FixNullString(e.Row("PERM")), BaseUtilities.FixNullBoolean(e.Row("AUTHORITY")).ToString)
    End Sub

    Protected Overrides Sub AddUserProductPermission(ByVal userID As String, ByVal desc As String)
        Security.AddUserProductPermission(userID, desc)
    End Sub

    Protected Overrides Sub AddUserProductPermissionByGroup(ByVal userID As String, ByVal groupID As String, ByVal desc As String)
        Security.AddUserProductPermissionByGroup(userID, groupID, desc)
    End Sub

    Protected Overrides Sub RemoveItem(ByVal desc As String)
        Security.DeleteUserProductPermission(userID, desc)
    End Sub

    Protected Overrides Function VerifyUniqueMultiKey(ByVal tableName As String, ByVal columnOne As String, ByVal keyOne As String, _
      ByVal columnTwo As String, ByVal keyTwo As String) As Boolean
        Return OleGeneric.VerifyUniqueMultiKey(tableName, columnOne, keyOne, columnTwo, keyTwo, OleGeneric.DatabaseType.Emp_Security)
    End Function

End Class
