Imports System.Windows.Forms

''' <summary>
''' Shared helpers for every form: database value clean-up, the standard messages, lookup and
''' combo selection, the time picker and the Delete-key handlers. Utilities inherits it.
''' </summary>
Public Class BaseUtilities

#Region " Types "

    ''' <summary>
    ''' The lists Utilities.LoadLookupEditor can load.
    ''' </summary>
    Public Enum ListType
        Divisions
        Departments
        EmployeeType
        EmployeeStatus
        Employees
        ReminderType
        ActiveReminderTypeList
        ActiveReminderCategoryList
        ReminderCategory
        Ethnicity
        AbsenceCodes
        AbsenceList
        ShiftList
        Vehicle
        VehicleTypes
        AccidentType
        InUseFor
        AccidentInjury
        AccidentDamage
        TrainingCode
        TrainingCategory
        TrainingCategory2
        AccidentUserDefined
        GenericUserDefined
        SecurityGroup
        CustomerTypes
        ReportGroups
        ReportFamily
        TrainingGroup
        EmployeePayCodes
        ReportFamilyFilter
    End Enum

    ''' <summary>
    ''' The code tables Utilities.GetValues describes.
    ''' </summary>
    Public Enum GenericType
        RminderCategory
        Contributors
        InUseFor
        AccidentInjury
        AccidentDamage
        AccidentType
        Department
        EmployeeStatus
        Ethnicity
        Division
        EmployeeType
        VehicleTypes
    End Enum

    ''' <summary>
    ''' A value type, so GetValues can fill a copy of an empty one. linkedInfo holds LinkedInfo
    ''' entries naming the tables that may still use a code.
    ''' </summary>
    Public Structure GenericInfo
        Public tableName As String
        Public keyField As String
        Public descField As String
        Public activeField As String
        Public lookupTitle As String
        Public lookupLabelText As String
        Public detailsTitle As String
        Public detailsLabelText As String
        Public type As String
        Public reportSelectorTitle As String
        Public reportSelectorGroup As String
        Public codeLength As Integer
        Public descriptionLength As Integer
        Public linkedInfo As ArrayList
    End Structure

    ''' <summary>
    ''' Matches a lowercased time as the forms write it: "8:30 am", "08:30 pm", "8:30:00 pm"
    ''' (12-hour clock with am/pm, seconds optional) or "08:30", "17:45:00" (24-hour clock).
    ''' </summary>
    Public Const TimeRegEx As String = "^((0?[1-9]|1[0-2]):[0-5][0-9](:[0-5][0-9])? ?(am|pm)|([01]?[0-9]|2[0-3]):[0-5][0-9](:[0-5][0-9])?)$"

#End Region

#Region " Database Values "

    ''' <summary>
    ''' True for Nothing and DBNull.
    ''' </summary>
    Private Shared Function IsNullValue(ByVal value As Object) As Boolean
        Return value Is Nothing OrElse IsDBNull(value)
    End Function

    ''' <summary>
    ''' Nothing and DBNull give an empty string.
    ''' </summary>
    Public Shared Function FixNullString(ByVal value As Object) As String
        If IsNullValue(value) Then
            Return String.Empty
        End If
        Return value.ToString
    End Function

    ''' <summary>
    ''' Nothing and DBNull give Nothing (Date.MinValue).
    ''' </summary>
    Public Shared Function FixNullDate(ByVal value As Object) As Date
        If IsNullValue(value) OrElse value.ToString.Length = 0 Then
            Return Nothing
        End If
        Return CDate(value)
    End Function

    ''' <summary>
    ''' The date part as a short date string, or an empty string for a null value.
    ''' </summary>
    Public Shared Function FixNullDateString(ByVal value As Object) As String
        If IsNullValue(value) OrElse value.ToString.Length = 0 Then
            Return String.Empty
        End If
        Return CDate(value).ToShortDateString
    End Function

    ''' <summary>
    ''' The time part as a short time string, or an empty string for a null value.
    ''' </summary>
    Public Shared Function FixNullTimeString(ByVal value As Object) As String
        If IsNullValue(value) OrElse value.ToString.Length = 0 Then
            Return String.Empty
        End If
        Return CDate(value).ToShortTimeString
    End Function

    Public Shared Function FixNullInteger(ByVal value As Object) As Integer
        If IsNullValue(value) OrElse value.ToString.Length = 0 Then
            Return 0
        End If
        Return CInt(value)
    End Function

    Public Shared Function FixNullDecimal(ByVal value As Object) As Decimal
        If IsNullValue(value) OrElse value.ToString.Length = 0 Then
            Return 0D
        End If
        Return CDec(value)
    End Function

    Public Shared Function FixNullSingle(ByVal value As Object) As Single
        If IsNullValue(value) OrElse value.ToString.Length = 0 Then
            Return 0.0!
        End If
        Return CSng(value)
    End Function

    Public Shared Function FixNullBoolean(ByVal value As Object) As Boolean
        If IsNullValue(value) OrElse value.ToString.Length = 0 Then
            Return False
        End If
        Return CBool(value)
    End Function

    ''' <summary>
    ''' True for Nothing, DBNull and text that is empty or only spaces.
    ''' </summary>
    Public Shared Function IsStringEmpty(ByVal value As Object) As Boolean
        If IsNullValue(value) Then
            Return True
        End If
        Return value.ToString.Trim.Length = 0
    End Function

