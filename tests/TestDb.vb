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

    ''' <summary>
    ''' Stores a small JPEG of full quality, which the program's own saving would encode again
    ''' differently, through an UPDATE that takes it as its one parameter; returns its bytes.
    ''' </summary>
    Public Function StoreJpeg(ByVal update As String) As Byte()
        Dim photo As New MemoryStream
        Using picture As New Drawing.Bitmap(8, 8)
            picture.SetPixel(3, 3, Drawing.Color.Red)
            Dim quality As New Drawing.Imaging.EncoderParameters(1)
            quality.Param(0) = New Drawing.Imaging.EncoderParameter(Drawing.Imaging.Encoder.Quality, 100L)
            picture.Save(photo, Array.Find(Drawing.Imaging.ImageCodecInfo.GetImageEncoders(), Function(c) c.MimeType = "image/jpeg"), quality)
        End Using
        Dim command As New OleDb.OleDbCommand(update)
        command.Parameters.Add("PHOTO", photo.ToArray())
        OleGeneric.ExecuteNonQueryWithCommand(command)
        Return photo.ToArray()
    End Function

End Module
