' Stand-in for the Jet OLE DB provider (Microsoft.Jet.OLEDB.4.0): writes a parsed Jet statement as
' SQLite SQL with Jet's meaning.
'
' What it translates:
' - names: every table and column is written [quoted], so Jet names that are SQLite keywords
'   (Group, IN, ...) work unquoted; q.a.b names the column "a.b" of q (a saved query's column).
' - literals: #date# and #time# as stored date text (see JetValues); TRUE/FALSE as -1/0 ('...' and
'   "..." are both text, as in Jet).
' - parameters: ? and @name, bound in order of appearance (a repeated @name is one value); each
'   value is converted to the type of the column it is assigned to or compared with.
' - operators: + adds numbers and joins text (decided by the operand types, at run time when they
'   are not known); - between dates gives days; & joins text treating Null as ""; / always divides
'   as real numbers; \ and MOD work on whole numbers; ^; NOT/AND/OR/XOR/EQV/IMP.
' - comparisons: text compares without regard to case, as in Jet; a comparison involving TRUE/FALSE,
'   a Yes/No column or a condition compares truth values (non-zero = True); text compared with a
'   Date/Time column is read as a date. LIKE takes * as well as % for any characters.
' - functions: IIF, ISNULL (one argument: a condition; two: the first non-Null), DATEPART,
'   DATEDIFF, DATEADD, DATEVALUE, TIMEVALUE, CDATE, CSTR, DATE(), TIME(), NOW(), UCASE, LCASE, LEN;
'   other functions (COUNT, SUM, MAX, ...) are SQLite's own.
' - statements: SELECT (result columns named as Jet names them: a column name that occurs twice
'   becomes TABLE.COLUMN, an unnamed expression ExprNNNN); TOP n; INSERT (VALUES or SELECT, an
'   INSERT ... SELECT without a column list matches columns by name); UPDATE, including Jet's
'   multi-table UPDATE a, b SET ... and UPDATE a INNER JOIN b ON ... SET ...; DELETE, DELETE *,
'   DELETE t.* FROM a join; CREATE PROC/PROCEDURE/VIEW name AS SELECT (a view) and DROP PROC.
'   Other statements go to SQLite as written.
Option Strict On

Imports System.Collections.Generic
Imports System.Globalization
Imports System.Text

