' Sets up the user-defined fields on the employee details form, checks the form's input before it
' is accepted, and lets the user replace the photo. LoadUserDefines reads one row of captions and
' passes each caption, with its label and editor, to SetupUserDefines. SetupUserDefines either
' hides the pair or captions it and fills lookup editors. ValidateInput collects every error into
' one message, moves focus only to the first failing field, and on failure keeps the form open.
' The photo double-click handler swaps in a newly loaded image and disposes the old one.
Imports Gecko.BLL
Imports Gecko.BLL.BaseUtilities
Imports Gecko.DAL
Imports Gecko.EmployeeManager.BLL
Imports DevExpress.XtraEditors
Imports System.Text

Partial Friend Class frmEmployeeDetails
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    Private Sub LoadUserDefines()
        Dim userDefines As IDataReader = m_empCon.GetUserDefinedFields()
        Dim result As String
        ' Only the first row is read, and its columns hold the captions for every user field.
        userDefines.Read()

        ' An empty caption here makes SetupUserDefines hide both the label and its editor.
        result = FixNullString(userDefines("USERCAPT6"))
        SetupUserDefines(result, lblUser6, txtUser6)

        result = FixNullString(userDefines("USERCAPT7"))
        SetupUserDefines(result, lblUser7, txtUser7)

        result = FixNullString(userDefines("USERCAPT8"))
        SetupUserDefines(result, lblUser8, txtUser8)

        result = FixNullString(userDefines("USERCAPT9"))
        SetupUserDefines(result, lblUser9, txtUser9)

        result = FixNullString(userDefines("USERCAPT10"))
        SetupUserDefines(result, lblUser10, txtUser10)

        ' Label numbers for date fields run ten above the caption number: date caption 3 goes to
        ' lblUser13, and date caption 1 goes to lblUser11.
        result = FixNullString(userDefines("USERDATECAPT3"))
        SetupUserDefines(result, lblUser13, dteUserDT3)

        result = FixNullString(userDefines("USERDATECAPT4"))
        SetupUserDefines(result, lblUser14, dteUserDT4)

        result = FixNullString(userDefines("USERDATECAPT5"))
        SetupUserDefines(result, lblUser15, dteUserDT5)

        result = FixNullString(userDefines("USERCAPT1"))
        SetupUserDefines(result, lblUser1, txtUser1)

        result = FixNullString(userDefines("USERCAPT2"))
        SetupUserDefines(result, lblUser2, txtUser2)

        result = FixNullString(userDefines("USERCAPT3"))
        SetupUserDefines(result, lblUser3, txtUser3)

        result = FixNullString(userDefines("USERCAPT4"))
        SetupUserDefines(result, lblUser4, txtUser4)

        result = FixNullString(userDefines("USERCAPT5"))
        SetupUserDefines(result, lblUser5, txtUser5)

        result = FixNullString(userDefines("USERDATECAPT1"))
        SetupUserDefines(result, lblUser11, dteUserDT1)

        result = FixNullString(userDefines("USERDATECAPT2"))
        SetupUserDefines(result, lblUser12, dteUserDT2)

        ' All captions must be read before the reader is closed here.
        userDefines.Close()
    End Sub

    'Helps control the display based on the 
    'Employee Database defines
    Private Sub SetupUserDefines(ByVal dbValue As String, ByVal lblControl As Label, ByVal controlName As Control)
        'Hides the control if the line is blank.
        If dbValue.Length = 0 Then
            ' The label and editor are hidden together, so a caption never shows without its
            ' input.
            controlName.Visible = False
            lblControl.Visible = False
        Else
            'Load up LookupEdit
            Dim empConx As New Gecko.DAL.EmpManager

            ' The type is matched by its full name, so only an exact LookUpEdit is filled. Text
            ' and date editors only get their caption.
            If controlName.GetType.ToString = "DevExpress.XtraEditors.LookUpEdit" Then
                ' A case-sensitive "Accident" anywhere in the label's name picks the accident
                ' list. For example, lblAccidentUser1 loads AccidentUserDefined, while lblUser6
                ' loads GenericUserDefined.
                If Not (lblControl.Name.IndexOf("Accident") = -1) Then
                    Utilities.LoadLookupEditor(CType(controlName, LookUpEdit), ListType.AccidentUserDefined, empConx)
                Else
                    Utilities.LoadLookupEditor(CType(controlName, LookUpEdit), ListType.GenericUserDefined, empConx)
                End If
            End If

            ' A connection is opened for every non-blank caption, even when nothing is loaded, so
            ' it is closed here in every case.
            empConx.Close()
            ' A caption of "Dept" is shown as "Dept:".
            lblControl.Text = dbValue & ":"
        End If
    End Sub

    Private Function ValidateInput() As Boolean
        Dim errors As New StringBuilder

        If txtSTUID.Text.Length <= 0 Then
            errors.Append("Employee ID Cannot Be Blank." & vbNewLine)
            tabControl.SelectedTab = tabGeneral
            txtSTUID.Focus()
            txtSTUID.SelectAll()
        Else
            'Do a unique id checker here
            If employeeDistrictID <> txtSTUID.Text Then
                Dim id As New Gecko.DAL.EmpManager
                If id.VerifyUniqueEmployeeNumber(txtSTUID.Text) = False Then
                    'We found a duplicate.
                    If errors.Length <= 0 Then
                        tabControl.SelectedTab = tabGeneral
                        txtSTUID.Focus()
                        txtSTUID.SelectAll()
                    End If
                    errors.Append("Employee ID Already Exists." & vbNewLine)
                End If
                id.Close()
            End If
        End If

        ' A blank PIN is allowed and skips both PIN checks.
        If txtPIN.Text.Length > 0 Then
            'Exit is a reserved key word in the Check-IN Station.
            If txtPIN.Text.ToUpper = "EXIT" Then
                If errors.Length <= 0 Then
                    tabControl.SelectedTab = tabEmployment
                    txtPIN.Focus()
                    txtPIN.SelectAll()
                End If
                errors.Append("Check-IN PIN is Invalid." & vbNewLine)
            Else
                'Added to check for unique pin.
                'Note: if the pin is blank, then we don't care..
                If txtPIN.Text <> previousPin Then
                    If Gecko.DAL.OleGeneric.VerifyUniqueKey("EMPLOYEE", "PIN", txtPIN.Text, Gecko.DAL.OleGeneric.DatabaseType.Emp_Main) = False Then
                        If errors.Length <= 0 Then
                            tabControl.SelectedTab = tabEmployment
                            txtPIN.Focus()
                            txtPIN.SelectAll()
                        End If
                        errors.Append("Check-IN PIN Already Exists." & vbNewLine)
                    End If
                End If
            End If
        End If

        ' Focus moves only while no error has been recorded, so the first failing field keeps it.
        ' For example, if both names are blank, focus stays on the first name and both messages
        ' are listed.
        If txtFirstName.Text.Length <= 0 Then
            If errors.Length <= 0 Then
                tabControl.SelectedTab = tabGeneral
                txtFirstName.Focus()
                txtFirstName.SelectAll()
            End If
            errors.Append("First Name Cannot Be Blank." & vbNewLine)
        End If

        If txtLastName.Text.Length <= 0 Then
            If errors.Length <= 0 Then
                tabControl.SelectedTab = tabGeneral
                txtLastName.Focus()
                txtLastName.SelectAll()
            End If
            errors.Append("Last Name Cannot Be Blank." & vbNewLine)
        End If

        ' Only a missing value (Nothing) counts as blank for the hire date.
        If dteHIREDATE.EditValue Is Nothing Then
            If errors.Length <= 0 Then
                tabControl.SelectedTab = tabEmployment
                dteHIREDATE.Focus()
            End If
            errors.Append("Hire Date Cannot Be Blank." & vbNewLine)
        End If

        If lueEMPTYPE.EditValue Is Nothing Then
            If errors.Length <= 0 Then
                tabControl.SelectedTab = tabEmployment
                lueEMPTYPE.Focus()
            End If
            errors.Append("Employee Type Cannot Be Blank." & vbNewLine)
        End If

        ' Seniority is optional. When it is given, IsNumeric also accepts forms such as "1.5".
        If txtSENIORITY.Text.Length > 0 Then
            If IsNumeric(txtSENIORITY.Text) = False Then
                If errors.Length <= 0 Then
                    tabControl.SelectedTab = tabEmployment
                    txtSENIORITY.SelectAll()
                    txtSENIORITY.Focus()
                End If
                errors.Append("Seniority Must Be Numeric." & vbNewLine)
            End If
        End If

        If errors.Length > 0 Then
            MessageBox.Show(errors.ToString, "Please Correct the Following...", _
                MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Setting DialogResult to None keeps a modal form open so the user can correct the
            ' fields.
            Me.DialogResult = Windows.Forms.DialogResult.None
            Return False
        End If
        Return True
    End Function

    Private Sub imgPHOTO_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgPHOTO.DoubleClick
        Dim imageDialog As New OpenFileDialog()
        Dim phResult As DialogResult

        phResult = imageDialog.ShowDialog()

        If phResult = Windows.Forms.DialogResult.OK Then
            ' The flag is set only when the user confirms the dialog with an image, so cancelling
            ' or a refused file leaves the current photo and the flag unchanged.
            ' The dialog has no file filter, so a file that is not an image is refused with a message.
            Dim newImage As Image = LoadImageFile(imageDialog.FileName)
            If newImage Is Nothing Then Return
            ' The flag is set only after a usable image is loaded.
            imageChanged = True
            Dim oldImage As Image = imgPHOTO.Image
            imgPHOTO.Image = newImage
            ' The old image is disposed only after the new one is shown, so the control never
            ' holds a disposed image.
            If oldImage IsNot Nothing Then oldImage.Dispose()
        End If

    End Sub

End Class
