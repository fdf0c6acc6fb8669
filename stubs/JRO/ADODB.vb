' Stand-in for the ADODB (ActiveX Data Objects) Connection: opens the database named in a Jet
' connection string through the OleDb stand-in, for the ADOX stand-in's Catalog.
Option Strict On

Namespace ADODB

    Public Class Connection

        Private jet As Global.OleDb.OleDbConnection

        Public Sub New()
        End Sub

        Public Sub Open(ByVal ConnectionString As String)
            If jet IsNot Nothing Then Throw New InvalidOperationException("Operation is not allowed when the object is open.")
            Dim c As New Global.OleDb.OleDbConnection(ConnectionString)
            c.Open()
            jet = c
        End Sub

        Public Sub Close()
            If jet Is Nothing Then Throw New InvalidOperationException("Operation is not allowed when the object is closed.")
            jet.Close()
            jet = Nothing
        End Sub

        Friend ReadOnly Property OpenConnection As Global.OleDb.OleDbConnection
            Get
                If jet Is Nothing Then Throw New InvalidOperationException("Operation is not allowed when the object is closed.")
                Return jet
            End Get
        End Property

    End Class

End Namespace
