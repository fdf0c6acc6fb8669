Imports Gecko.BLL
Imports Gecko.DAL
Imports System.Text

''' <summary>
''' Adds or edits one of an employee's additional phones and addresses (EMPPHONEADDR). The
''' caller reads Description, Phone and Address back after OK.
''' </summary>
Public Class frmAddrPhone

    ''' <summary>
    ''' -1 marks a new record.
    ''' </summary>
    Private phoneAddrID As Integer = -1
    Private employeeID As Integer

    Public Sub New(ByVal employeeID As Integer)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        Me.employeeID = employeeID
    End Sub

    ''' <summary>
    ''' Used when editing an existing entry; the fields are set before LoadDetails runs because it
    ''' reads phoneAddrID to fetch the row.
    ''' </summary>
    Public Sub New(ByVal phoneAddrID As Integer, ByVal employeeID As Integer)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        Me.phoneAddrID = phoneAddrID
        Me.employeeID = employeeID
        LoadDetails()
    End Sub

    ReadOnly Property Description() As String
        Get
            Return txtDescription.Text
        End Get
    End Property

    ReadOnly Property Phone() As String
        Get
            Return txtPhone.Text
        End Get
    End Property

    ReadOnly Property Address() As String
        Get
            Return txtAddress.Text
        End Get
    End Property

    Private Sub LoadDetails()
        Dim empCon As New EmpManager
        Dim dr As IDataReader = empCon.GetAdditionalPhoneDetails(phoneAddrID)
        ' If no row matches phoneAddrID, the boxes stay blank, and OK still sends an update for
        ' that ID.
        If dr.Read Then
            txtDescription.Text = BaseUtilities.FixNullString(dr("DESCRIPTION"))
            txtPhone.Text = BaseUtilities.FixNullString(dr("PHONE"))
            txtAddress.Text = BaseUtilities.FixNullString(dr("ADDR1"))
        End If
        dr.Close()
        empCon.Close()
    End Sub

    ''' <summary>
    ''' Nothing is saved when validation fails, and the form stays open for correction.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        If ValidateInput() Then
            Dim params As New ArrayList
            params.Add(OleGeneric.GetParameter("DESCRIPTION", txtDescription.Text))
            params.Add(OleGeneric.GetParameter("PHONE", txtPhone.Text))
            params.Add(OleGeneric.GetParameter("ADDR1", txtAddress.Text))

            Dim empCon As New EmpManager
            ' Insert or update is chosen only by phoneAddrID: the value -1 from the first
            ' constructor inserts the row under EMPNUM employeeID, and any other value updates
            ' that record.
            If phoneAddrID = -1 Then
                params.Add(OleGeneric.GetParameter("EMPNUM", employeeID))
                empCon.CreateAdditionalPhone(params)
            Else
                ' The last parameter names the key column of the update.
                params.Add(OleGeneric.GetParameter("PHONEADDRID", phoneAddrID))
                empCon.UpdateAdditionalPhone(params)
            End If
            empCon.Close()
        End If
    End Sub

    Private Function ValidateInput() As Boolean
        Dim msg As New StringBuilder
        ' Text made only of spaces counts as blank; Phone and Address may be left empty.
        If txtDescription.Text.Trim.Length = 0 Then
            txtDescription.Focus()
            msg.Append("Description Cannot Be Blank." & ControlChars.CrLf)
        End If

        ' Messages are collected first, so every failed check shows in a single box.
        If msg.Length > 0 Then
            MessageBox.Show(msg.ToString, "Please Correct the Following...", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Return False
        Else
            ' On a modally shown form, setting DialogResult closes the form once cmdOK_Click
            ' returns, so the caller reads the properties after the save has run.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Return True
        End If
    End Function

End Class
