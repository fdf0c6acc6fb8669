Imports System.Data.SqlClient
Imports System.Data.Common
Imports System.Text
Imports Microsoft.Win32

Public Class SqlGeneric

#Region " Enumerations "
    ''' <summary>
    ''' Selects which hard-coded connection string GetConnection returns.
    ''' </summary>
    Public Enum DatabaseType As Integer
        StuConduct
        Security
    End Enum
#End Region

#Region " Constructor "
    Public Sub New()
        MyBase.New()
    End Sub
#End Region

#Region " Data Reader "
    ''' <summary>
    ''' Each call opens a fresh connection, and CommandBehavior.CloseConnection ties it to the
    ''' reader, so the caller must close the reader to release it.
    ''' </summary>
    Public Shared Function GetDataReader(ByRef query As String, ByRef database As DatabaseType) As IDataReader
        Dim dbConnection As SqlConnection = GetConnection(database)
        Dim dbCommand As SqlCommand = New SqlCommand(query, dbConnection)

        Try
            dbConnection.Open()


            Return dbCommand.ExecuteReader(CommandBehavior.CloseConnection)

        Catch ex As Exception
            dbConnection.Close()
            Throw New Exception("Error Executing Data Reader:" & ControlChars.CrLf & ex.Message)
        End Try
    End Function
#End Region

#Region " Parameters "
    ''' <summary>
    ''' The name is stored without the @ prefix, which the command builders and AttachParameters
    ''' add.
    ''' </summary>
    Public Shared Function GetParameter(ByVal name As String, ByVal value As Object) As IDataParameter
        Dim newParameter As IDataParameter = New SqlClient.SqlParameter

        newParameter.ParameterName = name
        newParameter.Value = value

        Return newParameter
    End Function

    ''' <summary>
    ''' SourceColumn names the key column when this parameter is last in a list passed to
    ''' BuildUpdateCommandFromParams.
    ''' </summary>
    Public Shared Function GetParameter(ByVal name As String, ByVal column As String, ByVal value As Object) As IDataParameter
        Dim newParameter As IDataParameter = New SqlClient.SqlParameter

        newParameter.ParameterName = name
        newParameter.Value = value
        newParameter.SourceColumn = column

        Return newParameter
    End Function
#End Region

#Region " Command Generator "
    Public Shared Function BuildUpdateCommandFromParams(ByRef tableName As String, ByRef parameterCollection As ArrayList) As String

        Dim sqlCommand As StringBuilder
        sqlCommand = New StringBuilder("UPDATE " & tableName & " SET ")
        Dim newParameter As IDataParameter

        Dim i As Integer

        For i = 0 To parameterCollection.Count - 2
            newParameter = CType(parameterCollection(i), IDataParameter)
            ' Index Count - 2 is the last SET item, so it gets no trailing comma.
            If i <> parameterCollection.Count - 2 Then
                sqlCommand.Append(newParameter.ParameterName & " = @" & newParameter.ParameterName & ", ")
            Else
                sqlCommand.Append(newParameter.ParameterName & " = @" & newParameter.ParameterName)
            End If
        Next

        newParameter = CType(parameterCollection(parameterCollection.Count - 1), IDataParameter)
        ' With no SourceColumn the parameter's own text form, its ParameterName for a
        ' SqlParameter, names the WHERE column.
        If newParameter.SourceColumn.Length > 0 Then
            sqlCommand.Append(" WHERE " & newParameter.SourceColumn & " = @" & newParameter.ParameterName)
        Else
            sqlCommand.Append(" WHERE " & Convert.ToString(parameterCollection(parameterCollection.Count - 1)) & " = @" & newParameter.ParameterName)
        End If

        Return sqlCommand.ToString

    End Function

    Public Shared Function BuildInsertCommandFromParams(ByRef tableName As String, ByRef parameterCollection As ArrayList) As String

        Dim sqlCommand As New StringBuilder("INSERT INTO " & tableName & " (")
        Dim values As New StringBuilder(" VALUES (")

        Dim i As Integer
        Dim newParameter As IDataParameter
        For i = 0 To (parameterCollection.Count - 1)
            newParameter = CType(parameterCollection(i), IDataParameter)
            If i <> (parameterCollection.Count - 1) Then
                sqlCommand.Append(newParameter.ParameterName & ", ")
                values.Append("@" & newParameter.ParameterName & ", ")
            Else
                sqlCommand.Append(newParameter.ParameterName & ") ")
                values.Append("@" & newParameter.ParameterName & ")")
            End If
        Next

        sqlCommand.Append(values)

        Return sqlCommand.ToString

    End Function
#End Region

#Region " Update & Insert "
    ''' <summary>
    ''' Converts Nothing or empty values to DBNull on the caller's parameter objects themselves. It
    ''' then adds only name and value to the command, with the first occurrence of a repeated name
    ''' kept.
    ''' </summary>
    Public Shared Sub AttachParameters(ByRef parameterCollection As ArrayList, ByRef command As SqlCommand)
        Dim newParameter As IDataParameter
        For Each newParameter In parameterCollection
            If Convert.ToString(newParameter.Value).Length <= 0 Then
                newParameter.Value = DBNull.Value
            End If
            If Not command.Parameters.Contains("@" & newParameter.ParameterName) Then
                command.Parameters.Add("@" & newParameter.ParameterName, newParameter.Value)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Opens its own connection and replaces any connection already set on the command. The
    ''' connection is closed in Finally even when execution throws; if Open fails there is nothing
    ''' to close.
    ''' </summary>
    Public Shared Sub ExecuteNonQueryWithCommand(ByRef command As SqlCommand, ByRef database As DatabaseType)
        Dim dbConnection As SqlConnection = GetConnection(database)

        command.Connection = dbConnection

        dbConnection.Open()
        Try
            command.ExecuteNonQuery()
        Finally
            dbConnection.Close()
        End Try
    End Sub
#End Region

#Region " Basic Execution "
    ''' <summary>
    ''' Same open, execute, close pattern as ExecuteNonQueryWithCommand, for plain SQL text.
    ''' </summary>
    Public Shared Sub ExecuteNonQuery(ByRef query As String, ByRef database As DatabaseType)
        Dim dbConnection As SqlConnection = GetConnection(database)
        Dim dbCommand As SqlCommand = New SqlCommand(query)

        dbCommand.Connection = dbConnection

        dbConnection.Open()
        Try
            dbCommand.ExecuteNonQuery()
        Finally
            dbConnection.Close()
        End Try
    End Sub
