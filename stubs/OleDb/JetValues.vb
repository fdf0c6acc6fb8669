' Stand-in for the Jet OLE DB provider (Microsoft.Jet.OLEDB.4.0): value conversions between .NET,
' Jet and the SQLite file that stands in for the .mdb.
'
' Storage conventions (what this provider writes into the SQLite file, and reads back):
' - Date/Time (a column declared DATETIME/DATE/TIME): text 'yyyy-MM-dd HH:mm:ss'. A time without
'   a date is stored on Jet's zero day, '1899-12-30 HH:mm:ss', as Jet does. #date# literals,
'   date parameters and the date functions all produce this form, so =, <, > and ORDER BY compare
'   the text correctly. Seed data written by hand must use the same form.
' - Yes/No (a column declared BIT): 1 for True, 0 for False when this provider writes it (from a
'   parameter or from TRUE/FALSE assigned to the column). Any non-zero value reads as True, and a
'   comparison with TRUE/FALSE or with a Yes/No value tests for non-zero, so rows holding Jet's -1
'   match too.
' - TRUE and FALSE anywhere else in an expression are Jet's -1 and 0 (SELECT TRUE gives -1).
' - Readers give Jet's types: DATETIME as DateTime, BIT as Boolean, INTEGER as Int32, SMALLINT
'   as Int16, DOUBLE as Double, REAL as Single, TEXT/MEMO as String, BLOB as Byte().
Option Strict On

Imports System.Collections.Generic
Imports System.Globalization

Namespace OleDb

    Friend Enum JetType
        Unknown
        [Boolean]
        [Byte]
        Int16
        Int32
        [Single]
        [Double]
        [Decimal]
        [Date]
        Text
        Binary
    End Enum

    Friend Module JetValues

        Public ReadOnly ZeroDate As New DateTime(1899, 12, 30)
        Public Const StorageFormat As String = "yyyy-MM-dd HH:mm:ss"
        Public Const TypeMismatch As String = "Data type mismatch in criteria expression."

        Private ReadOnly StorageFormats As String() = {
            "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-MM-dd HH:mm", "yyyy-MM-dd",
            "yyyy-MM-ddTHH:mm:ss", "yyyy-MM-ddTHH:mm:ss.FFFFFFF"}
        Private ReadOnly UsCulture As CultureInfo = CultureInfo.GetCultureInfo("en-US")

