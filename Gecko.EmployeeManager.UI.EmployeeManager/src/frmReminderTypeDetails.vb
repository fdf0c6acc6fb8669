' Dialog that creates a reminder type, or edits an existing one, including its auto-scheduling
' settings. The constructor used sets createNew. On Load, the category lookup, the next-type
' lookup and the due-date-basis combo are filled, and in edit mode the stored row is copied into
' the controls. Changing the category reloads the next-type list. OK runs ValidateInput, which
' reports every error at once and sets DialogResult, then builds a name/value parameter list and
' passes it to CreateReminderType or UpdateReminderType.
Imports Gecko.BLL.BaseUtilities
Imports Gecko.BLL.Utilities
Imports Gecko.DAL.OleGeneric

Public Class frmReminderTypeDetails

    ''' <summary>
    ''' Only the parameterless constructor sets this to True; it decides whether Load reads an
    ''' existing row and whether OK creates or updates.
    ''' </summary>
    Private createNew As Boolean
    ''' <summary>
    ''' Original key of the record being edited; both stay Nothing in create mode and are sent as
    ''' the update key.
    ''' </summary>
    Private categoryID As String, typeID As String
    ''' <summary>
    ''' Active flag as loaded, so OK can stamp an inactive date only when a record goes from active
    ''' to inactive; it stays False for a new record.
    ''' </summary>
    Private previouslyActive As Boolean
    ''' <summary>
    ''' Used only while the form loads and closed at the end of Load; the other methods open their
    ''' own EmpManager.
    ''' </summary>
    Private m_empCon As Gecko.DAL.EmpManager

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        createNew = True

    End Sub

    Public Sub New(ByVal categoryID As String, ByVal typeID As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        createNew = False
        Me.categoryID = categoryID
        Me.typeID = typeID

    End Sub

    ''' <summary>
    ''' Order matters: the category lookup must be filled before LoadTypeList, which reads
    ''' lueCategory.EditValue to choose which types to list.
    ''' </summary>
    Private Sub frmReminderTypeDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        m_empCon = New Gecko.DAL.EmpManager

        ' Load Category List
        LoadLookupEditor(lueCategory, Gecko.BLL.BaseUtilities.ListType.ReminderCategory, m_empCon)

        ' Load Transaction Type List
        LoadTypeList()

        'Load Set Due Date By List
        LoadSetDueDateByList(cmbNEXTTRANDTBASEDON)

        AddHandler lueNextTransType.KeyDown, AddressOf LookUpEditorKeyDown

        ' Load data for the selected reminder type.
        If Not createNew Then
            ' Setting the category here fires lueCategory_EditValueChanged, which reloads the
            ' next-type list for that category before the stored next type is selected in it.
            LoadReminderTypeData()
        End If

        m_empCon.Close()

    End Sub

    ''' <summary>
    ''' With no category selected, an empty code is passed to GetReminderTypeList.
    ''' </summary>
    Private Sub LoadTypeList()

        ' get Category
        Dim categoryCode As String
        If lueCategory.EditValue Is Nothing Then
            categoryCode = ""
        Else
            categoryCode = lueCategory.EditValue.ToString
        End If

        Dim empCon As New Gecko.DAL.EmpManager
        Dim dr As IDataReader = empCon.GetReminderTypeList(categoryCode)

        Dim lstTypes As New ArrayList

        While dr.Read
            ' Reader column 1 is passed as the first CodedItem argument and column 0 as the
            ' second.
            lstTypes.Add(New Gecko.BLL.CodedItem(Convert.ToString(dr.Item(1)), Convert.ToString(dr.Item(0))))
        End While
        ' The reader is closed before its connection.
        dr.Close()
        empCon.Close()

        lueNextTransType.Properties.DataSource = lstTypes
        lueNextTransType.Properties.BestFit()

        ' The popup width is the sum of the best-fit column widths, so every column shows; columns
        ' of 80 and 120 give a popup of 200.
        Dim intTotalWidth As Integer = 0
        For ColumnCount As Integer = 0 To lueNextTransType.Properties.Columns.Count - 1
            intTotalWidth = intTotalWidth + lueNextTransType.Properties.Columns.Item(ColumnCount).Width
        Next

        lueNextTransType.Properties.PopupWidth = intTotalWidth

    End Sub

    ''' <summary>
    ''' Expects a row for categoryID and typeID, because fields are read right after the first Read.
    ''' </summary>
    Private Sub LoadReminderTypeData()

        Dim empCon As New Gecko.DAL.EmpManager
        Dim dr As IDataReader = empCon.GetReminderTypeDetails( _
        categoryID, typeID)
        dr.Read()

        ' Type Code Properties
        SelectItemInLookupEditor(lueCategory, FixNullString(dr.Item("CATEGORY")))
        txtType.Text = FixNullString(dr.Item("TYPE"))

        ' Reminder Description
        txtDESCRIPTION.Text = FixNullString(dr.Item("DESCRIPTION"))

        ' Due Every
        txtDUE_EVERY.Text = FixNullString(dr.Item("DUE_EVERY"))

        'Warning Period
        txtWARNING_PD.Text = FixNullString(dr.Item("WARNING_PD"))

        ' Is Active?
        previouslyActive = FixNullBoolean(dr.Item("ACTIVE"))
        ' Setting Checked here can raise the checkbox's change event, but nothing in this form
        ' handles it.
        chkACTIVE.Checked = previouslyActive

        ' Next Reminder Type
        Dim nextTypeCode As String = FixNullString(dr.Item("NEXTTRANTYPE"))
        ' An empty next type leaves both radio buttons as designed.
        If nextTypeCode.Length > 0 Then
            ' A next type equal to the record's own type shows as Same; type X with next type X
            ' checks rbSame.
            If nextTypeCode = txtType.Text Then
                rbSame.Checked = True
            Else
                rbDiff.Checked = True
                ' Selecting a value fires lueNextTransType_EditValueChanged, which also checks
                ' rbDiff.
                SelectItemInLookupEditor(lueNextTransType, nextTypeCode)
            End If
        End If

        Dim autoSchedule As String = FixNullString(dr.Item("AUTOSCHEDULE"))
        ' "N" or an empty value means auto scheduling is off. Any other value checks the box,
        ' which enables gbAUTOSCHED through its handler, but only C, D or E select a trigger
        ' button.
        If Not (autoSchedule = "N" Or autoSchedule.Length = 0) Then
            ' Auto scheduling is on, select the trigger
            chkAUTOSCHED.Checked = True
            Select Case autoSchedule
                Case "C"
                    rbC.Checked = True
                Case "D"
                    rbD.Checked = True
                Case "E"
                    rbE.Checked = True
            End Select

        End If


        ' The stored value picks the combo item.
        SelectItemInComboBox(cmbNEXTTRANDTBASEDON, FixNullString(dr.Item("NEXTTRANDTBASEDON")))

        'Required Hours
        txtRQDHR.Text = FixNullString(dr.Item("RQDHR"))

        dr.Close()
        empCon.Close()

    End Sub

    Private Sub chkAUTOSCHED_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAUTOSCHED.CheckedChanged

        ' The trigger group can be edited only while auto scheduling is checked.
        gbAUTOSCHED.Enabled = chkAUTOSCHED.Checked

    End Sub

    Private Sub lueNextTransType_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lueNextTransType.EditValueChanged

        ' Convert.ToString turns Nothing into "", so clearing the lookup leaves the radio buttons
        ' as they are.
        If Convert.ToString(lueNextTransType.EditValue).Length > 0 Then rbDiff.Checked = True

    End Sub
    ''' <summary>
    ''' Nothing is saved when validation fails; ValidateInput has then set DialogResult to None,
    ''' which keeps the dialog open.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        If ValidateInput() Then

            ' Capture entered parameters
            Dim parmList As New ArrayList
            parmList.Add(GetParameter("TYPE", txtType.Text))
            parmList.Add(GetParameter("CATEGORY", lueCategory.EditValue))
            parmList.Add(GetParameter("DESCRIPTION", txtDESCRIPTION.Text))
            parmList.Add(GetParameter("WARNING_PD", txtWARNING_PD.Text))
            parmList.Add(GetParameter("ACTIVE", chkACTIVE.Checked))
            parmList.Add(GetParameter("RQDHR", txtRQDHR.Text))

            ' Active sends a null INACTDATE. A change from active to inactive sends today's short
            ' date string. A record that stays inactive sends no INACTDATE, so the stored date is
            ' kept.
            If chkACTIVE.Checked Then
                ' Include Inactive Date
                parmList.Add(GetParameter("INACTDATE", DBNull.Value))
            ElseIf previouslyActive <> chkACTIVE.Checked Then
                ' Include Current Date
                parmList.Add(GetParameter("INACTDATE", Date.Now.ToShortDateString))
            End If


            If chkAUTOSCHED.Checked Then

                ' If no trigger button is checked, no AUTOSCHEDULE parameter is added at all.
                If rbD.Checked Then
                    parmList.Add(GetParameter("AUTOSCHEDULE", "D"))
                ElseIf rbC.Checked Then
                    parmList.Add(GetParameter("AUTOSCHEDULE", "C"))
                ElseIf rbE.Checked Then
                    parmList.Add(GetParameter("AUTOSCHEDULE", "E"))
                End If


                ' Same stores the record's own type as its next type.
                If rbSame.Checked Then
                    parmList.Add(GetParameter("NEXTTRANTYPE", txtType.Text))
                Else
                    parmList.Add(GetParameter("NEXTTRANTYPE", lueNextTransType.EditValue))
                End If
                parmList.Add(GetParameter("DUE_EVERY", txtDUE_EVERY.Text))
                parmList.Add(GetParameter("NEXTTRANDTBASEDON", cmbNEXTTRANDTBASEDON.SelectedValue))

            Else
                ' With auto scheduling off, the schedule fields are sent as nulls whatever the
                ' controls hold.
                parmList.Add(GetParameter("AUTOSCHEDULE", "N"))
                parmList.Add(GetParameter("NEXTTRANTYPE", DBNull.Value))
                parmList.Add(GetParameter("NEXTTRANDTBASEDON", DBNull.Value))
                parmList.Add(GetParameter("DUE_EVERY", DBNull.Value))
            End If

            ' Execute the proper Employee Manager Action
            Dim empCon As New Gecko.DAL.EmpManager
            If createNew Then
                empCon.CreateReminderType(parmList)
            Else
                ' Add keys to the parmList for updating an existing type
                parmList.Add(GetParameter("TYPE", typeID))
                parmList.Add(GetParameter("CATEGORY", categoryID))
                empCon.UpdateReminderType(parmList)
            End If
            empCon.Close()

        End If

    End Sub

    ''' <summary>
    ''' Collects every message before showing them. A control takes focus only if the message text
    ''' is still empty at that point, so focus lands on the first failing field.
    ''' </summary>
    Private Function ValidateInput() As Boolean

        Dim errorMessage As New System.Text.StringBuilder

        ' Check for required fields
        If lueCategory.EditValue Is Nothing Then
            ' A Nothing EditValue and an empty EditValue both count as a missing category.
            errorMessage.Append("Category Cannot Be Blank." & vbNewLine)
            lueCategory.Focus()
        ElseIf lueCategory.EditValue.ToString.Length = 0 Then
            errorMessage.Append("Category Cannot Be Blank." & vbNewLine)
            lueCategory.Focus()
        End If
        If txtType.Text.Length = 0 Then
            If errorMessage.Length <= 0 Then
                txtType.Focus()
            End If
            errorMessage.Append("Type Cannot Be Blank." & vbNewLine)
        End If
        If txtWARNING_PD.Text.Length <> 0 Then
            ' An empty warning period or required-hours field passes; only non-empty text must be
            ' numeric.
            If Not IsNumeric(txtWARNING_PD.Text) Then
                If errorMessage.Length < 1 Then
                    txtWARNING_PD.Focus()
                    txtWARNING_PD.SelectAll()
                End If
                errorMessage.Append("Warning Period Must Be Numeric." & vbNewLine)
            End If
        End If
        If txtRQDHR.Text.Length <> 0 Then
            If Not IsNumeric(txtRQDHR.Text) Then
                If errorMessage.Length < 1 Then
                    txtRQDHR.Focus()
                    txtRQDHR.SelectAll()
                End If
                errorMessage.Append("Required Hours Must Be Numeric." & vbNewLine)
            Else
                ' More than two digits after the last dot fail. For "12.345", the dot is at 2 and
                ' the length is 6, and 2 < 3 fails the check. For "12.34", 2 < 2 is false, so it
                ' passes.
                If txtRQDHR.Text.LastIndexOf(".") >= 0 AndAlso txtRQDHR.Text.LastIndexOf(".") < (txtRQDHR.Text.Length - 3) Then
                    If errorMessage.Length < 1 Then
                        txtRQDHR.Focus()
                        txtRQDHR.SelectAll()
                    End If
                    errorMessage.Append("Required Hours Can Only Contain 2 Decimal Places." & vbNewLine)
                End If
            End If
        End If

        If chkAUTOSCHED.Checked Then

            ' Due Every, the next type (when Different is chosen) and the date basis are required
            ' only while auto scheduling is checked.
            If txtDUE_EVERY.Text.Length <= 0 Then
                If errorMessage.Length < 1 Then
                    txtDUE_EVERY.Focus()
                    txtDUE_EVERY.SelectAll()
                End If
                errorMessage.Append("Due Every Cannot Be Blank." & vbNewLine)
            Else
                If Not IsNumeric(txtDUE_EVERY.Text) Then
                    If errorMessage.Length < 1 Then
                        txtDUE_EVERY.Focus()
                        txtDUE_EVERY.SelectAll()
                    End If
                    errorMessage.Append("Due Every Must Be Numeric." & vbNewLine)
                End If
            End If

            If rbDiff.Checked Then
                If lueNextTransType.EditValue Is Nothing Then
                    If errorMessage.Length < 1 Then
                        lueNextTransType.Focus()
                    End If
                    errorMessage.Append("Next Transaction Type Cannot Be Blank." & vbNewLine)
                ElseIf lueNextTransType.EditValue.ToString.Length = 0 Then
                    If errorMessage.Length < 1 Then
                        lueNextTransType.Focus()
                    End If
                    errorMessage.Append("Next Transaction Type Cannot Be Blank." & vbNewLine)
                End If
            End If

            ' SelectedIndex -1 means no date basis is chosen.
            If cmbNEXTTRANDTBASEDON.SelectedIndex = -1 Then
                If errorMessage.Length < 1 Then
                    cmbNEXTTRANDTBASEDON.Focus()
                End If
                errorMessage.Append("Next Transaction Date Based On Cannot Be Blank." & vbNewLine)
            End If

        End If


        ' Check for unique key if Type and/or Category have been changed
        If typeID <> txtType.Text Or categoryID <> Convert.ToString(lueCategory.EditValue) Then
            ' Runs only when the type or category differs from the loaded key. In create mode both
            ' are Nothing, which VB compares equal to "", so any non-empty type triggers the
            ' uniqueness check.
            If Not VerifyUniqueMultiKey("REMINDER", _
                "TYPE", txtType.Text, _
                "CATEGORY", Convert.ToString(lueCategory.EditValue), _
                Gecko.DAL.OleGeneric.DatabaseType.Emp_Main) Then
                errorMessage.Append("Reminder Type in Category Already Exists." & vbNewLine)
            End If
            ' In edit mode, changing the type or the category is refused when VerifyUniqueKey
            ' reports the original typeID as not unique in EMPTRANSACTIONS.
            If Not createNew Then
                ' Make sure type doesn't exists in transactions
                If Not VerifyUniqueKey("EMPTRANSACTIONS", "TYPE", typeID, Gecko.DAL.OleGeneric.DatabaseType.Emp_Main) Then
                    errorMessage.Append("Type Cannot Be Changed, Transactions Already Exists With This Type.")
                End If
            End If
        End If

        If errorMessage.Length > 0 Then
            ' Throw error because required fields are missing.
            MessageBox.Show( _
            errorMessage.ToString, _
            "Please Correct the Following...", _
            MessageBoxButtons.OK, MessageBoxIcon.Stop)
            ' The OK button carries no DialogResult (under Mono it would close the form before this check);
            ' setting None keeps the dialog open so the user can correct the listed errors.
            Me.DialogResult = DialogResult.None
            Return False
        Else
            ' Set dialog result and close form
            Me.DialogResult = DialogResult.OK
            Return True
        End If

    End Function

    ''' <summary>
    ''' Keeps the next-type choices limited to the selected category.
    ''' </summary>
    Private Sub lueCategory_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lueCategory.EditValueChanged
        LoadTypeList()
    End Sub
End Class
