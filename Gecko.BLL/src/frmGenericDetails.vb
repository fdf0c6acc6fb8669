''' <summary>
''' Add/edit dialog for one lookup table picked by GenericType; editing is chosen by passing the
''' record key to the constructor.
''' </summary>
Public Class frmGenericDetails

#Region "Declarations"

    Private detailsType As GenericType
    Private genericID As String

    Private newRecord As Boolean
    Private previouslyActive As Boolean

    Private genericValues As GenericInfo

#End Region

#Region "Constructors"
    Public Sub New(ByVal detailsType As GenericType)
        ' This call is required by the Windows Form Designer
        ' when we are adding new records
        InitializeComponent()
        ' Store which data table we are working with
        Me.detailsType = detailsType
        ' Indicate that we are entering a new record
        newRecord = True

    End Sub

    Public Sub New(ByVal detailsType As GenericType, ByVal genericID As String)
        ' This call is required by the Windows Form Designer
        ' when we are editing existing records
        InitializeComponent()
        ' Indicate that we are NOT entering a new record
        newRecord = False
        ' Record the active record id so we know which 
        ' record to update
        Me.genericID = genericID
        ' Store which data table we are working with
        Me.detailsType = detailsType
        ' The key cannot change while editing, so genericID still identifies the row on save.
        txtCode.Enabled = False
    End Sub

#End Region

#Region "Properties"
#End Region

#Region "Events"

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' Attempt to save the record
        ' Only execute if the form DOES validateInput
        If ValidateInput() Then
            Dim oleSolutionManager As New DAL.EmpManager()
            Dim params As New ArrayList

            params.Add(DAL.OleGeneric.GetParameter(genericValues.keyField, txtCode.Text))
            params.Add(DAL.OleGeneric.GetParameter(genericValues.descField, txtDescription.Text))
            params.Add(DAL.OleGeneric.GetParameter("Active", chkActive.Checked))

            ' The date is only written when an existing record's active flag changes: unchecking
            ' stamps today, checking again clears it to null.
            If chkActive.Checked <> previouslyActive And Not newRecord Then
                If Not chkActive.Checked Then
                    ' ToShortDateString formats the date in the current culture.
                    params.Add(DAL.OleGeneric.GetParameter(genericValues.activeField, Date.Now.ToShortDateString))
                Else
                    params.Add(DAL.OleGeneric.GetParameter(genericValues.activeField, DBNull.Value))
                End If
            End If
            If newRecord Then
                DAL.EmpManager.CreateGeneric(genericValues.tableName, params)
            Else
                ' This drops the code parameter added first and re-adds the key from genericID as
                ' the last parameter, leaving description, Active, the optional date, then key.
                params.RemoveAt(0)
                params.Add(DAL.OleGeneric.GetParameter(genericValues.keyField, genericID))
                DAL.EmpManager.UpdateGeneric(genericValues.tableName, params)
            End If
            oleSolutionManager.Close()
        End If
    End Sub

#Region "Private Methods"


    Private Function ValidateInput() As Boolean
        ' Validate Input Parameters
        Dim errorMessage As New System.Text.StringBuilder
        Dim foundUniqueKey As Boolean
        'Generate custom messages for validations
        '*************************************
        '*  Categories MUST have unique KEYS *
        '*************************************
        '-------------- Unique Key ------------
        If txtCode.Text.Length <= 0 Then
            ' Validation Error: Must Enter A Code
            errorMessage.Append(genericValues.type & " Cannot Be Blank." & ControlChars.CrLf)
            ' Focus Cursor
            txtCode.Focus()
            txtCode.SelectAll()
        Else

            'If record is NOT a new record, check to see if they are trying to pass the same values anyways
            If genericID <> txtCode.Text Then
                ' Verify PrimaryKey is unique
                foundUniqueKey = DAL.OleGeneric.VerifyUniqueKey(genericValues.tableName, genericValues.keyField, _
                                            txtCode.Text, DAL.OleGeneric.DatabaseType.Emp_Main)
                If Not foundUniqueKey Then ' Validation Error: Not Unique
                    ' Focus Cursor
                    If errorMessage.Length <= 0 Then
                        txtCode.Focus()
                        txtCode.SelectAll()
                    End If
                    errorMessage.Append(genericValues.type & " Already Exists." & ControlChars.CrLf)
                End If
            End If
        End If
        ' Finished GENERATING Custom messages
        ' If an error message was generated 
        ' Display dialog and do not allow save.
        If errorMessage.Length > 0 Then
            MessageBox.Show(errorMessage.ToString, "Please Correct the Following...", _
                                    MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Clearing DialogResult keeps the dialog open; cmdOK carries no DialogResult, because under
            ' Mono it would close the dialog before this check.
            Me.DialogResult = DialogResult.None
            Return False
        Else
            Me.DialogResult = DialogResult.OK
            Return True
        End If
    End Function

    Private Sub frmReminderCategoryDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This must run before LoadGenericData, which needs tableName and keyField.
        genericValues = GetValues(detailsType)
        Me.Text = genericValues.detailsTitle
        Me.lblTitle.Text = genericValues.detailsLabelText
        Me.lblName.Text = genericValues.type & ":"

        If Not newRecord Then LoadGenericData()

        ' This is set after loading, and text set in code is not cut to MaxLength, so longer
        ' stored values stay whole.
        txtCode.MaxLength = genericValues.codeLength
        txtDescription.MaxLength = genericValues.descriptionLength
    End Sub

    Private Sub LoadGenericData()

        Dim genericData As IDataReader
        genericData = DAL.EmpManager.GetGenericDetails(genericValues.tableName, genericValues.keyField, genericID)
        Try
            If genericData.Read() Then
                txtCode.Text = FixNullString(genericData(genericValues.keyField))
                txtDescription.Text = FixNullString(genericData(genericValues.descField))
                previouslyActive = FixNullBoolean(genericData("ACTIVE"))
                chkActive.Checked = previouslyActive
            End If
        Finally
            genericData.Close()
        End Try

    End Sub

#End Region

#End Region

End Class