Namespace OleDb

    ''' <summary>
    ''' Translates a parsed Jet statement into SQLite SQL. Write dispatches on the kind of
    ''' statement. Each writer opens a NameScope over its FROM items, so Resolve can find a column
    ''' in the current query or in any enclosing one. V writes an expression as a value and C writes
    ''' it as a condition. Parameter types are recorded in SlotTypes while the SQL is written.
    ''' Columns is set only by a top-level SELECT. So both are complete only after Write returns.
    ''' </summary>
    Friend NotInheritable Class ColumnInfo
        Public Name As String
        Public Type As JetType
        Public IsKey As Boolean
    End Class

    Friend NotInheritable Class OutputColumn
        Public Name As String
        Public Type As JetType
        Public BaseTable As String
        Public BaseColumn As String
        Public IsKey As Boolean
    End Class

    Friend NotInheritable Class JetSqlWriter

        Private Enum SelectMode
            Result      ' the statement's own result: Jet column names, values without SQLite's type conversion
            View        ' a saved query: Jet column names
            Nested      ' a subquery
            Insert      ' the rows of INSERT ... SELECT
        End Enum

        Private NotInheritable Class Source
            Public Key As String
            Public TableName As String
            Public Columns As List(Of ColumnInfo)
        End Class

        Private NotInheritable Class NameScope
            Public Parent As NameScope
            Public Sources As New List(Of Source)
        End Class

        Private NotInheritable Class Resolved
            Public Source As Source
            Public Column As ColumnInfo
            Public Sql As String
        End Class

        Private NotInheritable Class OutputSpec
            Public Expr As SqlExpr          ' Nothing for a column of an expanded *
            Public Sql As String            ' for a column of an expanded *
            Public Name As String
            Public Qualifier As String
            Public Type As JetType
            Public BaseTable As String
            Public BaseColumn As String
            Public IsKey As Boolean
        End Class

        Private ReadOnly lookup As Func(Of String, List(Of ColumnInfo))
        Private ReadOnly tables As New Dictionary(Of String, List(Of ColumnInfo))(StringComparer.OrdinalIgnoreCase)
        Private ReadOnly valueTypes As JetType()
        Private scope As NameScope

        ''' <summary>The column type each parameter value is converted to (Unknown: as it is).</summary>
        Public ReadOnly SlotTypes As JetType()

        ''' <summary>The result columns of a SELECT, or Nothing when SQLite's own names are used.</summary>
        Public Columns As List(Of OutputColumn)

        ''' <param name="lookup">Gives the columns of a table or view, Nothing when there is none.</param>
        ''' <param name="valueTypes">The type of each bound value, by slot.</param>
        Public Sub New(ByVal lookup As Func(Of String, List(Of ColumnInfo)), ByVal valueTypes As JetType())
            Me.lookup = lookup
            Me.valueTypes = valueTypes
            SlotTypes = New JetType(valueTypes.Length - 1) {}
        End Sub

        Public Shared Function ParameterName(ByVal slot As Integer) As String
            Return "@p" & slot.ToString(CultureInfo.InvariantCulture)
        End Function

        Public Function Write(ByVal stmt As SqlStatement) As String
            If TypeOf stmt Is SelectStmt Then Return WriteSelect(DirectCast(stmt, SelectStmt), SelectMode.Result, Nothing)
            If TypeOf stmt Is InsertStmt Then Return WriteInsert(DirectCast(stmt, InsertStmt))
            If TypeOf stmt Is UpdateStmt Then Return WriteUpdate(DirectCast(stmt, UpdateStmt))
            If TypeOf stmt Is DeleteStmt Then Return WriteDelete(DirectCast(stmt, DeleteStmt))
            If TypeOf stmt Is CreateViewStmt Then
                Dim v As CreateViewStmt = DirectCast(stmt, CreateViewStmt)
                Return "CREATE VIEW " & Ident(v.Name) & " AS " & WriteSelect(v.Query, SelectMode.View, Nothing)
            End If
            If TypeOf stmt Is DropViewStmt Then Return "DROP VIEW " & Ident(DirectCast(stmt, DropViewStmt).Name)
            Return DirectCast(stmt, RawStmt).Sql
        End Function

#Region " Names "

        Private Shared Function Ident(ByVal name As String) As String
            Return "[" & name & "]"
        End Function

        Private Shared Function Quote(ByVal text As String) As String
            Return "'" & text.Replace("'", "''") & "'"
        End Function

        Private Function TableColumns(ByVal name As String) As List(Of ColumnInfo)
            Dim cols As List(Of ColumnInfo) = Nothing
            If Not tables.TryGetValue(name, cols) Then
                cols = lookup(name)
                tables(name) = cols
            End If
            Return cols
        End Function

        Private Shared Function FindColumn(ByVal cols As List(Of ColumnInfo), ByVal name As String) As ColumnInfo
            If cols Is Nothing Then Return Nothing
            For Each c As ColumnInfo In cols
                If String.Equals(c.Name, name, StringComparison.OrdinalIgnoreCase) Then Return c
            Next
            Return Nothing
        End Function

        Private Sub OpenScope(ByVal from As List(Of FromItem))
            Dim s As New NameScope With {.Parent = scope}
            For Each item As FromItem In from
                AddSources(s, item)
            Next
            scope = s
        End Sub

        Private Sub AddSources(ByVal s As NameScope, ByVal item As FromItem)
            Dim join As JoinSource = TryCast(item, JoinSource)
            If join IsNot Nothing Then
                AddSources(s, join.Left)
                AddSources(s, join.Right)
                Return
            End If
            Dim t As TableSource = DirectCast(item, TableSource)
            Dim src As New Source With {.Key = t.Key, .TableName = t.Name}
            If t.Query Is Nothing Then
                src.Columns = TableColumns(t.Name)
            Else
                src.Columns = QueryColumns(t.Query)
            End If
            s.Sources.Add(src)
        End Sub

        Private Function QueryColumns(ByVal q As SelectStmt) As List(Of ColumnInfo)
            Dim saved As NameScope = scope
            OpenScope(q.From)
            Dim specs As List(Of OutputSpec) = Describe(q)
            scope = saved
            If specs Is Nothing Then Return Nothing
            Dim cols As New List(Of ColumnInfo)
            For Each spec As OutputSpec In specs
                cols.Add(New ColumnInfo With {.Name = spec.Name, .Type = spec.Type})
            Next
            Return cols
        End Function

        Private Function FindSource(ByVal s As NameScope, ByVal key As String) As Source
            For Each src As Source In s.Sources
                If String.Equals(src.Key, key, StringComparison.OrdinalIgnoreCase) Then Return src
            Next
            Return Nothing
        End Function

        Private Function Resolve(ByVal col As ColumnExpr) As Resolved
            Dim s As NameScope = scope
            While s IsNot Nothing
                If col.Qualifier IsNot Nothing Then
                    Dim src As Source = FindSource(s, col.Qualifier)
                    If src IsNot Nothing Then
                        Return New Resolved With {.Source = src, .Column = FindColumn(src.Columns, col.Name),
                            .Sql = Ident(src.Key) & "." & Ident(col.Name)}
                    End If
                    ' q.n where no source is q: a column named "q.n"
                    For Each other As Source In s.Sources
                        Dim c As ColumnInfo = FindColumn(other.Columns, col.Qualifier & "." & col.Name)
                        If c IsNot Nothing Then
                            Return New Resolved With {.Source = other, .Column = c, .Sql = Ident(other.Key) & "." & Ident(c.Name)}
                        End If
                    Next
                Else
                    For Each src As Source In s.Sources
                        Dim c As ColumnInfo = FindColumn(src.Columns, col.Name)
                        If c IsNot Nothing Then Return New Resolved With {.Source = src, .Column = c, .Sql = Ident(col.Name)}
                    Next
                End If
                s = s.Parent
            End While
            Return Nothing
        End Function

        Private Function ColumnSql(ByVal col As ColumnExpr) As String
            Dim r As Resolved = Resolve(col)
            If r IsNot Nothing Then Return r.Sql
            ' A name that matches no column is written as it stands, so SQLite fails with an
            ' unknown-column error. Jet instead treats an unknown name as a parameter and fails
            ' with "No value given for one or more required parameters."
            If col.Qualifier IsNot Nothing Then Return Ident(col.Qualifier) & "." & Ident(col.Name)
            Return Ident(col.Name)
        End Function

#End Region

#Region " Types "

        Private Shared Function IsPredicate(ByVal e As SqlExpr) As Boolean
            Dim b As BinaryExpr = TryCast(e, BinaryExpr)
            If b IsNot Nothing Then
                Select Case b.Op
                    Case "=", "<>", "<", ">", "<=", ">=", "LIKE", "AND", "OR", "XOR", "EQV", "IMP"
                        Return True
                End Select
                Return False
            End If
            Dim u As UnaryExpr = TryCast(e, UnaryExpr)
            If u IsNot Nothing Then Return u.Op = "NOT"
            Dim f As FuncExpr = TryCast(e, FuncExpr)
            If f IsNot Nothing Then Return f.Name = "ISNULL" AndAlso f.Args.Count = 1
            Return TypeOf e Is IsNullExpr OrElse TypeOf e Is BetweenExpr OrElse TypeOf e Is InExpr OrElse TypeOf e Is ExistsExpr
        End Function

        Private Shared Function IsBooleanLiteral(ByVal e As SqlExpr) As Boolean
            Dim l As LiteralExpr = TryCast(e, LiteralExpr)
            Return l IsNot Nothing AndAlso l.Kind = LiteralKind.Boolean
        End Function

        ''' <summary>A truth value: TRUE/FALSE, a condition, or a Yes/No column.</summary>
        Private Function IsBoolish(ByVal e As SqlExpr) As Boolean
            If IsPredicate(e) OrElse IsBooleanLiteral(e) Then Return True
            Return TypeOf e Is ColumnExpr AndAlso TypeOfExpr(e) = JetType.Boolean
        End Function

        Private Function TypeOfExpr(ByVal e As SqlExpr) As JetType
            If IsPredicate(e) Then Return JetType.Int32
            Dim lit As LiteralExpr = TryCast(e, LiteralExpr)
            If lit IsNot Nothing Then
                Select Case lit.Kind
                    Case LiteralKind.Number
                        Dim i As Integer
                        If Integer.TryParse(lit.Text, NumberStyles.None, CultureInfo.InvariantCulture, i) Then Return JetType.Int32
                        Return JetType.Double
                    Case LiteralKind.Text : Return JetType.Text
                    Case LiteralKind.Date : Return JetType.Date
                    Case LiteralKind.Boolean : Return JetType.Int32
                End Select
                Return JetType.Unknown
            End If
            If TypeOf e Is ParamExpr Then
                Dim slot As Integer = DirectCast(e, ParamExpr).Slot
                If SlotTypes(slot) <> JetType.Unknown Then Return SlotTypes(slot)
                Return valueTypes(slot)
            End If
            If TypeOf e Is ColumnExpr Then
                Dim r As Resolved = Resolve(DirectCast(e, ColumnExpr))
                If r IsNot Nothing AndAlso r.Column IsNot Nothing Then Return r.Column.Type
                Return JetType.Unknown
            End If
            Dim u As UnaryExpr = TryCast(e, UnaryExpr)
            If u IsNot Nothing Then
                Dim t As JetType = TypeOfExpr(u.Operand)
                Return If(t = JetType.Boolean, JetType.Int32, t)
            End If
            Dim b As BinaryExpr = TryCast(e, BinaryExpr)
            If b IsNot Nothing Then
                Dim lt As JetType = TypeOfExpr(b.Left), rt As JetType = TypeOfExpr(b.Right)
                Select Case b.Op
                    Case "&" : Return JetType.Text
                    Case "/", "^" : Return JetType.Double
                    Case "\", "MOD" : Return JetType.Int32
                    Case "*" : Return Wider(lt, rt)
                    Case "+"
                        If IsNumeric(lt) AndAlso IsNumeric(rt) Then Return Wider(lt, rt)
                        If lt = JetType.Text AndAlso rt = JetType.Text Then Return JetType.Text
                        If (lt = JetType.Date AndAlso IsNumeric(rt)) OrElse (rt = JetType.Date AndAlso IsNumeric(lt)) Then Return JetType.Date
                        Return JetType.Unknown
                    Case "-"
                        If IsNumeric(lt) AndAlso IsNumeric(rt) Then Return Wider(lt, rt)
                        If lt = JetType.Date AndAlso rt = JetType.Date Then Return JetType.Double
                        If lt = JetType.Date AndAlso IsNumeric(rt) Then Return JetType.Date
                        Return JetType.Unknown
                End Select
                Return JetType.Unknown
            End If
            Dim f As FuncExpr = TryCast(e, FuncExpr)
            If f IsNot Nothing Then Return TypeOfFunction(f)
            Return JetType.Unknown
        End Function

        Private Shared Function Wider(ByVal a As JetType, ByVal b As JetType) As JetType
            If Not IsNumeric(a) OrElse Not IsNumeric(b) Then Return JetType.Unknown
            If a = JetType.Double OrElse b = JetType.Double OrElse a = JetType.Single OrElse b = JetType.Single Then Return JetType.Double
            If a = JetType.Decimal OrElse b = JetType.Decimal Then Return JetType.Decimal
            Return JetType.Int32
        End Function

        Private Function TypeOfFunction(ByVal f As FuncExpr) As JetType
            Dim first As JetType = If(f.Args.Count > 0, TypeOfExpr(f.Args(0)), JetType.Unknown)
            Select Case f.Name
                Case "IIF"
                    If f.Args.Count < 3 Then Return JetType.Unknown
                    Dim a As JetType = TypeOfExpr(f.Args(1)), b As JetType = TypeOfExpr(f.Args(2))
                    If a = JetType.Unknown OrElse a = b Then Return b
                    If b = JetType.Unknown Then Return a
                    If IsNumeric(a) AndAlso IsNumeric(b) Then Return Wider(a, b)
                    Return JetType.Unknown
                Case "ISNULL", "NZ", "MAX", "MIN", "ABS", "INT", "FIX", "ROUND"
                    Return If(first = JetType.Boolean AndAlso f.Name <> "MAX" AndAlso f.Name <> "MIN", JetType.Int32, first)
                Case "DATEPART", "DATEDIFF", "YEAR", "MONTH", "DAY", "HOUR", "MINUTE", "SECOND", "WEEKDAY", "LEN", "COUNT", "CLNG"
                    Return JetType.Int32
                Case "CINT" : Return JetType.Int16
                Case "CDBL", "AVG" : Return JetType.Double
                Case "CSNG" : Return JetType.Single
                Case "CCUR" : Return JetType.Decimal
                Case "CBOOL" : Return JetType.Boolean
                Case "SUM"
                    If first = JetType.Int16 OrElse first = JetType.Int32 OrElse first = JetType.Byte OrElse first = JetType.Boolean Then Return JetType.Int32
                    If first = JetType.Decimal Then Return JetType.Decimal
                    Return JetType.Double
                Case "DATEADD", "DATEVALUE", "TIMEVALUE", "CDATE", "DATE", "TIME", "NOW"
                    Return JetType.Date
                Case "CSTR", "UCASE", "LCASE", "TRIM", "LTRIM", "RTRIM", "LEFT", "RIGHT", "MID", "UPPER", "LOWER", "SUBSTR"
                    Return JetType.Text
            End Select
            Return JetType.Unknown
        End Function

