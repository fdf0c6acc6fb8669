' Stand-in for System.Data.OleDb.OleDbTransaction with the Jet 4.0 provider: a transaction of the
' SQLite connection behind an OleDbConnection (see OleDbConnection.vb).
Option Strict On

Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace OleDb

    ''' <summary>
    ''' Unlike System.Data.OleDb.OleDbTransaction, this stub has no Begin method, so it cannot start
    ''' a nested transaction.
    ''' </summary>
    Public NotInheritable Class OleDbTransaction
        Inherits DbTransaction

        Private owner As OleDbConnection
        Private ReadOnly level As IsolationLevel
        Private nativeTransaction As SqliteTransaction

        Friend Sub New(ByVal owner As OleDbConnection, ByVal nativeTransaction As SqliteTransaction, ByVal level As IsolationLevel)
            Me.owner = owner
            Me.nativeTransaction = nativeTransaction
            Me.level = level
        End Sub

        Public Shadows ReadOnly Property Connection As OleDbConnection
            Get
                Return owner
            End Get
        End Property

        Protected Overrides ReadOnly Property DbConnection As DbConnection
            Get
                Return owner
            End Get
        End Property

        Public Overrides ReadOnly Property IsolationLevel As IsolationLevel
            Get
                Return level
            End Get
        End Property

        Friend ReadOnly Property Native As SqliteTransaction
            Get
                Return nativeTransaction
            End Get
        End Property

        Public Overrides Sub Commit()
            If nativeTransaction Is Nothing Then Throw New InvalidOperationException("This OleDbTransaction has completed; it is no longer usable.")
            nativeTransaction.Commit()
            Finish()
        End Sub

        Public Overrides Sub Rollback()
            If nativeTransaction Is Nothing Then Throw New InvalidOperationException("This OleDbTransaction has completed; it is no longer usable.")
            nativeTransaction.Rollback()
            Finish()
        End Sub

        ''' <summary>Ends the transaction; one still pending (the connection closes) is rolled back.</summary>
        Friend Sub Finish()
            If nativeTransaction IsNot Nothing Then
                nativeTransaction.Dispose()
                nativeTransaction = Nothing
            End If
            If owner IsNot Nothing Then
                owner.TransactionEnded(Me)
                owner = Nothing
            End If
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Finish()
            MyBase.Dispose(disposing)
        End Sub

    End Class

End Namespace
