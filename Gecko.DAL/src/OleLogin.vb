Imports Microsoft.Win32
Imports OleDb
Public Class OleLogin
    Implements ISecurity

#Region " Class Level Declarations "
    ''' <summary>
    ''' Opened once in the constructor and shared by ExecuteScalar, GetDataReader and everything
    ''' built on them; it stays open until Close is called.
    ''' </summary>
    Dim connection As OleDbConnection
#End Region

#Region " Enumerations "
    ''' <summary>
    ''' Picks which product's registry key supplies the path of the security database file.
    ''' </summary>
    Enum SecurityDBType
        EmpMan
        PayRoll
    End Enum
#End Region

#Region " Constructor "
    ''' <summary>
    ''' The connection is open as soon as construction ends, so every later call can use it
    ''' directly; the caller owns it and must call Close.
    ''' </summary>
    Public Sub New(ByVal dType As SecurityDBType)
        connection = GetConnection(dType)
        connection.Open()
    End Sub
#End Region

#Region " Connection "
    ''' <summary>
    ''' Reads the database file path from HKEY_LOCAL_MACHINE under the chosen product's root key and
    ''' its Security value, and wraps it in a Jet OLE DB connection string; a missing key makes
    ''' OpenSubKey return Nothing and the chained call throw, and an unlisted enum value returns
    ''' Nothing.
    ''' </summary>
    Public Shared Function GetConnection(ByRef database As SecurityDBType) As OleDbConnection

        Select Case database
            Case SecurityDBType.EmpMan
                Return New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Registry.LocalMachine.OpenSubKey(RegKeys.EMP, False).GetValue(RegKeys.EMP_SECURITY).ToString)
            Case SecurityDBType.PayRoll
                Return New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Registry.LocalMachine.OpenSubKey(RegKeys.PAY, False).GetValue(RegKeys.PAY_SECURITY).ToString)
        End Select

    End Function
#End Region

#Region " AuthenticateUser "
    Public Function AuthenticateUser(ByVal username As String, ByVal password As String) As Boolean _
        Implements ISecurity.AuthenticateUser

        Dim count As Object

        ' An empty password means the account must have a null password column; the password must
        ' not be Nothing because Length is read directly.
        If password.Length <= 0 Then
            ' Doubling single quotes keeps the name inside the SQL literal, so O'Neil becomes
            ' O''Neil.
            Dim query As String = "SELECT COUNT(*) FROM TMSCU WHERE TMSC1 = '" & Replace(username, "'", "''") & "' AND isNull(TMSC2)"
            count = ExecuteScalar(query)
        Else
            ' The query can return rows whose stored password differs only in letter case, so the
            ' value is compared again below.
            Dim query As String = "SELECT TMSC2 FROM TMSCU WHERE TMSC1 = '" & Replace(username, "'", "''") & "' AND TMSC2 = '" & Replace(password, "'", "''") & "'"
            count = 0
            Using reader As IDataReader = GetDataReader(query)
                While reader.Read()
                    ' Ordinal comparison requires an exact match: a stored Secret checked against
                    ' an entered secret leaves count at 0.
                    If String.Equals(reader.GetValue(0).ToString(), password, StringComparison.Ordinal) Then count = 1
                End While
            End Using
        End If


        ' count holds either the COUNT(*) result or the 0 or 1 set in the loop; any nonzero value
        ' means the pair matched.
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
    ''' <summary>
    ''' Does nothing if no connection was created; the object cannot run queries again after this.
    ''' </summary>
    Public Overridable Sub Close()
        If connection IsNot Nothing Then
            connection.Close()
        End If
    End Sub
#End Region

#Region " Scalar Executions "
    ''' <summary>
    ''' Uses the shared connection as is, so it only works between construction and Close.
    ''' </summary>
    Public Function ExecuteScalar(ByRef query As String) As Object
        Dim dbCommand As OleDbCommand = New OleDbCommand(query, connection)
        Dim result As Object = dbCommand.ExecuteScalar()
        Return result
    End Function
#End Region

#Region " Data Reader "
    ''' <summary>
    ''' The reader keeps using the shared connection, so closing that connection ends the reader
    ''' too.
    ''' </summary>
    Public Function GetDataReader(ByVal query As String) As IDataReader
        Dim dbCommand As OleDbCommand = New OleDbCommand(query, connection)
        Return dbCommand.ExecuteReader
    End Function
#End Region

#Region " User Permissions "
    ''' <summary>
    ''' Returns Nothing when authentication fails, so callers must check for Nothing before reading;
    ''' otherwise yields each PERM value whose AUTHORITY flag is set for that user.
    ''' </summary>
    Public Function GetUserPermissions(ByVal userName As String, ByVal password As String) As IDataReader

        If AuthenticateUser(userName, password) Then
            Return GetDataReader("SELECT PERM FROM TMSCU_PP WHERE TMSC1 = '" & Replace(userName, "'", "''") & "' AND AUTHORITY = TRUE")
        Else
            Return Nothing
        End If

    End Function
#End Region

End Class
