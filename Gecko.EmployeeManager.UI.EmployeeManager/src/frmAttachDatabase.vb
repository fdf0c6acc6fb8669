' Lets the user point at the employee database file, which must be named trip.mdb, and stores its
' path under the local-machine registry key. It also stores the paths of the reports database,
' reports folder and security database, which must sit in the same folder. Load shows the saved
' path, Browse fills it from a file dialog, and Attach runs ValidateInput before writing all four
' registry values and closing. If the form was built with runMain True, closing it exits the
' application and starts the executable again, unless Exit cleared the flag first.
Option Explicit On 

Imports Microsoft.Win32

Public Class frmAttachDatabase

    ''' <summary>
    ''' Set by the constructor, cleared by Exit, and read by the Closed handler to decide whether to
    ''' restart.
    ''' </summary>
    Private runMain As Boolean

    Public Sub New(ByVal runMain As Boolean)
        InitializeComponent()
        Me.runMain = runMain
    End Sub

    Private Sub frmAttachDatabase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim SubKey As RegistryKey
        Dim tmpKey As Object

        ' CreateSubKey opens the key, creating it if it is absent, so on a first run GetValue
        ' returns Nothing and the textbox stays blank.
        SubKey = Registry.LocalMachine.CreateSubKey(Gecko.DAL.RegKeys.EMP)

        tmpKey = SubKey.GetValue("EmpManager")
        If tmpKey IsNot Nothing Then
            txtEmpManagerPath.Text = SubKey.GetValue("EmpManager").ToString
        End If

        SubKey = Nothing
        tmpKey = Nothing
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.runMain = False
        Me.Close()
    End Sub

    Private Function ValidateInput() As Boolean
        Dim sb As New System.Text.StringBuilder
        ' The file must exist, and the text after the last slash or backslash must equal trip.mdb
        ' ignoring case, so "C:\Data\Trip.MDB" passes.
        If Not IO.File.Exists(Me.txtEmpManagerPath.Text) Or Me.txtEmpManagerPath.Text.Substring(Me.txtEmpManagerPath.Text.LastIndexOfAny("\/".ToCharArray) + 1).ToLower <> "trip.mdb" Then
            If sb.Length <= 0 Then
                Me.txtEmpManagerPath.Focus()
                Me.txtEmpManagerPath.SelectAll()
            End If
            sb.Append("Employee Management Database Path is Invalid." & vbCrLf)
        End If

        Dim Path As String = ""
        ' Removing nine characters strips "\trip.mdb", so "C:\Data\trip.mdb" becomes "C:\Data".
        ' Text shorter than nine characters leaves Path empty.
        If txtEmpManagerPath.Text.Length >= 9 Then
            Path = txtEmpManagerPath.Text.Remove(txtEmpManagerPath.Text.Length - 9, 9)
        End If
        If Not IO.File.Exists(Path & "\EmpRpts.mdb") Then
            sb.Append("Employee Reports Database Path is Invalid." & vbCrLf)
        End If
        If Not IO.Directory.Exists(Path & "\EmpReports\") Then
            sb.Append("Reports Directory Path is Invalid." & vbCrLf)
        End If
        If Not IO.File.Exists(Path & "\GKTMSC1.MDB") Then
            sb.Append("Security Database Path is Invalid." & vbCrLf)
        End If


        ' Every failed check has added its own line, so the user sees all problems in a single
        ' message.
        If sb.Length > 0 Then

            MessageBox.Show(sb.ToString, "Please Correct the Following...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' cmdAttach carries no DialogResult (under Mono it would close the form before this check),
            ' so the form closes only on a valid entry; None keeps it open so the user can fix the errors.
            Me.DialogResult = Windows.Forms.DialogResult.None
            Return False
        Else
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Return True
        End If


    End Function

    Private Sub cmdAttach_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAttach.Click
        Dim SubKey As RegistryKey
        If ValidateInput() Then
            SubKey = Registry.LocalMachine.CreateSubKey(Gecko.DAL.RegKeys.EMP)
            SubKey.SetValue("EmpManager", Me.txtEmpManagerPath.Text)

            ' The same nine-character strip is used here, since ValidateInput has already
            ' confirmed the name ends in trip.mdb.
            Dim Path As String = txtEmpManagerPath.Text.Remove(txtEmpManagerPath.Text.Length - 9, 9)

            SubKey.SetValue("Reports", Path & "\EmpRpts.mdb")
            SubKey.SetValue("ReportsFolder", Path & "\EmpReports\")
            SubKey.SetValue("Security", Path & "\GKTMSC1.MDB")

            SubKey = Nothing

            Me.Close()
        End If
    End Sub

    Private Sub cmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse2.Click
        Dim txt As TextBox = Nothing
        ' The textbox to fill is chosen by the name of the clicked button.
        Select Case CType(sender, Button).Name
            Case "cmdBrowse2"
                txt = Me.txtEmpManagerPath
            Case Else

        End Select

        Dim FileOpen As OpenFileDialog = New OpenFileDialog
        FileOpen.CheckFileExists = True
        FileOpen.Filter = "Microsoft Office Access Databases (*.mdb)|*.mdb|All files (*.*)|*.*"

        ' The dialog opens in the folder of the current path, but only if that folder still
        ' exists.
        If txt.Text.Length > 0 AndAlso txt.Text.LastIndexOf("\") >= 0 Then
            If IO.Directory.Exists(txt.Text.Substring(0, txt.Text.LastIndexOf("\"))) Then
                FileOpen.InitialDirectory = txt.Text.Substring(0, txt.Text.LastIndexOf("\"))
            End If
        End If

        Dim result As DialogResult = FileOpen.ShowDialog

        If result = Windows.Forms.DialogResult.OK Then
            txt.Text = FileOpen.FileName
        End If

    End Sub

    Private Sub frmAttachDatabase_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        ' Set only when the form was opened with runMain True and closed without Exit.
        If runMain Then
            Application.Exit()
            Process.Start(Application.ExecutablePath)
        End If
    End Sub

End Class
