' Stand-in for System.Data.OleDb.OleDbCommandBuilder with the Jet 4.0 provider: supplies the
' INSERT, UPDATE and DELETE commands of an OleDbDataAdapter that has none of its own (the work is
' System.Data's DbCommandBuilder's), with Jet's ? placeholders and [quoted] names.
Option Strict On

Imports System.Data.Common

Namespace OleDb

    Public NotInheritable Class OleDbCommandBuilder
        Inherits DbCommandBuilder

        Public Sub New()
            ' Brackets are set from the start in this stub; the real builder begins with empty
            ' QuotePrefix and QuoteSuffix.
            QuotePrefix = "["
            QuoteSuffix = "]"
        End Sub

        Public Sub New(ByVal adapter As OleDbDataAdapter)
            Me.New()
            DataAdapter = adapter
        End Sub

        Protected Overrides Sub ApplyParameterInfo(ByVal parameter As DbParameter, ByVal datarow As DataRow, ByVal statementType As StatementType, ByVal whereClause As Boolean)
            Dim providerType As Object = datarow(SchemaTableColumn.ProviderType)
            If Not TypeOf providerType Is DBNull Then DirectCast(parameter, OleDbParameter).OleDbType = CType(CInt(providerType), OleDbType)
        End Sub

        Protected Overrides Function GetParameterName(ByVal parameterOrdinal As Integer) As String
            Return "p" & parameterOrdinal.ToString(Globalization.CultureInfo.InvariantCulture)
        End Function

        Protected Overrides Function GetParameterName(ByVal parameterName As String) As String
            Return parameterName
        End Function

        Protected Overrides Function GetParameterPlaceholder(ByVal parameterOrdinal As Integer) As String
            Return "?"
        End Function

        Protected Overrides Sub SetRowUpdatingHandler(ByVal adapter As DbDataAdapter)
            Dim oleAdapter As OleDbDataAdapter = DirectCast(adapter, OleDbDataAdapter)
            If adapter Is DataAdapter Then
                RemoveHandler oleAdapter.RowUpdatingForBuilder, AddressOf OnRowUpdating
            Else
                AddHandler oleAdapter.RowUpdatingForBuilder, AddressOf OnRowUpdating
            End If
        End Sub

        Private Sub OnRowUpdating(ByVal e As RowUpdatingEventArgs)
            RowUpdatingHandler(e)
        End Sub

    End Class

End Namespace
