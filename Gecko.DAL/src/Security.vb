' User and group rows live in TMSCU and TMSCG, keyed by TMSC1 and TMGSC1, and each has
' per-permission rows in TMSCU_PP or TMSCG_PP holding an AUTHORITY value. New permission rows come
' either from the TMSCPP catalog for a product, with AUTHORITY set to FALSE, or from a group's
' TMSCG_PP rows, keeping the group's authority. A user is tied to a group through TMSCU.TMSC4,
' which UpdateExistingPermissions and HasExistingGroupPermissions use to reach the group's
' members. Multi-step deletes and refreshes run as separate statements, and nothing here groups
' them into one transaction.
Imports System.Data
Imports OleDb

''' <summary>
''' Shared data access for users, groups and their per-product permissions. Every call here
''' targets Emp_Security, and each statement runs as its own call through OleGeneric. Text
''' values are put into SQL literals only after EscapeSql.
''' </summary>
Public Class Security

#Region "User"

    ''' <summary>
    ''' The insert text and its attached parameters both come from the same list, so the list order
    ''' pairs each value with its placeholder.
    ''' </summary>
    Public Shared Sub CreateUser(ByVal parameterCollection As ArrayList)

        Dim command As OleDbCommand
        ' This holds only the database selector passed to OleGeneric, not an open connection.
        Dim connection As OleGeneric.DatabaseType

        command = New OleDbCommand(OleGeneric.BuildInsertCommandFromParams("TMSCU", parameterCollection))

        OleGeneric.AttachParameters(parameterCollection, command)

        connection = OleGeneric.DatabaseType.Emp_Security

        OleGeneric.ExecuteNonQueryWithCommand(command, connection)

    End Sub

    ''' <summary>
    ''' The update text and its parameters are derived from one list, so changing the list between
    ''' building and attaching would misalign them.
    ''' </summary>
    Public Shared Sub UpdateUser(ByVal parameterCollection As ArrayList)

        Dim command As OleDbCommand
        Dim connection As OleGeneric.DatabaseType

        command = New OleDbCommand(OleGeneric.BuildUpdateCommandFromParams("TMSCU", parameterCollection))

        OleGeneric.AttachParameters(parameterCollection, command)

        connection = OleGeneric.DatabaseType.Emp_Security

        OleGeneric.ExecuteNonQueryWithCommand(command, connection)

    End Sub

    ''' <summary>
    ''' Deletes the user row first and then its permission rows. If the second statement fails,
    ''' TMSCU_PP rows remain with no matching TMSCU row.
    ''' </summary>
    Public Shared Sub DeleteUser(ByVal userID As String)

        Dim query As String = "DELETE FROM TMSCU WHERE TMSC1 = '" & EscapeSql(userID) & "'"
        Dim connection As OleGeneric.DatabaseType

        connection = OleGeneric.DatabaseType.Emp_Security

        OleGeneric.ExecuteNonQuery(query, connection)

        query = "DELETE FROM TMSCU_PP WHERE TMSC1 = '" & EscapeSql(userID) & "'"

        connection = OleGeneric.DatabaseType.Emp_Security

        OleGeneric.ExecuteNonQuery(query, connection)
    End Sub

    ''' <summary>
    ''' The LEFT JOIN keeps a product the user holds even when TMSCP has no row for it, leaving
    ''' DESCRIPTION null. DISTINCT collapses the many permission rows per product, so five TMSCU_PP
    ''' rows for one product give one row.
    ''' </summary>
    Public Shared Function GetUserProducts(ByVal userID As String) As IDataReader

        Dim query As String = "SELECT DISTINCT TMSCU_PP.PRODUCT, DESCRIPTION " & _
                                "FROM TMSCU_PP LEFT JOIN TMSCP ON TMSCP.PRODUCT = TMSCU_PP.PRODUCT " & _
                                " WHERE TMSC1 = '" & EscapeSql(userID) & "'"
        Dim connection As OleGeneric.DatabaseType

        connection = OleGeneric.DatabaseType.Emp_Security

        Return OleGeneric.GetDataReader(query, connection)

    End Function

    ''' <summary>
    ''' Returns every user sorted by TMSC1, with only the TMSC1 and TMSC3 columns.
    ''' </summary>
    Public Shared Function GetUserList() As IDataReader

        Dim query As String = "SELECT TMSC1, TMSC3 FROM TMSCU ORDER BY TMSC1"
        Dim connection As OleGeneric.DatabaseType

        connection = OleGeneric.DatabaseType.Emp_Security

        Return OleGeneric.GetDataReader(query, connection)

    End Function

    ''' <summary>
    ''' SELECT * returns columns in table order, so callers that read by ordinal depend on the TMSCU
    ''' layout.
    ''' </summary>
    Public Shared Function GetUserDetails(ByVal userID As String) As IDataReader

        Dim query As String = "SELECT * FROM TMSCU " & _
                              "WHERE TMSC1 = '" & EscapeSql(userID) & "'"
        Dim connection As OleGeneric.DatabaseType

        connection = OleGeneric.DatabaseType.Emp_Security

        Return OleGeneric.GetDataReader(query, connection)

    End Function

#End Region

#Region "User Permissions"

    ''' <summary>
    ''' The LEFT JOIN keeps a user permission whose PERM has no catalog entry, with PERM_DESC,
    ''' PERM_CATEGORY and the sort columns null. The join matches on PERM alone, so a PERM listed
    ''' under two catalog products yields two rows for one user permission.
    ''' </summary>
    Public Shared Function GetUserProductPermissions(ByVal userID As String, ByVal product As String) As DataSet

        Dim query As String = "SELECT PERM_DESC, PERM_CATEGORY, AUTHORITY, TMSCU_PP.PERM, TMSC1 " & _
                              "FROM TMSCU_PP " & _
                              "LEFT JOIN TMSCPP ON TMSCPP.PERM = TMSCU_PP.PERM " & _
                              "WHERE TMSC1 = '" & EscapeSql(userID) & "' " & _
                              "AND TMSCU_PP.PRODUCT = '" & EscapeSql(product) & _
                              "' ORDER BY TMSCPP.PRODUCT, PERM_DISPLAYSEQ"
        Dim connection As OleGeneric.DatabaseType

        connection = OleGeneric.DatabaseType.Emp_Security

        Return OleGeneric.GetDataSet(query, connection)

    End Function

    ''' <summary>
    ''' The three AddWithValue calls must follow the order of the ? marks: authority, user,
    ''' permission. PRODUCT is not in the WHERE, so every product's row for this PERM is updated for
    ''' the user.
    ''' </summary>
    Public Shared Sub UpdateUserPermission(ByVal userID As String, ByVal permission As String, ByVal authority As String)

        Dim query As String = "UPDATE TMSCU_PP SET AUTHORITY = ? WHERE TMSC1 = ? AND PERM = ?"
        Dim command As OleDbCommand
        Dim connection As OleGeneric.DatabaseType

        command = New OleDbCommand(query)
        command.Parameters.AddWithValue("?", authority)
        command.Parameters.AddWithValue("?", userID)
        command.Parameters.AddWithValue("?", permission)

        connection = OleGeneric.DatabaseType.Emp_Security

        OleGeneric.ExecuteNonQueryWithCommand(command, connection)

    End Sub

    ''' <summary>
    ''' Copies every catalog permission of the product to the user with AUTHORITY FALSE. Nothing
    ''' checks for existing rows, so a second call for the same product inserts the set again unless
    ''' a table key rejects it.
    ''' </summary>
    Public Shared Sub AddUserProductPermission(ByVal userID As String, ByVal product As String)

        Dim query As String = "INSERT INTO TMSCU_PP (TMSC1, PERM, PRODUCT, AUTHORITY) SELECT '" & _
                               EscapeSql(userID) & "', PERM, PRODUCT, FALSE FROM TMSCPP WHERE PRODUCT = '" & EscapeSql(product) & "'"
        Dim connection As OleGeneric.DatabaseType

        connection = OleGeneric.DatabaseType.Emp_Security

        OleGeneric.ExecuteNonQuery(query, connection)

    End Sub

    ''' <summary>
    ''' Copies the group's rows for one product onto the user, keeping each row's AUTHORITY.
    ''' </summary>
    Public Shared Sub AddUserProductPermissionByGroup(ByVal userID As String, ByVal group As String, ByVal product As String)

        Dim query As String = "INSERT INTO TMSCU_PP (TMSC1, PERM, PRODUCT, AUTHORITY) SELECT '" & _
                               EscapeSql(userID) & "', PERM, PRODUCT, AUTHORITY FROM TMSCG_PP " & _
                               "WHERE TMGSC1 = '" & EscapeSql(group) & "' AND PRODUCT = '" & EscapeSql(product) & "'"
        Dim connection As OleGeneric.DatabaseType

        connection = OleGeneric.DatabaseType.Emp_Security

        OleGeneric.ExecuteNonQuery(query, connection)

    End Sub

    ''' <summary>
    ''' Performs the same copy across all of the group's products at once. Products the user already
    ''' has rows for are copied again.
    ''' </summary>
    Public Shared Sub AddUserProductPermissionByGroup(ByVal userID As String, ByVal group As String)

        Dim query As String = "INSERT INTO TMSCU_PP (TMSC1, PERM, PRODUCT, AUTHORITY) SELECT '" & _
                               EscapeSql(userID) & "', PERM, PRODUCT, AUTHORITY FROM TMSCG_PP " & _
                               "WHERE TMGSC1 = '" & EscapeSql(group) & "'"
        Dim connection As OleGeneric.DatabaseType

        connection = OleGeneric.DatabaseType.Emp_Security

        OleGeneric.ExecuteNonQuery(query, connection)

    End Sub

    ''' <summary>
    ''' Removes the user's permission rows for every product but leaves the TMSCU row in place.
    ''' </summary>
    Public Shared Sub DeleteUserPermissions(ByVal userID As String)

        Dim query As String = "DELETE * FROM TMSCU_PP WHERE TMSC1 = '" & EscapeSql(userID) & "'"
        Dim connection As OleGeneric.DatabaseType

        connection = OleGeneric.DatabaseType.Emp_Security

        OleGeneric.ExecuteNonQuery(query, connection)

    End Sub

    ''' <summary>
    ''' Limited to one product, unlike DeleteUserPermissions.
    ''' </summary>
    Public Shared Sub DeleteUserProductPermission(ByVal userID As String, ByVal product As String)

        Dim query As String = "DELETE FROM TMSCU_PP WHERE TMSC1 = '" & EscapeSql(userID) & "' AND PRODUCT = '" & EscapeSql(product) & "'"
        Dim connection As OleGeneric.DatabaseType

        connection = OleGeneric.DatabaseType.Emp_Security

        OleGeneric.ExecuteNonQuery(query, connection)

    End Sub

#End Region

#Region "Group"

    ''' <summary>
    ''' Returns only groups with ACTIVE true, with no ORDER BY. GetGroupList, by contrast, returns
    ''' all groups sorted by id.
    ''' </summary>
    Public Shared Function GetSecurityGroupList() As IDataReader

        Dim query As String = "SELECT TMGSC1, TMGSC3 FROM TMSCG  WHERE ACTIVE = TRUE"
        Dim connection As OleGeneric.DatabaseType

        connection = OleGeneric.DatabaseType.Emp_Security

        Return OleGeneric.GetDataReader(query, connection)

    End Function

    Public Shared Sub CreateGroup(ByVal parameterCollection As ArrayList)

        Dim command As OleDbCommand
        Dim connection As OleGeneric.DatabaseType

        command = New OleDbCommand(OleGeneric.BuildInsertCommandFromParams("TMSCG", parameterCollection))

        OleGeneric.AttachParameters(parameterCollection, command)

        OleGeneric.GenerateSQLString(command, parameterCollection)

        connection = OleGeneric.DatabaseType.Emp_Security

        OleGeneric.ExecuteNonQueryWithCommand(command, connection)

    End Sub

    ''' <summary>
    ''' Changes only the TMSCG row. TMSCG_PP rows keyed by an old id are moved separately by
    ''' UpdateGroupPermissions.
    ''' </summary>
    Public Shared Sub UpdateGroup(ByVal parameterCollection As ArrayList)

        Dim command As OleDbCommand
        Dim connection As OleGeneric.DatabaseType

        command = New OleDbCommand(OleGeneric.BuildUpdateCommandFromParams("TMSCG", parameterCollection))

        OleGeneric.AttachParameters(parameterCollection, command)

        connection = OleGeneric.DatabaseType.Emp_Security

        OleGeneric.ExecuteNonQueryWithCommand(command, connection)

    End Sub

    ''' <summary>
    ''' Removes the group row and then its permission rows. Users whose TMSC4 names the group keep
    ''' that value and their TMSCU_PP rows.
    ''' </summary>
    Public Shared Sub DeleteGroup(ByVal groupID As String)

        Dim query As String = "DELETE FROM TMSCG WHERE TMGSC1 = '" & EscapeSql(groupID) & "'"
        Dim connection As OleGeneric.DatabaseType

        connection = OleGeneric.DatabaseType.Emp_Security

        OleGeneric.ExecuteNonQuery(query, connection)

        query = "DELETE FROM TMSCG_PP WHERE TMGSC1 = '" & EscapeSql(groupID) & "'"

        connection = OleGeneric.DatabaseType.Emp_Security

        OleGeneric.ExecuteNonQuery(query, connection)

    End Sub

    ''' <summary>
    ''' DISTINCT reduces the group's permission rows to one row per product. Unlike GetUserProducts,
    ''' there is no description join.
    ''' </summary>
    Public Shared Function GetGroupProducts(ByVal groupID As String) As IDataReader

        Dim query As String = "SELECT DISTINCT PRODUCT FROM TMSCG_PP WHERE TMGSC1 = '" & EscapeSql(groupID) & "'"
        Dim connection As OleGeneric.DatabaseType

        connection = OleGeneric.DatabaseType.Emp_Security

        Return OleGeneric.GetDataReader(query, connection)

    End Function

    Public Shared Function GetGroupList() As IDataReader

        Dim query As String = "SELECT TMGSC1, TMGSC3 FROM TMSCG ORDER BY TMGSC1"
        Dim connection As OleGeneric.DatabaseType

        connection = OleGeneric.DatabaseType.Emp_Security

        Return OleGeneric.GetDataReader(query, connection)

    End Function

    ''' <summary>
    ''' The userID argument is compared with TMGSC1, the group key.
    ''' </summary>
    Public Shared Function GetGroupDetails(ByVal userID As String) As IDataReader

        Dim query As String = "SELECT TMGSC1, TMGSC3, ACTIVE FROM TMSCG WHERE TMGSC1 = '" & EscapeSql(userID) & "'"
        Dim connection As OleGeneric.DatabaseType

        connection = OleGeneric.DatabaseType.Emp_Security

        Return OleGeneric.GetDataReader(query, connection)

    End Function

