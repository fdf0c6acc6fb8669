' Stand-in for DataDynamics ActiveReports' OleDBDataSource: the connection string and SQL a report reads
' its rows with, run through the Jet stand-in (OleDb), because ActiveReports cannot be had here.
Namespace DataDynamics.ActiveReports.DataSources

    Public Class OleDBDataSource
        Private _connectionString As String = ""
        Private _sql As String = ""

        Public Sub New()
        End Sub

        Public Property ConnectionString() As String
            Get
                Return _connectionString
            End Get
            Set(ByVal value As String)
                _connectionString = If(value, "")
            End Set
        End Property

        Public Property SQL() As String
            Get
                Return _sql
            End Get
            Set(ByVal value As String)
                _sql = If(value, "")
            End Set
        End Property

        ' The rows the SQL gives on that connection.
        Friend Function GetData(ByVal connectionString As String, ByVal sql As String) As DataTable
            Dim table As New DataTable
            Using connection As New Global.OleDb.OleDbConnection(connectionString)
                connection.Open()
                Using adapter As New Global.OleDb.OleDbDataAdapter(sql, connection)
                    adapter.Fill(table)
                End Using
            End Using
            Return table
        End Function
    End Class

End Namespace
