' Overrides the base class's execution hooks so each statement, whether given as text or as a
' prepared command, runs against the instance's one connection. UpdateReportDetails builds a
' parameterized RptProfile update from a parameter list and sends it through the same hook.
Imports OleDb

''' <summary>
''' Keeps one connection to Emp_Report, not Emp_Security, open from construction until Close.
''' Every statement runs on it.
''' </summary>
Public Class ReportsManager : Inherits ReportsManagerBase : Implements IDBManager

    Private connection As OleDbConnection

    Sub New()

        connection = OleGeneric.GetConnection(OleGeneric.DatabaseType.Emp_Report)
        connection.Open()

    End Sub

    Public Overridable Sub Close() Implements IDBManager.Close

        If connection IsNot Nothing Then connection.Close()

    End Sub

    Protected Overloads Overrides Sub ExecuteNonQuery(ByVal query As String)

        Dim command As New OleDbCommand(query, connection)
        command.ExecuteNonQuery()

    End Sub

    Protected Overloads Overrides Sub ExecuteNonQueryWithCommand(ByVal command As System.Data.IDbCommand)

        ' Any connection already set on the command is replaced, so commands built without one, as
        ' in UpdateReportDetails, still run here.
        command.Connection = connection
        command.ExecuteNonQuery()

    End Sub

    Protected Overloads Overrides Function GetDataReader(ByVal query As String) As System.Data.IDataReader

        Dim command As New OleDbCommand(query, connection)

        ' The caller receives a plain Exception carrying only the original message after a fixed
        ' prefix, not the original exception type.
        Try
            Return command.ExecuteReader
        Catch ex As Exception
            Throw New Exception("Error Executing Data Reader:" & vbCrLf & ex.Message)
        End Try

    End Function

    Public Overrides Sub UpdateReportDetails(ByVal parameterCollection As System.Collections.ArrayList)

        Dim command As OleDbCommand

        command = New OleDbCommand(OleGeneric.BuildUpdateCommandFromParams("RptProfile", parameterCollection))

        ' One list feeds both the statement text and its parameters, and OLE DB matches parameters
        ' to placeholders by position, so the list order governs both.
        OleGeneric.AttachParameters(parameterCollection, command)

        Me.ExecuteNonQueryWithCommand(command)

    End Sub

End Class
