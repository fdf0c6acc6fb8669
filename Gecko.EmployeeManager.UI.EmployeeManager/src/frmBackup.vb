Imports Microsoft.Win32
Imports System.IO
Public Class frmBackup

    ''' <summary>
    ''' Set in Backup_Load; cmdOK_Click reads both the .mdb files and the zip item list from it.
    ''' </summary>
    Dim dbPath As String

#Region "Form Load"

    Private Sub Backup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Get current directory from registry - this should be the reference to where the database lives.
        Dim regKey As RegistryKey
        Dim fullDBPath As String

        regKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\\Gecko Solberio, Inc.\\T.O.M. Employee Management\\", False)
        fullDBPath = regKey.GetValue("EmpManager").ToString


        ' Trim the path to not include the actual file.
        dbPath = fullDBPath.Substring(0, fullDBPath.LastIndexOfAny("\/".ToCharArray))

        ' default the to path
        txtPath.Text = dbPath & "\backup\"

    End Sub

#End Region

#Region "Backup"

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim db As DirectoryInfo = New DirectoryInfo(dbPath)

        Cursor = Cursors.WaitCursor

        Try
            If chkCompress.Checked = True Then

                dynaZipControl.NoDirectoryNamesFlag = True
                dynaZipControl.ItemList = """" + dbPath + "\*.mdb" + """"
                ' The archive name carries only the day (MMddyyyy), so every run on the same day
                ' targets the same zip file.
                dynaZipControl.ZIPFile = txtPath.Text.TrimEnd("\") + "\EmpMgmt" + DateTime.Now.ToString("MMddyyyy") + ".zip"
                dynaZipControl.ActionDZ = 4
            Else

                ' Only this branch creates the folder; the zip branch writes to the path as typed.
                ' TrimEnd makes "C:\Data\backup\" and "C:\Data\backup" both give "C:\Data\backup".
                If Not Directory.Exists(txtPath.Text.TrimEnd("\")) Then Directory.CreateDirectory(txtPath.Text.TrimEnd("\"))

                Dim fi As FileInfo
                For Each fi In db.GetFiles()
                    ' Overwrite is on, so a same-named file from an earlier copy backup is
                    ' replaced.
                    If fi.Extension.ToLower = ".mdb" Then fi.CopyTo(txtPath.Text.TrimEnd("\") & "\" & fi.Name, True)

                Next


            End If

            MessageBox.Show("Backup Complete.", "Status Update", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As IOException
            MessageBox.Show(ex.ToString, "Backup Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch ex As UnauthorizedAccessException
            MessageBox.Show(ex.ToString, "Backup Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Cursor = Cursors.Default
        End Try


    End Sub

    Private Sub cmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse.Click

        ' Display the Browse For Folder dialog box to allow the user to 
        ' select a folder.

        Dim fbd As New FolderBrowserDialog
        Dim rdResult As DialogResult


        fbd.RootFolder = Environment.SpecialFolder.MyComputer
        fbd.SelectedPath = txtPath.Text

        rdResult = fbd.ShowDialog()

        ' If the user chose a directory, display its path in the result 
        ' text box.
        If rdResult = DialogResult.OK Then
            txtPath.Text = fbd.SelectedPath
        End If

    End Sub

#End Region

End Class
