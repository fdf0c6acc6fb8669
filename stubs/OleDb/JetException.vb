' Stand-in for the errors of the Jet OLE DB provider (Microsoft.Jet.OLEDB.4.0): the exception the
' stand-in throws, with Jet's message where there is one, else SQLite's.
Option Strict On

Imports System.Data.Common

Namespace OleDb

    Friend NotInheritable Class JetException
        Inherits DbException

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub

        Public Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
        End Sub

    End Class

End Namespace
