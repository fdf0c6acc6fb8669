Imports OleDb
Imports System.Globalization

''' -----------------------------------------------------------------------------
''' <summary>
''' Base class for data managers that share one OleDb connection and an optional
''' transaction.
''' </summary>
''' -----------------------------------------------------------------------------
Public MustInherit Class OleGenericManager
    Implements IDBManager
    Protected connection As OleDbConnection
    Protected transaction As OleDbTransaction

    Protected Sub New()
    End Sub


#Region "Database Transactions"

    Protected Sub ExecuteNonQueryWithTrans(ByRef query As String)
        Dim command As New OleDbCommand(query, Me.connection)
        command.Transaction = Me.transaction
        command.ExecuteNonQuery()
    End Sub

    Protected Function ExecuteScalarWithTrans(ByRef query As String) As Object
        Dim command As New OleDbCommand(query, Me.connection)
        command.Transaction = Me.transaction
        Return command.ExecuteScalar()
    End Function

    Protected Function GetDataReader(ByRef query As String) As IDataReader
        Dim command As New OleDbCommand(query, Me.connection)
        Try
            Return command.ExecuteReader
        Catch ex As Exception
            Throw New Exception("Error Executing Data Reader:" + Chr(13) + Chr(10) + ex.Message)
        End Try
    End Function

    Protected Sub ExecuteNonQuery(ByRef query As String)
        Dim command As New OleDbCommand(query, Me.connection)
        command.ExecuteNonQuery()
    End Sub

    Protected Function ExecuteScalar(ByRef query As String) As Object
        Dim command As New OleDbCommand(query, Me.connection)
        Return command.ExecuteScalar()
    End Function

    Protected Sub ExecuteNonQueryWithCommand(ByRef command As OleDbCommand)
        command.Connection = Me.connection
        command.ExecuteNonQuery()
    End Sub

#End Region

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Closes the database connection.
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Public Sub Close() Implements IDBManager.Close
        If Me.connection IsNot Nothing Then
            Me.connection.Close()
        End If
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Simple helper function to determine if a record exists based on a key value
    ''' and table name.  Numeric key values are written as they are, text key values
    ''' are quoted.
    ''' </summary>
    ''' <param name="tableName">Table name to check values.</param>
    ''' <param name="columnName">Column value to search.</param>
    ''' <param name="keyValue">Value to search.</param>
    ''' <param name="keyValueNumeric">Whether or not the key value is a number.</param>
    ''' <returns></returns>
    ''' -----------------------------------------------------------------------------
    Public Overloads Function HasRecord(ByVal tableName As String, ByVal columnName As String, ByVal keyValue As String, ByVal keyValueNumeric As Boolean) As Boolean
        If keyValueNumeric Then
            Dim numericKey As Decimal = Decimal.Parse(keyValue, NumberStyles.Number, CultureInfo.InvariantCulture)
            Dim query As String = "SELECT TRUE FROM " + tableName + " WHERE " + columnName + " = " + numericKey.ToString(CultureInfo.InvariantCulture)
            Dim returnVal As Object
            returnVal = Me.ExecuteScalar(query)
            If Convert.ToInt16(returnVal) = 0 Then
                Return False
            Else
                Return True
            End If
        Else
            Dim query As String = "SELECT TRUE FROM " + tableName + " WHERE " + columnName + " = '" + keyValue.Replace("'", "''") + "'"
            Dim returnVal As Object
            returnVal = Me.ExecuteScalar(query)
            If Convert.ToInt16(returnVal) = 0 Then
                Return False
            Else
                Return True
            End If
        End If
    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Simple helper function to determine if a record exists based on two text
    ''' key values and table name.
    ''' </summary>
    ''' <param name="tableName">Table name to check values.</param>
    ''' <param name="columnName">Column value to search.</param>
    ''' <param name="keyValue">Value to search.</param>
    ''' <param name="column2">Second column to search.</param>
    ''' <param name="value2">Second value to search.</param>
    ''' <returns></returns>
    ''' -----------------------------------------------------------------------------
    Public Overloads Function HasRecord(ByVal tableName As String, ByVal columnName As String, ByVal keyValue As String, ByVal column2 As String, ByVal value2 As String) As Boolean
        Dim query As String = "SELECT TRUE FROM " + tableName + " WHERE " + columnName + " = '" + keyValue.Replace("'", "''") + "' AND " + column2 + " = '" + value2.Replace("'", "''") + "'"
        Dim returnVal As Object
        returnVal = Me.ExecuteScalar(query)
        If Convert.ToInt16(returnVal) = 0 Then
            Return False
        Else
            Return True
        End If
    End Function

    Public Sub BeginTrans()
        Me.transaction = Me.connection.BeginTransaction
    End Sub

    Public Sub CommitTrans()
        If Me.transaction IsNot Nothing Then
            Me.transaction.Commit()
            Me.transaction = Nothing
        End If
    End Sub

    Public Sub RollBackTrans()
        If Me.transaction IsNot Nothing Then
            Me.transaction.Rollback()
            Me.transaction = Nothing
        End If
    End Sub

#Region "Command Manipulation Methods"

    Public Sub Open()
        If Me.connection IsNot Nothing Then
            If Me.connection.State = ConnectionState.Closed Then
                Me.connection.Open()
            End If
        End If
    End Sub
#End Region

End Class
