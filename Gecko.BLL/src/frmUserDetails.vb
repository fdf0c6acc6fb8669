Imports System.Text
Imports Gecko.DAL

''' <summary>
''' A user's id, description, password and group (GKTMSC1.MDB, TMSCU). A blank password is
''' stored as NULL, which is how a sign-in without password is checked. Product Permissions
''' saves a new user first, then opens the user's permissions.
''' </summary>
Public Class frmUserDetails

    Private createNew As Boolean
    Private userID As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        createNew = True
    End Sub

    Public Sub New(ByVal userID As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        createNew = False
        Me.userID = userID
        ' The id keys the user's permission rows, so it cannot be changed once saved.
        txtUserID.Enabled = False
    End Sub

    Private Sub frmUserDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' SecurityGroup lists the active groups and needs no manager.
        Utilities.LoadLookupEditor(Me.lueGroup, BaseUtilities.ListType.SecurityGroup, Nothing)

        If Not createNew Then
            LoadUserData()
        End If
    End Sub

    Private Sub LoadUserData()
        Dim reader As IDataReader = Security.GetUserDetails(userID)
        If reader.Read Then
            txtUserID.Text = BaseUtilities.FixNullString(reader("TMSC1"))
            txtPassword.Text = BaseUtilities.FixNullString(reader("TMSC2"))
            txtDescription.Text = BaseUtilities.FixNullString(reader("TMSC3"))
            BaseUtilities.SelectItemInLookupEditor(Me.lueGroup, BaseUtilities.FixNullString(reader("TMSC4")))
        End If
        reader.Close()
    End Sub

    Private Sub lueGroup_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lueGroup.KeyDown
        BaseUtilities.LookUpEditorKeyDown(sender, e)
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        If SaveUser() Then
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub cmdPermissions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPermissions.Click
        If SaveUser() Then
            Dim permissions As New frmUserProdPermDetails(userID, txtDescription.Text, Convert.ToString(lueGroup.EditValue))
            permissions.ShowDialog()
            permissions.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Validates and writes the user; a new user becomes an existing one.
    ''' </summary>
    Private Function SaveUser() As Boolean
        If Not ValidateInput() Then
            Return False
        End If

        Dim params As New ArrayList
        params.Add(OleGeneric.GetParameter("TMSC1", txtUserID.Text))
        ' An empty value is written as NULL (OleGeneric.AttachParameters).
        params.Add(OleGeneric.GetParameter("TMSC2", txtPassword.Text))
        params.Add(OleGeneric.GetParameter("TMSC3", txtDescription.Text))
        params.Add(OleGeneric.GetParameter("TMSC4", Convert.ToString(lueGroup.EditValue)))

        If createNew Then
            Security.CreateUser(params)
            createNew = False
            userID = txtUserID.Text
            txtUserID.Enabled = False
        Else
            ' The last parameter names the key column and its value.
            params.Add(OleGeneric.GetParameter("TMSC1", userID))
            Security.UpdateUser(params)
        End If
        Return True
    End Function

    Private Function ValidateInput() As Boolean
        Dim errMessage As New StringBuilder

        If txtUserID.Text.Trim.Length = 0 Then
            errMessage.Append("User ID Cannot Be Blank." & ControlChars.CrLf)
            txtUserID.Focus()
        ElseIf createNew AndAlso Not OleGeneric.VerifyUniqueKey("TMSCU", "TMSC1", txtUserID.Text, OleGeneric.DatabaseType.Emp_Security) Then
            errMessage.Append("User ID Already Exists." & ControlChars.CrLf)
            txtUserID.Focus()
            txtUserID.SelectAll()
        End If

        If errMessage.Length > 0 Then
            MessageBox.Show(errMessage.ToString, "Please Correct the Following...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        Return True
    End Function

End Class
