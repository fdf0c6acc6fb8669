' Lets the user view and set one employee's maximum absence hours for a chosen absence type. On
' load, it fills the absence-code lookup through EmpManager, selects the type passed to the
' constructor, shows the employee text, and loads that type's values. Later changes to the lookup
' reload the values. Saving validates the input, then creates or updates a record depending on
' whether the last load found one. Each data step opens its own EmpManager and closes it when
' done.
Imports Gecko.BLL
Imports Gecko.DAL


Public Class frmEmpAbsence
    Private employeeID As Integer
    Private absenceType As String
    ''' <summary>
    ''' Set by LoadAbsenceValues and read by SaveData to choose update over create; an empty or
    ''' "ALL" type leaves it at its previous value.
    ''' </summary>
    Private hasRecord As Boolean
    Private employeeInfo As String
    ''' <summary>
    ''' While True, the EditValueChanged handler skips reloading values, so LoadAbsenceData can
    ''' select the initial item and then load the values once itself.
    ''' </summary>
    Private isLoading As Boolean

    ''' <summary>
    ''' Only stores the arguments; nothing is read from data until the form's Load event.
    ''' </summary>
    Public Sub New(ByVal p_employeeID As Integer, ByVal p_absenceType As String, ByVal p_employeeInfo As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        employeeID = p_employeeID
        absenceType = p_absenceType
        employeeInfo = p_employeeInfo

    End Sub

#Region "Loading Section"

    Private Sub LoadAbsenceData()
        ' *************************************************************************
        ' Purpose: Fill in the Form Data
        ' *************************************************************************

        isLoading = True

        ' Load the Lookup Data for the Employee
        Dim empManager As New EmpManager
        ' Fill the Absence Maintenance
        Utilities.LoadLookupEditor(lueABSENCECD, BaseUtilities.ListType.AbsenceCodes, empManager)
        empManager.Close()
        ' Selecting the item raises EditValueChanged, which, with isLoading set, only fills the
        ' description.
        Utilities.SelectItemInLookupEditor(Me.lueABSENCECD, Me.absenceType)

        Me.lblName.Text = Me.employeeInfo

        ' Needed here because the handler skipped the load while isLoading was True.
        Me.LoadAbsenceValues(Me.absenceType)

        isLoading = False

    End Sub

    Private Sub LoadAbsenceValues(ByVal p_absenceType As String)
        ' *************************************************************************
        ' Purpose: Load the Absence Values for the Type of Absence Selected
        ' *************************************************************************

        If p_absenceType = "" Or p_absenceType = "ALL" Then
            Me.txtMax.Clear()
            Me.lblConsumed.Text = ""
            Me.lblRemaining.Text = ""
            Me.lblDesc.Text = ""
            Exit Sub
        End If

        Dim value As Object

        Dim empManager As New EmpManager
        Try
            ' An existing record supplies the stored maximum and the consumed hours; otherwise the
            ' maximum defaults to the type's hours from GetMaxHours and consumption is blank.
            If empManager.HasAbsenceType(Me.employeeID, p_absenceType) Then
                hasRecord = True
                Dim dataRead As IDataReader = empManager.GetAbsenceDetails(Me.employeeID, p_absenceType)
                Try
                    ' If several rows come back, the fields show the last row's values.
                    While dataRead.Read
                        value = dataRead("MAXHRS")
                        Me.txtMax.Text = BaseUtilities.FixNullString(value)
                        value = dataRead("CONSUMEDHRS")
                        Me.lblConsumed.Text = BaseUtilities.FixNullString(value)
                        If Me.txtMax.Text <> "" And Me.lblConsumed.Text <> "" Then
                            ' For example, a maximum of 40 and 12.5 consumed display 27.5
                            ' remaining; if either value is null, remaining is left blank.
                            Me.lblRemaining.Text = CStr(CSng(Me.txtMax.Text) - CSng(Me.lblConsumed.Text))
                        Else
                            Me.lblRemaining.Text = ""
                        End If
                    End While
                Finally
                    dataRead.Close()
                End Try
            Else
                hasRecord = False
                Me.lblConsumed.Text = ""
                Me.lblRemaining.Text = ""
                Me.txtMax.Text = empManager.GetMaxHours(p_absenceType)
            End If
        Finally
            empManager.Close()
        End Try

    End Sub

#End Region

    Private Sub lueABSENCECD_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lueABSENCECD.EditValueChanged
        ' *************************************************************************
        ' Purpose: Fill in the Form Data based on the selected type.
        ' *************************************************************************

        Dim key As String = Convert.ToString(Me.lueABSENCECD.EditValue)

        ' Only a real code has a data-source row, found by key and cast to CodedItem for its
        ' description.
        If key.Length > 0 And key <> "ALL" Then
            Dim foundRecord As Gecko.BLL.CodedItem = CType(Me.lueABSENCECD.Properties.GetDataSourceRowByKeyValue(key), Gecko.BLL.CodedItem)
            Me.lblDesc.Text = foundRecord.Description
        End If

        ' Outside loading, every selection change reloads the values, including the empty key,
        ' which clears the fields.
        If Not Me.isLoading Then
            Me.LoadAbsenceValues(key)
        End If

    End Sub

#Region "Validation Save Delete"

    Private Function ValidateInput() As Boolean
        ' *************************************************************************
        ' Purpose: Check if data is sufficient for the intended transaction
        ' *************************************************************************

        Dim strError As New System.Text.StringBuilder


        ' The numeric test comes first, so CSng in the ElseIf only sees numeric text; zero passes.
        ' Focus goes only to the first failing control, while the text is still empty.
        If Not IsNumeric(Me.txtMax.Text) Then
            If strError.Length <= 0 Then Me.txtMax.Focus()
            strError.Append("Hours Must Be In Numeric Format." & ControlChars.NewLine)
        ElseIf CSng(Me.txtMax.Text) < 0 Then
            If strError.Length <= 0 Then Me.txtMax.Focus()
            strError.Append("Hours Must Be A Positive Number." & ControlChars.NewLine)
        End If

        ' Rejects no selection and the "ALL" entry.
        If CStr(Me.lueABSENCECD.EditValue) Is "" Or Me.lueABSENCECD.EditValue Is Nothing Or CStr(Me.lueABSENCECD.EditValue) = "ALL" Then
            If strError.Length <= 0 Then Me.lueABSENCECD.Focus()
            strError.Append("Type Cannot Be Blank." & ControlChars.NewLine)
        End If

        If strError.Length > 0 Then
            MessageBox.Show(strError.ToString, "Please Correct the Following...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' cmdOK carries no DialogResult (under Mono it would close the dialog before this check), so
            ' setting None keeps the dialog open for the user to correct the input.
            Me.DialogResult = DialogResult.None
            Return False
        Else
            Return True
        End If

    End Function

#End Region


    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' Setting OK only after a successful save closes the dialog; a failed validation has
        ' already set None.
        If Me.SaveData() Then Me.DialogResult = DialogResult.OK
    End Sub

    Private Function SaveData() As Boolean
        ' *************************************************************************
        ' Purpose: Check the Input Then Create or Update Existing Record
        ' *************************************************************************
        If Not Me.ValidateInput() Then Return False

        Dim empManager As New EmpManager

        If hasRecord Then
            empManager.UpdateAbsence(Me.employeeID, CStr(Me.lueABSENCECD.EditValue), CSng(Me.txtMax.Text))
        Else
            empManager.CreateAbsence(Me.employeeID, CStr(Me.lueABSENCECD.EditValue), CSng(Me.txtMax.Text))
        End If

        empManager.Close()
        Return True
    End Function

    Private Sub cmdNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdNew.Click
        ' *************************************************************************
        ' Purpose: Check the Input Then Create or Update Existing Record, Ready for New
        ' *************************************************************************
        Me.SaveData()
        ' Clearing the selection raises EditValueChanged with an empty key, which blanks the
        ' fields and keeps the dialog open for the next entry.
        Utilities.SelectItemInLookupEditor(Me.lueABSENCECD, "")

    End Sub

    Private Sub frmEmpAbsence_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' All data loading starts here, after the designer controls exist.
        Me.LoadAbsenceData()
    End Sub
End Class
