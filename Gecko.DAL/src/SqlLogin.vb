Imports Microsoft.Win32
Imports System.Data.SqlClient

Public Class SqlLogin
    Implements ISecurity

#Region " Class Level Declarations "
    ''' <summary>
    ''' Opened in the constructor and used by every query until Close.
    ''' </summary>
    Dim connection As SqlClient.SqlConnection
#End Region

#Region " Enumerations "
    Enum DbaseType
        StuConduct
    End Enum
#End Region

#Region " Constructor "
    ''' <summary>
    ''' The connection is open when construction ends; the caller must call Close.
    ''' </summary>
    Public Sub New(ByVal dType As DbaseType)
        connection = GetConnection(dType)
        connection.Open()
    End Sub
#End Region

#Region " Connection "
    ''' <summary>
    ''' Reads the database location from the EMP root key's Security value; only StuConduct is
    ''' handled, and any other value returns Nothing.
    ''' </summary>
    Public Shared Function GetConnection(ByRef database As DbaseType) As SqlClient.SqlConnection

        Select Case database
            Case DbaseType.StuConduct
                Return New SqlClient.SqlConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Registry.LocalMachine.OpenSubKey(RegKeys.EMP, False).GetValue(RegKeys.EMP_SECURITY).ToString)
        End Select

    End Function
#End Region

#Region " AuthenticateUser "
    Public Function AuthenticateUser(ByVal username As String, ByVal password As String) As Boolean _
        Implements ISecurity.AuthenticateUser

        Dim count As Object

        ' An empty password means the account must have a null password column; password must not
        ' be Nothing.
        If password.Length <= 0 Then
            Dim query As String = "SELECT COUNT(*) FROM TMSCU WHERE TMSC1 = '" & Replace(username, "'", "''") & "' AND isNull(TMSC2)"
            count = ExecuteScalar(query)
        Else
            ' The match is decided entirely by the database count, so letter case follows the
            ' database's own comparison rules, unlike OleLogin's ordinal recheck.
            Dim query As String = "SELECT COUNT(*) FROM TMSCU WHERE TMSC1 = '" & Replace(username, "'", "''") & "' AND TMSC2 = '" & Replace(password, "'", "''") & "'"
            count = ExecuteScalar(query)
        End If


        ' Any nonzero count means the pair matched.
        If Convert.ToInt16(count) = 0 Then
            Return False
        Else
            Return True
        End If
    End Function
#End Region

#Region " isSecure "
    ''' <summary>
    ''' Returns True only when the fixed built-in account named in the query has no row with a null
    ''' password.
    ''' </summary>
    Public Function isSecure() As Boolean
        Dim count As Object

        Dim query As String = "SELECT COUNT(*) FROM TMSCU WHERE TMSC1 = 'T.O.M.' AND isNull(TMSC2)"
        count = ExecuteScalar(query)


        If Convert.ToInt16(count) = 0 Then
            Return True
        Else
            Return False
        End If
    End Function
#End Region

#Region " IDBManager "
    Public Overridable Sub Close()
        If connection IsNot Nothing Then
            connection.Close()
        End If
    End Sub
#End Region

#Region " Scalar Executions "
    ''' <summary>
    ''' Runs on the connection opened by the constructor, so it fails after Close.
    ''' </summary>
    Public Function ExecuteScalar(ByRef query As String) As Object
        Dim dbCommand As SqlCommand = New SqlCommand(query, connection)
        Dim result As Object = dbCommand.ExecuteScalar()
        Return result
    End Function
#End Region

End Class
