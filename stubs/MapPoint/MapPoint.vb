' Stand-in for MapPoint (its automation interop: ApplicationClass, _Map, DataSets, DataSet), because
' MapPoint cannot be had here: a plain host program that links a saved query of a database through the
' Jet stand-in (OleDb), counts its records and those with an address (the "matched" ones), and shows them
' in a window in place of a map.
Imports System.Collections.Generic

Namespace MapPoint

    Public Enum GeoCountry
        geoCountryUnitedStates
    End Enum

    Public Enum GeoDelimiter
        geoDelimiterDefault
    End Enum

    Public Class ApplicationClass
        Private _activeMap As New _Map
        Private _caption As String = "Map"
        Private _userControl As Boolean
        Private window As MapWindow

        Public Sub New()
        End Sub

        Public ReadOnly Property ActiveMap() As _Map
            Get
                Return _activeMap
            End Get
        End Property

        Public Property UserControl() As Boolean
            Get
                Return _userControl
            End Get
            Set(ByVal value As Boolean)
                _userControl = value
            End Set
        End Property

        Public Property Caption() As String
            Get
                Return _caption
            End Get
            Set(ByVal value As String)
                _caption = value
                If window IsNot Nothing Then window.Text = value
            End Set
        End Property

        ' True shows the window listing the linked records.
        Public Property Visible() As Boolean
            Get
                Return window IsNot Nothing AndAlso window.Visible
            End Get
            Set(ByVal value As Boolean)
                If value Then
                    If window Is Nothing OrElse window.IsDisposed Then window = New MapWindow
                    window.Text = _caption
                    window.ShowMap(_activeMap)
                    window.Show()
                ElseIf window IsNot Nothing Then
                    window.Hide()
                End If
            End Set
        End Property

        Public Sub Quit()
            If window IsNot Nothing Then
                window.Close()
                window.Dispose()
                window = Nothing
            End If
        End Sub
    End Class

    Public Class _Map
        Private _saved As Boolean = True
        Private _dataSets As New DataSets

        Public Property Saved() As Boolean
            Get
                Return _saved
            End Get
            Set(ByVal value As Boolean)
                _saved = value
            End Set
        End Property

        Public ReadOnly Property DataSets() As DataSets
            Get
                Return _dataSets
            End Get
        End Property
    End Class

    Public Class DataSets
        Friend Items As New List(Of DataSet)

        ' dataSourceMoniker: "<database file>!<saved query>". primaryKeyField names the field that
        ' identifies a record (missing: the first field). The other arguments are taken as given.
        Public Function LinkData(ByVal dataSourceMoniker As String, ByVal primaryKeyField As Object, ByVal arrayOfFields As Object, ByVal country As GeoCountry, ByVal delimiter As GeoDelimiter, ByVal importFlags As Integer) As DataSet
            Dim bang As Integer = dataSourceMoniker.LastIndexOf("!"c)
            If bang < 0 Then Throw New ArgumentException("The data source must be ""<database>!<query>"".", "dataSourceMoniker")
            Dim table As New DataTable
            Using connection As New Global.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & dataSourceMoniker.Substring(0, bang))
                connection.Open()
                Using adapter As New Global.OleDb.OleDbDataAdapter("SELECT * FROM [" & dataSourceMoniker.Substring(bang + 1) & "]", connection)
                    adapter.Fill(table)
                End Using
            End Using
            Dim keyField As String = TryCast(primaryKeyField, String)
            Dim ds As New DataSet(table, keyField)
            ds.Name = dataSourceMoniker.Substring(bang + 1)
            Items.Add(ds)
            Return ds
        End Function
    End Class

    Public Class DataSet
        Private _symbol As Short
        Private _name As String = ""
        Friend Table As DataTable
        Friend KeyColumn As DataColumn
        Friend AddressColumn As DataColumn
        Friend Zoomed As Boolean

        Friend Sub New(ByVal table As DataTable, ByVal keyField As String)
            Me.Table = table
            If keyField <> "" AndAlso table.Columns.Contains(keyField) Then
                KeyColumn = table.Columns(keyField)
            ElseIf table.Columns.Count > 0 Then
                KeyColumn = table.Columns(0)
            End If
            ' The address is the first field called ADDR1, ADDRESS, ADDRESS1 or STREET (a "TABLE." prefix
            ' aside).
            For Each column As DataColumn In table.Columns
                Dim name As String = column.ColumnName.Substring(column.ColumnName.LastIndexOf("."c) + 1).ToUpperInvariant()
                If name = "ADDR1" OrElse name = "ADDRESS" OrElse name = "ADDRESS1" OrElse name = "STREET" Then
                    AddressColumn = column
                    Exit For
                End If
            Next
        End Sub

        Public Property Symbol() As Short
            Get
                Return _symbol
            End Get
            Set(ByVal value As Short)
                _symbol = value
            End Set
        End Property

        Public Property Name() As String
            Get
                Return _name
            End Get
            Set(ByVal value As String)
                _name = value
            End Set
        End Property

        Public ReadOnly Property RecordCount() As Integer
            Get
                Return Table.Rows.Count
            End Get
        End Property

        ' The records with an address, the ones a map could place.
        Public ReadOnly Property MatchedRecordCount() As Integer
            Get
                Dim count As Integer = 0
                For Each row As DataRow In Table.Rows
                    If IsMatched(row) Then count += 1
                Next
                Return count
            End Get
        End Property

        ' The window selects this data set's matched records.
        Public Sub ZoomTo()
            ' This only sets a flag, which ShowMap reads the next time Visible is set to True.
            ' MapPoint instead moves the map view at once.
            Zoomed = True
        End Sub

        Friend Function IsMatched(ByVal row As DataRow) As Boolean
            Return AddressColumn IsNot Nothing AndAlso Not IsDBNull(row(AddressColumn)) AndAlso row(AddressColumn).ToString().Trim() <> ""
        End Function
    End Class

    ' The window in place of the map: every linked record with its data set, key, fields and whether it
    ' has an address.
    Friend Class MapWindow
        Inherits Form

        Private list As New ListView

        Public Sub New()
            Size = New Drawing.Size(700, 450)
            list.Dock = DockStyle.Fill
            list.View = View.Details
            list.FullRowSelect = True
            list.HideSelection = False
            list.Columns.Add("Data set", 140)
            list.Columns.Add("Key", 80)
            list.Columns.Add("Record", 380)
            list.Columns.Add("Matched", 70)
            Controls.Add(list)
        End Sub

        Public Sub ShowMap(ByVal map As _Map)
            list.Items.Clear()
            For Each ds As DataSet In map.DataSets.Items
                For Each row As DataRow In ds.Table.Rows
                    Dim fields As New List(Of String)
                    For Each column As DataColumn In ds.Table.Columns
                        If column IsNot ds.KeyColumn Then fields.Add(row(column).ToString())
                    Next
                    Dim item As New ListViewItem(ds.Name)
                    item.SubItems.Add(If(ds.KeyColumn Is Nothing, "", row(ds.KeyColumn).ToString()))
                    item.SubItems.Add(String.Join(", ", fields.ToArray()))
                    item.SubItems.Add(If(ds.IsMatched(row), "Yes", "No"))
                    item.Selected = ds.Zoomed AndAlso ds.IsMatched(row)
                    list.Items.Add(item)
                Next
            Next
        End Sub
    End Class

End Namespace
