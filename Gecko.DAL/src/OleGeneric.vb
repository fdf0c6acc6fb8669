Imports OleDb
Imports System.Text
Imports System.Windows.Forms
Imports System.Runtime.InteropServices
Imports JRO
Imports System.IO
Imports System.Globalization
Imports Microsoft.Win32

Public Class OleGeneric


    Public Enum DatabaseType
        'EMPLOYEE DATABASE
        Emp_Main = 0
        Emp_Security = 1
        Emp_Report = 2

        'STUDENT DATABASE
        Stu_Routing = 3

        'PAYROLL DATABASE
        Pay_Main = 4
        Pay_Log = 5
        Pay_Trip = 6
        Pay_Report = 7
        Pay_History = 8
        Pay_Security = 9
        Pay_System = 10

        Emp_Reports = 11
        Pay_Reports = 12
        Pay_Enroll = 13

    End Enum

#Region " Constructor "
    Public Sub New()
        MyBase.New()
    End Sub
#End Region


#Region "Query Helper Methods"
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Convenience method to create a parameter object.
    ''' </summary>
    ''' <param name="name">Parameter name.</param>
    ''' <param name="value">Value of parameter.</param>
    ''' <returns></returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function GetParameter(ByVal name As String, ByVal value As Object) As IDataParameter
        Dim parameter As IDataParameter = New OleDbParameter
        parameter.ParameterName = name
        parameter.Value = value
        Return parameter
    End Function

    Public Shared Function GetParameter(ByVal name As String, ByVal value As Object, ByVal type As DbType) As IDataParameter
        Dim parameter As IDataParameter = New OleDbParameter
        parameter.ParameterName = name
        parameter.Value = value
        parameter.DbType = type
        Return parameter
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Convenience method to create a parameter object.
    ''' </summary>
    ''' <param name="name">Parameter name.</param>
    ''' <param name="columnName">Source column of the parameter.</param>
    ''' <param name="value">Value of parameter.</param>
    ''' <returns></returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function GetParameter(ByVal name As String, ByVal columnName As String, ByVal value As Object) As IDataParameter
        Dim parameter As IDataParameter = New OleDbParameter
        parameter.SourceColumn = columnName
        parameter.ParameterName = name
        parameter.Value = value
        Return parameter
    End Function

    Public Shared Function isStringEmpty(ByRef checkString As String) As Boolean
        If checkString.TrimEnd(" "c).Length > 0 Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Gets the update string from a predefined collection of parameters. The ending
    ''' where clause is defined by the last two elements, which hold the key column
    ''' names.  All other parameters are set inline with the end query.
    ''' </summary>
    ''' <param name="tableName">Table name to update.</param>
    ''' <param name="parameterCollection">An array list containing the parameters
    ''' to update, followed by the two key column names.</param>
    ''' <returns></returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function BuildUpdateCommandFromParamsWithTwoKeys(ByRef tableName As String, ByRef parameterCollection As ArrayList) As String
        Dim updateQuery As New StringBuilder("UPDATE " + tableName + " SET ")
        Dim param As IDataParameter

        For i As Integer = 0 To parameterCollection.Count - 3
            param = parameterCollection.Item(i)
            If i = parameterCollection.Count - 3 Then
                updateQuery.Append(param.ParameterName + " = ?")
            Else
                updateQuery.Append(param.ParameterName + " = ?, ")
            End If
        Next

        updateQuery.Append(" WHERE " + Convert.ToString(parameterCollection(parameterCollection.Count - 2)) + " = ?")
        updateQuery.Append(" AND " + Convert.ToString(parameterCollection(parameterCollection.Count - 1)) + " = ?")
        Return updateQuery.ToString
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Gets the update string from a predefined collection of parameters. The ending
    ''' where clause is defined by the where parameters.  All other parameters are
    ''' set inline with the end query.
    ''' </summary>
    ''' <param name="tableName">Table name to update.</param>
    ''' <param name="parameterCollection">An array list containing the parameters
    ''' to update.</param>
    ''' <param name="whereParams">Parameters joined with AND in the where clause.</param>
    ''' <returns></returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function BuildUpdateCommandFromParams(ByRef tableName As String, ByRef parameterCollection As ArrayList, whereParams As ArrayList) As String
        Dim updateQuery As New StringBuilder("UPDATE " + tableName + " SET ")
        Dim param As IDataParameter

        For i As Integer = 0 To parameterCollection.Count - 1
            param = parameterCollection.Item(i)
            If i = parameterCollection.Count - 1 Then
                updateQuery.Append(param.ParameterName + " = ?")
            Else
                updateQuery.Append(param.ParameterName + " = ?, ")
            End If
        Next

        updateQuery.Append(" WHERE ")
        For i As Integer = 0 To whereParams.Count - 1
            param = whereParams(i)
            If i = whereParams.Count - 1 Then
                updateQuery.Append(param.ParameterName + " = ?")
            Else
                updateQuery.Append(param.ParameterName + " = ? AND ")
            End If
        Next
        Return updateQuery.ToString
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Gets the update string from a predefined collection of parameters. The ending
    ''' where clause is defined by the last element, which holds the key column name.
    ''' All other parameters are set inline with the end query.
    ''' </summary>
    ''' <param name="tableName">Table name to update.</param>
    ''' <param name="parameterCollection">An array list containing the parameters
    ''' to update, followed by the key column name.</param>
    ''' <returns></returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function BuildUpdateCommandFromParams(ByRef tableName As String, ByRef parameterCollection As ArrayList) As String
        Dim updateQuery As New StringBuilder("UPDATE " + tableName + " SET ")
        Dim param As IDataParameter

        '-2 because the last entry is expected to be where param
        For i As Integer = 0 To parameterCollection.Count - 2
            param = parameterCollection.Item(i)
            If i = parameterCollection.Count - 2 Then
                updateQuery.Append(param.ParameterName + " = ?")
            Else
                updateQuery.Append(param.ParameterName + " = ?, ")
            End If
        Next

        updateQuery.Append(" WHERE " + Convert.ToString(parameterCollection(parameterCollection.Count - 1)) + " = ?")
        Return updateQuery.ToString
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Builds a parameterized insert statement.
    ''' </summary>
    ''' <param name="tableName"></param>
    ''' <param name="parameterCollection"></param>
    ''' <returns></returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function BuildInsertCommandFromParams(ByRef tableName As String, ByRef parameterCollection As ArrayList) As String
        Dim insertQuery As New StringBuilder("INSERT INTO " + tableName + " (")
        Dim insertValues As New StringBuilder(" VALUES (")
        Dim param As IDataParameter

        For i As Integer = 0 To parameterCollection.Count - 1
            param = parameterCollection.Item(i)
            If i = parameterCollection.Count - 1 Then
                insertQuery.Append(param.ParameterName + ") ")
                insertValues.Append("?)")
            Else
                insertQuery.Append(param.ParameterName + ", ")
                insertValues.Append("?, ")
            End If
        Next
        Return insertQuery.ToString + insertValues.ToString
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Typically used in a SQL command wher ethe clauses are check using the command
    ''' builder and cast into the correct type.
    ''' </summary>
    ''' <param name="parameterCollection"></param>
    ''' <param name="command"></param>
    ''' -----------------------------------------------------------------------------
    Public Shared Sub AttachParameters(ByRef parameterCollection As ArrayList, ByRef command As OleDbCommand)
        For Each param As IDataParameter In parameterCollection
            If Convert.ToString(param.Value).Length > 0 Then
                'THIS HANDLES FALSE VALUES OTHERWISE THEY ARE REPLACED WITH DBNULL VALUES
                If Convert.ToString(param.Value) = "False" Then
                    param.Value = False
                    'THIS HANDLES TRUE VALUES OTHERWISE THEY ARE REPLACED WITH DBNULL VALUES
                ElseIf Convert.ToString(param.Value) = "True" Then
                    param.Value = True
                End If
            Else
                param.Value = DBNull.Value
            End If
            command.Parameters.Add(param.ParameterName, param.Value)
        Next
    End Sub

    ''' ----------------------------------------------------------------------------- 
    ''' <summary> 
    ''' Typically used in a SQL command wher ethe clauses are check using the command 
    ''' builder and cast into the correct type.  Additionally will handle an array 
    ''' of where parameters and add to the parameters. 
    ''' </summary> 
    ''' <param name="parameterCollection"></param> 
    ''' <param name="command"></param> 
    ''' <param name="whereParams"></param> 
    ''' ----------------------------------------------------------------------------- 
    Public Shared Sub AttachParameters(ByRef parameterCollection As ArrayList, whereParams As ArrayList, ByRef command As OleDbCommand)
        Dim param As IDataParameter
        For Each param In parameterCollection
            If Convert.ToString(param.Value).Length > 0 Then

            Else
                param.Value = DBNull.Value
            End If
            command.Parameters.Add(param.ParameterName, param.Value)
        Next

        For Each param In whereParams
            If Convert.ToString(param.Value).Length > 0 Then

            Else
                param.Value = DBNull.Value
            End If
            command.Parameters.Add(param.ParameterName, param.Value)
        Next
    End Sub
