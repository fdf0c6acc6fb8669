' Loads two single-row option records into the form, one from GetEmployeeDistrictDetails and one
' from GetEmployeeDetails, and keeps each record's ID in a field. OK writes the edited values back
' in two separate update calls, each keyed by the ID kept at load time, so LoadEmployeeOptionsData
' must have run before OK is clicked. Paired browse and clear buttons set or empty the two warning
' sound paths. Clock buttons open a time picker for the begin and end time boxes.
Imports Gecko.BLL
Imports Gecko.DAL
Imports System.IO

Public Class frmEmployeeManagementOptions

#Region "Fields"
    ''' <summary>
    ''' Holds the ID column of the GetEmployeeDetails row; cmdOK_Click sends it as the ID parameter
    ''' to UpdateEmployeeManagement.
    ''' </summary>
    Dim employeeID As String
    ''' <summary>
    ''' Holds the ID column of the GetEmployeeDistrictDetails row; cmdOK_Click sends it as the ID
    ''' parameter to UpdateEmployeeDistrict.
    ''' </summary>
    Dim tripID As String
#End Region

#Region "Form Level Events"

    ''' <summary>
    ''' Fills every editor and both ID fields before the user can edit or save.
    ''' </summary>
    Private Sub frmEmployeeManagementOptions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        LoadEmployeeOptionsData()
    End Sub

#End Region

#Region "Public Methods"
    ''' <summary>
    ''' Each reader is used for one row only, and every column passes through the FixNull helper
    ''' that matches its editor: strings for text boxes, integers for spin editors, dates for date
    ''' editors.
    ''' </summary>
    Public Sub LoadEmployeeOptionsData()

        Dim oleIdr As IDataReader = Gecko.DAL.OleOptions.GetEmployeeDistrictDetails
        ' Only the first row is read, and all fields below come from that row.
        oleIdr.Read()

        tripID = BaseUtilities.FixNullString(oleIdr("ID"))
        txtUSERCAPT1.Text = BaseUtilities.FixNullString(oleIdr("USERCAPT1"))
        txtUSERCAPT2.Text = BaseUtilities.FixNullString(oleIdr("USERCAPT2"))
        txtUSERCAPT3.Text = BaseUtilities.FixNullString(oleIdr("USERCAPT3"))
        txtUSERCAPT4.Text = BaseUtilities.FixNullString(oleIdr("USERCAPT4"))
        txtUSERCAPT5.Text = BaseUtilities.FixNullString(oleIdr("USERCAPT5"))
        txtUSERDATECAPT1.Text = BaseUtilities.FixNullString(oleIdr("USERDATECAPT1"))
        txtUSERDATECAPT2.Text = BaseUtilities.FixNullString(oleIdr("USERDATECAPT2"))
        ' The reader is closed here because the same variable is reassigned to the second reader
        ' next, which would otherwise leave this one open with no reference.
        oleIdr.Close()

        oleIdr = Gecko.DAL.OleOptions.GetEmployeeDetails
        oleIdr.Read()

        ' This ID identifies the row that cmdOK_Click later updates with the fields loaded from
        ' this reader.
        employeeID = BaseUtilities.FixNullString(oleIdr("ID"))
        txtUSERCAPT6.Text = BaseUtilities.FixNullString(oleIdr("USERCAPT6"))
        txtUSERCAPT7.Text = BaseUtilities.FixNullString(oleIdr("USERCAPT7"))
        txtUSERCAPT8.Text = BaseUtilities.FixNullString(oleIdr("USERCAPT8"))
        txtUSERCAPT9.Text = BaseUtilities.FixNullString(oleIdr("USERCAPT9"))
        txtUSERCAPT10.Text = BaseUtilities.FixNullString(oleIdr("USERCAPT10"))
        txtUSERDATECAPT3.Text = BaseUtilities.FixNullString(oleIdr("USERDATECAPT3"))
        txtUSERDATECAPT4.Text = BaseUtilities.FixNullString(oleIdr("USERDATECAPT4"))
        txtUSERDATECAPT5.Text = BaseUtilities.FixNullString(oleIdr("USERDATECAPT5"))

        txtACCUSERCAPT1.Text = BaseUtilities.FixNullString(oleIdr("ACCUSERCAPT1"))
        txtACCUSERCAPT2.Text = BaseUtilities.FixNullString(oleIdr("ACCUSERCAPT2"))
        txtACCUSERCAPT3.Text = BaseUtilities.FixNullString(oleIdr("ACCUSERCAPT3"))
        txtACCUSERCAPT4.Text = BaseUtilities.FixNullString(oleIdr("ACCUSERCAPT4"))
        txtACCUSERCAPT5.Text = BaseUtilities.FixNullString(oleIdr("ACCUSERCAPT5"))
        txtACCUSERCAPT6.Text = BaseUtilities.FixNullString(oleIdr("ACCUSERCAPT6"))
        txtACCUSERCAPT7.Text = BaseUtilities.FixNullString(oleIdr("ACCUSERCAPT7"))
        txtACCUSERDATECAPT1.Text = BaseUtilities.FixNullString(oleIdr("ACCUSERDATECAPT1"))
        txtACCUSERDATECAPT2.Text = BaseUtilities.FixNullString(oleIdr("ACCUSERDATECAPT2"))

        ' The last batch ID goes into a label and is not part of either update in cmdOK_Click, so
        ' it is shown only.
        lblLastBatchID.Text = BaseUtilities.FixNullString(oleIdr("LASTBATCHID"))
        spePrepTime.EditValue = BaseUtilities.FixNullInteger(oleIdr("PREP_TIME"))
        speCriticalLate.EditValue = BaseUtilities.FixNullInteger(oleIdr("CRITICAL_LATE"))
        txtLateWarningSound.Text = BaseUtilities.FixNullString(oleIdr("LATE_WARNING_SOUND"))
        txtCriticalWarningSound.Text = BaseUtilities.FixNullString(oleIdr("CRITICAL_WARNING_SOUND"))
        txtCheckinMessage.Text = BaseUtilities.FixNullString(oleIdr("CHECKIN_MESSAGE"))
        dteStart.EditValue = BaseUtilities.FixNullDate(oleIdr("MESSAGE_BEGIN_DATE"))
        dteEnd.EditValue = BaseUtilities.FixNullDate(oleIdr("MESSAGE_END_DATE"))

        oleIdr.Close()

    End Sub
