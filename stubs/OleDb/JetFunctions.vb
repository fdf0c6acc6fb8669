' Stand-in for the Jet OLE DB provider (Microsoft.Jet.OLEDB.4.0): Jet's expression functions and
' operators that SQLite lacks, registered as SQLite functions. JetSqlWriter calls them by these
' names: JETADD (+ when an operand may be text or a date), JETSUB (- likewise; date - date gives
' days), JETCAT (&), JETCBOOL (a value used as a condition), JETPOW (^), JETDATEPART, JETDATEDIFF,
' JETDATEADD, JETDATEVALUE, JETTIMEVALUE, JETCDATE, JETCSTR, JETNOW, JETDATE, JETTIME.
' Dates are passed and returned in the stored form (see JetValues).
Option Strict On

Imports Mono.Data.Sqlite

Namespace OleDb

    Friend Module JetFunctions

        ' An error raised inside a function cannot cross SQLite's native frames; it is kept here and
        ' thrown by the command once the statement has run.
        <ThreadStatic> Private pendingError As Exception
        Private registered As Boolean

        Public Sub Register()
            SyncLock GetType(JetFunctions)
                If registered Then Return
                For Each t As Type In New Type() {
                        GetType(JetAdd), GetType(JetSub), GetType(JetCat), GetType(JetCBool), GetType(JetPow),
                        GetType(JetDatePart), GetType(JetDateDiff), GetType(JetDateAdd), GetType(JetDateValue),
                        GetType(JetTimeValue), GetType(JetCDate), GetType(JetCStr), GetType(JetNow), GetType(JetDate),
                        GetType(JetTime)}
                    SqliteFunction.RegisterFunction(t)
                Next
                registered = True
            End SyncLock
        End Sub

        Public Sub ClearError()
            pendingError = Nothing
        End Sub

        Public Sub ThrowPendingError()
            Dim ex As Exception = pendingError
            pendingError = Nothing
            If ex IsNot Nothing Then Throw New JetException(ex.Message, ex)
        End Sub

        Friend Sub SetError(ByVal ex As Exception)
            If pendingError Is Nothing Then pendingError = ex
        End Sub

        Friend Function IsNull(ByVal value As Object) As Boolean
            Return value Is Nothing OrElse TypeOf value Is DBNull
        End Function

        Friend Function IsNumber(ByVal value As Object) As Boolean
            Return TypeOf value Is Long OrElse TypeOf value Is Double
        End Function

        Friend Function Number(ByVal value As Object) As Double
            Dim d As Double
            If Not JetValues.TryToNumber(value, d) Then Throw New JetException(JetValues.TypeMismatch)
            Return d
        End Function

        Friend Function NumberResult(ByVal value As Double) As Object
            ' Jet gives a Double result when both operands are Double. This stub turns a whole
            ' Double below 9E15 into a Long, so 2.5 + 0.5 comes back as the integer 3 and not as
            ' 3.0.
            If value = Math.Floor(value) AndAlso Math.Abs(value) < 9.0E+15 Then Return CLng(value)
            Return value
        End Function

        Friend Function Interval(ByVal value As Object) As String
            If IsNull(value) Then Throw New JetException("Invalid procedure call or argument.")
            Return Convert.ToString(value).Trim().ToLowerInvariant()
        End Function

        Friend Function WeekStart(ByVal args As Object(), ByVal index As Integer) As Integer
            If args.Length > index AndAlso Not IsNull(args(index)) Then
                Dim d As Integer = CInt(Number(args(index)))
                If d >= 1 AndAlso d <= 7 Then Return d
            End If
            ' A firstdayofweek of 0 (vbUseSystem) also lands here as Sunday. Jet and VBA would use
            ' the system's first day of the week for that value.
            Return 1 ' vbSunday
        End Function

        Friend Function Quarter(ByVal d As DateTime) As Integer
            Return (d.Month - 1) \ 3 + 1
        End Function

        ''' <summary>Weeks since a fixed week start, for counting week boundaries.</summary>
        Friend Function WeekIndex(ByVal d As DateTime, ByVal firstDay As Integer) As Long
            Dim start As DateTime = New DateTime(1899, 12, 31).AddDays(firstDay - 1) ' 1899-12-31 was a Sunday
            Return CLng(Math.Floor((d.Date - start).TotalDays / 7))
        End Function

    End Module

    Friend MustInherit Class JetFunction
        Inherits SqliteFunction

        Public NotOverridable Overrides Function Invoke(ByVal args As Object()) As Object
            Try
                Dim result As Object = Compute(args)
                Return If(result, DBNull.Value)
            Catch ex As Exception
                JetFunctions.SetError(ex)
                Return DBNull.Value
            End Try
        End Function

        Protected MustOverride Function Compute(ByVal args As Object()) As Object
    End Class

    <SqliteFunction(Name:="JETADD", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class JetAdd : Inherits JetFunction
        Protected Overrides Function Compute(ByVal args As Object()) As Object
            Dim a As Object = args(0), b As Object = args(1)
            If IsNull(a) OrElse IsNull(b) Then Return Nothing
            If JetValues.IsStoredDate(a) AndAlso Not TypeOf b Is String Then Return JetValues.ToStorage(JetValues.ToDate(a).AddDays(Number(b)))
            If JetValues.IsStoredDate(b) AndAlso Not TypeOf a Is String Then Return JetValues.ToStorage(JetValues.ToDate(b).AddDays(Number(a)))
            If TypeOf a Is Long AndAlso TypeOf b Is Long Then Return DirectCast(a, Long) + DirectCast(b, Long)
            Dim x, y As Double
            If TypeOf a Is String AndAlso TypeOf b Is String Then Return DirectCast(a, String) & DirectCast(b, String)
            If JetValues.TryToNumber(a, x) AndAlso JetValues.TryToNumber(b, y) Then Return NumberResult(x + y)
            ' Reached when one operand is text that does not read as a number, and the other is a
            ' number or other non-text value, so "a" + 1 gives "a1". In VBA, + with a number and a
            ' string that can't be converted raises a type mismatch.
            Return JetValues.ToJetText(a) & JetValues.ToJetText(b)
        End Function
    End Class

    <SqliteFunction(Name:="JETSUB", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class JetSub : Inherits JetFunction
        Protected Overrides Function Compute(ByVal args As Object()) As Object
            Dim a As Object = args(0), b As Object = args(1)
            If IsNull(a) OrElse IsNull(b) Then Return Nothing
            Dim aDate As Boolean = JetValues.IsStoredDate(a), bDate As Boolean = JetValues.IsStoredDate(b)
            If aDate AndAlso bDate Then Return NumberResult(JetValues.ToDate(a).ToOADate() - JetValues.ToDate(b).ToOADate())
            If aDate Then Return JetValues.ToStorage(JetValues.ToDate(a).AddDays(-Number(b)))
            If bDate Then Return NumberResult(Number(a) - JetValues.ToDate(b).ToOADate())
            If TypeOf a Is Long AndAlso TypeOf b Is Long Then Return DirectCast(a, Long) - DirectCast(b, Long)
            Return NumberResult(Number(a) - Number(b))
        End Function
    End Class

    <SqliteFunction(Name:="JETCAT", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class JetCat : Inherits JetFunction
        Protected Overrides Function Compute(ByVal args As Object()) As Object
            If IsNull(args(0)) AndAlso IsNull(args(1)) Then Return Nothing
            Return JetValues.ToJetText(args(0)) & JetValues.ToJetText(args(1))
        End Function
    End Class

    <SqliteFunction(Name:="JETCBOOL", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class JetCBool : Inherits JetFunction
        Protected Overrides Function Compute(ByVal args As Object()) As Object
            Dim truth As Object = JetValues.ToTruth(args(0))
            If truth Is Nothing Then Return Nothing
            Return If(DirectCast(truth, Boolean), 1L, 0L)
        End Function
    End Class

    <SqliteFunction(Name:="JETPOW", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class JetPow : Inherits JetFunction
        Protected Overrides Function Compute(ByVal args As Object()) As Object
            If IsNull(args(0)) OrElse IsNull(args(1)) Then Return Nothing
            Return NumberResult(Math.Pow(Number(args(0)), Number(args(1))))
        End Function
    End Class

    <SqliteFunction(Name:="JETDATEPART", Arguments:=-1, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class JetDatePart : Inherits JetFunction
        Protected Overrides Function Compute(ByVal args As Object()) As Object
            If args.Length < 2 OrElse IsNull(args(1)) Then Return Nothing
            Dim d As DateTime = JetValues.ToDate(args(1))
            Dim firstDay As Integer = WeekStart(args, 2)
            Select Case Interval(args(0))
                Case "yyyy" : Return CLng(d.Year)
                Case "q" : Return CLng(Quarter(d))
                Case "m" : Return CLng(d.Month)
                Case "y" : Return CLng(d.DayOfYear)
                Case "d" : Return CLng(d.Day)
                Case "w" : Return CLng((CInt(d.DayOfWeek) - (firstDay - 1) + 7) Mod 7 + 1)
                ' DatePart's optional fourth argument (firstweekofyear) is never read. So the week
                ' holding 1 January is always week 1, as with vbFirstJan1, whatever that argument
                ' asks for.
                Case "ww"
                    Dim jan1 As New DateTime(d.Year, 1, 1)
                    Dim offset As Integer = (CInt(jan1.DayOfWeek) - (firstDay - 1) + 7) Mod 7
                    Return CLng((d.DayOfYear - 1 + offset) \ 7 + 1)
                Case "h" : Return CLng(d.Hour)
                Case "n" : Return CLng(d.Minute)
                Case "s" : Return CLng(d.Second)
            End Select
            Throw New JetException("Invalid procedure call or argument.")
        End Function
    End Class

    <SqliteFunction(Name:="JETDATEDIFF", Arguments:=-1, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class JetDateDiff : Inherits JetFunction
        Protected Overrides Function Compute(ByVal args As Object()) As Object
            If args.Length < 3 OrElse IsNull(args(1)) OrElse IsNull(args(2)) Then Return Nothing
            Dim a As DateTime = JetValues.ToDate(args(1)), b As DateTime = JetValues.ToDate(args(2))
            Select Case Interval(args(0))
                Case "yyyy" : Return CLng(b.Year - a.Year)
                Case "q" : Return CLng((b.Year * 4 + Quarter(b)) - (a.Year * 4 + Quarter(a)))
                Case "m" : Return CLng((b.Year * 12 + b.Month) - (a.Year * 12 + a.Month))
                Case "y", "d" : Return CLng((b.Date - a.Date).TotalDays)
                Case "w" : Return CLng(Math.Truncate((b.Date - a.Date).TotalDays / 7))
                Case "ww"
                    Dim firstDay As Integer = WeekStart(args, 3)
                    Return WeekIndex(b, firstDay) - WeekIndex(a, firstDay)
                Case "h" : Return b.Ticks \ TimeSpan.TicksPerHour - a.Ticks \ TimeSpan.TicksPerHour
                Case "n" : Return b.Ticks \ TimeSpan.TicksPerMinute - a.Ticks \ TimeSpan.TicksPerMinute
                Case "s" : Return b.Ticks \ TimeSpan.TicksPerSecond - a.Ticks \ TimeSpan.TicksPerSecond
            End Select
            Throw New JetException("Invalid procedure call or argument.")
        End Function
    End Class

    <SqliteFunction(Name:="JETDATEADD", Arguments:=3, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class JetDateAdd : Inherits JetFunction
        Protected Overrides Function Compute(ByVal args As Object()) As Object
            If IsNull(args(1)) OrElse IsNull(args(2)) Then Return Nothing
            Dim n As Integer = CInt(Math.Truncate(Number(args(1))))
            Dim d As DateTime = JetValues.ToDate(args(2))
            Select Case Interval(args(0))
                Case "yyyy" : d = d.AddYears(n)
                Case "q" : d = d.AddMonths(3 * n)
                Case "m" : d = d.AddMonths(n)
                Case "y", "d", "w" : d = d.AddDays(n)
                Case "ww" : d = d.AddDays(7 * n)
                Case "h" : d = d.AddHours(n)
                Case "n" : d = d.AddMinutes(n)
                Case "s" : d = d.AddSeconds(n)
                Case Else : Throw New JetException("Invalid procedure call or argument.")
            End Select
            Return JetValues.ToStorage(d)
        End Function
    End Class

    <SqliteFunction(Name:="JETDATEVALUE", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class JetDateValue : Inherits JetFunction
        Protected Overrides Function Compute(ByVal args As Object()) As Object
            If IsNull(args(0)) Then Return Nothing
            Return JetValues.ToStorage(JetValues.ToDate(args(0)).Date)
        End Function
    End Class

    <SqliteFunction(Name:="JETTIMEVALUE", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class JetTimeValue : Inherits JetFunction
        Protected Overrides Function Compute(ByVal args As Object()) As Object
            If IsNull(args(0)) Then Return Nothing
            Return JetValues.ToStorage(JetValues.ZeroDate.Add(JetValues.ToDate(args(0)).TimeOfDay))
        End Function
    End Class

    <SqliteFunction(Name:="JETCDATE", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class JetCDate : Inherits JetFunction
        Protected Overrides Function Compute(ByVal args As Object()) As Object
            If IsNull(args(0)) Then Return Nothing
            Return JetValues.ToStorage(JetValues.ToDate(args(0)))
        End Function
    End Class

    <SqliteFunction(Name:="JETCSTR", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class JetCStr : Inherits JetFunction
        Protected Overrides Function Compute(ByVal args As Object()) As Object
            If IsNull(args(0)) Then Return Nothing
            Return JetValues.ToJetText(args(0))
        End Function
    End Class

    <SqliteFunction(Name:="JETNOW", Arguments:=0, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class JetNow : Inherits JetFunction
        Protected Overrides Function Compute(ByVal args As Object()) As Object
            Return JetValues.ToStorage(DateTime.Now)
        End Function
    End Class

    <SqliteFunction(Name:="JETDATE", Arguments:=0, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class JetDate : Inherits JetFunction
        Protected Overrides Function Compute(ByVal args As Object()) As Object
            Return JetValues.ToStorage(DateTime.Today)
        End Function
    End Class

    <SqliteFunction(Name:="JETTIME", Arguments:=0, FuncType:=FunctionType.Scalar)>
    Friend NotInheritable Class JetTime : Inherits JetFunction
        Protected Overrides Function Compute(ByVal args As Object()) As Object
            Return JetValues.ToStorage(JetValues.ZeroDate.Add(DateTime.Now.TimeOfDay))
        End Function
    End Class

End Namespace
