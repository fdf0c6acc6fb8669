' Stand-in for System.Data.OleDb.OleDbConnection with the Jet 4.0 provider: a connection to the
' SQLite file named by "Data Source=" (the .mdb of the program is a SQLite database). Mono's own
' System.Data.OleDb only throws, and the Jet engine cannot be had, so the work goes to SQLite
' through Mono.Data.Sqlite. Provider, Mode (e.g. "Share Exclusive") and the other keywords are
' accepted and not used. As with Jet, opening a file that does not exist fails; nothing is created.
' Backslashes and a drive letter in the path are read as MONO_IOMAP reads them, and a name that
' differs from the file only in case finds the file.
Option Strict On

Imports System.Collections.Generic
Imports System.Data.Common
Imports System.IO
Imports Mono.Data.Sqlite

<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("JRO")>

Namespace OleDb

    Public NotInheritable Class OleDbConnection
        Inherits DbConnection

        Private connectionText As String = ""
        Private db As SqliteConnection
        Private currentTransaction As OleDbTransaction

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Overrides Property ConnectionString As String
            Get
                Return connectionText
            End Get
            Set(ByVal value As String)
                ' Unlike the real class, the setter checks no syntax, so a malformed string is
                ' kept as given instead of raising an ArgumentException.
                If db IsNot Nothing Then Throw New InvalidOperationException("Not allowed to change the 'ConnectionString' property. The connection's current state is open.")
                connectionText = If(value, "")
            End Set
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property DataSource As String
            Get
                Return GetKeyword(connectionText, "Data Source")
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                ' This fixed value is returned even while the connection is closed, whereas the
                ' real class throws an InvalidOperationException when there is no open connection.
                Return "04.00.0000"
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return If(db Is Nothing, ConnectionState.Closed, ConnectionState.Open)
            End Get
        End Property

        Public Overrides Sub Open()
            If db IsNot Nothing Then Throw New InvalidOperationException("The connection was not closed. The connection's current state is open.")
            JetFunctions.Register()
            Dim source As String = DataSource
            If source.Length = 0 Then Throw New JetException("No data source given in the connection string.")
            Dim path As String = ResolvePath(source)
            If Not File.Exists(path) Then Throw New JetException("Could not find file '" & source & "'.")
            Dim c As New SqliteConnection("Data Source=" & path & ";Version=3")
            Try
                c.Open()
                Using check As SqliteCommand = c.CreateCommand()
                    check.CommandText = "SELECT COUNT(*) FROM sqlite_master"
                    check.ExecuteScalar()
                End Using
            Catch ex As SqliteException
                c.Dispose()
                Throw New JetException("Unrecognized database format '" & source & "'.", ex)
            End Try
            db = c
            AttachLinkedTables()
        End Sub

        Public Overrides Sub Close()
            If db Is Nothing Then Return
            If currentTransaction IsNot Nothing Then currentTransaction.Finish()
            db.Dispose()
            db = Nothing
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Throw New NotSupportedException("A Jet connection has one database.")
        End Sub

        Public Shadows Function BeginTransaction() As OleDbTransaction
            Return DirectCast(BeginDbTransaction(IsolationLevel.ReadCommitted), OleDbTransaction)
        End Function

        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
            If db Is Nothing Then Throw New InvalidOperationException("BeginTransaction requires an open and available Connection.")
            If currentTransaction IsNot Nothing Then Throw New InvalidOperationException("OleDbConnection does not support parallel transactions.")
            currentTransaction = New OleDbTransaction(Me, db.BeginTransaction(), isolationLevel)
            Return currentTransaction
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New OleDbCommand("", Me)
        End Function