#End Region

#Region " Expressions "

        ''' <summary>An expression as a value (truth values are Jet's -1/0).</summary>
        Private Function V(ByVal e As SqlExpr) As String
            If IsPredicate(e) Then Return "(-" & C(e) & ")"
            Dim lit As LiteralExpr = TryCast(e, LiteralExpr)
            If lit IsNot Nothing Then
                Select Case lit.Kind
                    Case LiteralKind.Number : Return lit.Text
                    Case LiteralKind.Text : Return Quote(lit.Text)
                    Case LiteralKind.Date : Return Quote(JetValues.ToStorage(lit.DateValue))
                    Case LiteralKind.Boolean : Return If(lit.BoolValue, "-1", "0")
                End Select
                Return "NULL"
            End If
            If TypeOf e Is ParamExpr Then Return ParameterName(DirectCast(e, ParamExpr).Slot)
            If TypeOf e Is ColumnExpr Then Return ColumnSql(DirectCast(e, ColumnExpr))
            If TypeOf e Is StarExpr Then
                Dim q As String = DirectCast(e, StarExpr).Qualifier
                Return If(q Is Nothing, "*", Ident(q) & ".*")
            End If
            Dim u As UnaryExpr = TryCast(e, UnaryExpr)
            If u IsNot Nothing Then Return "(-" & V(u.Operand) & ")"
            Dim b As BinaryExpr = TryCast(e, BinaryExpr)
            If b IsNot Nothing Then
                Dim lt As JetType = TypeOfExpr(b.Left), rt As JetType = TypeOfExpr(b.Right)
                Dim l As String = V(b.Left), r As String = V(b.Right)
                Select Case b.Op
                    Case "+"
                        If IsNumeric(lt) AndAlso IsNumeric(rt) Then Return "(" & l & " + " & r & ")"
                        If lt = JetType.Text AndAlso rt = JetType.Text Then Return "(" & l & " || " & r & ")"
                        Return "JETADD(" & l & ", " & r & ")"
                    Case "-"
                        If IsNumeric(lt) AndAlso IsNumeric(rt) Then Return "(" & l & " - " & r & ")"
                        Return "JETSUB(" & l & ", " & r & ")"
                    Case "*" : Return "(" & l & " * " & r & ")"
                    ' A zero divisor gives Null in SQLite, here and in the \ and MOD forms below.
                    ' Jet reports a division-by-zero error instead.
                    Case "/" : Return "(1.0 * " & l & " / " & r & ")"
                    Case "\" : Return "(CAST(ROUND(" & l & ") AS INTEGER) / CAST(ROUND(" & r & ") AS INTEGER))"
                    Case "MOD" : Return "(CAST(ROUND(" & l & ") AS INTEGER) % CAST(ROUND(" & r & ") AS INTEGER))"
                    Case "^" : Return "JETPOW(" & l & ", " & r & ")"
                    Case "&" : Return "JETCAT(" & l & ", " & r & ")"
                End Select
                Throw New JetException("Unknown operator " & b.Op & ".")
            End If
            Dim f As FuncExpr = TryCast(e, FuncExpr)
            If f IsNot Nothing Then Return FunctionSql(f)
            Dim sq As SubqueryExpr = TryCast(e, SubqueryExpr)
            If sq IsNot Nothing Then Return "(" & WriteSelect(sq.Query, SelectMode.Nested, Nothing) & ")"
            Throw New JetException("Unsupported expression.")
        End Function

        ''' <summary>An expression as a condition (SQLite truth: non-zero).</summary>
        Private Function C(ByVal e As SqlExpr) As String
            If Not IsPredicate(e) Then
                Dim lit As LiteralExpr = TryCast(e, LiteralExpr)
                If lit IsNot Nothing AndAlso lit.Kind = LiteralKind.Boolean Then Return If(lit.BoolValue, "1", "0")
                If IsNumeric(TypeOfExpr(e)) Then Return "(" & V(e) & " <> 0)"
                Return "JETCBOOL(" & V(e) & ")"
            End If
            Dim u As UnaryExpr = TryCast(e, UnaryExpr)
            If u IsNot Nothing Then Return "(NOT " & C(u.Operand) & ")"
            Dim f As FuncExpr = TryCast(e, FuncExpr)
            If f IsNot Nothing Then Return "(" & V(f.Args(0)) & " IS NULL)"
            Dim isNull As IsNullExpr = TryCast(e, IsNullExpr)
            If isNull IsNot Nothing Then Return "(" & V(isNull.Operand) & If(isNull.Negated, " IS NOT NULL)", " IS NULL)")
            Dim between As BetweenExpr = TryCast(e, BetweenExpr)
            If between IsNot Nothing Then
                Dim t As JetType = TypeOfExpr(between.Operand)
                Return "(" & V(between.Operand) & Collation(t, TypeOfExpr(between.Low)) & If(between.Negated, " NOT", "") &
                    " BETWEEN " & Operand(between.Low, t) & " AND " & Operand(between.High, t) & ")"
            End If
            Dim inExpr As InExpr = TryCast(e, InExpr)
            If inExpr IsNot Nothing Then
                Dim t As JetType = TypeOfExpr(inExpr.Operand)
                Dim sb As New StringBuilder("(" & V(inExpr.Operand))
                If inExpr.Query IsNot Nothing Then
                    sb.Append(" COLLATE NOCASE").Append(If(inExpr.Negated, " NOT IN (", " IN ("))
                    sb.Append(WriteSelect(inExpr.Query, SelectMode.Nested, Nothing))
                Else
                    sb.Append(Collation(t, If(inExpr.Items.Count > 0, TypeOfExpr(inExpr.Items(0)), JetType.Unknown)))
                    sb.Append(If(inExpr.Negated, " NOT IN (", " IN ("))
                    For i As Integer = 0 To inExpr.Items.Count - 1
                        If i > 0 Then sb.Append(", ")
                        sb.Append(Operand(inExpr.Items(i), t))
                    Next
                End If
                Return sb.Append("))").ToString()
            End If
            Dim exists As ExistsExpr = TryCast(e, ExistsExpr)
            If exists IsNot Nothing Then Return "(EXISTS (" & WriteSelect(exists.Query, SelectMode.Nested, Nothing) & "))"
            Dim b As BinaryExpr = DirectCast(e, BinaryExpr)
            Select Case b.Op
                Case "AND", "OR" : Return "(" & C(b.Left) & " " & b.Op & " " & C(b.Right) & ")"
                Case "XOR" : Return "(" & C(b.Left) & " <> " & C(b.Right) & ")"
                Case "EQV" : Return "(" & C(b.Left) & " = " & C(b.Right) & ")"
                Case "IMP" : Return "((NOT " & C(b.Left) & ") OR " & C(b.Right) & ")"
                Case "LIKE"
                    Dim pattern As String
                    Dim lit As LiteralExpr = TryCast(b.Right, LiteralExpr)
                    If lit IsNot Nothing AndAlso lit.Kind = LiteralKind.Text Then
                        pattern = Quote(lit.Text.Replace("*", "%"))
                    Else
                        pattern = "REPLACE(" & Operand(b.Right, JetType.Text) & ", '*', '%')"
                    End If
                    Return "(" & V(b.Left) & If(b.Negated, " NOT LIKE ", " LIKE ") & pattern & ")"
            End Select
            Return Comparison(b)
        End Function

        Private Function Comparison(ByVal b As BinaryExpr) As String
            If (b.Op = "=" OrElse b.Op = "<>") AndAlso (IsBoolish(b.Left) OrElse IsBoolish(b.Right)) Then
                Return "(" & Truth(b.Left) & " " & b.Op & " " & Truth(b.Right) & ")"
            End If
            Dim lt As JetType = TypeOfExpr(b.Left), rt As JetType = TypeOfExpr(b.Right)
            Return "(" & Operand(b.Left, rt) & " " & b.Op & " " & Operand(b.Right, lt) & Collation(lt, rt) & ")"
        End Function

        ''' <summary>Text compares without regard to case in Jet.</summary>
        Private Shared Function Collation(ByVal a As JetType, ByVal b As JetType) As String
            ' SQLite's NOCASE collation folds only ASCII letters, so "É" and "é" still compare as
            ' different here. Jet ignores case for all letters.
            If IsNumeric(a) OrElse IsNumeric(b) OrElse a = JetType.Date OrElse b = JetType.Date Then Return ""
            Return " COLLATE NOCASE"
        End Function

        ''' <summary>One side of a truth comparison, as SQLite truth (1/0).</summary>
        Private Function Truth(ByVal e As SqlExpr) As String
            If IsPredicate(e) Then Return C(e)
            Dim lit As LiteralExpr = TryCast(e, LiteralExpr)
            If lit IsNot Nothing AndAlso lit.Kind = LiteralKind.Boolean Then Return If(lit.BoolValue, "1", "0")
            If TypeOf e Is ParamExpr Then SetSlotType(DirectCast(e, ParamExpr), JetType.Boolean)
            Return "(" & V(e) & " <> 0)"
        End Function

        ''' <summary>An operand compared with (or assigned to) something of type other: a parameter
        ''' takes that type, text compared with a date is read as a date.</summary>
        Private Function Operand(ByVal e As SqlExpr, ByVal other As JetType) As String
            If TypeOf e Is ParamExpr Then
                SetSlotType(DirectCast(e, ParamExpr), other)
                Return V(e)
            End If
            Dim lit As LiteralExpr = TryCast(e, LiteralExpr)
            If lit IsNot Nothing AndAlso other = JetType.Date Then
                Dim d As DateTime
                If lit.Kind = LiteralKind.Text AndAlso JetValues.TryParseDate(lit.Text, False, d) Then Return Quote(JetValues.ToStorage(d))
                Dim n As Double
                If lit.Kind = LiteralKind.Number AndAlso Double.TryParse(lit.Text, NumberStyles.Float, CultureInfo.InvariantCulture, n) Then
                    Return Quote(JetValues.ToStorage(DateTime.FromOADate(n)))
                End If
            End If
            Return V(e)
        End Function

        Private Sub SetSlotType(ByVal p As ParamExpr, ByVal t As JetType)
            If t <> JetType.Unknown AndAlso SlotTypes(p.Slot) = JetType.Unknown Then SlotTypes(p.Slot) = t
        End Sub

        ''' <summary>A value assigned to a column of type target (INSERT, UPDATE SET).</summary>
        Private Function Assigned(ByVal e As SqlExpr, ByVal target As JetType) As String
            Dim lit As LiteralExpr = TryCast(e, LiteralExpr)
            If target = JetType.Boolean Then
                If IsPredicate(e) Then Return C(e)
                If lit IsNot Nothing AndAlso lit.Kind = LiteralKind.Boolean Then Return If(lit.BoolValue, "1", "0")
                If lit IsNot Nothing AndAlso lit.Kind = LiteralKind.Text Then
                    Dim value As Object = JetValues.ToParameterValue(lit.Text, JetType.Boolean)
                    If TypeOf value Is DBNull Then Return "NULL"
                    Return If(DirectCast(value, Long) <> 0, "1", "0")
                End If
            End If
            If lit IsNot Nothing AndAlso target = JetType.Date AndAlso lit.Kind = LiteralKind.Text Then
                If lit.Text.Trim().Length = 0 Then Return "NULL"
                Dim d As DateTime
                If Not JetValues.TryParseDate(lit.Text, False, d) Then Throw New JetException(JetValues.TypeMismatch)
                Return Quote(JetValues.ToStorage(d))
            End If
            Return Operand(e, target)
        End Function

        Private Function Args(ByVal f As FuncExpr, ByVal count As Integer) As String
            If f.Args.Count <> count Then Throw New JetException("Wrong number of arguments used with function in query expression '" & f.Name & "'.")
            Return ArgList(f)
        End Function

        Private Function ArgList(ByVal f As FuncExpr) As String
            Dim parts As New List(Of String)
            For Each a As SqlExpr In f.Args
                parts.Add(V(a))
            Next
            Return String.Join(", ", parts.ToArray())
        End Function

        Private Function FunctionSql(ByVal f As FuncExpr) As String
            Select Case f.Name
                Case "IIF"
                    If f.Args.Count <> 3 Then Throw New JetException("Wrong number of arguments used with function in query expression 'IIF'.")
                    Return "(CASE WHEN " & C(f.Args(0)) & " THEN " & V(f.Args(1)) & " ELSE " & V(f.Args(2)) & " END)"
                ' Jet's own IsNull takes exactly one argument. This stub also accepts two and
                ' returns the first that is not Null, as SQLite's IFNULL does.
                Case "ISNULL" : Return "IFNULL(" & Args(f, 2) & ")"
                Case "DATEPART"
                    If f.Args.Count < 2 OrElse f.Args.Count > 4 Then Return Args(f, 2)
                    Return "JETDATEPART(" & ArgList(f) & ")"
                Case "DATEDIFF"
                    If f.Args.Count < 3 OrElse f.Args.Count > 5 Then Return Args(f, 3)
                    Return "JETDATEDIFF(" & ArgList(f) & ")"
                Case "DATEADD" : Return "JETDATEADD(" & Args(f, 3) & ")"
                Case "DATEVALUE" : Return "JETDATEVALUE(" & Args(f, 1) & ")"
                Case "TIMEVALUE" : Return "JETTIMEVALUE(" & Args(f, 1) & ")"
                Case "CDATE" : Return "JETCDATE(" & Args(f, 1) & ")"
                Case "CSTR" : Return "JETCSTR(" & Args(f, 1) & ")"
                Case "DATE" : Return "JETDATE(" & Args(f, 0) & ")"
                Case "TIME" : Return "JETTIME(" & Args(f, 0) & ")"
                Case "NOW" : Return "JETNOW(" & Args(f, 0) & ")"
                ' SQLite's built-in UPPER and LOWER change only ASCII letters. Jet's UCASE and
                ' LCASE change the case of all letters.
                Case "UCASE" : Return "UPPER(" & Args(f, 1) & ")"
                Case "LCASE" : Return "LOWER(" & Args(f, 1) & ")"
                Case "LEN" : Return "LENGTH(" & Args(f, 1) & ")"
            End Select
            Return f.Name & "(" & If(f.Distinct, "DISTINCT ", "") & ArgList(f) & ")"
        End Function

#End Region

#Region " SELECT "

        ''' <summary>The result columns with Jet's names, or Nothing when a * cannot be expanded.</summary>
        Private Function Describe(ByVal s As SelectStmt) As List(Of OutputSpec)
            Dim specs As New List(Of OutputSpec)
            For Each item As SelectItem In s.Items
                Dim star As StarExpr = TryCast(item.Expr, StarExpr)
                If star IsNot Nothing Then
                    Dim sources As New List(Of Source)
                    If star.Qualifier Is Nothing Then
                        sources.AddRange(scope.Sources)
                    Else
                        Dim src As Source = FindSource(scope, star.Qualifier)
                        If src Is Nothing Then Return Nothing
                        sources.Add(src)
                    End If
                    For Each src As Source In sources
                        If src.Columns Is Nothing Then Return Nothing
                        For Each c As ColumnInfo In src.Columns
                            specs.Add(New OutputSpec With {.Sql = Ident(src.Key) & "." & Ident(c.Name), .Name = c.Name,
                                .Qualifier = src.Key, .Type = c.Type, .BaseTable = src.TableName, .BaseColumn = c.Name, .IsKey = c.IsKey})
                        Next
                    Next
                    Continue For
                End If
                Dim spec As New OutputSpec With {.Expr = item.Expr, .Type = TypeOfExpr(item.Expr)}
                Dim col As ColumnExpr = TryCast(item.Expr, ColumnExpr)
                If col IsNot Nothing Then
                    Dim r As Resolved = Resolve(col)
                    spec.Name = col.Name
                    spec.Qualifier = col.Qualifier
                    If r IsNot Nothing AndAlso r.Column IsNot Nothing Then
                        spec.Name = r.Column.Name
                        spec.Qualifier = r.Source.Key
                        spec.BaseTable = r.Source.TableName
                        spec.BaseColumn = r.Column.Name
                        spec.IsKey = r.Column.IsKey
                        If col.Qualifier IsNot Nothing AndAlso Not String.Equals(col.Qualifier, r.Source.Key, StringComparison.OrdinalIgnoreCase) Then
                            spec.Name = col.Qualifier & "." & col.Name  ' q.n read as a column named "q.n"
                        End If
                    End If
                End If
                If item.Alias IsNot Nothing Then
                    spec.Name = item.Alias
                    spec.Qualifier = Nothing
                ElseIf spec.Name Is Nothing Then
                    spec.Name = "Expr" & (1000 + specs.Count).ToString(CultureInfo.InvariantCulture)
                End If
                specs.Add(spec)
            Next
            ' Jet names a column that occurs twice after its table: TABLE.COLUMN
            Dim counts As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)
            For Each spec As OutputSpec In specs
                Dim n As Integer = 0
                counts.TryGetValue(spec.Name, n)
                counts(spec.Name) = n + 1
            Next
            For Each spec As OutputSpec In specs
                If counts(spec.Name) > 1 AndAlso spec.Qualifier IsNot Nothing Then spec.Name = spec.Qualifier & "." & spec.Name
            Next
            Return specs
        End Function

        Private Function WriteSelect(ByVal s As SelectStmt, ByVal mode As SelectMode, ByVal targetTypes As List(Of JetType)) As String
            Dim saved As NameScope = scope
            OpenScope(s.From)
            Dim sb As New StringBuilder("SELECT ")
            If s.Distinct Then sb.Append("DISTINCT ")
            Dim specs As List(Of OutputSpec) = Describe(s)
            If specs Is Nothing Then
                For i As Integer = 0 To s.Items.Count - 1
                    If i > 0 Then sb.Append(", ")
                    sb.Append(V(s.Items(i).Expr))
                    If s.Items(i).Alias IsNot Nothing Then sb.Append(" AS ").Append(Ident(s.Items(i).Alias))
                Next
            Else
                For i As Integer = 0 To specs.Count - 1
                    Dim spec As OutputSpec = specs(i)
                    If i > 0 Then sb.Append(", ")
                    Dim valueSql As String
                    If spec.Expr Is Nothing Then
                        valueSql = spec.Sql
                    ElseIf mode = SelectMode.Insert AndAlso targetTypes IsNot Nothing AndAlso i < targetTypes.Count Then
                        valueSql = Assigned(spec.Expr, targetTypes(i))
                    Else
                        valueSql = V(spec.Expr)
                    End If
                    Select Case mode
                        Case SelectMode.Result
                            ' unary + keeps the value but drops the declared type, so SQLite returns it as stored
                            sb.Append("+").Append(valueSql).Append(" AS ").Append(Ident(spec.Name))
                        Case SelectMode.View
                            sb.Append(valueSql).Append(" AS ").Append(Ident(spec.Name))
                        Case Else
                            sb.Append(valueSql)
                            If spec.Expr IsNot Nothing AndAlso s.Items.Exists(Function(it) it.Expr Is spec.Expr AndAlso it.Alias IsNot Nothing) Then
                                sb.Append(" AS ").Append(Ident(spec.Name))
                            End If
                    End Select
                Next
            End If
            If s.From.Count > 0 Then sb.Append(" FROM ").Append(FromSql(s.From))
            If s.Where IsNot Nothing Then sb.Append(" WHERE ").Append(C(s.Where))
            If s.GroupBy.Count > 0 Then
                sb.Append(" GROUP BY ")
                For i As Integer = 0 To s.GroupBy.Count - 1
                    If i > 0 Then sb.Append(", ")
                    sb.Append(V(s.GroupBy(i)))
                Next
            End If
            If s.Having IsNot Nothing Then sb.Append(" HAVING ").Append(C(s.Having))
            If s.Union IsNot Nothing Then
                sb.Append(If(s.UnionAll, " UNION ALL ", " UNION "))
                Dim inner As NameScope = scope
                scope = saved
                sb.Append(WriteSelect(s.Union, If(mode = SelectMode.Result OrElse mode = SelectMode.View, SelectMode.Nested, mode), targetTypes))
                scope = inner
            End If
            If s.OrderBy.Count > 0 Then
                sb.Append(" ORDER BY ")
                For i As Integer = 0 To s.OrderBy.Count - 1
                    If i > 0 Then sb.Append(", ")
                    Dim item As OrderItem = s.OrderBy(i)
                    Dim lit As LiteralExpr = TryCast(item.Expr, LiteralExpr)
                    If lit IsNot Nothing AndAlso lit.Kind = LiteralKind.Number Then
                        sb.Append(lit.Text)
                    Else
                        sb.Append(V(item.Expr))
                        ' Text is ordered by SQLite's NOCASE collation, which compares characters
                        ' after folding ASCII case. This can order accented letters and
                        ' punctuation differently from Jet's sort order.
                        If Not IsNumeric(TypeOfExpr(item.Expr)) Then sb.Append(" COLLATE NOCASE")
                    End If
                    If item.Descending Then sb.Append(" DESC")
                Next
            End If
            ' LIMIT returns exactly n rows. Jet's TOP n with an ORDER BY also returns every row
            ' that ties with the last one, so Jet can return more than n rows.
            If s.Top >= 0 Then sb.Append(" LIMIT ").Append(s.Top.ToString(CultureInfo.InvariantCulture))
            If mode = SelectMode.Result Then
                If specs Is Nothing Then
                    Columns = Nothing
                Else
                    Columns = New List(Of OutputColumn)
                    For Each spec As OutputSpec In specs
                        Columns.Add(New OutputColumn With {.Name = spec.Name, .Type = spec.Type, .BaseTable = spec.BaseTable,
                            .BaseColumn = spec.BaseColumn, .IsKey = spec.IsKey})
                    Next
                End If
            End If
            scope = saved
            Return sb.ToString()
        End Function

        Private Function FromSql(ByVal from As List(Of FromItem)) As String
            Dim parts As New List(Of String)
            For Each item As FromItem In from
                parts.Add(FromItemSql(item))
            Next
            Return String.Join(", ", parts.ToArray())
        End Function

        Private Function FromItemSql(ByVal item As FromItem) As String
            Dim join As JoinSource = TryCast(item, JoinSource)
            If join IsNot Nothing Then
                Dim right As String = FromItemSql(join.Right)
                If TypeOf join.Right Is JoinSource Then right = "(" & right & ")"
                Return FromItemSql(join.Left) & " " & join.JoinType & " JOIN " & right & " ON " & C(join.Condition)
            End If
            Dim t As TableSource = DirectCast(item, TableSource)
            Dim sql As String
            If t.Query IsNot Nothing Then
                sql = "(" & WriteSelect(t.Query, SelectMode.Nested, Nothing) & ")"
            Else
                sql = Ident(t.Name)
            End If
            If t.Alias IsNot Nothing Then sql &= " AS " & Ident(t.Alias)
            Return sql
        End Function

