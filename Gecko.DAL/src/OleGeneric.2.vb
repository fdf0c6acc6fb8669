Imports System.Data.OleDb
Imports System.Data.Common
Imports System.Text
Imports Microsoft.Win32

''' <summary>
''' Shared helpers that open a Jet OLE DB connection for a DatabaseType, build UPDATE and INSERT
''' text from lists of parameters, and run queries. Each call creates its own connection, so no
''' connection state is kept between calls.
''' </summary>
Public Class OleGeneric

#Region " Enumerations "
    ''' <summary>
    ''' Each member selects one registry value in GetConnection, which holds the database file path.
    ''' </summary>
    Public Enum DatabaseType As Integer
        Emp_Main
        Emp_Reports
        Pay_Main
        Pay_Reports
        Pay_Enroll
        Pay_History
    End Enum
#End Region

#Region " Constructor "
    Public Sub New()
        MyBase.New()
    End Sub
#End Region

#Region " Data Reader "
    ''' <summary>
    ''' Opens the connection but leaves it open for the caller. The caller must close or dispose the
    ''' returned reader to release the connection. On failure the connection is closed and the error
    ''' is rethrown with the original message appended.
    ''' </summary>
    Public Shared Function GetDataReader(ByRef query As String, ByRef database As DatabaseType) As IDataReader
        Dim dbConnection As OleDbConnection = GetConnection(database)
        Dim dbCommand As OleDbCommand = New OleDbCommand(query, dbConnection)

        Try
            dbConnection.Open()


            ' CloseConnection ties the connection's lifetime to the reader, since this method has
            ' no other point at which to close it.
            Return dbCommand.ExecuteReader(CommandBehavior.CloseConnection)

        Catch ex As Exception
            dbConnection.Close()
            Throw New Exception("Error Executing Data Reader:" & ControlChars.CrLf & ex.Message)
        End Try
    End Function
#End Region

#Region " Parameters "
    ''' <summary>
    ''' The parameter has no SourceColumn set, so BuildUpdateCommandFromParams falls back to another
    ''' rule when it is used as the key.
    ''' </summary>
    Public Shared Function GetParameter(ByVal name As String, ByVal value As Object) As IDataParameter
        Dim newParameter As IDataParameter = New OleDbParameter

        newParameter.ParameterName = name
        newParameter.Value = value

        Return newParameter
    End Function

    ''' <summary>
    ''' The column given here is used by BuildUpdateCommandFromParams as the WHERE column when this
    ''' parameter is the last one in the list.
    ''' </summary>
    Public Shared Function GetParameter(ByVal name As String, ByVal column As String, ByVal value As Object) As IDataParameter
        Dim newParameter As IDataParameter = New OleDbParameter

        newParameter.ParameterName = name
        newParameter.Value = value
        newParameter.SourceColumn = column

        Return newParameter
    End Function
#End Region

#Region " Command Generator "
    Public Shared Function BuildUpdateCommandFromParams(ByRef tableName As String, ByRef parameterCollection As ArrayList) As String

        Dim olecommand As StringBuilder
        olecommand = New StringBuilder("UPDATE " & tableName & " SET ")
        Dim newParameter As IDataParameter

        Dim i As Integer

        For i = 0 To parameterCollection.Count - 2
            newParameter = CType(parameterCollection(i), IDataParameter)
            ' The element at Count - 2 is the final SET item, so it gets no trailing comma.
            If i <> parameterCollection.Count - 2 Then
                olecommand.Append(newParameter.ParameterName & " = @" & newParameter.ParameterName & ", ")
            Else
                olecommand.Append(newParameter.ParameterName & " = @" & newParameter.ParameterName)
            End If
        Next

        newParameter = CType(parameterCollection(parameterCollection.Count - 1), IDataParameter)
        ' With no SourceColumn, the text form of the key element itself is used as the column
        ' name.
        If newParameter.SourceColumn.Length > 0 Then
            olecommand.Append(" WHERE " & newParameter.SourceColumn & " = @" & newParameter.ParameterName)
        Else
            olecommand.Append(" WHERE " & Convert.ToString(parameterCollection(parameterCollection.Count - 1)) & " = @" & newParameter.ParameterName)
        End If

        Return olecommand.ToString

    End Function

    Public Shared Function BuildInsertCommandFromParams(ByRef tableName As String, ByRef parameterCollection As ArrayList) As String

        Dim olecommand As New StringBuilder("INSERT INTO " & tableName & " (")
        Dim values As New StringBuilder(" VALUES (")

        Dim i As Integer
        Dim newParameter As IDataParameter
        For i = 0 To (parameterCollection.Count - 1)
            newParameter = CType(parameterCollection(i), IDataParameter)
            If i <> (parameterCollection.Count - 1) Then
                olecommand.Append(newParameter.ParameterName & ", ")
                values.Append("@" & newParameter.ParameterName & ", ")
            Else
                olecommand.Append(newParameter.ParameterName & ") ")
                values.Append("@" & newParameter.ParameterName & ")")
            End If
        Next

        olecommand.Append(values)

        Return olecommand.ToString

    End Function
#End Region

#Region " Update & Insert "
    ''' <summary>
    ''' Changes the listed parameters in place. Any value whose string form is empty, including
    ''' Nothing, becomes DBNull before it is added. Names already on the command are skipped, so a
    ''' duplicate keeps its first value.
    ''' </summary>
    Public Shared Sub AttachParameters(ByRef parameterCollection As ArrayList, ByRef command As OleDbCommand)
        Dim newParameter As IDataParameter
        For Each newParameter In parameterCollection
            If Convert.ToString(newParameter.Value).Length <= 0 Then
                newParameter.Value = DBNull.Value
            End If
            If Not command.Parameters.Contains("@" & newParameter.ParameterName) Then
                ' Adds the value under an "@" prefix so the names match the placeholders produced
                ' by the Build methods.
                command.Parameters.Add("@" & newParameter.ParameterName, newParameter.Value)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Binds the command to a new connection for the chosen database. The Finally block closes that
    ''' connection even when execution throws.
    ''' </summary>
    Public Shared Sub ExecuteNonQueryWithCommand(ByRef command As OleDbCommand, ByRef database As DatabaseType)
        Dim dbConnection As OleDbConnection = GetConnection(database)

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
    Public Shared Sub ExecuteNonQuery(ByRef query As String, ByRef database As DatabaseType)
        Dim dbConnection As OleDbConnection = GetConnection(database)
        ' The command is built without a connection so it can be bound to the one opened below.
        Dim dbCommand As OleDbCommand = New OleDbCommand(query)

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
    ''' Counts rows with ExecuteScalar. A count of 0 returns True and any other count returns False.
    ''' </summary>
    Public Shared Function IsTableEmpty(ByVal tableName As String, ByVal dbaseType As DatabaseType) As Boolean
        Dim query As String = "SELECT COUNT(*) FROM " & tableName
        Dim tableCount As Integer = CType(ExecuteScalar(query, dbaseType), Integer)

        If tableCount = 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Trims only trailing spaces. "   " gives True, while a tab or a leading-space string with
    ''' text gives False. A Nothing argument throws.
    ''' </summary>
    Public Shared Function isStringEmpty(ByRef checkString As String) As Boolean
        If checkString.TrimEnd(" "c).Length > 0 Then
            Return False
        Else
            Return True
        End If
    End Function