#Region " Types "

        ''' <summary>The Jet type of a column from the type name it was declared with.</summary>
        Public Function TypeFromDeclared(ByVal declared As String) As JetType
            If String.IsNullOrEmpty(declared) Then Return JetType.Unknown
            Dim t As String = declared.ToUpperInvariant()
            Dim paren As Integer = t.IndexOf("("c)
            If paren >= 0 Then t = t.Substring(0, paren)
            t = t.Trim()
            If t.Contains("DATE") OrElse t.Contains("TIME") Then Return JetType.Date
            If t.StartsWith("BIT") OrElse t.StartsWith("BOOL") OrElse t = "YESNO" OrElse t = "LOGICAL" Then Return JetType.Boolean
            If t = "TINYINT" OrElse t = "BYTE" Then Return JetType.Byte
            If t = "SMALLINT" OrElse t = "SHORT" OrElse t = "INTEGER2" Then Return JetType.Int16
            If t.Contains("INT") OrElse t = "LONG" OrElse t = "COUNTER" OrElse t = "AUTOINCREMENT" Then Return JetType.Int32
            If t = "REAL" OrElse t = "SINGLE" OrElse t = "FLOAT4" Then Return JetType.Single
            If t.Contains("DOUB") OrElse t.StartsWith("FLOAT") OrElse t = "NUMBER" Then Return JetType.Double
            If t = "CURRENCY" OrElse t = "MONEY" OrElse t = "DECIMAL" OrElse t = "NUMERIC" Then Return JetType.Decimal
            If t.Contains("BLOB") OrElse t.Contains("BINARY") OrElse t = "IMAGE" OrElse t = "OLEOBJECT" OrElse t = "GENERAL" Then Return JetType.Binary
            If t.Contains("CHAR") OrElse t.Contains("TEXT") OrElse t = "MEMO" OrElse t = "NOTE" OrElse t = "STRING" OrElse t = "CLOB" Then Return JetType.Text
            Return JetType.Unknown
        End Function

        Public Function ClrType(ByVal t As JetType) As Type
            Select Case t
                Case JetType.Boolean : Return GetType(Boolean)
                Case JetType.Byte : Return GetType(Byte)
                Case JetType.Int16 : Return GetType(Short)
                Case JetType.Int32 : Return GetType(Integer)
                Case JetType.Single : Return GetType(Single)
                Case JetType.Double : Return GetType(Double)
                Case JetType.Decimal : Return GetType(Decimal)
                Case JetType.Date : Return GetType(DateTime)
                Case JetType.Text : Return GetType(String)
                Case JetType.Binary : Return GetType(Byte())
            End Select
            Return GetType(Object)
        End Function

        Public Function TypeName(ByVal t As JetType) As String
            Select Case t
                Case JetType.Boolean : Return "DBTYPE_BOOL"
                Case JetType.Byte : Return "DBTYPE_UI1"
                Case JetType.Int16 : Return "DBTYPE_I2"
                Case JetType.Int32 : Return "DBTYPE_I4"
                Case JetType.Single : Return "DBTYPE_R4"
                Case JetType.Double : Return "DBTYPE_R8"
                Case JetType.Decimal : Return "DBTYPE_CY"
                Case JetType.Date : Return "DBTYPE_DATE"
                Case JetType.Text : Return "DBTYPE_WVARCHAR"
                Case JetType.Binary : Return "DBTYPE_BYTES"
            End Select
            Return "DBTYPE_VARIANT"
        End Function

        Public Function IsNumeric(ByVal t As JetType) As Boolean
            Select Case t
                Case JetType.Boolean, JetType.Byte, JetType.Int16, JetType.Int32, JetType.Single, JetType.Double, JetType.Decimal
                    Return True
            End Select
            Return False
        End Function

        ''' <summary>The Jet type of a value bound as a parameter.</summary>
        Public Function TypeOfValue(ByVal value As Object) As JetType
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return JetType.Unknown
            Select Case Type.GetTypeCode(value.GetType())
                Case TypeCode.Boolean : Return JetType.Boolean
                Case TypeCode.Byte, TypeCode.SByte : Return JetType.Byte
                Case TypeCode.Int16 : Return JetType.Int16
                Case TypeCode.Int32, TypeCode.UInt16, TypeCode.Int64, TypeCode.UInt32, TypeCode.UInt64 : Return JetType.Int32
                Case TypeCode.Single : Return JetType.Single
                Case TypeCode.Double : Return JetType.Double
                Case TypeCode.Decimal : Return JetType.Decimal
                Case TypeCode.DateTime : Return JetType.Date
                Case TypeCode.String, TypeCode.Char : Return JetType.Text
            End Select
            If TypeOf value Is Byte() Then Return JetType.Binary
            Return JetType.Unknown
        End Function

#End Region

