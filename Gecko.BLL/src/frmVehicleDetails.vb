Option Strict On
Option Explicit On 
Imports Gecko.DAL

Public Class frmVehicleDetails

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'No vehicleID given, so we're creating a new vehicle record
        createNew = True
    End Sub

    ''' <summary>
    ''' vehicleID is the key of the record to edit. Leaving it out creates a new record.
    ''' </summary>
    Public Sub New(ByVal vehicleID As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        Me.vehicleID = vehicleID
        createNew = False
    End Sub

    Private createNew As Boolean
    Private vehicleID As String        'Key Value
    Private previouslyActive As Boolean

    Private Sub VehicleDetails_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Initialize Features and load look up tables
        Dim dbManager As New EmpManager
        Utilities.LoadLookupEditor(Me.lueVehicleType, BaseUtilities.ListType.VehicleTypes, dbManager)
        dbManager.Close()

        'Add keyDown events to lue controls
        AddHandler Me.lueVehicleType.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown

        'Load the existing vehicle record when editing
        If Not createNew Then
            LoadVehicleData()
        End If

    End Sub

    Private Sub LoadVehicleData()

        Dim dbManager As New EmpManager

        'Call the stored procedure, passing vehicleNbr as the primary key value
        Dim dbRead As IDataReader = Nothing
        Try
            dbRead = dbManager.GetVehicleDetails(vehicleID)
            If dbRead.Read() Then

                'Set control data
                BaseUtilities.SelectItemInLookupEditor(Me.lueVehicleType, BaseUtilities.FixNullString(dbRead("VEHTYPE")))
                Me.txtVehNumber.Text = BaseUtilities.FixNullString(dbRead("Vehicle"))
                Me.txtDescription.Text = BaseUtilities.FixNullString(dbRead("VEHDESC"))
                Me.txtLicense.Text = BaseUtilities.FixNullString(dbRead("VEHLIC"))
                Me.txtFuelType.Text = BaseUtilities.FixNullString(dbRead("FUELTYPE"))


                Dim year As Integer = BaseUtilities.FixNullInteger(dbRead("MANYEAR"))
                ' nudYear only accepts 1900 to 2100. A null or zero MANYEAR reads as 0 and is shown as
                ' 1900 rather than assigned out of range.
                If year < 1900 Then
                    Me.nudYear.Value = 1900
                Else
                    Me.nudYear.Value = BaseUtilities.FixNullInteger(dbRead("MANYEAR"))
                End If
                Me.txtMake.Text = BaseUtilities.FixNullString(dbRead("MAKE"))
                Me.nudMiles.Value = BaseUtilities.FixNullInteger(dbRead("MILES"))

                ' Kept so cmdOK_Click can tell whether the active state changed. It stays False for new
                ' records, where it is never compared.
                Me.previouslyActive = BaseUtilities.FixNullBoolean(dbRead("ACTIVE"))
                Me.chkACTIVE.Checked = Me.previouslyActive
            End If

        Finally
            'Clean up
            If Not dbRead Is Nothing Then dbRead.Close()
            If Not dbManager Is Nothing Then dbManager.Close()
        End Try

    End Sub

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        'Try to update or add a new vehicle
        Dim allIsValid As Boolean = ValidateInput()

        If allIsValid Then

            Dim parameters As New ArrayList

            'Add all parameters me.
            parameters.Add(OleGeneric.GetParameter("VEHICLE", Me.txtVehNumber.Text))
            ' EditValue is an Object, so the type is given explicitly.
            parameters.Add(OleGeneric.GetParameter("VEHTYPE", Me.lueVehicleType.EditValue, DbType.AnsiString))
            parameters.Add(OleGeneric.GetParameter("MANYEAR", Me.nudYear.Value))
            parameters.Add(OleGeneric.GetParameter("VEHDESC", Me.txtDescription.Text))
            parameters.Add(OleGeneric.GetParameter("MAKE", Me.txtMake.Text))
            parameters.Add(OleGeneric.GetParameter("FUELTYPE", Me.txtFuelType.Text))
            parameters.Add(OleGeneric.GetParameter("VEHLIC", Me.txtLicense.Text))
            parameters.Add(OleGeneric.GetParameter("MILES", Me.nudMiles.Value))
            parameters.Add(OleGeneric.GetParameter("ACTIVE", Me.chkACTIVE.Checked))

            'If AUTHORIZED is different, then we need to send an INACTDATE to the database, to let it know what date we went inactive
            If Not (Me.chkACTIVE.Checked = Me.previouslyActive) And Not createNew Then
                If Me.chkACTIVE.Checked = False Then
                    parameters.Add(OleGeneric.GetParameter("INACTDATE", Date.Now.ToShortDateString))
                Else
                    parameters.Add(OleGeneric.GetParameter("INACTDATE", DBNull.Value))
                End If
            End If

            If createNew Then     'If need to create a record

                'Create a new entity
                Dim dbManager As New EmpManager
                dbManager.CreateVehicle(parameters)
                dbManager.Close()

            Else     'We need to update a record

                'Append the Key Value to parameters and update the record
                parameters.Add(OleGeneric.GetParameter("VEHICLE", Me.vehicleID))
                Dim dbManager As New EmpManager
                dbManager.UpdateVehicle(parameters)
                dbManager.Close()

            End If
        End If

    End Sub

    ' Checks for all the vehicle fields to be valid
    Private Function ValidateInput() As Boolean

        ' Resulting error message
        Dim errorMessage As New System.Text.StringBuilder

        ' Validate vehicle #
        If Me.txtVehNumber.Text.Length <= 0 Then
            errorMessage.Append("Vehicle # Cannot Be Blank." & ControlChars.CrLf)
            Me.txtVehNumber.Focus()
            Me.txtVehNumber.SelectAll()
        Else
            ' Skipping the check when the number is unchanged stops an edited record from clashing
            ' with its own key.
            If vehicleID <> txtVehNumber.Text AndAlso Not OleGeneric.VerifyUniqueKey("VEHICLE", "VEHICLE", txtVehNumber.Text, OleGeneric.DatabaseType.Emp_Main) Then
                If errorMessage.Length <= 0 Then
                    Me.txtVehNumber.Focus()
                    Me.txtVehNumber.SelectAll()
                End If
                errorMessage.Append(("Vehicle # Already Exists." & ControlChars.CrLf))
            End If
        End If

        ' Validate vehicle type
        If Me.lueVehicleType.EditValue Is Nothing Then
            errorMessage.Append("Vehicle Type Cannot Be Blank." & ControlChars.CrLf)
            Me.lueVehicleType.Focus()
        ElseIf Me.lueVehicleType.EditValue.ToString.Length = 0 Then
            errorMessage.Append("Vehicle Type Cannot Be Blank." & ControlChars.CrLf)
            Me.lueVehicleType.Focus()
        End If

        If errorMessage.Length > 0 Then
            MessageBox.Show(errorMessage.ToString, "Please Correct the Following...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' cmdOK sets no DialogResult of its own (under Mono a modal form closes once it is
            ' set, even when reset to None), so only a valid entry closes the dialog with OK.
            Me.DialogResult = DialogResult.None
            Return False
        Else
            Me.DialogResult = DialogResult.OK
            Return True
        End If
    End Function

    Private Sub lueVehicleType_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lueVehicleType.EditValueChanged
        ' Convert.ToString turns Nothing into "", so a cleared editor also empties the description
        ' label.
        If Convert.ToString(Me.lueVehicleType.EditValue).Length > 0 Then
            ' ValueMember is "Code", so EditValue is the code itself. If no row matches, the label
            ' keeps its previous text.
            Dim selectedLookupItem As Object = Me.lueVehicleType.Properties.GetDataSourceRowByKeyValue(Me.lueVehicleType.EditValue)
            If Not selectedLookupItem Is Nothing Then
                Dim selectedItem As CodedItem = CType(selectedLookupItem, CodedItem)
                Me.lblVehTypeDesc.Text = selectedItem.Description
            End If
        Else
            Me.lblVehTypeDesc.Text = ""
        End If
    End Sub

End Class
