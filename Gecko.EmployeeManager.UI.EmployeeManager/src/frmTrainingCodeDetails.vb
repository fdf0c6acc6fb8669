Imports Gecko.BLL
Imports Gecko.DAL

''' <summary>
''' Add/edit dialog for one training code, keyed by category plus code.
''' </summary>
Public Class frmTrainingCodeDetails

    Private createNew As Boolean
    Private categoryID As String, codeID As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        createNew = True
        chkACTIVE.Checked = True
    End Sub

    ''' <summary>
    ''' Edit mode: these keys load the row and are the keys for the update.
    ''' </summary>
    Public Sub New(ByVal categoryID As String, ByVal codeID As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        createNew = False
        Me.categoryID = categoryID
        Me.codeID = codeID
    End Sub

    Private Sub frmTrainingCodeDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The category box lists the categories already in use; a new one can be typed in.
        Dim empCon As New EmpManager
        Dim reader As IDataReader = empCon.GetTrainingCodes("")
        While reader.Read
            Dim category As String = BaseUtilities.FixNullString(reader("TRAININGCODECAT"))
            If category.Length > 0 AndAlso Not cmbCategory.Items.Contains(category) Then
                cmbCategory.Items.Add(category)
            End If
        End While
        reader.Close()
        empCon.Close()

        If Not createNew Then
            LoadTrainingCodeData()
        End If
    End Sub

    Private Sub LoadTrainingCodeData()
        Dim empCon As New EmpManager
        Dim reader As IDataReader = empCon.GetTrainingCodeDetails(categoryID, codeID)
        If reader.Read Then
            cmbCategory.Text = BaseUtilities.FixNullString(reader("TRAININGCODECAT"))
            txtCode.Text = BaseUtilities.FixNullString(reader("TRAININGCODE"))
            chkACTIVE.Checked = BaseUtilities.FixNullBoolean(reader("ACTIVE"))
        End If
        reader.Close()
        empCon.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        If ValidateInput() Then
            Dim parmList As New ArrayList
            parmList.Add(OleGeneric.GetParameter("TRAININGCODECAT", cmbCategory.Text.Trim))
            parmList.Add(OleGeneric.GetParameter("TRAININGCODE", txtCode.Text.Trim))
            parmList.Add(OleGeneric.GetParameter("ACTIVE", chkACTIVE.Checked))

            Dim empCon As New EmpManager
            If createNew Then
                empCon.CreateTrainingCode(parmList)
            Else
                ' The two original keys go last, in the order the update's WHERE clause names
                ' them.
                parmList.Add(OleGeneric.GetParameter("TRAININGCODECAT", categoryID))
                parmList.Add(OleGeneric.GetParameter("TRAININGCODE", codeID))
                empCon.UpdateTrainingCode(parmList)
            End If
            empCon.Close()
        End If
    End Sub

    Private Function ValidateInput() As Boolean
        Dim errorMessage As New System.Text.StringBuilder
        Dim category As String = cmbCategory.Text.Trim
        Dim code As String = txtCode.Text.Trim

        If category.Length = 0 Then
            errorMessage.Append("Category Cannot Be Blank." & vbNewLine)
            cmbCategory.Focus()
        End If
        If code.Length = 0 Then
            ' Focus goes only to the first field in error.
            If errorMessage.Length <= 0 Then
                txtCode.Focus()
            End If
            errorMessage.Append("Code Cannot Be Blank." & vbNewLine)
        End If

        ' The keys are checked only when they are new or changed.
        If errorMessage.Length = 0 AndAlso (codeID <> code Or categoryID <> category) Then
            If Not OleGeneric.VerifyUniqueMultiKey("TRAININGCODE", "TRAININGCODECAT", category, "TRAININGCODE", code, OleGeneric.DatabaseType.Emp_Main) Then
                errorMessage.Append("Training Code in Category Already Exists." & vbNewLine)
            End If
            ' A code that training records or classes already use keeps its name.
            If Not createNew AndAlso codeID <> code Then
                If Not OleGeneric.VerifyUniqueKey("EMPTRAIN_TRANS", "TRAININGCODE", codeID, OleGeneric.DatabaseType.Emp_Main) _
                    Or Not OleGeneric.VerifyUniqueKey("TRAININGGROUP", "TRAININGCODE", codeID, OleGeneric.DatabaseType.Emp_Main) Then
                    errorMessage.Append("Code Cannot Be Changed, Training Already Exists With This Code." & vbNewLine)
                End If
            End If
        End If

        If errorMessage.Length > 0 Then
            MessageBox.Show(errorMessage.ToString, "Please Correct the Following...", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Return False
        Else
            Me.DialogResult = DialogResult.OK
            Return True
        End If
    End Function

End Class