#Region " Dates "

        ''' <summary>The stored text of a date. A value without a date part (less than one day after
        ''' 0001-01-01) is a time of Jet's zero day, as OLE DB's date conversion treats it.</summary>
        Public Function ToStorage(ByVal d As DateTime) As String
            If d.Ticks < TimeSpan.TicksPerDay Then d = ZeroDate.AddTicks(d.Ticks)
            Return d.ToString(StorageFormat, CultureInfo.InvariantCulture)
        End Function

        Public Function TryReadStorage(ByVal s As String, ByRef d As DateTime) As Boolean
            If s Is Nothing OrElse s.Length < 10 OrElse s(4) <> "-"c OrElse s(7) <> "-"c Then Return False
            Return DateTime.TryParseExact(s, StorageFormats, CultureInfo.InvariantCulture, DateTimeStyles.None, d)
        End Function

        ''' <summary>Reads a date or time written as text. A #literal# is read as Jet reads it (U.S.
        ''' month/day order first); other text as VB's CDate reads it (the current culture first).
        ''' A time alone falls on Jet's zero day.</summary>
        Public Function TryParseDate(ByVal s As String, ByVal literal As Boolean, ByRef d As DateTime) As Boolean
            If s Is Nothing Then Return False
            s = s.Trim()
            If s.Length = 0 Then Return False
            If TryReadStorage(s, d) Then Return True
            Dim cultures As CultureInfo() = If(literal,
                {UsCulture, CultureInfo.CurrentCulture, CultureInfo.InvariantCulture},
                {CultureInfo.CurrentCulture, UsCulture, CultureInfo.InvariantCulture})
            For Each c As CultureInfo In cultures
                If DateTime.TryParse(s, c, DateTimeStyles.AllowWhiteSpaces Or DateTimeStyles.NoCurrentDateDefault, d) Then
                    If d.Date = DateTime.MinValue.Date Then d = ZeroDate.Add(d.TimeOfDay)
                    Return True
                End If
            Next
            Return False
        End Function

        ''' <summary>A value from SQLite (or from a parameter) as a date; text in the stored form or
        ''' any date text, numbers as OLE Automation dates. Throws Jet's type mismatch otherwise.</summary>
        Public Function ToDate(ByVal value As Object) As DateTime
            If TypeOf value Is DateTime Then Return DirectCast(value, DateTime)
            Dim s As String = TryCast(value, String)
            If s IsNot Nothing Then
                Dim d As DateTime
                If TryParseDate(s, False, d) Then Return d
                Throw New JetException(TypeMismatch)
            End If
            Dim number As Double
            If TryToNumber(value, number) Then Return DateTime.FromOADate(number)
            Throw New JetException(TypeMismatch)
        End Function

        ''' <summary>True when the text is exactly a stored date ('yyyy-MM-dd HH:mm:ss').</summary>
        Public Function IsStoredDate(ByVal value As Object) As Boolean
            Dim s As String = TryCast(value, String)
            Dim d As DateTime
            Return s IsNot Nothing AndAlso s.Length = 19 AndAlso TryReadStorage(s, d)
        End Function

#End Region

