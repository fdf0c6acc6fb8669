Imports System.Data.SqlClient

Public MustInherit Class SqlGenericManager
    Implements IDBManager

    ''' <summary>
    ''' Subclasses must assign and open this connection; the helpers below never open it.
    ''' </summary>
    Protected connection As SqlConnection

    Protected Sub New()
        MyBase.New()
    End Sub

#Region " DataReader Executions "
    ''' <summary>
    ''' Wraps failures in a new exception with only the message text; the reader stays on the shared
    ''' connection.
    ''' </summary>
    Protected Function GetDataReader(ByRef query As String) As IDataReader
        Dim dbCommand As SqlCommand = New SqlCommand(query, connection)

        Try
            Return dbCommand.ExecuteReader()

        Catch ex As Exception
            Throw New Exception("Error Executing Data Reader:" & ControlChars.CrLf & ex.Message)
        End Try
    End Function
#End Region

#Region " NonQuery Executions "
    ''' <summary>
    ''' Runs on the shared connection as is, so it works only while the subclass keeps it open.
    ''' </summary>
    Protected Sub ExecuteNonQuery(ByRef query As String)
        Dim dbCommand As SqlCommand = New SqlCommand(query, connection)
        dbCommand.ExecuteNonQuery()
    End Sub
#End Region

#Region " Scalar Executions "
    Protected Function ExecuteScalar(ByRef query As String) As Object
        Dim dbCommand As SqlCommand = New SqlCommand(query, connection)
        Return dbCommand.ExecuteScalar()
    End Function
#End Region

#Region " IDBManager Members "
    ''' <summary>
    ''' Does nothing when no connection was assigned.
    ''' </summary>
    Sub Close() Implements IDBManager.Close
        If connection IsNot Nothing Then
            connection.Close()
        End If
    End Sub
#End Region
End Class