#End Region

#Region "Data Retrieval Methods"

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Gets a DataReader based on a SQL Query statement.
    ''' </summary>
    ''' <param name="query">SQL Query statement.</param>
    ''' <param name="database">Database used for query.</param>
    ''' <returns></returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function GetDataReader(ByRef query As String, Optional ByRef database As DatabaseType = DatabaseType.Emp_Main) As IDataReader
        Dim connection As OleDbConnection = OleGeneric.GetConnection(database)
        Dim command As New OleDbCommand(query, connection)
        Try
            connection.Open()
            Return command.ExecuteReader(CommandBehavior.CloseConnection)
        Catch ex As Exception
            connection.Close()
            Throw New Exception("Error Executing Data Reader:" + Chr(13) + Chr(10) + ex.Message)
        End Try
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Gets a DataSet based on a SQL Query statement.
    ''' </summary>
    ''' <param name="query">SQL Query statement.</param>
    ''' <param name="database">Database used for query.</param>
    ''' <returns></returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function GetDataSet(ByRef query As String, Optional ByRef database As DatabaseType = DatabaseType.Emp_Main) As DataSet
        Dim connection As OleDbConnection = OleGeneric.GetConnection(database)
        Dim da As New OleDbDataAdapter(query, connection)
        Dim ds As New DataSet
        da.Fill(ds)
        Return ds
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Gets a DataAdapter based on a SQL Query statement.
    ''' </summary>
    ''' <param name="query">SQL Query statement.</param>
    ''' <param name="database">Database used for query.</param>
    ''' <returns></returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function GetDataAdapter(ByRef query As String, Optional ByRef database As DatabaseType = DatabaseType.Emp_Main) As IDataAdapter
        Dim connection As OleDbConnection = OleGeneric.GetConnection(database)
        Return New OleDbDataAdapter(query, connection)
    End Function