#Region " Numbers and text "

        Public Function TryToNumber(ByVal value As Object, ByRef result As Double) As Boolean
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return False
            Select Case Type.GetTypeCode(value.GetType())
                Case TypeCode.Boolean
                    result = If(DirectCast(value, Boolean), -1, 0)
                    Return True
                Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.UInt16, TypeCode.Int32, TypeCode.UInt32,
                     TypeCode.Int64, TypeCode.UInt64, TypeCode.Single, TypeCode.Double, TypeCode.Decimal
                    result = Convert.ToDouble(value, CultureInfo.InvariantCulture)
                    Return True
                Case TypeCode.DateTime
                    result = DirectCast(value, DateTime).ToOADate()
                    Return True
                Case TypeCode.String
                    Dim s As String = DirectCast(value, String).Trim()
                    If s.Length = 0 Then Return False
                    Return Double.TryParse(s, NumberStyles.Float Or NumberStyles.AllowThousands, CultureInfo.CurrentCulture, result) OrElse
                           Double.TryParse(s, NumberStyles.Float, CultureInfo.InvariantCulture, result)
            End Select
            Return False
        End Function

        ''' <summary>Text of a value as Jet's CStr and &amp; give it: dates in the general date form of the
        ''' current culture (a time alone without the zero day), numbers as VB writes them.</summary>
        Public Function ToJetText(ByVal value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            Dim s As String = TryCast(value, String)
            If s IsNot Nothing Then
                If IsStoredDate(s) Then Return CStr(ToDate(s))
                Return s
            End If
            If TypeOf value Is Byte() Then Return ""
            If TypeOf value Is DateTime Then Return CStr(DirectCast(value, DateTime))
            If TypeOf value Is Double Then Return CStr(DirectCast(value, Double))
            Return Convert.ToString(value, CultureInfo.CurrentCulture)
        End Function

        ''' <summary>Jet's truth of a value: non-zero numbers; text True/Yes/On or a non-zero number;
        ''' other non-empty text counts as True. Nothing for Null.</summary>
        Public Function ToTruth(ByVal value As Object) As Object
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return Nothing
            Dim s As String = TryCast(value, String)
            If s IsNot Nothing Then
                Dim t As String = s.Trim()
                If t.Length = 0 Then Return False
                Select Case t.ToUpperInvariant()
                    Case "TRUE", "YES", "ON" : Return True
                    Case "FALSE", "NO", "OFF" : Return False
                End Select
            End If
            Dim number As Double
            If TryToNumber(value, number) Then Return number <> 0
            Return True
        End Function

#End Region

#Region " Binding and reading "

        ''' <summary>A bound value converted to the column type it is compared with or assigned to, as
        ''' Jet converts it, in the form SQLite stores (Int64, Double, String, Byte() or DBNull).</summary>
        Public Function ToParameterValue(ByVal value As Object, ByVal target As JetType) As Object
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return DBNull.Value
            If TypeOf value Is String AndAlso target <> JetType.Text AndAlso target <> JetType.Unknown AndAlso
                    target <> JetType.Binary AndAlso DirectCast(value, String).Trim().Length = 0 Then
                Return DBNull.Value
            End If
            Dim number As Double
            Select Case target
                Case JetType.Date
                    If TypeOf value Is TimeSpan Then Return ToStorage(ZeroDate.Add(DirectCast(value, TimeSpan)))
                    If TypeOf value Is Boolean Then Throw New JetException(TypeMismatch)
                    Return ToStorage(ToDate(value))
                Case JetType.Boolean
                    If TypeOf value Is String AndAlso Not TryToNumber(value, number) Then
                        Select Case DirectCast(value, String).Trim().ToUpperInvariant()
                            Case "TRUE", "YES", "ON" : Return 1L
                            Case "FALSE", "NO", "OFF" : Return 0L
                        End Select
                        Throw New JetException(TypeMismatch)
                    End If
                    Return If(DirectCast(ToTruth(value), Boolean), 1L, 0L)
                Case JetType.Byte, JetType.Int16, JetType.Int32
                    If Not TryToNumber(value, number) Then Throw New JetException(TypeMismatch)
                    Return CLng(Math.Round(number, MidpointRounding.ToEven))
                Case JetType.Single, JetType.Double, JetType.Decimal
                    If TypeOf value Is Single Then
                        Return Double.Parse(DirectCast(value, Single).ToString("R", CultureInfo.InvariantCulture), CultureInfo.InvariantCulture)
                    End If
                    If Not TryToNumber(value, number) Then Throw New JetException(TypeMismatch)
                    Return number
                Case JetType.Text
                    If TypeOf value Is String OrElse TypeOf value Is Byte() Then Return value
                    If TypeOf value Is Guid Then Return DirectCast(value, Guid).ToString("B").ToUpperInvariant()
                    Return ToJetText(value)
                Case JetType.Binary
                    Return value
            End Select
            ' Not bound to a known column: keep the value, in the stored form
            Select Case Type.GetTypeCode(value.GetType())
                Case TypeCode.Boolean
                    Return If(DirectCast(value, Boolean), -1L, 0L)
                Case TypeCode.DateTime
                    Return ToStorage(DirectCast(value, DateTime))
                Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.UInt16, TypeCode.Int32, TypeCode.UInt32, TypeCode.Int64
                    Return Convert.ToInt64(value, CultureInfo.InvariantCulture)
                Case TypeCode.Single
                    Return Double.Parse(DirectCast(value, Single).ToString("R", CultureInfo.InvariantCulture), CultureInfo.InvariantCulture)
                Case TypeCode.Double, TypeCode.Decimal, TypeCode.UInt64
                    Return Convert.ToDouble(value, CultureInfo.InvariantCulture)
                Case TypeCode.String
                    Return value
                Case TypeCode.Char
                    Return value.ToString()
            End Select
            If TypeOf value Is Byte() Then Return value
            If TypeOf value Is TimeSpan Then Return ToStorage(ZeroDate.Add(DirectCast(value, TimeSpan)))
            Return value.ToString()
        End Function

        ''' <summary>A value read from SQLite as the Jet type of its column. A value that does not fit
        ''' the type is returned as it is stored.</summary>
        Public Function FromStorage(ByVal raw As Object, ByVal t As JetType) As Object
            If raw Is Nothing OrElse TypeOf raw Is DBNull Then Return DBNull.Value
            Dim number As Double
            Try
                Select Case t
                    Case JetType.Date
                        Return ToDate(raw)
                    Case JetType.Boolean
                        If TypeOf raw Is Boolean Then Return raw
                        Dim truth As Object = ToTruth(raw)
                        Return If(truth Is Nothing, DBNull.Value, truth)
                    Case JetType.Byte
                        If TryToNumber(raw, number) Then Return CByte(Math.Round(number, MidpointRounding.ToEven))
                    Case JetType.Int16
                        If TryToNumber(raw, number) Then Return CShort(Math.Round(number, MidpointRounding.ToEven))
                    Case JetType.Int32
                        If TryToNumber(raw, number) Then Return CInt(Math.Round(number, MidpointRounding.ToEven))
                    Case JetType.Single
                        If TryToNumber(raw, number) Then Return CSng(number)
                    Case JetType.Double
                        If TryToNumber(raw, number) Then Return number
                    Case JetType.Decimal
                        If TryToNumber(raw, number) Then Return CDec(number)
                    Case JetType.Text
                        If TypeOf raw Is String OrElse TypeOf raw Is Byte() Then Return raw
                        If TypeOf raw Is DateTime Then Return ToJetText(raw)
                        Return Convert.ToString(raw, CultureInfo.InvariantCulture)
                End Select
            Catch ex As JetException
            Catch ex As OverflowException
            End Try
            Return raw
        End Function

        ''' <summary>The Jet type of a computed column whose type is not known from the SQL, from the
        ''' values it returned.</summary>
        Public Function InferType(ByVal values As IEnumerable(Of Object)) As JetType
            Dim allIntegers As Boolean = True, allNumbers As Boolean = True, allText As Boolean = True
            Dim allDates As Boolean = True, allBinary As Boolean = True, fitsInt32 As Boolean = True
            Dim any As Boolean = False
            For Each v As Object In values
                If v Is Nothing OrElse TypeOf v Is DBNull Then Continue For
                any = True
                If TypeOf v Is Long Then
                    Dim l As Long = DirectCast(v, Long)
                    If l < Integer.MinValue OrElse l > Integer.MaxValue Then fitsInt32 = False
                Else
                    allIntegers = False
                End If
                If Not (TypeOf v Is Long OrElse TypeOf v Is Double) Then allNumbers = False
                If TypeOf v Is String Then
                    If Not IsStoredDate(v) Then allDates = False
                Else
                    allText = False
                    allDates = False
                End If
                If Not TypeOf v Is Byte() Then allBinary = False
            Next
            If Not any Then Return JetType.Text
            If allIntegers Then Return If(fitsInt32, JetType.Int32, JetType.Double)
            If allNumbers Then Return JetType.Double
            If allText Then Return If(allDates, JetType.Date, JetType.Text)
            If allBinary Then Return JetType.Binary
            Return JetType.Unknown
        End Function

#End Region

    End Module

End Namespace