#End Region

#Region "Group Permissions"

    ''' <summary>
    ''' Resyncs one product for every member of the group. It first deletes the members' TMSCU_PP
    ''' rows for that product, then copies the group's rows back to each user whose TMSC4 equals the
    ''' group. The order matters, because running the insert first would let the delete remove the
    ''' fresh rows.
    ''' </summary>
    Public Shared Sub UpdateExistingPermissions(ByVal groupID As String, ByVal productID As String)

        Dim query As String = "DELETE * FROM(TMSCU_PP) WHERE TMSC1 in " & _
                              "(SELECT TMSC1 FROM TMSCU WHERE TMSC4 = '" & EscapeSql(groupID) & "') AND PRODUCT = '" & EscapeSql(productID) & "'"
        Dim connection As OleGeneric.DatabaseType

        connection = OleGeneric.DatabaseType.Emp_Security

        OleGeneric.ExecuteNonQuery(query, connection)

        ' The INNER JOIN pairs each group row with each member. For example, 3 members and 4 group
        ' rows for the product insert 12 rows, and users outside the group get none.
        query = "INSERT INTO TMSCU_PP (TMSC1, PERM, PRODUCT, AUTHORITY) " & _
                "SELECT TMSC1, PERM, PRODUCT, AUTHORITY FROM TMSCG_PP " & _
                "INNER JOIN TMSCU ON TMSCU.TMSC4 = TMSCG_PP.TMGSC1 " & _
                "WHERE TMGSC1 = '" & EscapeSql(groupID) & "' AND PRODUCT = '" & EscapeSql(productID) & "'"
        connection = OleGeneric.DatabaseType.Emp_Security

        OleGeneric.ExecuteNonQuery(query, connection)

    End Sub

    ''' <summary>
    ''' Returns True when any member of the group holds at least one permission row for the product.
    ''' Convert.ToInt16 maps Nothing to 0 and a boolean True to a non-zero value, so only a missing
    ''' or zero scalar gives False.
    ''' </summary>
    Public Shared Function HasExistingGroupPermissions(ByVal groupID As String, ByVal productID As String) As Boolean
        Dim subCode As Integer

        Dim result As Object
        ' The WHERE on TMSC4 discards permission rows with no matching user, so the LEFT JOIN acts
        ' as an inner join.
        Dim query As String = "SELECT DISTINCT(TRUE) FROM TMSCU_PP LEFT JOIN TMSCU ON TMSCU_PP.TMSC1 = TMSCU.TMSC1 WHERE TMSC4 = '" & _
                                EscapeSql(groupID) & "' AND PRODUCT = '" & EscapeSql(productID) & "'"

        Dim connection As OleGeneric.DatabaseType

        connection = OleGeneric.DatabaseType.Emp_Security

        result = OleGeneric.ExecuteScalar(query, connection)

        subCode = Convert.ToInt16(result)

        If subCode = 0 Then Return False

        Return True

    End Function

    ''' <summary>
    ''' Follows the same positional order as UpdateUserPermission. Members' copied rows keep their
    ''' old AUTHORITY until UpdateExistingPermissions copies them again.
    ''' </summary>
    Public Shared Sub UpdateGroupPermission(ByVal groupID As String, ByVal permission As String, ByVal authority As String)

        Dim query As String = "UPDATE TMSCG_PP SET AUTHORITY = ? WHERE TMGSC1 = ? AND PERM = ?"
        Dim command As OleDbCommand
        Dim connection As OleGeneric.DatabaseType

        command = New OleDbCommand(query)
        command.Parameters.AddWithValue("?", authority)
        command.Parameters.AddWithValue("?", groupID)
        command.Parameters.AddWithValue("?", permission)

        connection = OleGeneric.DatabaseType.Emp_Security

        OleGeneric.ExecuteNonQueryWithCommand(command, connection)

    End Sub

    ''' <summary>
    ''' Moves all of a group's permission rows from oldID to newID, leaving TMSCU.TMSC4 and TMSCU_PP
    ''' untouched. If newID already has rows, both sets end up under newID.
    ''' </summary>
    Public Shared Sub UpdateGroupPermissions(ByVal oldID As String, ByVal newID As String)

        Dim query As String = "UPDATE TMSCG_PP SET TMGSC1 = '" & EscapeSql(newID) & "' WHERE TMGSC1 = '" & EscapeSql(oldID) & "'"
        Dim connection As OleGeneric.DatabaseType

        connection = OleGeneric.DatabaseType.Emp_Security

        OleGeneric.ExecuteNonQuery(query, connection)

    End Sub

    ''' <summary>
    ''' Performs the same catalog copy as AddUserProductPermission, but into TMSCG_PP with AUTHORITY
    ''' FALSE.
    ''' </summary>
    Public Shared Sub AddGroupProductPermission(ByVal groupID As String, ByVal product As String)

        Dim query As String = "INSERT INTO TMSCG_PP (TMGSC1, PERM, PRODUCT, AUTHORITY) SELECT '" & _
                               EscapeSql(groupID) & "', PERM, PRODUCT, FALSE FROM TMSCPP WHERE PRODUCT = '" & EscapeSql(product) & "'"
        Dim connection As OleGeneric.DatabaseType

        connection = OleGeneric.DatabaseType.Emp_Security

        OleGeneric.ExecuteNonQuery(query, connection)

    End Sub

    ''' <summary>
    ''' Same LEFT JOIN and ordering as the user version, with TMSCG_PP.PRODUCT added to the columns.
    ''' </summary>
    Public Shared Function GetGroupProductPermissions(ByVal groupID As String, ByVal product As String) As DataSet

        Dim query As String = "SELECT PERM_DESC, PERM_CATEGORY, AUTHORITY, TMSCG_PP.PERM, TMGSC1, TMSCG_PP.PRODUCT " & _
                              "FROM TMSCG_PP " & _
                              "LEFT JOIN TMSCPP ON TMSCPP.PERM = TMSCG_PP.PERM " & _
                              "WHERE TMGSC1 = '" & EscapeSql(groupID) & "' " & _
                              "AND TMSCG_PP.PRODUCT = '" & EscapeSql(product) & _
                              "' ORDER BY TMSCPP.PRODUCT, PERM_DISPLAYSEQ"
        Dim connection As OleGeneric.DatabaseType

        connection = OleGeneric.DatabaseType.Emp_Security

        Return OleGeneric.GetDataSet(query, connection)

    End Function

    ''' <summary>
    ''' The userID argument is compared with TMGSC1, so it must hold a group id.
    ''' </summary>
    Public Shared Sub DeleteGroupProductPermission(ByVal userID As String, ByVal product As String)

        Dim query As String = "DELETE FROM TMSCG_PP WHERE TMGSC1 = '" & EscapeSql(userID) & "' AND PRODUCT = '" & EscapeSql(product) & "'"
        Dim connection As OleGeneric.DatabaseType

        connection = OleGeneric.DatabaseType.Emp_Security

        OleGeneric.ExecuteNonQuery(query, connection)

    End Sub

    ''' <summary>
    ''' Returns every column of every TMSCP row.
    ''' </summary>
    Public Shared Function GetProductList() As IDataReader

        Dim query As String = "SELECT * FROM TMSCP"
        Dim connection As OleGeneric.DatabaseType

        connection = OleGeneric.DatabaseType.Emp_Security

        Return OleGeneric.GetDataReader(query, connection)

    End Function

#End Region

    ''' <summary>
    ''' Doubling each single quote keeps the value inside its quoted literal, so it's becomes it''s.
    ''' A Nothing value is returned as Nothing.
    ''' </summary>
    Private Shared Function EscapeSql(ByVal value As String) As String

        If value Is Nothing Then Return value

        Return value.Replace("'", "''")

    End Function

End Class
