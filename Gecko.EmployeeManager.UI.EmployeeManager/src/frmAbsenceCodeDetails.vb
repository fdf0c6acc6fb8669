' Provides a dialog for creating or editing one absence code record. The parameterless constructor
' opens it for a new code, and the other takes an existing code. The Load handler then fills the
' pay-code lookup and, when editing, reads the stored row into the controls. On OK, input is
' validated, the field values are gathered as OleDb parameters in an ArrayList, and EmpManager
' creates or updates the record. The DialogResult set during validation decides whether the dialog
' closes.
Imports Gecko.DAL
Imports OleDb
Imports DevExpress.XtraEditors
Imports Gecko.BLL
Imports System.Text

Public Class frmAbsenceCodeDetails
    Inherits System.Windows.Forms.Form

    Private absenceCode As String
    Private newRecord As Boolean
    ''' <summary>
    ''' Holds the ACTIVE value as loaded, so saving can tell whether the code was just deactivated;
    ''' it stays False for a new record.
    ''' </summary>
    Private previouslyActive As Boolean

#Region " Windows Form Designer generated code "

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call

		newRecord = True
	End Sub
    Public Sub New(ByVal absenceCode As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        newRecord = False
        Me.absenceCode = absenceCode
    End Sub

#End Region

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        'Validate Data from form
        If ValidateInput() Then
            Dim alParms As New ArrayList
            Dim cloneParameter As OleDbParameter

            ' The key leads the parameter list only for a new record; for an update it is appended
            ' last, after all other values.
            If newRecord Then
                alParms.Add(OleGeneric.GetParameter("ABSENCECD", txtCode.Text))
            End If
            alParms.Add(OleGeneric.GetParameter("DESCRIPTION", txtDescription.Text))
            alParms.Add(OleGeneric.GetParameter("ACTIVE", chkACTIVE.Checked))
            alParms.Add(OleGeneric.GetParameter("MAXHRS", nudMax.Value))
            alParms.Add(OleGeneric.GetParameter("ACTIVITY_CD", luePayCode.EditValue))

            ' A checked box clears the inactive date. An unchecked box stamps today's date only
            ' when the code was active at load. A code that was already inactive, or a new
            ' inactive one, gets no INACTDATE parameter at all.
            If chkACTIVE.Checked Then
                alParms.Add(OleGeneric.GetParameter("INACTDATE", DBNull.Value))
            Else
                'only if its different
                If previouslyActive <> chkACTIVE.Checked Then
                    cloneParameter = OleGeneric.GetParameter("INACTDATE", DateTime.Now.ToShortDateString())
                    alParms.Add(cloneParameter)
                End If
            End If

            Dim theManager As New EmpManager
            ' Finally closes the manager even when the create or update throws.
            Try
                If newRecord Then
                    theManager.CreateAbsenceCode(alParms)
                Else
                    alParms.Add(OleGeneric.GetParameter("ABSENCECD", absenceCode))
                    theManager.UpdateAbsenceCode(alParms)
                End If
            Finally
                theManager.Close()
            End Try

        End If
    End Sub

    Private Function ValidateInput() As Boolean
        Dim validationError As New StringBuilder
        ' The key check runs only when editing and the shown code differs from the one loaded.
        If Not newRecord And absenceCode <> txtCode.Text Then
            If Not OleGeneric.VerifyUniqueKey("EMPABSENCE", "ABSENCECD", absenceCode, OleGeneric.DatabaseType.Emp_Main) Then
                validationError.Append("Type Cannot Be Changed, Transactions Already Exists With This Type.")
            End If
        End If
        If validationError.Length > 0 Then
            MessageBox.Show(validationError.ToString, "Please Correct the Following...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Under Mono a button's own DialogResult closes the dialog before this check runs, so cmdOK
            ' has none; None keeps the dialog open for the user to correct the input.
            DialogResult = Windows.Forms.DialogResult.None
            Return False
        Else
            DialogResult = Windows.Forms.DialogResult.OK
            Return True
        End If
    End Function

#Region " Loading Work "

    Private Sub frmReminderCategoryDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'close the connection first
        Dim theManager As New EmpManager
        Utilities.LoadLookupEditor(luePayCode, BaseUtilities.ListType.EmployeePayCodes, theManager)
        theManager.Close()

        'Set events
        AddHandler luePayCode.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown

        If Not newRecord Then
            LoadAbsenceCodeData()
        End If
    End Sub

    Private Sub LoadAbsenceCodeData()
        Dim sqlr As IDataReader
        Dim theManager As New EmpManager
        sqlr = theManager.GetAbsenceCodeDetails(absenceCode)

        sqlr.Read()

        txtCode.Text = BaseUtilities.FixNullString(sqlr("ABSENCECD"))
        txtCode.Enabled = False

        txtDescription.Text = BaseUtilities.FixNullString(sqlr("DESCRIPTION"))

        nudMax.Value = BaseUtilities.FixNullDecimal(sqlr("MAXHRS"))

        chkACTIVE.Checked = BaseUtilities.FixNullBoolean(sqlr("ACTIVE"))
        ' Snapshot taken after loading, compared against the checkbox on save.
        previouslyActive = chkACTIVE.Checked

        BaseUtilities.SelectItemInLookupEditor(luePayCode, BaseUtilities.FixNullString(sqlr("ACTIVITY_CD")))

        sqlr.Close()
        theManager.Close()
    End Sub

#End Region

End Class
