''' <summary>
''' Contract for checking a user name and password pair, answering only whether it matches.
''' </summary>
Public Interface ISecurity
    Function AuthenticateUser(ByVal userName As String, ByVal password As String) As Boolean
End Interface
