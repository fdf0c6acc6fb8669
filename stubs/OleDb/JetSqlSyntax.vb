' Stand-in for the Jet OLE DB provider (Microsoft.Jet.OLEDB.4.0): the tokenizer, syntax tree and
' parser for the Jet SQL the program writes. JetSqlWriter turns the tree into SQLite SQL.
Option Strict On

Imports System.Collections.Generic
Imports System.Globalization
Imports System.Text

Namespace OleDb

#Region " Tokens "

    Friend Enum TokenKind
        Word
        Name
        Text
        Number
        DateLiteral
        Parameter
        Symbol
        EndOfText
    End Enum

    Friend NotInheritable Class SqlToken
        Public ReadOnly Kind As TokenKind
        Public ReadOnly Value As String

        Public Sub New(ByVal kind As TokenKind, ByVal value As String)
            Me.Kind = kind
            Me.Value = value
        End Sub

        Public Function IsWord(ByVal word As String) As Boolean
            Return Kind = TokenKind.Word AndAlso String.Equals(Value, word, StringComparison.OrdinalIgnoreCase)
        End Function

        Public Function IsSymbol(ByVal symbol As String) As Boolean
            Return Kind = TokenKind.Symbol AndAlso Value = symbol
        End Function

        Public ReadOnly Property IsIdentifier As Boolean
            Get
                Return Kind = TokenKind.Word OrElse Kind = TokenKind.Name
            End Get
        End Property
    End Class

    Friend Module SqlTokenizer

        Public Function Tokenize(ByVal sql As String) As List(Of SqlToken)
            Dim tokens As New List(Of SqlToken)
            Dim i As Integer = 0
            Dim n As Integer = sql.Length
            While i < n
                Dim c As Char = sql(i)
                If Char.IsWhiteSpace(c) Then
                    i += 1
                ElseIf c = "'"c OrElse c = """"c Then
                    Dim sb As New StringBuilder
                    i += 1
                    Do
                        If i >= n Then Throw SyntaxError("Unterminated string in query expression.")
                        If sql(i) = c Then
                            If i + 1 < n AndAlso sql(i + 1) = c Then
                                sb.Append(c)
                                i += 2
                            Else
                                i += 1
                                Exit Do
                            End If
                        Else
                            sb.Append(sql(i))
                            i += 1
                        End If
                    Loop
                    tokens.Add(New SqlToken(TokenKind.Text, sb.ToString()))
                ElseIf c = "["c OrElse c = "`"c Then
                    Dim closing As Char = If(c = "["c, "]"c, "`"c)
                    Dim e As Integer = sql.IndexOf(closing, i + 1)
                    If e < 0 Then Throw SyntaxError("Missing " & closing & " in query expression.")
                    tokens.Add(New SqlToken(TokenKind.Name, sql.Substring(i + 1, e - i - 1)))
                    i = e + 1
                ElseIf c = "#"c Then
                    Dim e As Integer = sql.IndexOf("#"c, i + 1)
                    If e < 0 Then Throw SyntaxError("Syntax error in date in query expression.")
                    tokens.Add(New SqlToken(TokenKind.DateLiteral, sql.Substring(i + 1, e - i - 1)))
                    i = e + 1
                ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < n AndAlso Char.IsDigit(sql(i + 1))) Then
                    Dim s As Integer = i
                    While i < n AndAlso Char.IsDigit(sql(i))
                        i += 1
                    End While
                    If i < n AndAlso sql(i) = "."c Then
                        i += 1
                        While i < n AndAlso Char.IsDigit(sql(i))
                            i += 1
                        End While
                    End If
                    If i < n AndAlso (sql(i) = "e"c OrElse sql(i) = "E"c) Then
                        Dim j As Integer = i + 1
                        If j < n AndAlso (sql(j) = "+"c OrElse sql(j) = "-"c) Then j += 1
                        If j < n AndAlso Char.IsDigit(sql(j)) Then
                            i = j
                            While i < n AndAlso Char.IsDigit(sql(i))
                                i += 1
                            End While
                        End If
                    End If
                    tokens.Add(New SqlToken(TokenKind.Number, sql.Substring(s, i - s)))
                ElseIf IsWordChar(c) Then
                    Dim s As Integer = i
                    While i < n AndAlso (IsWordChar(sql(i)) OrElse Char.IsDigit(sql(i)))
                        i += 1
                    End While
                    tokens.Add(New SqlToken(TokenKind.Word, sql.Substring(s, i - s)))
                ElseIf c = "?"c Then
                    tokens.Add(New SqlToken(TokenKind.Parameter, ""))
                    i += 1
                ElseIf c = "@"c Then
                    Dim s As Integer = i
                    i += 1
                    While i < n AndAlso (IsWordChar(sql(i)) OrElse Char.IsDigit(sql(i)))
                        i += 1
                    End While
                    tokens.Add(New SqlToken(TokenKind.Parameter, sql.Substring(s, i - s)))
                Else
                    Dim two As String = If(i + 1 < n, sql.Substring(i, 2), "")
                    If two = "<=" OrElse two = ">=" OrElse two = "<>" Then
                        tokens.Add(New SqlToken(TokenKind.Symbol, two))
                        i += 2
                    ElseIf two = "!=" Then
                        tokens.Add(New SqlToken(TokenKind.Symbol, "<>"))
                        i += 2
                    ElseIf "(),.*+-/\^&=<>;!".IndexOf(c) >= 0 Then
                        tokens.Add(New SqlToken(TokenKind.Symbol, If(c = "!"c, ".", c.ToString())))
                        i += 1
                    Else
                        Throw SyntaxError("Invalid character '" & c & "' in query expression.")
                    End If
                End If
            End While
            tokens.Add(New SqlToken(TokenKind.EndOfText, ""))
            Return tokens
        End Function

        Private Function IsWordChar(ByVal c As Char) As Boolean
            Return Char.IsLetter(c) OrElse c = "_"c OrElse c = "$"c
        End Function

        Public Function SyntaxError(ByVal message As String) As Exception
            Return New JetException(message)
        End Function

    End Module

#End Region

#Region " Syntax tree "

    Friend MustInherit Class SqlExpr
    End Class

    Friend Enum LiteralKind
        Number
        Text
        [Date]
        [Boolean]
        Null
    End Enum

    Friend NotInheritable Class LiteralExpr : Inherits SqlExpr
        Public Kind As LiteralKind
        Public Text As String           ' number text, string content
        Public DateValue As DateTime
        Public BoolValue As Boolean
    End Class

    Friend NotInheritable Class ParamExpr : Inherits SqlExpr
        Public Slot As Integer
    End Class

    Friend NotInheritable Class ColumnExpr : Inherits SqlExpr
        Public Qualifier As String      ' Nothing when the name stands alone
        Public Name As String
    End Class

    Friend NotInheritable Class StarExpr : Inherits SqlExpr
        Public Qualifier As String
    End Class

    Friend NotInheritable Class UnaryExpr : Inherits SqlExpr
        Public Op As String             ' "-", "+", "NOT"
        Public Operand As SqlExpr
    End Class

    Friend NotInheritable Class BinaryExpr : Inherits SqlExpr
        Public Op As String             ' upper-case operator: + - * / \ ^ & MOD = <> < > <= >= LIKE AND OR XOR EQV IMP
        Public Left As SqlExpr
        Public Right As SqlExpr
        Public Negated As Boolean       ' NOT LIKE
    End Class

    Friend NotInheritable Class IsNullExpr : Inherits SqlExpr
        Public Operand As SqlExpr
        Public Negated As Boolean
    End Class

    Friend NotInheritable Class BetweenExpr : Inherits SqlExpr
        Public Operand As SqlExpr
        Public Low As SqlExpr
        Public High As SqlExpr
        Public Negated As Boolean
    End Class

    Friend NotInheritable Class InExpr : Inherits SqlExpr
        Public Operand As SqlExpr
        Public Items As List(Of SqlExpr)
        Public Query As SelectStmt
        Public Negated As Boolean
    End Class

    Friend NotInheritable Class ExistsExpr : Inherits SqlExpr
        Public Query As SelectStmt
    End Class

    Friend NotInheritable Class FuncExpr : Inherits SqlExpr
        Public Name As String
        Public Args As New List(Of SqlExpr)
        Public Distinct As Boolean
    End Class

    Friend NotInheritable Class SubqueryExpr : Inherits SqlExpr
        Public Query As SelectStmt
    End Class

    Friend MustInherit Class FromItem
    End Class

    Friend NotInheritable Class TableSource : Inherits FromItem
        Public Name As String           ' Nothing for a subquery
        Public Query As SelectStmt
        Public [Alias] As String

        Public ReadOnly Property Key As String
            Get
                Return If([Alias], Name)
            End Get
        End Property
    End Class

    Friend NotInheritable Class JoinSource : Inherits FromItem
        Public Left As FromItem
        Public Right As FromItem
        Public JoinType As String       ' INNER, LEFT, RIGHT
        Public Condition As SqlExpr
    End Class

    Friend NotInheritable Class SelectItem
        Public Expr As SqlExpr
        Public [Alias] As String
    End Class

    Friend NotInheritable Class OrderItem
        Public Expr As SqlExpr
        Public Descending As Boolean
    End Class

    Friend MustInherit Class SqlStatement
    End Class

    Friend NotInheritable Class SelectStmt : Inherits SqlStatement
        Public Distinct As Boolean
        Public Top As Integer = -1
        Public Items As New List(Of SelectItem)
        Public From As New List(Of FromItem)
        Public Where As SqlExpr
        Public GroupBy As New List(Of SqlExpr)
        Public Having As SqlExpr
        Public OrderBy As New List(Of OrderItem)
        Public Union As SelectStmt
        Public UnionAll As Boolean
    End Class

    Friend NotInheritable Class InsertStmt : Inherits SqlStatement
        Public Table As String
        Public Columns As List(Of String)
        Public Values As List(Of SqlExpr)
        Public Query As SelectStmt
    End Class

    Friend NotInheritable Class Assignment
        Public Target As ColumnExpr
        Public Value As SqlExpr
    End Class

    Friend NotInheritable Class UpdateStmt : Inherits SqlStatement
        Public From As New List(Of FromItem)
        Public Sets As New List(Of Assignment)
        Public Where As SqlExpr
    End Class

    Friend NotInheritable Class DeleteStmt : Inherits SqlStatement
        Public Target As String         ' the table named before FROM (DELETE t.* FROM ...), or Nothing
        Public From As New List(Of FromItem)
        Public Where As SqlExpr
    End Class

    Friend NotInheritable Class CreateViewStmt : Inherits SqlStatement
        Public Name As String
        Public Query As SelectStmt
    End Class

    Friend NotInheritable Class DropViewStmt : Inherits SqlStatement
        Public Name As String
    End Class

    ''' <summary>Any other statement (CREATE TABLE, ALTER TABLE, ...): handed to SQLite as written.</summary>
    Friend NotInheritable Class RawStmt : Inherits SqlStatement
        Public Sql As String
    End Class

#End Region

#Region " Parser "

    Friend NotInheritable Class JetSqlParser

        Private ReadOnly tokens As List(Of SqlToken)
        Private pos As Integer
        Private ReadOnly namedSlots As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)
        Private slots As Integer

        Private Sub New(ByVal sql As String)
            tokens = SqlTokenizer.Tokenize(sql)
        End Sub

        ''' <summary>Parses one statement. slotCount receives the number of parameter values it needs:
        ''' every ? is one, every distinct @name is one (Jet binds by position in order of appearance).</summary>
        Public Shared Function Parse(ByVal sql As String, ByRef slotCount As Integer) As SqlStatement
            Dim p As New JetSqlParser(sql)
            Dim stmt As SqlStatement = p.ParseStatement(sql)
            slotCount = p.slots
            Return stmt
        End Function

        Private ReadOnly Property Current As SqlToken
            Get
                Return tokens(pos)
            End Get
        End Property

        Private Function PeekToken(ByVal offset As Integer) As SqlToken
            Return tokens(Math.Min(pos + offset, tokens.Count - 1))
        End Function

        Private Function AcceptWord(ByVal word As String) As Boolean
            If Current.IsWord(word) Then
                pos += 1
                Return True
            End If
            Return False
        End Function

        Private Function AcceptSymbol(ByVal symbol As String) As Boolean
            If Current.IsSymbol(symbol) Then
                pos += 1
                Return True
            End If
            Return False
        End Function

        Private Sub ExpectWord(ByVal word As String)
            If Not AcceptWord(word) Then Throw Unexpected(word)
        End Sub

        Private Sub ExpectSymbol(ByVal symbol As String)
            If Not AcceptSymbol(symbol) Then Throw Unexpected(symbol)
        End Sub

        Private Function Unexpected(ByVal expected As String) As Exception
            Dim found As String = If(Current.Kind = TokenKind.EndOfText, "end of statement", "'" & Current.Value & "'")
            Return SqlTokenizer.SyntaxError("Syntax error in query: expected " & expected & " but found " & found & ".")
        End Function

        Private Function ReadIdentifier() As String
            If Not Current.IsIdentifier Then Throw Unexpected("a name")
            Dim value As String = Current.Value
            pos += 1
            Return value
        End Function

        Private Function ParseStatement(ByVal sql As String) As SqlStatement
            Dim stmt As SqlStatement
            If Current.IsWord("SELECT") Then
                stmt = ParseSelect()
            ElseIf Current.IsWord("INSERT") Then
                stmt = ParseInsert()
            ElseIf Current.IsWord("UPDATE") Then
                stmt = ParseUpdate()
            ElseIf Current.IsWord("DELETE") Then
                stmt = ParseDelete()
            ElseIf (Current.IsWord("CREATE") OrElse Current.IsWord("DROP")) AndAlso
                    (PeekToken(1).IsWord("PROC") OrElse PeekToken(1).IsWord("PROCEDURE") OrElse PeekToken(1).IsWord("VIEW")) Then
                Dim create As Boolean = Current.IsWord("CREATE")
                pos += 2
                Dim name As String = ReadIdentifier()
                If create Then
                    ' Jet's CREATE PROCEDURE accepts a parenthesised parameter list and any
                    ' statement after AS, including action queries. This stub reads only a name,
                    ' AS and a SELECT, so other bodies fail with a syntax error.
                    ExpectWord("AS")
                    stmt = New CreateViewStmt With {.Name = name, .Query = ParseSelect()}
                Else
                    stmt = New DropViewStmt With {.Name = name}
                End If
            Else
                Return New RawStmt With {.Sql = sql}
            End If
            AcceptSymbol(";")
            If Current.Kind <> TokenKind.EndOfText Then Throw SqlTokenizer.SyntaxError("Characters found after end of SQL statement.")
            Return stmt
        End Function

        Private Function ParseSelect() As SelectStmt
            ExpectWord("SELECT")
            Dim s As New SelectStmt
            ' Jet's DISTINCTROW drops rows that are duplicates across all fields of the underlying
            ' tables, not just the selected ones. This stub treats it as plain DISTINCT on the
            ' selected items.
            If AcceptWord("DISTINCT") OrElse AcceptWord("DISTINCTROW") Then
                s.Distinct = True
            Else
                AcceptWord("ALL")
            End If
            If Current.IsWord("TOP") AndAlso PeekToken(1).Kind = TokenKind.Number Then
                pos += 1
                s.Top = Integer.Parse(Current.Value, CultureInfo.InvariantCulture)
                pos += 1
                ' Jet accepts TOP n PERCENT and returns that share of the rows. This stub rejects
                ' it with a syntax error.
                If Current.IsWord("PERCENT") Then Throw SqlTokenizer.SyntaxError("TOP n PERCENT is not supported by this provider.")
            End If
            Do
                Dim item As New SelectItem
                If Current.IsSymbol("*") Then
                    pos += 1
                    item.Expr = New StarExpr
                Else
                    item.Expr = ParseExpr()
                    If AcceptWord("AS") Then
                        item.Alias = ReadIdentifier()
                    ElseIf Current.Kind = TokenKind.Name OrElse (Current.Kind = TokenKind.Word AndAlso Not IsClauseWord(Current)) Then
                        item.Alias = ReadIdentifier()
                    End If
                End If
                s.Items.Add(item)
            Loop While AcceptSymbol(",")
            ' Jet's make-table form SELECT ... INTO t FROM ... is not read here. INTO is a clause
            ' word, so it is not taken as an alias and stays unconsumed, and ParseStatement then
            ' throws the trailing-characters error.
            If AcceptWord("FROM") Then s.From = ParseFromList()
            If AcceptWord("WHERE") Then s.Where = ParseExpr()
            If Current.IsWord("GROUP") AndAlso PeekToken(1).IsWord("BY") Then
                pos += 2
                Do
                    s.GroupBy.Add(ParseExpr())
                Loop While AcceptSymbol(",")
            End If
            If AcceptWord("HAVING") Then s.Having = ParseExpr()
            If Current.IsWord("UNION") Then
                pos += 1
                s.UnionAll = AcceptWord("ALL")
                s.Union = ParseSelect()
                ' ORDER BY after the last SELECT of a UNION applies to the whole result
                If s.Union.OrderBy.Count > 0 Then
                    s.OrderBy = s.Union.OrderBy
                    s.Union.OrderBy = New List(Of OrderItem)
                End If
                Return s
            End If
            If Current.IsWord("ORDER") AndAlso PeekToken(1).IsWord("BY") Then
                pos += 2
                Do
                    Dim item As New OrderItem With {.Expr = ParseExpr()}
                    If AcceptWord("DESC") Then
                        item.Descending = True
                    Else
                        AcceptWord("ASC")
                    End If
                    s.OrderBy.Add(item)
                Loop While AcceptSymbol(",")
            End If
            Return s
        End Function

        Private Shared ReadOnly ClauseWords As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
            "FROM", "WHERE", "GROUP", "ORDER", "HAVING", "UNION", "INTO", "ON", "INNER", "LEFT", "RIGHT",
            "JOIN", "OUTER", "FULL", "CROSS", "SET", "VALUES", "AS", "SELECT"}

        Private Shared Function IsClauseWord(ByVal t As SqlToken) As Boolean
            Return t.Kind = TokenKind.Word AndAlso ClauseWords.Contains(t.Value)
        End Function

        Private Function ParseFromList() As List(Of FromItem)
            Dim list As New List(Of FromItem)
            Do
                list.Add(ParseFromTerm())
            Loop While AcceptSymbol(",")
            Return list
        End Function

        Private Function ParseFromTerm() As FromItem
            Dim left As FromItem = ParseFromPrimary()
            ' Jet needs each extra join in a chain wrapped in parentheses, as in (a INNER JOIN b
            ' ON ...) INNER JOIN c ON .... This loop also accepts an unparenthesised chain and
            ' nests it to the left.
            Do
                Dim joinType As String = Nothing
                ' Access's Jet rejects a bare JOIN with a syntax error in the FROM clause. This
                ' stub reads it as INNER JOIN.
                If Current.IsWord("JOIN") Then
                    joinType = "INNER"
                    pos += 1
                ElseIf Current.IsWord("INNER") AndAlso PeekToken(1).IsWord("JOIN") Then
                    joinType = "INNER"
                    pos += 2
                ElseIf (Current.IsWord("LEFT") OrElse Current.IsWord("RIGHT")) AndAlso
                        (PeekToken(1).IsWord("JOIN") OrElse (PeekToken(1).IsWord("OUTER") AndAlso PeekToken(2).IsWord("JOIN"))) Then
                    joinType = Current.Value.ToUpperInvariant()
                    pos += If(PeekToken(1).IsWord("OUTER"), 3, 2)
                Else
                    Exit Do
                End If
                Dim right As FromItem = ParseFromPrimary()
                ExpectWord("ON")
                left = New JoinSource With {.Left = left, .Right = right, .JoinType = joinType, .Condition = ParseExpr()}
            Loop
            Return left
        End Function

        Private Function ParseFromPrimary() As FromItem
            If Current.IsSymbol("(") Then
                If PeekToken(1).IsWord("SELECT") Then
                    pos += 1
                    Dim src As New TableSource With {.Query = ParseSelect()}
                    ExpectSymbol(")")
                    src.Alias = ReadAlias()
                    Return src
                End If
                pos += 1
                Dim inner As FromItem = ParseFromTerm()
                ExpectSymbol(")")
                Return inner
            End If
            Dim table As New TableSource With {.Name = ReadIdentifier()}
            table.Alias = ReadAlias()
            Return table
        End Function

        Private Function ReadAlias() As String
            If AcceptWord("AS") Then Return ReadIdentifier()
            If Current.Kind = TokenKind.Name OrElse (Current.Kind = TokenKind.Word AndAlso Not IsClauseWord(Current)) Then
                Return ReadIdentifier()
            End If
            Return Nothing
        End Function

        Private Function ParseInsert() As InsertStmt
            ExpectWord("INSERT")
            ExpectWord("INTO")
            Dim s As New InsertStmt With {.Table = ReadIdentifier()}
            If Current.IsSymbol("(") AndAlso Not PeekToken(1).IsWord("SELECT") Then
                pos += 1
                s.Columns = New List(Of String)
                Do
                    Dim name As String = ReadIdentifier()
                    ' INSERT INTO t (t.col, ...) names the column of t
                    If AcceptSymbol(".") Then name = ReadIdentifier()
                    s.Columns.Add(name)
                Loop While AcceptSymbol(",")
                ExpectSymbol(")")
            End If
            If AcceptWord("VALUES") Then
                ExpectSymbol("(")
                s.Values = New List(Of SqlExpr)
                Do
                    s.Values.Add(ParseExpr())
                Loop While AcceptSymbol(",")
                ExpectSymbol(")")
            ElseIf Current.IsSymbol("(") Then
                pos += 1
                s.Query = ParseSelect()
                ExpectSymbol(")")
            Else
                s.Query = ParseSelect()
            End If
            Return s
        End Function

        Private Function ParseUpdate() As UpdateStmt
            ExpectWord("UPDATE")
            Dim s As New UpdateStmt With {.From = ParseFromList()}
            ExpectWord("SET")
            Do
                Dim target As SqlExpr = ParsePrimary()
                Dim column As ColumnExpr = TryCast(target, ColumnExpr)
                If column Is Nothing Then Throw Unexpected("a column name")
                ExpectSymbol("=")
                s.Sets.Add(New Assignment With {.Target = column, .Value = ParseExpr()})
            Loop While AcceptSymbol(",")
            If AcceptWord("WHERE") Then s.Where = ParseExpr()
            Return s
        End Function

        Private Function ParseDelete() As DeleteStmt
            ExpectWord("DELETE")
            Dim s As New DeleteStmt
            If AcceptSymbol("*") Then
                ' DELETE * FROM t
            ElseIf Not Current.IsWord("FROM") Then
                s.Target = ReadIdentifier()
                If AcceptSymbol(".") Then ExpectSymbol("*")
            End If
            ExpectWord("FROM")
            s.From = ParseFromList()
            If AcceptWord("WHERE") Then s.Where = ParseExpr()
            Return s
        End Function

#Region " Expressions "

        Public Function ParseExpr() As SqlExpr
            Return ParseBinaryLevel(0)
        End Function

        ' Jet's logical operators from the loosest: IMP, EQV, XOR, OR, AND; then NOT; then comparisons.
        Private Shared ReadOnly LogicalLevels As String() = {"IMP", "EQV", "XOR", "OR", "AND"}

        Private Function ParseBinaryLevel(ByVal level As Integer) As SqlExpr
            If level = LogicalLevels.Length Then Return ParseNot()
            Dim left As SqlExpr = ParseBinaryLevel(level + 1)
            While Current.IsWord(LogicalLevels(level))
                pos += 1
                left = New BinaryExpr With {.Op = LogicalLevels(level), .Left = left, .Right = ParseBinaryLevel(level + 1)}
            End While
            Return left
        End Function

        Private Function ParseNot() As SqlExpr
            If AcceptWord("NOT") Then Return New UnaryExpr With {.Op = "NOT", .Operand = ParseNot()}
            Return ParseComparison()
        End Function

        Private Function ParseComparison() As SqlExpr
            Dim left As SqlExpr = ParseConcat()
            Do
                Dim t As SqlToken = Current
                If t.Kind = TokenKind.Symbol AndAlso (t.Value = "=" OrElse t.Value = "<>" OrElse t.Value = "<" OrElse
                                                     t.Value = ">" OrElse t.Value = "<=" OrElse t.Value = ">=") Then
                    pos += 1
                    left = New BinaryExpr With {.Op = t.Value, .Left = left, .Right = ParseConcat()}
                ElseIf t.IsWord("IS") Then
                    pos += 1
                    Dim negated As Boolean = AcceptWord("NOT")
                    ExpectWord("NULL")
                    left = New IsNullExpr With {.Operand = left, .Negated = negated}
                Else
                    Dim negated As Boolean = False
                    If t.IsWord("NOT") AndAlso (PeekToken(1).IsWord("LIKE") OrElse PeekToken(1).IsWord("IN") OrElse PeekToken(1).IsWord("BETWEEN")) Then
                        negated = True
                        pos += 1
                    End If
                    If AcceptWord("LIKE") Then
                        left = New BinaryExpr With {.Op = "LIKE", .Left = left, .Right = ParseConcat(), .Negated = negated}
                    ElseIf AcceptWord("BETWEEN") Then
                        Dim low As SqlExpr = ParseConcat()
                        ExpectWord("AND")
                        left = New BetweenExpr With {.Operand = left, .Low = low, .High = ParseConcat(), .Negated = negated}
                    ElseIf AcceptWord("IN") Then
                        Dim inExpr As New InExpr With {.Operand = left, .Negated = negated}
                        ExpectSymbol("(")
                        If Current.IsWord("SELECT") Then
                            inExpr.Query = ParseSelect()
                        Else
                            inExpr.Items = New List(Of SqlExpr)
                            Do
                                inExpr.Items.Add(ParseExpr())
                            Loop While AcceptSymbol(",")
                        End If
                        ExpectSymbol(")")
                        left = inExpr
                    Else
                        Exit Do
                    End If
                End If
            Loop
            Return left
        End Function

        Private Function ParseConcat() As SqlExpr
            Dim left As SqlExpr = ParseAdditive()
            While AcceptSymbol("&")
                left = New BinaryExpr With {.Op = "&", .Left = left, .Right = ParseAdditive()}
            End While
            Return left
        End Function

        Private Function ParseAdditive() As SqlExpr
            Dim left As SqlExpr = ParseModulo()
            Do
                If AcceptSymbol("+") Then
                    left = New BinaryExpr With {.Op = "+", .Left = left, .Right = ParseModulo()}
                ElseIf AcceptSymbol("-") Then
                    left = New BinaryExpr With {.Op = "-", .Left = left, .Right = ParseModulo()}
                Else
                    Exit Do
                End If
            Loop
            Return left
        End Function

        Private Function ParseModulo() As SqlExpr
            Dim left As SqlExpr = ParseIntegerDivision()
            While AcceptWord("MOD")
                left = New BinaryExpr With {.Op = "MOD", .Left = left, .Right = ParseIntegerDivision()}
            End While
            Return left
        End Function

        Private Function ParseIntegerDivision() As SqlExpr
            Dim left As SqlExpr = ParseMultiplicative()
            While AcceptSymbol("\")
                left = New BinaryExpr With {.Op = "\", .Left = left, .Right = ParseMultiplicative()}
            End While
            Return left
        End Function

        Private Function ParseMultiplicative() As SqlExpr
            Dim left As SqlExpr = ParseUnary()
            Do
                If AcceptSymbol("*") Then
                    left = New BinaryExpr With {.Op = "*", .Left = left, .Right = ParseUnary()}
                ElseIf AcceptSymbol("/") Then
                    left = New BinaryExpr With {.Op = "/", .Left = left, .Right = ParseUnary()}
                Else
                    Exit Do
                End If
            Loop
            Return left
        End Function

        Private Function ParseUnary() As SqlExpr
            If AcceptSymbol("-") Then Return New UnaryExpr With {.Op = "-", .Operand = ParseUnary()}
            If AcceptSymbol("+") Then Return ParseUnary()
            Return ParsePower()
        End Function

        Private Function ParsePower() As SqlExpr
            Dim left As SqlExpr = ParsePrimary()
            While AcceptSymbol("^")
                left = New BinaryExpr With {.Op = "^", .Left = left, .Right = ParsePrimary()}
            End While
            Return left
        End Function

        Private Function ParsePrimary() As SqlExpr
            Dim t As SqlToken = Current
            Select Case t.Kind
                Case TokenKind.Number
                    pos += 1
                    Return New LiteralExpr With {.Kind = LiteralKind.Number, .Text = t.Value}
                Case TokenKind.Text
                    pos += 1
                    Return New LiteralExpr With {.Kind = LiteralKind.Text, .Text = t.Value}
                Case TokenKind.DateLiteral
                    pos += 1
                    Dim d As DateTime
                    If Not JetValues.TryParseDate(t.Value, True, d) Then
                        Throw SqlTokenizer.SyntaxError("Syntax error in date in query expression '#" & t.Value & "#'.")
                    End If
                    Return New LiteralExpr With {.Kind = LiteralKind.Date, .DateValue = d, .Text = t.Value}
                Case TokenKind.Parameter
                    pos += 1
                    Dim slot As Integer
                    If t.Value.Length = 0 Then
                        slot = slots
                        slots += 1
                    ElseIf Not namedSlots.TryGetValue(t.Value, slot) Then
                        slot = slots
                        slots += 1
                        namedSlots.Add(t.Value, slot)
                    End If
                    Return New ParamExpr With {.Slot = slot}
                Case TokenKind.Symbol
                    If t.Value = "(" Then
                        pos += 1
                        Dim inner As SqlExpr
                        If Current.IsWord("SELECT") Then
                            inner = New SubqueryExpr With {.Query = ParseSelect()}
                        Else
                            inner = ParseExpr()
                        End If
                        ExpectSymbol(")")
                        Return inner
                    End If
                    Throw Unexpected("an expression")
                Case TokenKind.Word, TokenKind.Name
                    If t.Kind = TokenKind.Word Then
                        If t.IsWord("NULL") Then
                            pos += 1
                            Return New LiteralExpr With {.Kind = LiteralKind.Null}
                        ElseIf t.IsWord("TRUE") OrElse t.IsWord("FALSE") Then
                            pos += 1
                            Return New LiteralExpr With {.Kind = LiteralKind.Boolean, .BoolValue = t.IsWord("TRUE")}
                        ElseIf t.IsWord("EXISTS") AndAlso PeekToken(1).IsSymbol("(") Then
                            pos += 2
                            Dim ex As New ExistsExpr With {.Query = ParseSelect()}
                            ExpectSymbol(")")
                            Return ex
                        ElseIf PeekToken(1).IsSymbol("(") Then
                            Return ParseFunction()
                        End If
                    End If
                    pos += 1
                    Dim name As String = t.Value
                    If Not AcceptSymbol(".") Then Return New ColumnExpr With {.Name = name}
                    If AcceptSymbol("*") Then Return New StarExpr With {.Qualifier = name}
                    Dim column As New ColumnExpr With {.Qualifier = name, .Name = ReadIdentifier()}
                    ' q.a.b: a column named "a.b" of q (the names Jet gives a saved query's duplicate columns)
                    While AcceptSymbol(".")
                        column.Name = column.Name & "." & ReadIdentifier()
                    End While
                    Return column
            End Select
            Throw Unexpected("an expression")
        End Function

        Private Function ParseFunction() As SqlExpr
            Dim f As New FuncExpr With {.Name = Current.Value.ToUpperInvariant()}
            pos += 2
            If AcceptSymbol(")") Then Return f
            If AcceptWord("DISTINCT") Then f.Distinct = True
            Do
                If Current.IsSymbol("*") Then
                    pos += 1
                    f.Args.Add(New StarExpr)
                Else
                    f.Args.Add(ParseExpr())
                End If
            Loop While AcceptSymbol(",")
            ExpectSymbol(")")
            Return f
        End Function

#End Region

    End Class

#End Region

End Namespace
