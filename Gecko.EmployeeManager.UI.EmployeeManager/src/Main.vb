Imports Gecko.BLL

Module Program

    ''' <summary>
    ''' Starts the program: "-auth user password" on the command line signs the user in, as the
    ''' program itself starts Restore.exe. Without registered databases the attach dialog opens
    ''' instead, and it restarts the program once the databases are attached.
    ''' </summary>
    <STAThread()> _
    Sub Main(ByVal args As String())
        Dim handler As New ThreadExceptionHandler
        AddHandler Application.ThreadException, AddressOf handler.Application_ThreadException

        If Not Utilities.CheckForValidDatabases() Then
            Application.Run(New frmAttachDatabase(True))
        Else
            Dim username As String = ""
            Dim password As String = ""
            Dim i As Integer = Array.IndexOf(args, "-auth")
            If i >= 0 And args.Length > i + 2 Then
                username = args(i + 1)
                password = args(i + 2)
            End If
            Application.Run(New frmEmployeeSearch(username, password))
        End If
    End Sub

End Module
