Imports Microsoft.Win32

''' <summary>
''' Makes fresh demo databases from the shipped SQL for each test and points the program's
''' registry values at them, as the Connect to Databases dialog does.
''' </summary>
Public Module TestDb

    Public ReadOnly Property Root As String
        Get
            Return Path.GetFullPath(Path.Combine(Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly().Location), ".."))
        End Get
    End Property

    Public Function Create() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "Tom-" & Guid.NewGuid.ToString("N"))
        Dim script As String = Path.Combine(Root, "Gecko.EmployeeManager.UI.EmployeeManager", "data", "build-demo.sh")
        Dim p As Process = Process.Start(New ProcessStartInfo("sh", """" & script & """ """ & folder & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        If p.ExitCode <> 0 Then Throw New Exception("build-demo.sh failed")
        Dim key As RegistryKey = Registry.LocalMachine.CreateSubKey(RegKeys.EMP)
        key.SetValue(RegKeys.EMP_MAIN, Path.Combine(folder, "Trip.mdb"))
        key.SetValue(RegKeys.EMP_REPORTS, Path.Combine(folder, "EmpRpts.mdb"))
        key.SetValue(RegKeys.EMP_REPORTSFOLDER, Path.Combine(folder, "EmpReports") & Path.DirectorySeparatorChar)
        key.SetValue(RegKeys.EMP_SECURITY, Path.Combine(folder, "GKTMSC1.MDB"))
        key.Close()
        Return folder
    End Function

    ''' <summary>Runs SQL on one of the demo databases, for arranging rows a test needs.</summary>
    Public Sub Exec(ByVal sql As String, Optional ByVal database As OleGeneric.DatabaseType = OleGeneric.DatabaseType.Emp_Main)
        OleGeneric.ExecuteNonQuery(sql, database)
    End Sub

    Public Function Scalar(ByVal sql As String, Optional ByVal database As OleGeneric.DatabaseType = OleGeneric.DatabaseType.Emp_Main) As Object
        Return OleGeneric.ExecuteScalar(sql, database)
    End Function

    ''' <summary>A count that a query gives.</summary>
    Public Function Count(ByVal sql As String) As Integer
        Return Convert.ToInt32(Scalar(sql))
    End Function

    ''' <summary>The first column of every row a reader gives, as text.</summary>
    Public Function Column(ByVal reader As IDataReader, Optional ByVal name As String = Nothing) As List(Of String)
        Dim values As New List(Of String)
        While reader.Read()
            values.Add(Convert.ToString(If(name Is Nothing, reader(0), reader(name))))
        End While
        reader.Close()
        Return values
    End Function

End Module