#End Region

#Region " Scalar Execution "
    ''' <summary>
    ''' The connection is opened before the command is created and is closed in Finally. The result
    ''' is returned after the close, so it must not depend on the open connection.
    ''' </summary>
    Public Shared Function ExecuteScalar(ByRef query As String, ByRef database As DatabaseType) As Object
        Dim dbConnection As OleDbConnection = GetConnection(database)
        dbConnection.Open()

        Dim dbCommand As OleDbCommand = New OleDbCommand(query, dbConnection)
        Dim returnValue As Object = Nothing
        Try
            returnValue = dbCommand.ExecuteScalar
        Finally
            dbConnection.Close()
        End Try

        Return returnValue
    End Function
#End Region

#Region " Data Adapters "
    Public Shared Function GetDataSet(ByRef query As String, ByRef database As DatabaseType) As DataSet
        Dim connection As OleDbConnection = GetConnection(database)
        Dim da As OleDbDataAdapter = New OleDbDataAdapter(query, connection)
        Dim ds As DataSet = New DataSet

        ' Fill opens and closes the still-closed connection on its own, so no explicit Open or
        ' Close is needed.
        da.Fill(ds)

        Return ds
    End Function

    ''' <summary>
    ''' Reads the database file path from HKEY_LOCAL_MACHINE on every call and returns an unopened
    ''' connection. A missing key or value raises an exception. A value outside the six cases
    ''' returns Nothing.
    ''' </summary>
    Public Shared Function GetConnection(ByRef database As DatabaseType) As OleDbConnection
        Select Case database
            Case DatabaseType.Emp_Main
                Return New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Registry.LocalMachine.OpenSubKey(RegKeys.EMP, False).GetValue(RegKeys.EMP_MAIN).ToString)

            Case DatabaseType.Emp_Reports
                Return New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Registry.LocalMachine.OpenSubKey(RegKeys.EMP, False).GetValue(RegKeys.EMP_REPORTS).ToString)

            Case DatabaseType.Pay_Main
                Return New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Registry.LocalMachine.OpenSubKey(RegKeys.PAY, False).GetValue(RegKeys.PAY_MAIN).ToString)

            Case DatabaseType.Pay_Reports
                Return New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Registry.LocalMachine.OpenSubKey(RegKeys.PAY, False).GetValue(RegKeys.PAY_REPORTS).ToString)

            Case DatabaseType.Pay_Enroll
                ' Pay_Enroll reads the PAY_SYSTEM value, not a value named for enrollment.
                Return New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Registry.LocalMachine.OpenSubKey(RegKeys.PAY, False).GetValue(RegKeys.PAY_SYSTEM).ToString)

            Case DatabaseType.Pay_History
                Return New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Registry.LocalMachine.OpenSubKey(RegKeys.PAY, False).GetValue(RegKeys.PAY_HISTORY).ToString)
        End Select
    End Function

#End Region

#Region " Utilities "
    ''' <summary>
    ''' Places the table name into the query text unchanged, so the caller must supply a valid name.
    ''' </summary>
    Public Shared Function GetRecords(ByVal tableName As String, ByVal dbase As DatabaseType) As DataSet
        Dim sql As String = "SELECT * FROM " & tableName
        Return GetDataSet(sql, dbase)
    End Function
#End Region

End Class
