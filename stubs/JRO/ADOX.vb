' Stand-in for ADOX (ADO Extensions for DDL) Catalog, Tables and Table, for the one use the program
' makes of them: replacing tables of a database by links to the same tables in another database
' (table properties "Jet OLEDB:Create Link", "Jet OLEDB:Link Datasource", "Jet OLEDB:Remote Table
' Name"). SQLite has no linked tables, so Append records the link in a table JetLinkedTables of
' the database, and the OleDb stand-in shows each recorded link, on every connection it opens, as
' a read-only view over the table of the attached source database. Delete removes a table, view
' or recorded link. Appending a table that is not a link is not supported (ADOX would create it
' from its Columns, which this stand-in does not have) and throws.
Option Strict On

Imports System.Collections.Generic

Namespace ADOX

    Public Class Catalog

        Private ReadOnly tableList As Tables

        Public Sub New()
            tableList = New Tables(Me)
        End Sub

        ''' <summary>The open ADODB.Connection the catalog works on.</summary>
        Public Property ActiveConnection As Object

        Public ReadOnly Property Tables As Tables
            Get
                Return tableList
            End Get
        End Property

        Friend Function Connection() As Global.OleDb.OleDbConnection
            Dim c As ADODB.Connection = TryCast(ActiveConnection, ADODB.Connection)
            If c Is Nothing Then Throw New InvalidOperationException("The catalog has no active connection.")
            Return c.OpenConnection
        End Function

    End Class

    Public Class Tables

        Private ReadOnly owner As Catalog

        Friend Sub New(ByVal owner As Catalog)
            Me.owner = owner
        End Sub

        Public Sub Append(ByVal Item As Object)
            Dim t As Table = TryCast(Item, Table)
            If t Is Nothing OrElse String.IsNullOrEmpty(t.Name) Then Throw New ArgumentException("Append takes a named Table.")
            Dim link As Object = t.Properties.Find("Jet OLEDB:Create Link")
            Dim source As Object = t.Properties.Find("Jet OLEDB:Link Datasource")
            Dim remote As Object = t.Properties.Find("Jet OLEDB:Remote Table Name")
            If link Is Nothing OrElse Not CBool(link) OrElse source Is Nothing Then
                Throw New NotSupportedException("Only linked tables can be appended by this ADOX stand-in.")
            End If
            Dim c As Global.OleDb.OleDbConnection = owner.Connection()
            If Exists(c, t.Name) Then Throw New Global.OleDb.JetException("Table '" & t.Name & "' already exists.")
            c.ExecuteSqlite("CREATE TABLE IF NOT EXISTS JetLinkedTables (Name TEXT PRIMARY KEY, DataSource TEXT, RemoteTable TEXT)")
            c.ExecuteSqlite("INSERT OR REPLACE INTO JetLinkedTables (Name, DataSource, RemoteTable) VALUES (" &
                Quote(t.Name) & ", " & Quote(CStr(source)) & ", " & Quote(If(remote Is Nothing, t.Name, CStr(remote))) & ")")
        End Sub

        Public Sub Delete(ByVal Item As Object)
            Dim name As String = If(TypeOf Item Is Table, DirectCast(Item, Table).Name, CStr(Item))
            Dim c As Global.OleDb.OleDbConnection = owner.Connection()
            Dim removed As Boolean = False
            If c.GetColumns("JetLinkedTables") IsNot Nothing Then
                c.ExecuteSqlite("DELETE FROM JetLinkedTables WHERE Name = " & Quote(name) & " COLLATE NOCASE")
                c.ExecuteSqlite("DROP VIEW IF EXISTS temp.[" & name & "]")
                removed = True
            End If
            If Exists(c, name) Then
                Dim kind As String = ObjectType(c, name)
                c.ExecuteSqlite("DROP " & kind & " main.[" & name & "]")
                removed = True
            End If
            If Not removed Then Throw New Global.OleDb.JetException("Item cannot be found in the collection corresponding to the requested name or ordinal.")
        End Sub

        Private Shared Function Quote(ByVal text As String) As String
            Return "'" & text.Replace("'", "''") & "'"
        End Function

        Private Shared Function Exists(ByVal c As Global.OleDb.OleDbConnection, ByVal name As String) As Boolean
            Return ObjectType(c, name) IsNot Nothing
        End Function

        Private Shared Function ObjectType(ByVal c As Global.OleDb.OleDbConnection, ByVal name As String) As String
            Using cmd As Mono.Data.Sqlite.SqliteCommand = c.Native.CreateCommand()
                cmd.CommandText = "SELECT type FROM main.sqlite_master WHERE name = @name COLLATE NOCASE AND type IN ('table', 'view')"
                cmd.Parameters.Add(New Mono.Data.Sqlite.SqliteParameter("@name", name))
                Dim result As Object = cmd.ExecuteScalar()
                If result Is Nothing OrElse TypeOf result Is DBNull Then Return Nothing
                Return CStr(result).ToUpperInvariant()
            End Using
        End Function

    End Class

    Public Class Table

        Private ReadOnly propertyList As New Properties

        Public Sub New()
        End Sub

        Public Property Name As String

        Public Property ParentCatalog As Catalog

        Public ReadOnly Property Properties As Properties
            Get
                Return propertyList
            End Get
        End Property

    End Class

    Public Class Properties

        Private ReadOnly items As New Dictionary(Of String, [Property])(StringComparer.OrdinalIgnoreCase)

        Friend Sub New()
        End Sub

        Default Public ReadOnly Property Item(ByVal Index As Object) As [Property]
            Get
                Dim key As String = CStr(Index)
                Dim p As [Property] = Nothing
                If Not items.TryGetValue(key, p) Then
                    p = New [Property](key)
                    items.Add(key, p)
                End If
                Return p
            End Get
        End Property

        Friend Function Find(ByVal name As String) As Object
            Dim p As [Property] = Nothing
            If items.TryGetValue(name, p) Then Return p.Value
            Return Nothing
        End Function

    End Class

    Public Class [Property]

        Private ReadOnly propertyName As String

        Friend Sub New(ByVal name As String)
            propertyName = name
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return propertyName
            End Get
        End Property

        Public Property Value As Object

    End Class

End Namespace