#End Region

#Region " Validation Checks "
    ''' <summary>
    ''' Returns True when no row holds keyValue; table and column names go into the text as given,
    ''' and only the value is quote-escaped.
    ''' </summary>
    Public Shared Function VerifyUniqueKey(ByVal tableName As String, ByVal columnName As String, ByVal keyValue As String, ByVal database As DatabaseType) As Boolean
        Dim query As String = "SELECT count(*) FROM " & tableName & " WHERE " & columnName & " = '" & Replace(keyValue, "'", "''") & "'"
        Dim count As Object = ExecuteScalar(query, database)

        If Convert.ToInt16(count) = 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' A row counts only when both columns match at once, so the pair, not each value, must be
    ''' unique.
    ''' </summary>
    Public Shared Function VerifyUniqueMultiKey(ByVal tableName As String, ByVal columnOne As String, ByVal keyOne As String, ByVal columnTwo As String, ByVal keyTwo As String, ByVal dbaseType As DatabaseType) As Boolean
        Dim query As String = "SELECT COUNT(*) FROM " & tableName & " WHERE " & columnOne & " = '" & Replace(keyOne, "'", "''") & "' AND " & columnTwo & " = '" & Replace(keyTwo, "'", "''") & "'"
        Dim count As Object = ExecuteScalar(query, dbaseType)

        If Convert.ToInt16(count) = 0 Then
            Return True
        Else
            Return False
        End If
    End Function
#End Region

#Region " Scalar Executions "
    ''' <summary>
    ''' Returns the first column of the first row, or Nothing when there are no rows; the connection
    ''' is closed even on failure.
    ''' </summary>
    Public Shared Function ExecuteScalar(ByRef query As String, ByRef database As DatabaseType) As Object
        Dim dbConnection As SqlConnection = GetConnection(database)
        dbConnection.Open()
        Try
            Dim dbCommand As SqlCommand = New SqlCommand(query, dbConnection)
            Dim returnValue As Object = dbCommand.ExecuteScalar

            Return returnValue
        Finally
            dbConnection.Close()
        End Try
    End Function
#End Region

#Region " Ad Hoc Execution "
    ''' <summary>
    ''' The adapter opens and closes the connection itself during Fill, so nothing is left open.
    ''' </summary>
    Public Shared Function GetDataSet(ByRef query As String, ByRef database As DatabaseType) As DataSet
        Dim connection As SqlConnection = GetConnection(database)
        Dim da As SqlDataAdapter = New SqlDataAdapter(query, connection)
        Dim ds As DataSet = New DataSet

        da.Fill(ds)

        Return ds
    End Function
#End Region

#Region " Helper Methods "

    ''' <summary>
    ''' Uses Int32 here, while the uniqueness checks use Int16.
    ''' </summary>
    Public Shared Function IsTableEmpty(ByVal tableName As String, ByVal dbaseType As DatabaseType) As Boolean
        Dim query As String = "SELECT COUNT(*) FROM " & tableName
        Dim tableCount As Object = ExecuteScalar(query, dbaseType)

        If Convert.ToInt32(tableCount) = 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Only trailing spaces are trimmed, so a string of spaces counts as empty but a tab does not,
    ''' and Nothing throws.
    ''' </summary>
    Public Shared Function isStringEmpty(ByRef checkString As String) As Boolean
        If checkString.TrimEnd(" "c).Length > 0 Then
            Return False
        Else
            Return True
        End If
    End Function

#End Region

#Region " Data Adapters "
    ''' <summary>
    ''' Builds a new connection object per call; an unlisted enum value returns Nothing.
    ''' </summary>
    Public Shared Function GetConnection(ByRef database As DatabaseType) As SqlConnection
        Select Case database
            Case DatabaseType.StuConduct
                Return New SqlConnection("user id=sa;password=YOUR_PASSWORD;initial catalog=StuConduct_Tellavex;data source=sqlserver.example;Connect Timeout=15;Trusted_Connection=No")
            Case DatabaseType.Security
                Return New SqlConnection("user id=sa;password=YOUR_PASSWORD;initial catalog=GKTMSC2_Tellavex;data source=sqlserver.example;Connect Timeout=15;Trusted_Connection=No")
        End Select
    End Function
#End Region

#Region " Utilities "
    ''' <summary>
    ''' Loads every row and column of the named table into a single-table DataSet.
    ''' </summary>
    Public Shared Function GetRecords(ByVal tableName As String, ByVal dbase As DatabaseType) As DataSet
        Dim sql As String = "SELECT * FROM " & tableName
        Return GetDataSet(sql, dbase)
    End Function
#End Region

End Class
