' Stand-in for JRO (Microsoft Jet and Replication Objects) JetEngine: CompactDatabase writes a
' compacted copy of the source database to the destination, as SQLite's VACUUM INTO does for the
' SQLite files that stand in for the .mdb files (see the OleDb stand-in). As with Jet, the
' destination must not exist yet.
Option Strict On

Imports System.IO

Namespace JRO

    Public Class JetEngine

        Public Sub New()
        End Sub

        ''' <param name="SourceConnection">Connection string of the database to compact.</param>
        ''' <param name="Destconnection">Connection string naming (Data Source=) the new file.</param>
        Public Sub CompactDatabase(ByVal SourceConnection As String, ByVal Destconnection As String)
            Dim destination As String = Global.OleDb.OleDbConnection.GetKeyword(Destconnection, "Data Source")
            If destination.Length = 0 Then Throw New Global.OleDb.JetException("No data source given for the compacted database.")
            Dim path As String = Global.OleDb.OleDbConnection.ResolvePath(destination)
            If File.Exists(path) Then Throw New Global.OleDb.JetException("Database already exists.")
            Using source As New Global.OleDb.OleDbConnection(SourceConnection)
                source.Open()
                source.ExecuteSqlite("VACUUM INTO '" & path.Replace("'", "''") & "'")
            End Using
        End Sub

    End Class

    ''' <summary>The creatable class of JetEngine (New JetEngineClass is assigned to a JetEngine).</summary>
    Public Class JetEngineClass
        Inherits JetEngine
    End Class

End Namespace