#End Region

#Region "Data Modification Methods"

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Used if any modifications are made to an command beyond the default
    ''' execute non query.
    ''' </summary>
    ''' <param name="command">OleDb Command.</param>
    ''' <param name="database">Database used for query.</param>
    ''' -----------------------------------------------------------------------------
    Public Shared Sub ExecuteNonQueryWithCommand(ByRef command As OleDbCommand, Optional ByRef database As DatabaseType = DatabaseType.Emp_Main)
        Dim connection As OleDbConnection = OleGeneric.GetConnection(database)
        command.Connection = connection
        connection.Open()
        Try
            command.ExecuteNonQuery()
        Finally
            connection.Close()
        End Try
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Executs a SQL statement using the database provided.
    ''' </summary>
    ''' <param name="query">SQL Statement.</param>
    ''' <param name="database">Database used for query.</param>
    ''' -----------------------------------------------------------------------------
    Public Shared Sub ExecuteNonQuery(ByRef query As String, Optional ByRef database As DatabaseType = DatabaseType.Emp_Main)
        Dim connection As OleDbConnection = OleGeneric.GetConnection(database)
        Dim command As New OleDbCommand(query)
        command.Connection = connection
        connection.Open()
        Try
            command.ExecuteNonQuery()
        Finally
            connection.Close()
        End Try
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Executes a SQL statement and returns the value of the first column of the
    ''' first row of the result.
    ''' </summary>
    ''' <param name="query">SQL Statement.</param>
    ''' <param name="database">Database used for query.</param>
    ''' <returns></returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function ExecuteScalar(ByRef query As String, Optional ByRef database As DatabaseType = DatabaseType.Emp_Main) As Object
        Dim connection As OleDbConnection = OleGeneric.GetConnection(database)
        connection.Open()
        Dim command As New OleDbCommand(query, connection)
        Dim value As Object
        Try
            value = command.ExecuteScalar
        Finally
            connection.Close()
        End Try
        Return value
    End Function

#End Region

