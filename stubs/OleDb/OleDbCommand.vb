' Stand-in for System.Data.OleDb.OleDbCommand with the Jet 4.0 provider: runs Jet SQL on the SQLite
' file behind the connection. The text is parsed (JetSqlSyntax.vb), written as SQLite SQL with
' Jet's meaning (JetSqlWriter.vb) and run; parameters are bound by position, each converted to the
' type of the column it meets (JetValues.vb). A reader holds the whole result, so the database is
' not kept locked while the program works through the rows.
Option Strict On

Imports System.Collections.Generic
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace OleDb

    Public NotInheritable Class OleDbCommand
        Inherits DbCommand

        Private text As String = ""
        Private owner As OleDbConnection
        Private ownerTransaction As OleDbTransaction
        Private ReadOnly parameterList As New OleDbParameterCollection
        Private timeout As Integer = 30
        Private kind As CommandType = CommandType.Text
        Private rowSource As UpdateRowSource = UpdateRowSource.Both

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String)
            text = If(cmdText, "")
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            text = If(cmdText, "")
            owner = connection
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection, ByVal transaction As OleDbTransaction)
            text = If(cmdText, "")
            owner = connection
            ownerTransaction = transaction
        End Sub

        Public Overrides Property CommandText As String
            Get
                Return text
            End Get
            Set(ByVal value As String)
                text = If(value, "")
            End Set
        End Property

        Public Overrides Property CommandTimeout As Integer
            Get
                Return timeout
            End Get
            Set(ByVal value As Integer)
                ' The value is stored but never used, since Run always gives SQLite a fixed
                ' 5-second lock wait, and negative values are accepted; the real property throws
                ' ArgumentException for a negative timeout.
                timeout = value
            End Set
        End Property

        Public Overrides Property CommandType As CommandType
            Get
                Return kind
            End Get
            Set(ByVal value As CommandType)
                kind = value
            End Set
        End Property

        Public Shadows Property Connection As OleDbConnection
            Get
                Return owner
            End Get
            Set(ByVal value As OleDbConnection)
                owner = value
            End Set
        End Property

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return owner
            End Get
            Set(ByVal value As DbConnection)
                owner = DirectCast(value, OleDbConnection)
            End Set
        End Property

        Public Shadows Property Transaction As OleDbTransaction
            Get
                Return ownerTransaction
            End Get
            Set(ByVal value As OleDbTransaction)
                ownerTransaction = value
            End Set
        End Property

        Protected Overrides Property DbTransaction As DbTransaction
            Get
                Return ownerTransaction
            End Get
            Set(ByVal value As DbTransaction)
                ownerTransaction = DirectCast(value, OleDbTransaction)
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return parameterList
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return parameterList
            End Get
        End Property

        ''' <summary>
        ''' This defaults to False here, whereas the real OleDbCommand reports True until it is set.
        ''' </summary>
        Public Overrides Property DesignTimeVisible As Boolean

        Public Overrides Property UpdatedRowSource As UpdateRowSource
            Get
                Return rowSource
            End Get
            Set(ByVal value As UpdateRowSource)
                rowSource = value
            End Set
        End Property

        ''' <summary>
        ''' Does nothing in this stub; the real Cancel asks the provider to stop a command that is
        ''' running.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub

        ''' <summary>
        ''' Does nothing and checks nothing in this stub; the real Prepare has the provider prepare
        ''' the statement and needs an open connection.
        ''' </summary>
        Public Overrides Sub Prepare()
        End Sub

        Public Shadows Function CreateParameter() As OleDbParameter
            Return New OleDbParameter
        End Function

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OleDbParameter
        End Function

        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
            Return Run(behavior)
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Using reader As OleDbDataReader = Run(CommandBehavior.Default)
                Return reader.RecordsAffected
            End Using
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using reader As OleDbDataReader = Run(CommandBehavior.Default)
                If reader.FieldCount > 0 AndAlso reader.Read() Then Return reader.GetValue(0)
                Return Nothing
            End Using
        End Function

        ''' <summary>Translates and runs the statement; the reader holds all the rows it returned.</summary>
        Private Function Run(ByVal behavior As CommandBehavior) As OleDbDataReader
            If owner Is Nothing OrElse owner.State <> ConnectionState.Open Then
                Throw New InvalidOperationException("The command requires an open and available Connection. The connection's current state is closed.")
            End If
            Dim jetSql As String = text
            ' A stored procedure is run as a SELECT of every column from the object of that name,
            ' with no call of the procedure, unlike the real provider, which executes it.
            If kind = CommandType.TableDirect OrElse kind = CommandType.StoredProcedure Then jetSql = "SELECT * FROM [" & text & "]"

            Dim slotCount As Integer
            Dim statement As SqlStatement = JetSqlParser.Parse(jetSql, slotCount)
            If parameterList.Count < slotCount Then Throw New JetException("No value given for one or more required parameters.")
            Dim valueTypes(slotCount - 1) As JetType
            For i As Integer = 0 To slotCount - 1
                Dim p As OleDbParameter = parameterList(i)
                valueTypes(i) = If(p.GivenType <> JetType.Unknown, p.GivenType, JetValues.TypeOfValue(p.Value))
            Next
            Dim writer As New JetSqlWriter(AddressOf owner.GetColumns, valueTypes)
            Dim sql As String = writer.Write(statement)

            Dim names As String()
            Dim types As JetType()
            Dim rows As New List(Of Object())
            Dim affected As Integer
            Using cmd As SqliteCommand = owner.Native.CreateCommand()
                cmd.CommandText = sql
                cmd.CommandTimeout = 5 ' seconds SQLite waits for a lock held by another connection
                ' A command with no transaction of its own joins the connection's pending one; the
                ' real OleDbCommand throws InvalidOperationException in that case.
                Dim t As OleDbTransaction = If(ownerTransaction, owner.PendingTransaction)
                If t IsNot Nothing AndAlso t.Native IsNot Nothing Then cmd.Transaction = t.Native
                For i As Integer = 0 To slotCount - 1
                    Dim p As OleDbParameter = parameterList(i)
                    Dim target As JetType = writer.SlotTypes(i)
                    If target = JetType.Unknown Then target = p.GivenType
                    cmd.Parameters.Add(New SqliteParameter(JetSqlWriter.ParameterName(i), JetValues.ToParameterValue(p.Value, target)))
                Next
                JetFunctions.ClearError()
                Try
                    Using r As SqliteDataReader = cmd.ExecuteReader()
                        Dim count As Integer = r.FieldCount
                        names = New String(count - 1) {}
                        types = New JetType(count - 1) {}
                        If writer.Columns IsNot Nothing AndAlso writer.Columns.Count = count Then
                            For i As Integer = 0 To count - 1
                                names(i) = writer.Columns(i).Name
                                types(i) = writer.Columns(i).Type
                            Next
                        Else
                            For i As Integer = 0 To count - 1
                                names(i) = r.GetName(i)
                                types(i) = JetValues.TypeFromDeclared(r.GetDataTypeName(i))
                            Next
                        End If
                        While r.Read()
                            Dim row(count - 1) As Object
                            For i As Integer = 0 To count - 1
                                row(i) = RawValue(r, i)
                            Next
                            rows.Add(row)
                        End While
                        affected = r.RecordsAffected
                    End Using
                Catch ex As SqliteException
                    Dim failure As New JetException(SqliteMessage(ex), ex)
                    failure.Data("SQL") = sql
                    Throw failure
                End Try
                JetFunctions.ThrowPendingError()
            End Using

            ' A computed column whose type the SQL does not tell takes the type of its values
            For i As Integer = 0 To types.Length - 1
                If types(i) = JetType.Unknown Then
                    Dim column As New List(Of Object)
                    For Each row As Object() In rows
                        column.Add(row(i))
                    Next
                    types(i) = JetValues.InferType(column)
                End If
                For Each row As Object() In rows
                    row(i) = If(types(i) = JetType.Unknown, row(i), JetValues.FromStorage(row(i), types(i)))
                Next
            Next
            If Not (TypeOf statement Is SelectStmt) AndAlso affected < 0 Then affected = 0
            ' Of the CommandBehavior flags, only CloseConnection has any effect here; the real
            ' command also honours others such as SchemaOnly and SingleRow.
            Dim closeConnection As OleDbConnection = If((behavior And CommandBehavior.CloseConnection) <> 0, owner, Nothing)
            Return New OleDbDataReader(names, types, writer.Columns, rows, If(TypeOf statement Is SelectStmt, -1, affected), closeConnection)
        End Function

        Private Shared Function RawValue(ByVal r As SqliteDataReader, ByVal i As Integer) As Object
            Try
                Return r.GetValue(i)
            Catch ex As Exception
                ' a declared type SQLite's reader could not convert: take the stored text
                Try
                    Return r.GetString(i)
                Catch
                    Return DBNull.Value
                End Try
            End Try
        End Function

        Private Shared Function SqliteMessage(ByVal ex As SqliteException) As String
            Dim lines As String() = ex.Message.Split(New Char() {ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
            Return lines(lines.Length - 1).Trim()
        End Function

    End Class

End Namespace