#End Region

    ''' <summary>
    ''' Builds two named parameter lists that mirror the two readers in LoadEmployeeOptionsData.
    ''' Fields loaded from GetEmployeeDetails go to UpdateEmployeeManagement, and fields loaded from
    ''' GetEmployeeDistrictDetails go to UpdateEmployeeDistrict. A field moved between readers must
    ''' also move between these lists.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        Dim prmArray As New ArrayList


        prmArray.Add(Gecko.DAL.OleGeneric.GetParameter("USERCAPT6", txtUSERCAPT6.Text))
        prmArray.Add(Gecko.DAL.OleGeneric.GetParameter("USERCAPT7", txtUSERCAPT7.Text))
        prmArray.Add(Gecko.DAL.OleGeneric.GetParameter("USERCAPT8", txtUSERCAPT8.Text))
        prmArray.Add(Gecko.DAL.OleGeneric.GetParameter("USERCAPT9", txtUSERCAPT9.Text))
        prmArray.Add(Gecko.DAL.OleGeneric.GetParameter("USERCAPT10", txtUSERCAPT10.Text))

        prmArray.Add(Gecko.DAL.OleGeneric.GetParameter("USERDATECAPT3", txtUSERDATECAPT3.Text))
        prmArray.Add(Gecko.DAL.OleGeneric.GetParameter("USERDATECAPT4", txtUSERDATECAPT4.Text))
        prmArray.Add(Gecko.DAL.OleGeneric.GetParameter("USERDATECAPT5", txtUSERDATECAPT5.Text))

        'copying ACCIDENT settings
        prmArray.Add(Gecko.DAL.OleGeneric.GetParameter("ACCUSERCAPT1", txtACCUSERCAPT1.Text))
        prmArray.Add(Gecko.DAL.OleGeneric.GetParameter("ACCUSERCAPT2", txtACCUSERCAPT2.Text))
        prmArray.Add(Gecko.DAL.OleGeneric.GetParameter("ACCUSERCAPT3", txtACCUSERCAPT3.Text))
        prmArray.Add(Gecko.DAL.OleGeneric.GetParameter("ACCUSERCAPT4", txtACCUSERCAPT4.Text))
        prmArray.Add(Gecko.DAL.OleGeneric.GetParameter("ACCUSERCAPT5", txtACCUSERCAPT5.Text))
        prmArray.Add(Gecko.DAL.OleGeneric.GetParameter("ACCUSERCAPT6", txtACCUSERCAPT6.Text))
        prmArray.Add(Gecko.DAL.OleGeneric.GetParameter("ACCUSERCAPT7", txtACCUSERCAPT7.Text))

        prmArray.Add(Gecko.DAL.OleGeneric.GetParameter("ACCUSERDATECAPT1", txtACCUSERDATECAPT1.Text))
        prmArray.Add(Gecko.DAL.OleGeneric.GetParameter("ACCUSERDATECAPT2", txtACCUSERDATECAPT2.Text))

        ' Spin editors pass their Value, while the date editors below pass EditValue as loaded.
        prmArray.Add(Gecko.DAL.OleGeneric.GetParameter("PREP_TIME", spePrepTime.Value))
        prmArray.Add(Gecko.DAL.OleGeneric.GetParameter("CRITICAL_LATE", speCriticalLate.Value))
        prmArray.Add(Gecko.DAL.OleGeneric.GetParameter("LATE_WARNING_SOUND", txtLateWarningSound.Text))
        prmArray.Add(Gecko.DAL.OleGeneric.GetParameter("CRITICAL_WARNING_SOUND", txtCriticalWarningSound.Text))
        prmArray.Add(Gecko.DAL.OleGeneric.GetParameter("CHECKIN_MESSAGE", txtCheckinMessage.Text))
        prmArray.Add(Gecko.DAL.OleGeneric.GetParameter("MESSAGE_BEGIN_DATE", dteStart.EditValue))
        prmArray.Add(Gecko.DAL.OleGeneric.GetParameter("MESSAGE_END_DATE", dteEnd.EditValue))

        ' ID is appended after every data field and carries the value stored by
        ' LoadEmployeeOptionsData.
        prmArray.Add(Gecko.DAL.OleGeneric.GetParameter("ID", employeeID))
        Gecko.DAL.OleOptions.UpdateEmployeeManagement(prmArray)


        ' A fresh list ensures the second update receives none of the parameters sent to the
        ' first.
        prmArray = New ArrayList


        prmArray.Add(Gecko.DAL.OleGeneric.GetParameter("USERCAPT1", txtUSERCAPT1.Text))
        prmArray.Add(Gecko.DAL.OleGeneric.GetParameter("USERCAPT2", txtUSERCAPT2.Text))
        prmArray.Add(Gecko.DAL.OleGeneric.GetParameter("USERCAPT3", txtUSERCAPT3.Text))
        prmArray.Add(Gecko.DAL.OleGeneric.GetParameter("USERCAPT4", txtUSERCAPT4.Text))
        prmArray.Add(Gecko.DAL.OleGeneric.GetParameter("USERCAPT5", txtUSERCAPT5.Text))
        prmArray.Add(Gecko.DAL.OleGeneric.GetParameter("USERDATECAPT1", txtUSERDATECAPT1.Text))
        prmArray.Add(Gecko.DAL.OleGeneric.GetParameter("USERDATECAPT2", txtUSERDATECAPT2.Text))

        prmArray.Add(Gecko.DAL.OleGeneric.GetParameter("ID", tripID))
        Gecko.DAL.OleOptions.UpdateEmployeeDistrict(prmArray)
    End Sub

    ''' <summary>
    ''' One handler serves both clear buttons, and the clicked button's Name decides which sound
    ''' path box is emptied. Any other name does nothing.
    ''' </summary>
    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear1.Click, cmdClear2.Click

        Select Case CType(sender, Button).Name
            Case "cmdClear1"
                txtLateWarningSound.Text = ""
            Case "cmdClear2"
                txtCriticalWarningSound.Text = ""
            Case Else

        End Select


    End Sub

    ''' <summary>
    ''' The clicked button's Name picks the target text box, and the chosen file path is written
    ''' into it.
    ''' </summary>
    Private Sub cmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse2.Click, cmdBrowse1.Click

        Dim tb As TextBox

        Select Case CType(sender, Button).Name
            Case "cmdBrowse1"
                tb = txtLateWarningSound

            Case "cmdBrowse2"
                tb = txtCriticalWarningSound

            Case Else

        End Select

        Dim fd As New OpenFileDialog
        Dim ddr As DialogResult

        'Property CheckFileExists and Check Read Only property depends from saving
        'case/file processing components/functions
        fd.CheckFileExists = True
        ' The filter lists label and pattern pairs separated by the bar character, and the first
        ' pair (wav files) is selected by default.
        fd.Filter = "wav files (*.wav)|*.wav|All files (*.*)|*.*"


        ' Set path of initial directory in dialog box
        If tb.Text.Length > 0 Then
            ' For "C:\Sounds\late.wav", lastSlash is 9 and the substring "C:\Sounds" becomes the
            ' initial directory if that folder exists. A path with no backslash gives -1, and a
            ' path starting with one gives 0, so both fail the test and the dialog opens at its
            ' default folder.
            Dim lastSlash As Integer = tb.Text.LastIndexOf("\")
            If lastSlash > 0 AndAlso Directory.Exists(tb.Text.Substring(0, lastSlash)) Then
                fd.InitialDirectory = tb.Text.Substring(0, lastSlash)
            End If
        End If


        'Display the OPEN dialog box and fill the textbox
        'with file name 
        ddr = fd.ShowDialog()
        ' Cancelling the dialog leaves the existing path in the text box unchanged.
        If ddr = DialogResult.OK Then
            tb.Text = fd.FileName
        End If

    End Sub

    ''' <summary>
    ''' The clicked clock button's Name decides whether txtBeginTime or txtEndTime is handed to
    ''' BaseUtilities.ShowTimePicker.
    ''' </summary>
    Private Sub ClockPicker_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBeginClock.Click, cmdEndClock.Click

        Dim cmd As Button


        cmd = CType(sender, Button)
        Select Case cmd.Name
            Case "cmdBeginClock"
                BaseUtilities.ShowTimePicker(txtBeginTime)
            Case "cmdEndClock"
                BaseUtilities.ShowTimePicker(txtEndTime)
            Case Else

        End Select

    End Sub

End Class