#Region "Database Connection Methods"
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Gets the database connection for an Access 2000 database.
    ''' </summary>
    ''' <param name="database">Database setting to use.</param>
    ''' <returns></returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function GetConnection(Optional ByRef database As DatabaseType = DatabaseType.Emp_Main) As OleDbConnection
        Return New OleDbConnection(GetConnectionString(database))
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Returns an exclusive connection to the Access 2000 database.
    ''' </summary>
    ''' <param name="database"></param>
    ''' <returns></returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function GetExclusiveConnection(database As DatabaseType) As OleDbConnection
        Return New OleDbConnection(GetConnectionString(database) + ";MODE=Share Exclusive")
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Builds a connection string to the desired database.
    ''' </summary>
    ''' <param name="database">Database to open.</param>
    ''' <returns></returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function GetConnectionString(ByRef database As DatabaseType) As String
        Select Case database
            Case DatabaseType.Emp_Main
                Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + GetRegistryValue(RegKeys.EMP, RegKeys.EMP_MAIN)
            Case DatabaseType.Emp_Security
                Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + GetRegistryValue(RegKeys.EMP, RegKeys.EMP_SECURITY)
            Case DatabaseType.Emp_Report, DatabaseType.Emp_Reports
                Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + GetRegistryValue(RegKeys.EMP, RegKeys.EMP_REPORTS)

            Case DatabaseType.Stu_Routing
                Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + GetRegistryValue("SOFTWARE\\Gecko Solberio, Inc.\\T.O.M. Student Conduct\\", "Route")

            Case DatabaseType.Pay_Main
                Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + GetRegistryValue("SOFTWARE\\Gecko Solberio, Inc.\\T.O.M. Payroll Management\\", "Main")
            Case DatabaseType.Pay_Log
                Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + GetRegistryValue("SOFTWARE\\Gecko Solberio, Inc.\\T.O.M. Payroll Management\\", "Log")
            Case DatabaseType.Pay_Trip
                Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + GetRegistryValue("SOFTWARE\\Gecko Solberio, Inc.\\T.O.M. Payroll Management\\", "Trip")
            Case DatabaseType.Pay_Report
                Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + GetRegistryValue("SOFTWARE\\Gecko Solberio, Inc.\\T.O.M. Payroll Management\\", "Reports")
            Case DatabaseType.Pay_History
                Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + GetRegistryValue("SOFTWARE\\Gecko Solberio, Inc.\\T.O.M. Payroll Management\\", "History")
            Case DatabaseType.Pay_Security
                Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + GetRegistryValue("SOFTWARE\\Gecko Solberio, Inc.\\T.O.M. Payroll Management\\", "Security")
            Case DatabaseType.Pay_Reports
                Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + GetRegistryValue(RegKeys.PAY, RegKeys.PAY_REPORTS)
            Case DatabaseType.Pay_Enroll
                Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + GetRegistryValue(RegKeys.PAY, RegKeys.PAY_SYSTEM)
            Case DatabaseType.Pay_System
                Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + GetRegistryValue("SOFTWARE\\Gecko Solberio, Inc.\\T.O.M. Payroll Management\\", "System")

        End Select
        Return Nothing
    End Function

    Public Shared Function GetRegistryValue(ByVal subKeyName As String, ByVal valueName As String) As String
        Using key As RegistryKey = Registry.LocalMachine.OpenSubKey(subKeyName, False)
            Return key.GetValue(valueName).ToString
        End Using
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Gets all records from the given table.
    ''' </summary>
    ''' <returns>A full DataSet.</returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function GetRecords(tableName As String, dbase As DatabaseType) As DataSet
        Dim connection As OleDbConnection = GetConnection(dbase)
        Dim da As OleDbDataAdapter
        da = New OleDbDataAdapter("SELECT * FROM " + tableName, connection)

        Dim ds As New DataSet
        da.Fill(ds)
        Return ds
    End Function

    Public Shared Function GetRecords2(ByVal tableName As String, ByVal strDBPATH As String) As DataSet
        Dim datasetConnectionString As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + strDBPATH
        Dim connection As OleDbConnection = New OleDbConnection(datasetConnectionString)
        Dim da As OleDbDataAdapter

        If tableName = "SCHOOL" Then
            da = New OleDbDataAdapter("SELECT SCHOOL.SCHOOL, SCHOOL.SCHOOLNAME, SCHOOL.SCHOOLTYPE, SCHOOL.ADDR1, SCHOOL.ADDR2, SCHOOL.CITY, SCHOOL.STATE, SCHOOL.ZIP, SCHOOL.COUNTRY, SCHOOL.LOCCODE, SCHOOL.XPOS, SCHOOL.YPOS, SCHOOL.PHONE, SCHOOL.FAX, SCHOOL.EMAIL, SCHOOL.CONTACT, SCHOOL.COMMENT, SCHOOL.PRINCIPAL, SCHOOL.SECRETARY, SCHOOL.ACTIVE, SCHOOL.STATUSCHGDT, SCHOOL.CREATEDBY, SCHOOL.CREATEDDT, SCHOOL.CHANGEDBY, SCHOOL.CHANGEDDT" + " FROM SCHOOL", connection)
        ElseIf tableName = "EMPLOYEE" Then
            da = New OleDbDataAdapter("SELECT EMPLOYEE.EMPNUM, EMPLOYEE.EMPNUM_DISTRICT, EMPLOYEE.LASTNAME, EMPLOYEE.FIRSTNAME, EMPLOYEE.HIREDATE, EMPLOYEE.VEHICLE, EMPLOYEE.EMPTYPE, EMPLOYEE.PHONE, EMPLOYEE.ADDR1, EMPLOYEE.ADDR2, EMPLOYEE.CITY, EMPLOYEE.STATE, EMPLOYEE.ZIP, EMPLOYEE.EMAIL, EMPLOYEE.ACTIVE, EMPLOYEE.INACTDATE" + " FROM EMPLOYEE", connection)

        Else
            da = New OleDbDataAdapter("SELECT * FROM " + tableName, connection)
        End If

        Dim ds As New DataSet
        da.Fill(ds)
        Return ds
    End Function

#End Region

#Region "Utility Functions"

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Checks if a specified value in a table exists. Numeric key values are
    ''' written as they are, text key values are quoted.
    ''' </summary>
    ''' <param name="tableName">Table name to check values.</param>
    ''' <param name="columnName">Column value to search.</param>
    ''' <param name="keyValue">Value to search.</param>
    ''' <param name="keyValueNumeric">Whether or not the key value is a number.</param>
    ''' <returns></returns>
    ''' -----------------------------------------------------------------------------
    Public Shared Function HasRecord(ByVal tableName As String, ByVal columnName As String, ByVal keyValue As String, ByVal keyValueNumeric As Boolean, ByVal database As DatabaseType) As Boolean
        If keyValueNumeric Then
            Dim numericKey As Decimal = Decimal.Parse(keyValue, NumberStyles.Number, CultureInfo.InvariantCulture)
            Dim query As String = "SELECT TRUE FROM " + tableName + " WHERE " + columnName + " = " + numericKey.ToString(CultureInfo.InvariantCulture)
            Dim returnVal As Object = ExecuteScalar(query, database)
            If Convert.ToInt16(returnVal) = 0 Then
                Return False
            Else
                Return True
            End If
        Else
            Dim query As String = "SELECT TRUE FROM " + tableName + " WHERE " + columnName + " = '" + keyValue.Replace("'", "''") + "'"
            Dim returnVal As Object = ExecuteScalar(query, database)
            If Convert.ToInt16(returnVal) = 0 Then
                Return False
            Else
                Return True
            End If
        End If
    End Function

    Public Shared Sub CreateTableLinks(ByVal databaseName As String, ByVal linkedDatabaseName As String)
        Try
            Dim tables As New ArrayList
            tables.Add("DISTRICT")
            tables.Add("DIVISION")
            tables.Add("EMPLOYEE")
            tables.Add("EMPROUTE")
            tables.Add("EMPTYPE")
            tables.Add("VEHICLE")
            tables.Add("VEHTYPE")

            Dim cat As New ADOX.Catalog
            Dim connect As New ADODB.Connection
            connect.Open("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + linkedDatabaseName)
            Try
                cat.ActiveConnection = connect

                For Each tableName As String In tables
                    Dim tbl As New ADOX.Table
                    Try
                        cat.Tables.Delete(tableName)
                    Catch ex As Exception

                    End Try
                    tbl.Name = tableName
                    tbl.ParentCatalog = cat
                    tbl.Properties.Item("Jet OLEDB:Link Datasource").Value = databaseName
                    tbl.Properties.Item("Jet OLEDB:Remote Table Name").Value = tableName
                    tbl.Properties.Item("Jet OLEDB:Create Link").Value = True
                    cat.Tables.Append(tbl)
                Next
            Finally
                connect.Close()
            End Try
            cat = Nothing
            connect = Nothing
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub


    Public Shared Function VerifyUniqueKey(ByVal tableName As String, ByVal columnName As String, ByVal keyValue As String, ByVal database As DatabaseType) As Boolean
        Dim query As String = "SELECT TRUE FROM " + tableName + " WHERE " + columnName + " = '" + keyValue.Replace("'", "''") + "'"
        Dim returnVal As Object = ExecuteScalar(query, database)
        If Convert.ToInt16(returnVal) = 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Shared Function VerifyUniqueKey(ByVal tableName As String, ByVal columnName As String, ByVal keyValue As Integer, ByVal database As DatabaseType) As Boolean
        Dim query As String = "SELECT TRUE FROM " + tableName + " WHERE " + columnName + " = " + CStr(keyValue)
        Dim returnVal As Object = ExecuteScalar(query, database)
        If Convert.ToInt16(returnVal) = 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Shared Function IsTableEmpty(ByVal tableName As String, ByVal dbaseType As DatabaseType) As Boolean
        Dim query As String = "SELECT COUNT(*) FROM " + tableName
        Dim resultVal As Object = ExecuteScalar(query, dbaseType)
        If Convert.ToInt32(resultVal) = 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Shared Function VerifyUniqueMultiKey(ByVal tableName As String, ByVal columnOne As String, ByVal keyOne As String, ByVal columnTwo As String, ByVal keyTwo As String, ByVal dbaseType As DatabaseType) As Boolean
        Dim query As String = "SELECT TRUE FROM " + tableName + " WHERE " + columnOne + " = '" + keyOne.Replace("'", "''") + "' AND " + columnTwo + " = '" + keyTwo.Replace("'", "''") + "'"
        Dim returnVal As Object = ExecuteScalar(query, dbaseType)
        If Convert.ToInt16(returnVal) = 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Shared Function GetLastPrimaryKey(ByVal tableName As String, ByVal primaryIDName As String) As Integer
        Dim query As String = "SELECT MAX(" + primaryIDName + ") FROM " + tableName
        Dim returnValue As Object = ExecuteScalar(query, OleGeneric.DatabaseType.Emp_Main)
        If Not IsDBNull(returnValue) Then
            Return Convert.ToInt32(returnValue)
        Else
            Return 0
        End If
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Generates an SQL string from a command parameter object and the parameter
    ''' collection outputting the equivalent SQL to the debug output.
    ''' </summary>
    ''' <param name="command">Ole Command Object.</param>
    ''' <param name="parameterCollection">Collection of query parameters.</param>
    ''' -----------------------------------------------------------------------------
    Public Shared Sub GenerateSQLString(ByVal command As OleDbCommand, ByVal parameterCollection As ArrayList)
        Dim toQuery As String = command.CommandText
        For Each Param As IDataParameter In parameterCollection
            'MUST HANDLE NULL VALUES
            If Param.Value.ToString.Length > 0 Then
                toQuery = toQuery.Insert(toQuery.IndexOf("?"), "'" + Param.Value.ToString + "'")
            Else
                toQuery = toQuery.Insert(toQuery.IndexOf("?"), "DBNULL")
            End If
            toQuery = toQuery.Remove(toQuery.IndexOf("?"), 1)
        Next
        Debug.WriteLine(toQuery.ToString)
    End Sub

    Public Shared Sub CompactDatabase(ByVal database As DatabaseType)
        Dim connectionString As String = GetConnectionString(database).ToLower
        Dim charIndex As Integer = connectionString.LastIndexOf("\")
        Dim databaseName As String = connectionString.Substring(charIndex + 1)
        charIndex = connectionString.IndexOf("data source=") + 12
        Dim endIndex As Integer = connectionString.IndexOf(";", charIndex)
        If endIndex = -1 Then
            endIndex = connectionString.Length
        End If
        Dim dbSource As String = connectionString.Substring(charIndex, endIndex - charIndex)
        Dim tempDB As String = dbSource.Replace(databaseName, "temp.mdb")
        Dim dbCompactString As String = connectionString.Replace(databaseName, "temp.mdb")

        If File.Exists(tempDB) Then
            File.Delete(tempDB)
        End If

        Dim jet As New JRO.JetEngine
        jet.CompactDatabase(GetConnectionString(database), dbCompactString)
        If File.Exists(tempDB) Then
            File.Delete(dbSource)
            File.Move(tempDB, dbSource)
        End If
    End Sub


#End Region

End Class