#End Region

#Region " Messages "

    ''' <summary>
    ''' item names what must be selected, action the button pressed, e.g. ("a Report", "Edit").
    ''' </summary>
    Public Shared Sub DisplayNoSelectionMessage(ByVal item As String, ByVal action As String)
        MessageBox.Show("Please Select " & item & " (" & action & ").", "Nothing Selected", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' True when the user answers Yes.
    ''' </summary>
    Public Shared Function DisplayConfirmDeleteMessage() As Boolean
        Dim result As DialogResult = MessageBox.Show("Are You Sure You Want To Delete The Selected Record(s)?", "Confirm Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        Return result = DialogResult.Yes
    End Function

    ''' <summary>
    ''' The picture in a picked file, read into memory so the file is not kept locked; Nothing,
    ''' after a message, when the file is not an image.
    ''' </summary>
    Public Shared Function LoadImageFile(ByVal path As String) As System.Drawing.Image
        Try
            Return System.Drawing.Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(path)))
        Catch ex As ArgumentException
            MessageBox.Show("File Is Not A Valid Image.")
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' tableName is the display name of the table that still uses the record.
    ''' </summary>
    Public Shared Sub DisplayRelatedTableMessage(ByVal tableName As String)
        MessageBox.Show("Cannot Delete Record, Related Row Exists in " & tableName & ".", "Cannot Delete", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

#End Region

#Region " Selection "

    ''' <summary>
    ''' Selects the row whose key is code; a code not in the list clears the editor.
    ''' </summary>
    Public Shared Sub SelectItemInLookupEditor(ByVal lookupControl As DevExpress.XtraEditors.LookUpEdit, ByVal code As String)
        If lookupControl.Properties.GetDataSourceRowByKeyValue(code) Is Nothing Then
            lookupControl.EditValue = Nothing
        Else
            lookupControl.EditValue = code
        End If
    End Sub

    ''' <summary>
    ''' Selects the item whose code (a CodedItem's Code, otherwise its text) is code; a code not
    ''' in the list leaves nothing selected.
    ''' </summary>
    Public Shared Sub SelectItemInComboBox(ByVal comboControl As ComboBox, ByVal code As String)
        Dim i As Integer
        Dim itemCode As String

        For i = 0 To comboControl.Items.Count - 1
            If TypeOf comboControl.Items(i) Is CodedItem Then
                itemCode = CType(comboControl.Items(i), CodedItem).Code
            Else
                itemCode = Convert.ToString(comboControl.Items(i))
            End If
            If itemCode = code Then
                comboControl.SelectedIndex = i
                Return
            End If
        Next
        comboControl.SelectedIndex = -1
    End Sub

#End Region

#Region " Time Picker "

    ''' <summary>
    ''' Opens the clock on the box's time; OK writes the chosen time back into the box.
    ''' </summary>
    Public Shared Sub ShowTimePicker(ByVal timeControl As TextBox)
        Dim clock As New frmTimeClock(timeControl.Text)
        If clock.ShowDialog() = DialogResult.OK Then
            timeControl.Text = clock.Time
        End If
        clock.Dispose()
    End Sub

#End Region

#Region " Key Handlers "

    ''' <summary>
    ''' KeyDown handler for a LookUpEdit: Delete clears its value.
    ''' </summary>
    Public Shared Sub LookUpEditorKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Delete Then
            Dim lookupControl As DevExpress.XtraEditors.LookUpEdit = CType(sender, DevExpress.XtraEditors.LookUpEdit)
            lookupControl.CancelPopup()
            lookupControl.EditValue = Nothing
        End If
    End Sub

    ''' <summary>
    ''' As above, and also blanks the label that shows the selected row's name.
    ''' </summary>
    Public Shared Sub LookUpEditorKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs, ByVal nameLabel As Label)
        If e.KeyCode = Keys.Delete Then
            LookUpEditorKeyDown(sender, e)
            nameLabel.Text = Nothing
        End If
    End Sub

    ''' <summary>
    ''' KeyDown handler for a ComboBox: Delete clears the selection.
    ''' </summary>
    Public Shared Sub ComboBoxKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Delete Then
            CType(sender, ComboBox).SelectedIndex = -1
        End If
    End Sub

#End Region

End Class
