' Stand-in for System.Data.OleDb.OleDbDataReader with the Jet 4.0 provider: the rows of one result,
' read in full when the command ran, with Jet's column names and types (see OleDbCommand.vb).
' Names are looked up exactly first, then without regard to case.
Option Strict On

Imports System.Collections.Generic
Imports System.Data.Common
Imports System.Globalization

Namespace OleDb

    Public NotInheritable Class OleDbDataReader
        Inherits DbDataReader

        Private ReadOnly names As String()
        Private ReadOnly types As JetType()
        Private ReadOnly columns As List(Of OutputColumn)
        Private ReadOnly rows As List(Of Object())
        Private ReadOnly affected As Integer
        Private connectionToClose As OleDbConnection
        Private position As Integer = -1
        Private closed As Boolean

        Friend Sub New(ByVal names As String(), ByVal types As JetType(), ByVal columns As List(Of OutputColumn),
                       ByVal rows As List(Of Object()), ByVal affected As Integer, ByVal connectionToClose As OleDbConnection)
            Me.names = names
            Me.types = types
            Me.columns = If(columns IsNot Nothing AndAlso columns.Count = names.Length, columns, Nothing)
            Me.rows = rows
            Me.affected = affected
            Me.connectionToClose = connectionToClose
        End Sub

        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return 0
            End Get
        End Property

        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                If closed Then Throw New InvalidOperationException("Invalid attempt to call FieldCount when reader is closed.")
                Return names.Length
            End Get
        End Property

        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return rows.Count > 0
            End Get
        End Property

        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return closed
            End Get
        End Property

        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return affected
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return GetValue(ordinal)
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return GetValue(GetOrdinal(name))
            End Get
        End Property

        Public Overrides Function Read() As Boolean
            If closed Then Throw New InvalidOperationException("Invalid attempt to call Read when reader is closed.")
            If position < rows.Count Then position += 1
            Return position < rows.Count
        End Function

        Public Overrides Function NextResult() As Boolean
            ' This only moves past the remaining rows, because there is never a second result, and
            ' it does not check whether the reader is closed; the real reader throws an
            ' InvalidOperationException after Close.
            position = rows.Count
            Return False
        End Function

        Public Overrides Sub Close()
            If closed Then Return
            closed = True
            If connectionToClose IsNot Nothing Then
                connectionToClose.Close()
                connectionToClose = Nothing
            End If
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        Public Overrides Function GetName(ByVal ordinal As Integer) As String
            Return names(ordinal)
        End Function

        Public Overrides Function GetOrdinal(ByVal name As String) As Integer
            For i As Integer = 0 To names.Length - 1
                If String.Equals(names(i), name, StringComparison.Ordinal) Then Return i
            Next
            For i As Integer = 0 To names.Length - 1
                If String.Equals(names(i), name, StringComparison.OrdinalIgnoreCase) Then Return i
            Next
            Throw New IndexOutOfRangeException(name)
        End Function

        Public Overrides Function GetFieldType(ByVal ordinal As Integer) As Type
            Return JetValues.ClrType(types(ordinal))
        End Function

        Public Overrides Function GetDataTypeName(ByVal ordinal As Integer) As String
            Return JetValues.TypeName(types(ordinal))
        End Function

        Public Overrides Function GetValue(ByVal ordinal As Integer) As Object
            If closed Then Throw New InvalidOperationException("Invalid attempt to read when reader is closed.")
            If position < 0 OrElse position >= rows.Count Then Throw New InvalidOperationException("No data exists for the row/column.")
            Return rows(position)(ordinal)
        End Function

        Public Overrides Function GetValues(ByVal values As Object()) As Integer
            Dim n As Integer = Math.Min(values.Length, names.Length)
            For i As Integer = 0 To n - 1
                values(i) = GetValue(i)
            Next
            Return n
        End Function

        Public Overrides Function IsDBNull(ByVal ordinal As Integer) As Boolean
            Return TypeOf GetValue(ordinal) Is DBNull
        End Function

        ''' <summary>
        ''' These typed getters convert whatever value is stored instead of requiring the column's
        ''' own type. GetInt32 on a Double of 2.5 gives 2 through Convert's banker's rounding, and
        ''' GetBoolean on the string "True" gives True, whereas the real reader throws an
        ''' InvalidCastException in both cases.
        ''' </summary>
        Public Overrides Function GetBoolean(ByVal ordinal As Integer) As Boolean
            Return Convert.ToBoolean(GetValue(ordinal), CultureInfo.CurrentCulture)
        End Function

        Public Overrides Function GetByte(ByVal ordinal As Integer) As Byte
            Return Convert.ToByte(GetValue(ordinal), CultureInfo.CurrentCulture)
        End Function

        Public Overrides Function GetChar(ByVal ordinal As Integer) As Char
            Return Convert.ToChar(GetValue(ordinal), CultureInfo.CurrentCulture)
        End Function

        Public Overrides Function GetDateTime(ByVal ordinal As Integer) As DateTime
            Return Convert.ToDateTime(GetValue(ordinal), CultureInfo.CurrentCulture)
        End Function

        Public Overrides Function GetDecimal(ByVal ordinal As Integer) As Decimal
            Return Convert.ToDecimal(GetValue(ordinal), CultureInfo.CurrentCulture)
        End Function

        Public Overrides Function GetDouble(ByVal ordinal As Integer) As Double
            Return Convert.ToDouble(GetValue(ordinal), CultureInfo.CurrentCulture)
        End Function

        Public Overrides Function GetFloat(ByVal ordinal As Integer) As Single
            Return Convert.ToSingle(GetValue(ordinal), CultureInfo.CurrentCulture)
        End Function

        Public Overrides Function GetGuid(ByVal ordinal As Integer) As Guid
            Dim value As Object = GetValue(ordinal)
            If TypeOf value Is Guid Then Return DirectCast(value, Guid)
            Return New Guid(Convert.ToString(value, CultureInfo.InvariantCulture))
        End Function

        Public Overrides Function GetInt16(ByVal ordinal As Integer) As Short
            Return Convert.ToInt16(GetValue(ordinal), CultureInfo.CurrentCulture)
        End Function

        Public Overrides Function GetInt32(ByVal ordinal As Integer) As Integer
            Return Convert.ToInt32(GetValue(ordinal), CultureInfo.CurrentCulture)
        End Function

        Public Overrides Function GetInt64(ByVal ordinal As Integer) As Long
            Return Convert.ToInt64(GetValue(ordinal), CultureInfo.CurrentCulture)
        End Function

        Public Overrides Function GetString(ByVal ordinal As Integer) As String
            Return DirectCast(GetValue(ordinal), String)
        End Function

        Public Overrides Function GetBytes(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer As Byte(), ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Dim data As Byte() = DirectCast(GetValue(ordinal), Byte())
            If buffer Is Nothing Then Return data.Length
            Dim n As Integer = CInt(Math.Max(0, Math.Min(length, data.Length - dataOffset)))
            Array.Copy(data, dataOffset, buffer, bufferOffset, n)
            Return n
        End Function

        Public Overrides Function GetChars(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer As Char(), ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Dim data As String = GetString(ordinal)
            If buffer Is Nothing Then Return data.Length
            Dim n As Integer = CInt(Math.Max(0, Math.Min(length, data.Length - dataOffset)))
            data.CopyTo(CInt(dataOffset), buffer, bufferOffset, n)
            Return n
        End Function

        Public Overrides Function GetEnumerator() As IEnumerator
            Return New DbEnumerator(Me, False)
        End Function

        Public Overrides Function GetSchemaTable() As DataTable
            Dim table As New DataTable("SchemaTable")
            table.Locale = CultureInfo.InvariantCulture
            table.Columns.Add(SchemaTableColumn.ColumnName, GetType(String))
            table.Columns.Add(SchemaTableColumn.ColumnOrdinal, GetType(Integer))
            table.Columns.Add(SchemaTableColumn.ColumnSize, GetType(Integer))
            table.Columns.Add(SchemaTableColumn.NumericPrecision, GetType(Short))
            table.Columns.Add(SchemaTableColumn.NumericScale, GetType(Short))
            table.Columns.Add(SchemaTableColumn.DataType, GetType(Type))
            table.Columns.Add(SchemaTableColumn.ProviderType, GetType(Integer))
            table.Columns.Add(SchemaTableColumn.IsLong, GetType(Boolean))
            table.Columns.Add(SchemaTableColumn.AllowDBNull, GetType(Boolean))
            table.Columns.Add(SchemaTableOptionalColumn.IsReadOnly, GetType(Boolean))
            table.Columns.Add(SchemaTableOptionalColumn.IsRowVersion, GetType(Boolean))
            table.Columns.Add(SchemaTableColumn.IsUnique, GetType(Boolean))
            table.Columns.Add(SchemaTableColumn.IsKey, GetType(Boolean))
            table.Columns.Add(SchemaTableOptionalColumn.IsAutoIncrement, GetType(Boolean))
            table.Columns.Add(SchemaTableColumn.BaseSchemaName, GetType(String))
            table.Columns.Add(SchemaTableOptionalColumn.BaseCatalogName, GetType(String))
            table.Columns.Add(SchemaTableColumn.BaseTableName, GetType(String))
            table.Columns.Add(SchemaTableColumn.BaseColumnName, GetType(String))
            For i As Integer = 0 To names.Length - 1
                Dim row As DataRow = table.NewRow()
                Dim col As OutputColumn = If(columns Is Nothing, Nothing, columns(i))
                row(SchemaTableColumn.ColumnName) = names(i)
                row(SchemaTableColumn.ColumnOrdinal) = i
                ' Sizes here are fixed at 255 for every text column and 8 for every other column,
                ' Boolean and Int16 included, and precision and scale stay null; the real reader
                ' reports each column's own size, precision and scale.
                row(SchemaTableColumn.ColumnSize) = If(types(i) = JetType.Text, 255, 8)
                row(SchemaTableColumn.DataType) = JetValues.ClrType(types(i))
                row(SchemaTableColumn.ProviderType) = CInt(OleDbTypeOf(types(i)))
                row(SchemaTableColumn.IsLong) = types(i) = JetType.Binary
                row(SchemaTableColumn.AllowDBNull) = col Is Nothing OrElse Not col.IsKey
                row(SchemaTableOptionalColumn.IsReadOnly) = col Is Nothing OrElse col.BaseColumn Is Nothing
                row(SchemaTableOptionalColumn.IsRowVersion) = False
                ' IsUnique, IsRowVersion and IsAutoIncrement are set to False for every column
                ' here, even for key or counter columns that the real reader would flag.
                row(SchemaTableColumn.IsUnique) = False
                row(SchemaTableColumn.IsKey) = col IsNot Nothing AndAlso col.IsKey
                row(SchemaTableOptionalColumn.IsAutoIncrement) = False
                If col IsNot Nothing AndAlso col.BaseColumn IsNot Nothing Then
                    row(SchemaTableColumn.BaseTableName) = col.BaseTable
                    row(SchemaTableColumn.BaseColumnName) = col.BaseColumn
                End If
                table.Rows.Add(row)
            Next
            Return table
        End Function

        Private Shared Function OleDbTypeOf(ByVal t As JetType) As OleDbType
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
                Case JetType.Binary : Return OleDbType.LongVarBinary
            End Select
            Return OleDbType.Empty
        End Function

    End Class

End Namespace
