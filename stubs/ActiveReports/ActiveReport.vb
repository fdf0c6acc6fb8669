' Stand-in for DataDynamics ActiveReports' ActiveReport: a plain renderer, because ActiveReports cannot
' be had here. It loads a layout file, runs its data source's SQL through the Jet stand-in (OleDb) and
' makes a Document of text pages.
'
' Layout file (.rpx), an XML file of this form; every element and attribute is optional:
'
'   <Report>
'     <Line Text="Employee List" />
'     <Line Script="MyClass.GetDistrict" />
'     <Line Text="Printed: " Script="MyClass.GetDate" />
'     <Line Script="MyClass.GetComment" />
'     <DataSource ConnectionString="" ConnectionStringScript="MyClass.GetConnectionString"
'                 SQLScript="MyClass.GetSQL">SELECT EMPNUM_DISTRICT, LASTNAME FROM EMPLOYEE</DataSource>
'     <Field Name="EMPNUM_DISTRICT" Caption="Number" Width="10" />
'     <Field Name="LASTNAME" Caption="Last Name" Width="25" />
'   </Report>
'
' Line: a heading line printed at the top of every page; the first one is the title. Its text is Text
'   followed by the value of Script.
' Script: "<named item>.<member>" (a trailing "()" is allowed): the public method without arguments,
'   property or field of the object given to AddNamedItem under that name, read when the report runs.
'   An unknown item or member gives an empty text.
' DataSource: an OleDBDataSource; its text is the SQL, ConnectionString a Jet connection string
'   ("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=<file>.mdb"). When the report runs, SQLScript and
'   ConnectionStringScript, where they give a non-empty text, replace the SQL and the connection string.
' Field: a column of the query's result to print, with its caption and width in characters (0 or
'   missing: as wide as its longest value, at most 40). With no Field elements every column is printed
'   under its own name.
Imports System.Collections.Generic
Imports System.IO
Imports System.Reflection
Imports System.Xml

Namespace DataDynamics.ActiveReports

    Public Class ActiveReport

        Private Const LinesPerPage As Integer = 60

        Private _dataSource As Object
        Private _document As New Global.DataDynamics.ActiveReports.Document.Document
        Private namedItems As New Hashtable(StringComparer.OrdinalIgnoreCase)
        Private scriptReferences As New ArrayList

        ' The layout, edited by the Designer.
        Friend Lines As New List(Of ReportLine)
        Friend Fields As New List(Of ReportField)
        Friend SQLScript As String = ""
        Friend ConnectionStringScript As String = ""

        ' Raised when LoadLayout or DataSource changes the layout, so that a Designer shows it anew.
        Friend Event LayoutChanged As EventHandler

        Public Sub New()
        End Sub

        Public Property DataSource() As Object
            Get
                Return _dataSource
            End Get
            Set(ByVal value As Object)
                _dataSource = value
                RaiseEvent LayoutChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ' The pages made by Run.
        Public ReadOnly Property Document() As Global.DataDynamics.ActiveReports.Document.Document
            Get
                Return _document
            End Get
        End Property

        Public Sub AddNamedItem(ByVal name As String, ByVal item As Object)
            namedItems(name) = item
        End Sub

        ' The scripts of this stand-in need no assemblies; the reference is only recorded.
        Public Sub AddScriptReference(ByVal assemblyName As String)
            scriptReferences.Add(assemblyName)
        End Sub

        Public Sub LoadLayout(ByVal fileName As String)
            Dim xml As New XmlDocument
            xml.Load(fileName)
            Lines.Clear()
            Fields.Clear()
            SQLScript = ""
            ConnectionStringScript = ""
            _dataSource = Nothing
            For Each node As XmlNode In xml.DocumentElement.ChildNodes
                If node.NodeType <> XmlNodeType.Element Then Continue For
                Dim el As XmlElement = CType(node, XmlElement)
                Select Case el.Name
                    Case "Line"
                        Lines.Add(New ReportLine(el.GetAttribute("Text"), el.GetAttribute("Script")))
                    Case "Field"
                        Dim width As Integer = 0
                        Integer.TryParse(el.GetAttribute("Width"), width)
                        Fields.Add(New ReportField(el.GetAttribute("Name"), el.GetAttribute("Caption"), width))
                    Case "DataSource"
                        Dim ds As New Global.DataDynamics.ActiveReports.DataSources.OleDBDataSource
                        ds.ConnectionString = el.GetAttribute("ConnectionString")
                        ds.SQL = el.InnerText.Trim()
                        SQLScript = el.GetAttribute("SQLScript")
                        ConnectionStringScript = el.GetAttribute("ConnectionStringScript")
                        _dataSource = ds
                End Select
            Next
            RaiseEvent LayoutChanged(Me, EventArgs.Empty)
        End Sub

        Public Sub SaveLayout(ByVal fileName As String)
            Dim settings As New XmlWriterSettings
            settings.Indent = True
            settings.Encoding = New System.Text.UTF8Encoding(False)
            Using w As XmlWriter = XmlWriter.Create(fileName, settings)
                w.WriteStartElement("Report")
                For Each line As ReportLine In Lines
                    w.WriteStartElement("Line")
                    If line.Text <> "" Then w.WriteAttributeString("Text", line.Text)
                    If line.Script <> "" Then w.WriteAttributeString("Script", line.Script)
                    w.WriteEndElement()
                Next
                Dim ds As Global.DataDynamics.ActiveReports.DataSources.OleDBDataSource = TryCast(_dataSource, Global.DataDynamics.ActiveReports.DataSources.OleDBDataSource)
                If ds IsNot Nothing Then
                    w.WriteStartElement("DataSource")
                    w.WriteAttributeString("ConnectionString", ds.ConnectionString)
                    If ConnectionStringScript <> "" Then w.WriteAttributeString("ConnectionStringScript", ConnectionStringScript)
                    If SQLScript <> "" Then w.WriteAttributeString("SQLScript", SQLScript)
                    w.WriteString(ds.SQL)
                    w.WriteEndElement()
                End If
                For Each field As ReportField In Fields
                    w.WriteStartElement("Field")
                    w.WriteAttributeString("Name", field.Name)
                    If field.Caption <> "" Then w.WriteAttributeString("Caption", field.Caption)
                    If field.Width > 0 Then w.WriteAttributeString("Width", field.Width.ToString())
                    w.WriteEndElement()
                Next
                w.WriteEndElement()
            End Using
        End Sub

        ' Runs the data source's query and makes the Document's pages.
        Public Sub Run()
            Dim heading As New List(Of String)
            For Each line As ReportLine In Lines
                heading.Add(line.Text & RunScript(line.Script))
            Next

            Dim table As DataTable = Nothing
            Dim ds As Global.DataDynamics.ActiveReports.DataSources.OleDBDataSource = TryCast(_dataSource, Global.DataDynamics.ActiveReports.DataSources.OleDBDataSource)
            If ds IsNot Nothing Then
                Dim sql As String = ds.SQL
                Dim connectionString As String = ds.ConnectionString
                If RunScript(SQLScript) <> "" Then sql = RunScript(SQLScript)
                If RunScript(ConnectionStringScript) <> "" Then connectionString = RunScript(ConnectionStringScript)
                table = ds.GetData(connectionString, sql)
            End If

            ' The columns to print, their captions and widths.
            Dim names As New List(Of String)
            Dim captions As New List(Of String)
            Dim widths As New List(Of Integer)
            If table IsNot Nothing Then
                If Fields.Count > 0 Then
                    For Each field As ReportField In Fields
                        names.Add(field.Name)
                        captions.Add(If(field.Caption <> "", field.Caption, field.Name))
                        widths.Add(field.Width)
                    Next
                Else
                    For Each column As DataColumn In table.Columns
                        names.Add(column.ColumnName)
                        captions.Add(column.ColumnName)
                        widths.Add(0)
                    Next
                End If
            End If

            Dim rows As New List(Of String())
            If table IsNot Nothing Then
                For Each row As DataRow In table.Rows
                    Dim cells(names.Count - 1) As String
                    For i As Integer = 0 To names.Count - 1
                        cells(i) = If(table.Columns.Contains(names(i)), FormatValue(row(names(i))), "")
                    Next
                    rows.Add(cells)
                Next
            End If

            For i As Integer = 0 To widths.Count - 1
                If widths(i) <= 0 Then
                    Dim w As Integer = captions(i).Length
                    For Each cells As String() In rows
                        w = Math.Max(w, cells(i).Length)
                    Next
                    widths(i) = Math.Min(w, 40)
                End If
            Next

            ' Every page: the heading lines, a blank line, the captions and a rule, then the rows.
            Dim rowsPerPage As Integer = Math.Max(1, LinesPerPage - heading.Count - 4)
            _document = New Global.DataDynamics.ActiveReports.Document.Document
            Dim start As Integer = 0
            Do
                Dim page As New Global.DataDynamics.ActiveReports.Document.Page
                For Each text As String In heading
                    page.AddLine(text, New String() {text})
                Next
                If names.Count > 0 Then
                    page.AddLine("", New String() {})
                    page.AddLine(FormatLine(captions.ToArray(), widths), captions.ToArray())
                    Dim rule(widths.Count - 1) As String
                    For i As Integer = 0 To widths.Count - 1
                        rule(i) = New String("-"c, widths(i))
                    Next
                    page.AddLine(FormatLine(rule, widths), New String() {})
                End If
                For r As Integer = start To Math.Min(start + rowsPerPage, rows.Count) - 1
                    page.AddLine(FormatLine(rows(r), widths), rows(r))
                Next
                _document.Pages.Add(page)
                start += rowsPerPage
            Loop While start < rows.Count
            For i As Integer = 0 To _document.Pages.Count - 1
                _document.Pages(i).AddLine("", New String() {})
                _document.Pages(i).AddLine("Page " & (i + 1) & " of " & _document.Pages.Count, New String() {})
            Next
        End Sub

        ' The text a script ("Item.Member") gives, or "".
        Private Function RunScript(ByVal script As String) As String
            If script Is Nothing OrElse script.Trim() = "" Then Return ""
            Dim s As String = script.Trim()
            If s.EndsWith("()") Then s = s.Substring(0, s.Length - 2)
            Dim dot As Integer = s.IndexOf("."c)
            If dot < 0 Then Return ""
            Dim item As Object = namedItems(s.Substring(0, dot))
            If item Is Nothing Then Return ""
            Dim member As String = s.Substring(dot + 1)
            Dim flags As BindingFlags = BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase
            Dim value As Object = Nothing
            Dim method As MethodInfo = item.GetType().GetMethod(member, flags, Nothing, Type.EmptyTypes, Nothing)
            If method IsNot Nothing Then
                value = method.Invoke(item, Nothing)
            ElseIf item.GetType().GetProperty(member, flags) IsNot Nothing Then
                value = item.GetType().GetProperty(member, flags).GetValue(item, Nothing)
            ElseIf item.GetType().GetField(member, flags) IsNot Nothing Then
                value = item.GetType().GetField(member, flags).GetValue(item)
            End If
            Return If(value Is Nothing, "", value.ToString())
        End Function

        Private Shared Function FormatValue(ByVal value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            If TypeOf value Is DateTime AndAlso CType(value, DateTime).TimeOfDay = TimeSpan.Zero Then
                Return CType(value, DateTime).ToShortDateString()
            End If
            Return value.ToString().Replace(vbCr, " ").Replace(vbLf, " ")
        End Function

        Private Shared Function FormatLine(ByVal cells As String(), ByVal widths As List(Of Integer)) As String
            Dim sb As New System.Text.StringBuilder
            For i As Integer = 0 To cells.Length - 1
                Dim cell As String = cells(i)
                If cell.Length > widths(i) Then cell = cell.Substring(0, widths(i))
                sb.Append(cell.PadRight(widths(i)))
                If i < cells.Length - 1 Then sb.Append("  ")
            Next
            Return sb.ToString().TrimEnd()
        End Function

    End Class

    ' A heading line of a layout.
    Friend Class ReportLine
        Public Text As String
        Public Script As String

        Public Sub New(ByVal text As String, ByVal script As String)
            Me.Text = If(text, "")
            Me.Script = If(script, "")
        End Sub
    End Class

    ' A printed column of a layout.
    Friend Class ReportField
        Public Name As String
        Public Caption As String
        Public Width As Integer

        Public Sub New(ByVal name As String, ByVal caption As String, ByVal width As Integer)
            Me.Name = If(name, "")
            Me.Caption = If(caption, "")
            Me.Width = width
        End Sub
    End Class

End Namespace