#End Region

#Region " INSERT, UPDATE, DELETE "

        Private Function WriteInsert(ByVal s As InsertStmt) As String
            Dim target As List(Of ColumnInfo) = TableColumns(s.Table)
            Dim names As List(Of String) = s.Columns
            Dim sb As New StringBuilder("INSERT INTO " & Ident(s.Table))
            If names Is Nothing AndAlso s.Query IsNot Nothing AndAlso target IsNot Nothing Then
                ' Jet appends the columns of the SELECT to the columns of the same names
                Dim saved As NameScope = scope
                OpenScope(s.Query.From)
                Dim specs As List(Of OutputSpec) = Describe(s.Query)
                scope = saved
                If specs IsNot Nothing AndAlso specs.TrueForAll(Function(sp) FindColumn(target, sp.Name) IsNot Nothing) Then
                    names = specs.ConvertAll(Function(sp) FindColumn(target, sp.Name).Name)
                End If
            End If
            Dim types As New List(Of JetType)
            If names IsNot Nothing Then
                sb.Append(" (")
                For i As Integer = 0 To names.Count - 1
                    If i > 0 Then sb.Append(", ")
                    sb.Append(Ident(names(i)))
                    Dim c As ColumnInfo = FindColumn(target, names(i))
                    types.Add(If(c Is Nothing, JetType.Unknown, c.Type))
                Next
                sb.Append(")")
            ElseIf target IsNot Nothing Then
                types = target.ConvertAll(Function(c) c.Type)
            End If
            If s.Values IsNot Nothing Then
                scope = New NameScope With {.Parent = scope}
                sb.Append(" VALUES (")
                For i As Integer = 0 To s.Values.Count - 1
                    If i > 0 Then sb.Append(", ")
                    sb.Append(Assigned(s.Values(i), If(i < types.Count, types(i), JetType.Unknown)))
                Next
                sb.Append(")")
                scope = scope.Parent
            Else
                sb.Append(" ").Append(WriteSelect(s.Query, SelectMode.Insert, types))
            End If
            Return sb.ToString()
        End Function

        Private Shared Sub Flatten(ByVal item As FromItem, ByVal tablesFound As List(Of TableSource), ByVal conditions As List(Of SqlExpr))
            Dim join As JoinSource = TryCast(item, JoinSource)
            If join Is Nothing Then
                tablesFound.Add(DirectCast(item, TableSource))
            Else
                Flatten(join.Left, tablesFound, conditions)
                Flatten(join.Right, tablesFound, conditions)
                conditions.Add(join.Condition)
            End If
        End Sub

        Private Function WriteUpdate(ByVal s As UpdateStmt) As String
            Dim saved As NameScope = scope
            OpenScope(s.From)
            Dim found As New List(Of TableSource)
            Dim conditions As New List(Of SqlExpr)
            For Each item As FromItem In s.From
                Flatten(item, found, conditions)
            Next
            ' The table updated is the one the SET columns belong to
            Dim target As TableSource = found(0)
            If found.Count > 1 Then
                For Each a As Assignment In s.Sets
                    Dim r As Resolved = Resolve(a.Target)
                    If r IsNot Nothing Then
                        target = found.Find(Function(t) String.Equals(t.Key, r.Source.Key, StringComparison.OrdinalIgnoreCase))
                        Exit For
                    End If
                Next
            End If
            Dim sb As New StringBuilder("UPDATE " & Ident(target.Name))
            If target.Alias IsNot Nothing Then sb.Append(" AS ").Append(Ident(target.Alias))
            sb.Append(" SET ")
            For i As Integer = 0 To s.Sets.Count - 1
                Dim a As Assignment = s.Sets(i)
                If i > 0 Then sb.Append(", ")
                Dim r As Resolved = Resolve(a.Target)
                Dim t As JetType = If(r IsNot Nothing AndAlso r.Column IsNot Nothing, r.Column.Type, JetType.Unknown)
                Dim name As String = If(r IsNot Nothing AndAlso r.Column IsNot Nothing, r.Column.Name, a.Target.Name)
                sb.Append(Ident(name)).Append(" = ").Append(Assigned(a.Value, t))
            Next
            Dim others As List(Of TableSource) = found.FindAll(Function(t) t IsNot target)
            If others.Count > 0 Then
                sb.Append(" FROM ")
                sb.Append(String.Join(", ", others.ConvertAll(Function(t) FromItemSql(t)).ToArray()))
            End If
            Dim where As New List(Of String)
            For Each cond As SqlExpr In conditions
                where.Add(C(cond))
            Next
            If s.Where IsNot Nothing Then where.Add(C(s.Where))
            If where.Count > 0 Then sb.Append(" WHERE ").Append(String.Join(" AND ", where.ToArray()))
            scope = saved
            Return sb.ToString()
        End Function

        Private Function WriteDelete(ByVal s As DeleteStmt) As String
            Dim saved As NameScope = scope
            OpenScope(s.From)
            Dim found As New List(Of TableSource)
            Dim conditions As New List(Of SqlExpr)
            For Each item As FromItem In s.From
                Flatten(item, found, conditions)
            Next
            Dim sql As String
            If found.Count = 1 Then
                Dim t As TableSource = found(0)
                sql = "DELETE FROM " & Ident(t.Name)
                If t.Alias IsNot Nothing Then sql &= " AS " & Ident(t.Alias)
                If s.Where IsNot Nothing Then sql &= " WHERE " & C(s.Where)
            Else
                Dim target As TableSource = found(0)
                If s.Target IsNot Nothing Then
                    target = found.Find(Function(t) String.Equals(t.Key, s.Target, StringComparison.OrdinalIgnoreCase))
                    If target Is Nothing Then Throw New JetException("Specify the table containing the records you want to delete.")
                End If
                sql = "DELETE FROM " & Ident(target.Name) & " WHERE rowid IN (SELECT " & Ident(target.Key) & ".rowid FROM " & FromSql(s.From)
                If s.Where IsNot Nothing Then sql &= " WHERE " & C(s.Where)
                sql &= ")"
            End If
            scope = saved
            Return sql
        End Function

#End Region

    End Class

End Namespace
