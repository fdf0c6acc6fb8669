' Stand-in for System.Data.OleDb.OleDbDataAdapter with the Jet 4.0 provider: fills DataSets from
' and writes changes back through the OleDb stand-in commands (the work is System.Data's
' DbDataAdapter's).
Option Strict On

Imports System.Data.Common

Namespace OleDb

    Public NotInheritable Class OleDbDataAdapter
        Inherits DbDataAdapter
        Implements IDbDataAdapter

        Private selectCmd, insertCmd, updateCmd, deleteCmd As OleDbCommand

        ''' <summary>Raised before each row is written, for an OleDbCommandBuilder of this adapter.</summary>
        Friend Event RowUpdatingForBuilder(ByVal e As RowUpdatingEventArgs)

        Public Sub New()
        End Sub

        Public Sub New(ByVal selectCommand As OleDbCommand)
            selectCmd = selectCommand
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            selectCmd = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnectionString As String)
            selectCmd = New OleDbCommand(selectCommandText, New OleDbConnection(selectConnectionString))
        End Sub

        Public Shadows Property SelectCommand As OleDbCommand
            Get
                Return selectCmd
            End Get
            Set(ByVal value As OleDbCommand)
                selectCmd = value
            End Set
        End Property

        Public Shadows Property InsertCommand As OleDbCommand
            Get
                Return insertCmd
            End Get
            Set(ByVal value As OleDbCommand)
                insertCmd = value
            End Set
        End Property

        Public Shadows Property UpdateCommand As OleDbCommand
            Get
                Return updateCmd
            End Get
            Set(ByVal value As OleDbCommand)
                updateCmd = value
            End Set
        End Property

        Public Shadows Property DeleteCommand As OleDbCommand
            Get
                Return deleteCmd
            End Get
            Set(ByVal value As OleDbCommand)
                deleteCmd = value
            End Set
        End Property

        Private Property SelectCommandOfInterface As IDbCommand Implements IDbDataAdapter.SelectCommand
            Get
                Return selectCmd
            End Get
            Set(ByVal value As IDbCommand)
                selectCmd = DirectCast(value, OleDbCommand)
            End Set
        End Property

        Private Property InsertCommandOfInterface As IDbCommand Implements IDbDataAdapter.InsertCommand
            Get
                Return insertCmd
            End Get
            Set(ByVal value As IDbCommand)
                insertCmd = DirectCast(value, OleDbCommand)
            End Set
        End Property

        Private Property UpdateCommandOfInterface As IDbCommand Implements IDbDataAdapter.UpdateCommand
            Get
                Return updateCmd
            End Get
            Set(ByVal value As IDbCommand)
                updateCmd = DirectCast(value, OleDbCommand)
            End Set
        End Property

        Private Property DeleteCommandOfInterface As IDbCommand Implements IDbDataAdapter.DeleteCommand
            Get
                Return deleteCmd
            End Get
            Set(ByVal value As IDbCommand)
                deleteCmd = DirectCast(value, OleDbCommand)
            End Set
        End Property

        ''' <summary>
        ''' Each row is passed only to the Friend event and the base class; unlike the real adapter,
        ''' this one declares no public RowUpdating or RowUpdated event for callers to handle.
        ''' </summary>
        Protected Overrides Sub OnRowUpdating(ByVal value As RowUpdatingEventArgs)
            RaiseEvent RowUpdatingForBuilder(value)
            MyBase.OnRowUpdating(value)
        End Sub

    End Class

End Namespace
