' Stand-in for System.Data.OleDb.OleDbParameter with the Jet 4.0 provider. Jet binds parameters by
' position, so the name only identifies the parameter in the collection; ToString gives the name,
' as the real class does (OleGeneric builds SQL from it).
Option Strict On

Imports System.Data.Common

Namespace OleDb

    Public NotInheritable Class OleDbParameter
        Inherits DbParameter

        Private name As String = ""
        Private paramValue As Object
        Private paramType As OleDbType = OleDbType.Empty
        Private typeGiven As Boolean
        Private paramDirection As ParameterDirection = ParameterDirection.Input
        Private paramSize As Integer
        Private column As String = ""
        Private version As DataRowVersion = DataRowVersion.Current

        Public Sub New()
        End Sub

        Public Sub New(ByVal name As String, ByVal value As Object)
            Me.name = If(name, "")
            paramValue = value
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType)
            Me.name = If(name, "")
            OleDbType = dataType
        End Sub

        Public Overrides Property ParameterName As String
            Get
                Return name
            End Get
            Set(ByVal value As String)
                name = If(value, "")
            End Set
        End Property

        Public Overrides Property Value As Object
            Get
                Return paramValue
            End Get
            Set(ByVal value As Object)
                paramValue = value
            End Set
        End Property

        Public Property OleDbType As OleDbType
            Get
                If typeGiven Then Return paramType
                ' With no type set, the type comes from the current value. A DateTime gives Date
                ' and a Decimal gives Numeric, whereas the real class infers DBTimeStamp and
                ' Decimal.
                Return TypeOfJet(JetValues.TypeOfValue(paramValue))
            End Get
            Set(ByVal value As OleDbType)
                paramType = value
                typeGiven = True
            End Set
        End Property

        Public Overrides Property DbType As DbType
            Get
                Select Case OleDbType
                    Case OleDbType.Boolean : Return DbType.Boolean
                    Case OleDbType.UnsignedTinyInt : Return DbType.Byte
                    Case OleDbType.SmallInt : Return DbType.Int16
                    Case OleDbType.Integer : Return DbType.Int32
                    Case OleDbType.Single : Return DbType.Single
                    Case OleDbType.Double : Return DbType.Double
                    Case OleDbType.Currency : Return DbType.Currency
                    Case OleDbType.Numeric : Return DbType.Decimal
                    Case OleDbType.Date : Return DbType.DateTime
                    Case OleDbType.Char : Return DbType.AnsiStringFixedLength
                    Case OleDbType.VarChar, OleDbType.LongVarChar : Return DbType.AnsiString
                    Case OleDbType.WChar : Return DbType.StringFixedLength
                    Case OleDbType.VarWChar, OleDbType.LongVarWChar : Return DbType.String
                    Case OleDbType.Binary, OleDbType.VarBinary, OleDbType.LongVarBinary : Return DbType.Binary
                End Select
                Return DbType.Object
            End Get
            Set(ByVal value As DbType)
                Select Case value
                    Case DbType.Boolean : OleDbType = OleDbType.Boolean
                    Case DbType.Byte : OleDbType = OleDbType.UnsignedTinyInt
                    Case DbType.Int16 : OleDbType = OleDbType.SmallInt
                    Case DbType.Int32 : OleDbType = OleDbType.Integer
                    Case DbType.Single : OleDbType = OleDbType.Single
                    Case DbType.Double : OleDbType = OleDbType.Double
                    Case DbType.Currency : OleDbType = OleDbType.Currency
                    Case DbType.Decimal : OleDbType = OleDbType.Numeric
                    ' All three of these DbTypes become Date; the real class maps DateTime to
                    ' DBTimeStamp, Date to DBDate and Time to DBTime.
                    Case DbType.Date, DbType.DateTime, DbType.Time : OleDbType = OleDbType.Date
                    Case DbType.AnsiStringFixedLength : OleDbType = OleDbType.Char
                    Case DbType.AnsiString : OleDbType = OleDbType.VarChar
                    Case DbType.StringFixedLength : OleDbType = OleDbType.WChar
                    Case DbType.String : OleDbType = OleDbType.VarWChar
                    Case DbType.Binary : OleDbType = OleDbType.VarBinary
                    ' Any DbType without a case above, for example Int64 or Guid, sets Empty here
                    ' and still marks the type as given; the real class sets BigInt or Guid for
                    ' those.
                    Case Else : OleDbType = OleDbType.Empty
                End Select
            End Set
        End Property

        Public Overrides Sub ResetDbType()
            typeGiven = False
            paramType = OleDbType.Empty
        End Sub

        Public Overrides Property Direction As ParameterDirection
            Get
                Return paramDirection
            End Get
            Set(ByVal value As ParameterDirection)
                paramDirection = value
            End Set
        End Property

        Public Overrides Property IsNullable As Boolean

        Public Overrides Property Size As Integer
            Get
                Return paramSize
            End Get
            Set(ByVal value As Integer)
                paramSize = value
            End Set
        End Property

        Public Overrides Property SourceColumn As String
            Get
                Return column
            End Get
            Set(ByVal value As String)
                column = If(value, "")
            End Set
        End Property

        Public Overrides Property SourceColumnNullMapping As Boolean

        Public Overrides Property SourceVersion As DataRowVersion
            Get
                Return version
            End Get
            Set(ByVal value As DataRowVersion)
                version = value
            End Set
        End Property

        Public Overrides Function ToString() As String
            Return name
        End Function

        ''' <summary>The Jet type the value is converted to when the SQL ties it to no column:
        ''' the type given to the parameter, else none.</summary>
        Friend ReadOnly Property GivenType As JetType
            Get
                If Not typeGiven Then Return JetType.Unknown
                Select Case paramType
                    Case OleDbType.Boolean : Return JetType.Boolean
                    Case OleDbType.UnsignedTinyInt : Return JetType.Byte
                    Case OleDbType.SmallInt : Return JetType.Int16
                    Case OleDbType.Integer : Return JetType.Int32
                    Case OleDbType.Single : Return JetType.Single
                    Case OleDbType.Double : Return JetType.Double
                    Case OleDbType.Currency, OleDbType.Numeric : Return JetType.Decimal
                    Case OleDbType.Date : Return JetType.Date
                    Case OleDbType.Char, OleDbType.VarChar, OleDbType.LongVarChar, OleDbType.WChar, OleDbType.VarWChar, OleDbType.LongVarWChar
                        Return JetType.Text
                    Case OleDbType.Binary, OleDbType.VarBinary, OleDbType.LongVarBinary : Return JetType.Binary
                End Select
                Return JetType.Unknown
            End Get
        End Property

        Private Shared Function TypeOfJet(ByVal t As JetType) As OleDbType
            Select Case t
                Case JetType.Boolean : Return OleDbType.Boolean
                Case JetType.Byte : Return OleDbType.UnsignedTinyInt
                Case JetType.Int16 : Return OleDbType.SmallInt
                Case JetType.Int32 : Return OleDbType.Integer
                Case JetType.Single : Return OleDbType.Single
                Case JetType.Double : Return OleDbType.Double
                Case JetType.Decimal : Return OleDbType.Numeric
                Case JetType.Date : Return OleDbType.Date
                Case JetType.Text : Return OleDbType.VarWChar
                Case JetType.Binary : Return OleDbType.VarBinary
            End Select
            Return OleDbType.Empty
        End Function

    End Class

End Namespace