#Region " Internals "

        Friend ReadOnly Property Native As SqliteConnection
            Get
                If db Is Nothing Then Throw New InvalidOperationException("The connection is not open.")
                Return db
            End Get
        End Property

        Friend ReadOnly Property PendingTransaction As OleDbTransaction
            Get
                Return currentTransaction
            End Get
        End Property

        Friend Sub TransactionEnded(ByVal t As OleDbTransaction)
            If currentTransaction Is t Then currentTransaction = Nothing
        End Sub

        ''' <summary>The columns of a table or view, Nothing when there is none.</summary>
        Friend Function GetColumns(ByVal table As String) As List(Of ColumnInfo)
            Dim cols As New List(Of ColumnInfo)
            Using cmd As SqliteCommand = Native.CreateCommand()
                cmd.CommandText = "PRAGMA table_info([" & table & "])"
                Using r As SqliteDataReader = cmd.ExecuteReader()
                    While r.Read()
                        cols.Add(New ColumnInfo With {
                            .Name = Convert.ToString(r.GetValue(1)),
                            .Type = JetValues.TypeFromDeclared(Convert.ToString(r.GetValue(2))),
                            .IsKey = Convert.ToInt64(r.GetValue(5)) <> 0})
                    End While
                End Using
            End Using
            Return If(cols.Count = 0, Nothing, cols)
        End Function

        ''' <summary>Runs SQLite SQL as it is (no Jet translation).</summary>
        Friend Sub ExecuteSqlite(ByVal sql As String)
            Using cmd As SqliteCommand = Native.CreateCommand()
                cmd.CommandText = sql
                cmd.ExecuteNonQuery()
            End Using
        End Sub

        Friend Shared Function GetKeyword(ByVal connectionString As String, ByVal keyword As String) As String
            ' Splits on every semicolon and returns the first matching keyword, so a quoted value
            ' that holds a semicolon is cut apart and a repeated keyword keeps its first value;
            ' the real connection-string parser keeps quoted semicolons and lets the last
            ' occurrence win.
            For Each part As String In connectionString.Split(";"c)
                Dim eq As Integer = part.IndexOf("="c)
                If eq < 0 Then Continue For
                If String.Equals(part.Substring(0, eq).Trim(), keyword, StringComparison.OrdinalIgnoreCase) Then
                    Return part.Substring(eq + 1).Trim().Trim(""""c, "'"c)
                End If
            Next
            Return ""
        End Function

        ''' <summary>A Windows-style path as a path of this system: backslashes become slashes, a
        ''' drive letter is dropped (as MONO_IOMAP does), and each part that does not exist as
        ''' written is looked up without regard to case.</summary>
        Friend Shared Function ResolvePath(ByVal path As String) As String
            Dim p As String = path.Trim().Replace("\"c, "/"c)
            If p.Length >= 2 AndAlso p(1) = ":"c AndAlso Char.IsLetter(p(0)) AndAlso System.IO.Path.DirectorySeparatorChar = "/"c Then p = p.Substring(2)
            If File.Exists(p) OrElse Directory.Exists(p) OrElse System.IO.Path.DirectorySeparatorChar <> "/"c Then Return p
            Dim current As String = If(p.StartsWith("/"), "/", Directory.GetCurrentDirectory())
            Dim parts As String() = p.Split(New Char() {"/"c}, StringSplitOptions.RemoveEmptyEntries)
            For i As Integer = 0 To parts.Length - 1
                Dim candidate As String = System.IO.Path.Combine(current, parts(i))
                If Not (File.Exists(candidate) OrElse Directory.Exists(candidate)) AndAlso Directory.Exists(current) Then
                    For Each entry As String In Directory.GetFileSystemEntries(current)
                        If String.Equals(System.IO.Path.GetFileName(entry), parts(i), StringComparison.OrdinalIgnoreCase) Then
                            candidate = entry
                            Exit For
                        End If
                    Next
                End If
                current = candidate
            Next
            Return current
        End Function

        ''' <summary>Linked tables (made by the ADOX stand-in) are listed in JetLinkedTables; each is a
        ''' temporary view over the table of the attached source database, for this connection.</summary>
        Private Sub AttachLinkedTables()
            Dim links As New List(Of String())
            Using cmd As SqliteCommand = db.CreateCommand()
                cmd.CommandText = "SELECT COUNT(*) FROM sqlite_master WHERE type = 'table' AND name = 'JetLinkedTables'"
                If Convert.ToInt64(cmd.ExecuteScalar()) = 0 Then Return
                cmd.CommandText = "SELECT Name, DataSource, RemoteTable FROM JetLinkedTables"
                Using r As SqliteDataReader = cmd.ExecuteReader()
                    While r.Read()
                        links.Add(New String() {Convert.ToString(r.GetValue(0)), Convert.ToString(r.GetValue(1)), Convert.ToString(r.GetValue(2))})
                    End While
                End Using
            End Using
            Dim attached As New Dictionary(Of String, String)(StringComparer.Ordinal)
            For Each link As String() In links
                Dim file As String = ResolvePath(link(1))
                If Not System.IO.File.Exists(file) Then Continue For
                Dim schema As String = Nothing
                If Not attached.TryGetValue(file, schema) Then
                    schema = "link" & attached.Count.ToString(System.Globalization.CultureInfo.InvariantCulture)
                    ExecuteSqlite("ATTACH DATABASE '" & file.Replace("'", "''") & "' AS " & schema)
                    attached.Add(file, schema)
                End If
                ExecuteSqlite("CREATE TEMP VIEW [" & link(0) & "] AS SELECT * FROM " & schema & ".[" & link(2) & "]")
            Next
        End Sub

#End Region

    End Class

End Namespace
