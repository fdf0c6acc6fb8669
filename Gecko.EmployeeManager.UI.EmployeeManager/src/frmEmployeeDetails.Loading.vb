' Fills the employee details form from the data layer. It reads one employee record into the
' entity object and the edit controls, then fills the additional phone, training, accident and
' absence lists from their own readers. Each loader opens a reader, passes each column through a
' FixNull helper so database nulls become usable defaults, copies the values into controls or
' ListView rows and then closes the reader. LoadEmployeeData uses the shared m_empCon manager and
' also keeps the PIN, license expiry and active flag as they were loaded. SearchAbsences depends
' on the absence code chosen in lueABSENCECD and also fills the hour totals.
Imports DevExpress.XtraEditors
Imports Gecko.DAL
Imports Gecko.BLL

Partial Friend Class frmEmployeeDetails

    Inherits System.Windows.Forms.Form

#Region "Methods"
    Private Sub LoadEmployeeData(ByRef employeeID As Integer)

        Dim _dtrEmployee As IDataReader

        ' Read is called only once, so every field below comes from the first row the query
        ' returns.
        _dtrEmployee = m_empCon.GetEmployeeDetails(employeeID)
        _dtrEmployee.Read()

        ' The entity takes its ID from EMPNUM and its display ID from the second column, read by
        ' position. That same positional value also goes to employeeDistrictID and txtSTUID below.
        With Me.employeeObject
            .ID = FixNullInteger(_dtrEmployee("EMPNUM"))
            .DisplayID = FixNullString(_dtrEmployee.Item(1))
            .FirstName = FixNullString(_dtrEmployee("FirstName"))
            .LastName = FixNullString(_dtrEmployee("LastName"))
        End With

        Me.employeeDistrictID = FixNullString(_dtrEmployee.Item(1))
        Me.txtSTUID.Text = FixNullString(_dtrEmployee.Item(1))

        Me.txeSSN.Text = FixNullString(_dtrEmployee("SOCSEC"))

        Me.txtFirstName.Text = FixNullString(_dtrEmployee("FirstName"))
        Me.txtMiddleName.Text = FixNullString(_dtrEmployee("MiddleName"))
        Me.txtLastName.Text = FixNullString(_dtrEmployee("LastName"))

        Me.dteDOB.EditValue = FixNullDate(_dtrEmployee("Birthday"))
        Me.txtBirthPlace.Text = FixNullString(_dtrEmployee("BirthPlace"))
        Me.txtEMail.Text = FixNullString(_dtrEmployee("EMail"))

        Me.txePhone.Text = FixNullString(_dtrEmployee("Phone"))

        Me.txtAddr1.Text = FixNullString(_dtrEmployee("Addr1"))
        Me.txtAddr2.Text = FixNullString(_dtrEmployee("Addr2"))
        Me.txtCity.Text = FixNullString(_dtrEmployee("City"))
        Me.txtState.Text = FixNullString(_dtrEmployee("State"))
        Me.txtZip.Text = FixNullString(_dtrEmployee("Zip"))

        Me.txtMAILADDR1.Text = FixNullString(_dtrEmployee("MAILAddr1"))
        Me.txtMAILADDR2.Text = FixNullString(_dtrEmployee("MAILAddr2"))
        Me.txtMAILCITY.Text = FixNullString(_dtrEmployee("MAILCity"))
        Me.txtMAILSTATE.Text = FixNullString(_dtrEmployee("MAILState"))
        Me.txtMAILZIP.Text = FixNullString(_dtrEmployee("MAILZip"))

        ' Lookup editors are set by their stored code through SelectItemInLookupEditor rather than
        ' by assigning text.
        SelectItemInLookupEditor(Me.lueETHNICITY, FixNullString(_dtrEmployee("ETHNICITY")))

        Me.txtPIN.Text = FixNullString(_dtrEmployee("PIN"))
        ' The PIN is read back from the text box after it is assigned, so the recorded starting
        ' PIN matches exactly what the control now shows.
        Me.previousPin = Me.txtPIN.Text

        ' Only "F" or "M" selects a radio button; any other value, including an empty one, leaves
        ' both buttons as they were.
        If FixNullString(_dtrEmployee("Gender")) = "F" Then
            Me.optFemale.Checked = True
        ElseIf FixNullString(_dtrEmployee("Gender")) = "M" Then
            Me.optMale.Checked = True
        End If

        Me.txeAdditPhone.Text = FixNullString(_dtrEmployee("AdditPhone"))
        Me.txtAdditPhoneDesc.Text = FixNullString(_dtrEmployee("AdditPhoneDesc"))
        Me.txtLICSTATE.Text = FixNullString(_dtrEmployee("LICSTATE"))
        Me.txtLICCLASS.Text = FixNullString(_dtrEmployee("LICCLASS"))
        Me.txtCERTNUM.Text = FixNullString(_dtrEmployee("CERTNUM"))
        Me.dteCERTDATE.EditValue = FixNullDate(_dtrEmployee("CERTDATE"))
        Me.txtLICNUM.Text = FixNullString(_dtrEmployee("LICNUM"))
        Me.dteLICEXPDATE.EditValue = FixNullDate(_dtrEmployee("LICEXPDATE"))

        ' The date is taken from the editor after its value is set, so the loaded expiry date is
        ' kept as a starting value alongside the PIN and the active flag.
        Me.previousLicenseExpiration = Me.dteLICEXPDATE.DateTime

        Me.txtSENIORITY.Text = FixNullString(_dtrEmployee("SENIORITY"))
        Me.dteEMPSTATUSDATE.EditValue = FixNullDateString(_dtrEmployee("EMPSTATUSDATE"))
        Me.dteHIREDATE.EditValue = FixNullDate(_dtrEmployee("HIREDATE"))

        Me.chkActive.Checked = FixNullBoolean(_dtrEmployee("ACTIVE"))
        Me.previouslyActiveState = Me.chkActive.Checked

        SelectItemInLookupEditor(Me.lueEMPSTATUS, FixNullString(_dtrEmployee("EMPSTATUS")))
        SelectItemInLookupEditor(Me.lueDivision, FixNullString(_dtrEmployee("DIVISION")))
        SelectItemInLookupEditor(Me.lueEMPTYPE, FixNullString(_dtrEmployee("EMPTYPE")))
        SelectItemInLookupEditor(Me.lueDEPARTMENT, FixNullString(_dtrEmployee("DEPARTMENT")))
        ' The supervisor is matched on the SUPERVISOR.EMPNUM_DISTRICT column, using the editor
        ' inside the embedded employee lookup control.
        SelectItemInLookupEditor(Me.employeeLookupControl.LookupControl, FixNullString(_dtrEmployee("SUPERVISOR.EMPNUM_DISTRICT")))
        SelectItemInLookupEditor(Me.lueVehicle, FixNullString(_dtrEmployee("VEHICLE")))

        Me.dteINACTDATE.EditValue = FixNullDateString(_dtrEmployee("INACTDATE"))

        Me.txtUser1.Text = FixNullString(_dtrEmployee("USER1"))
        Me.txtUser2.Text = FixNullString(_dtrEmployee("USER2"))
        Me.txtUser3.Text = FixNullString(_dtrEmployee("USER3"))
        Me.txtUser4.Text = FixNullString(_dtrEmployee("USER4"))
        Me.txtUser5.Text = FixNullString(_dtrEmployee("USER5"))
        Me.txtUser6.Text = FixNullString(_dtrEmployee("USER6"))
        Me.txtUser7.Text = FixNullString(_dtrEmployee("USER7"))
        Me.txtUser8.Text = FixNullString(_dtrEmployee("USER8"))
        Me.txtUser9.Text = FixNullString(_dtrEmployee("USER9"))
        Me.txtUser10.Text = FixNullString(_dtrEmployee("USER10"))

        Me.dteUserDT1.EditValue = FixNullDateString(_dtrEmployee("USERDATE1"))
        Me.dteUserDT2.EditValue = FixNullDateString(_dtrEmployee("USERDATE2"))
        Me.dteUserDT3.EditValue = FixNullDateString(_dtrEmployee("USERDATE3"))
        Me.dteUserDT4.EditValue = FixNullDateString(_dtrEmployee("USERDATE4"))
        Me.dteUserDT5.EditValue = FixNullDateString(_dtrEmployee("USERDATE5"))

        ' A database null arrives as DBNull, which is not Nothing, so it passes this test.
        ' Converting it to Byte() then throws, and the Catch leaves the picture unchanged, as it
        ' also does for bytes that are not a valid image.
        If _dtrEmployee("PHOTO") IsNot Nothing Then

            Try

                Dim memArray As Byte() = _dtrEmployee("PHOTO")

                ' memStream is a form-level stream, so it is emptied before the bytes are
                ' written and rewound before decoding.
                memStream.SetLength(0)
                memStream.Write(memArray, 0, memArray.Length)
                memStream.Position = 0

                ' Image.FromStream needs its stream to stay open for the life of the image;
                ' memStream is form-level, so it outlives this method.
                imgPHOTO.Image = Image.FromStream(memStream)

            Catch ex As Exception
            End Try

        End If

        ' The detail reader is closed before the same variable is reused for the phone list query.
        _dtrEmployee.Close()

        _dtrEmployee = m_empCon.GetAddtionalPhoneList(employeeID)

        While _dtrEmployee.Read

            ' The first column becomes the row text and each later column a subitem, in query
            ' column order. A three-column result therefore gives the row text plus two subitems.
            Dim lvItem As New Windows.Forms.ListViewItem(FixNullString(_dtrEmployee.Item(0)))

            For currentField As Integer = 1 To _dtrEmployee.FieldCount - 1
                lvItem.SubItems.Add(FixNullString(_dtrEmployee.Item(currentField)))
            Next

            ' Rows are appended without clearing lstPhoneAddr first, so a second call adds them
            ' after any rows already listed.
            lstPhoneAddr.Items.Add(lvItem)

        End While

        _dtrEmployee.Close()

        ' Once both readers are closed, the status label and the entity filled above are passed to
        ' LoadEmployeeInfo.
        LoadEmployeeInfo(lblStatus, Me.employeeObject)

    End Sub

    ''' <summary>
    ''' Rebuilds lstTraining for recordID using its own EmpManager, which is closed at the end along
    ''' with its reader.
    ''' </summary>
    Private Sub LoadTrainingList()
        Me.lstTraining.Items.Clear()
        Dim trainCon As EmpManager = New EmpManager()
        Dim dtrList As IDataReader = trainCon.GetTraining(Me.recordID)
        Do While dtrList.Read
            ' The order of the subitems sets the column order of lstTraining: date, instructor,
            ' hours and location, then the codes, the proficiency flag and finally the transaction
            ' id.
            Dim lvItem As New ListViewItem(FixNullDate(dtrList("TRAININGDT")).ToShortDateString)
            lvItem.SubItems.Add(FixNullString(dtrList("Instructor")))
            lvItem.SubItems.Add(FixNullDecimal(dtrList("HRS")).ToString)
            lvItem.SubItems.Add(FixNullString(dtrList("LOCATION")))
            lvItem.SubItems.Add(FixNullString(dtrList("TRAININGCODE")))
            lvItem.SubItems.Add(FixNullString(dtrList("COMMENT")))
            lvItem.SubItems.Add(FixNullString(dtrList("UNITS")))
            lvItem.SubItems.Add(FixNullString(dtrList("INSERVICECD")))
            lvItem.SubItems.Add(FixNullString(dtrList("BUS")))
            lvItem.SubItems.Add(FixNullString(dtrList("TCC")))
            lvItem.SubItems.Add(FixNullString(dtrList("BTWCD")))
            lvItem.SubItems.Add(FixNullString(dtrList("BRAKECD")))
            lvItem.SubItems.Add(FixNullString(dtrList("EQUIPCD")))
            lvItem.SubItems.Add(FixNullBoolean(dtrList("PROFICIENT")).ToString)
            lvItem.SubItems.Add(FixNullString(dtrList("EMPTRAIN_TRANSID")))
            Me.lstTraining.Items.Add(lvItem)
        Loop
        dtrList.Close()
        trainCon.Close()
    End Sub

    ''' <summary>
    ''' Replaces m_empCon with a new EmpManager, reads the accidents for the ID held in
    ''' employeeObject, and closes that manager when done. lstAccidents is not cleared first.
    ''' </summary>
    Private Sub LoadAccidentsList()
        Me.m_empCon = New EmpManager
        Dim dtrList As IDataReader = Me.m_empCon.GetAccidents(employeeObject.ID)

        Do While dtrList.Read
            Dim lvItem As New ListViewItem(FixNullDate(dtrList.Item(0)).ToShortDateString)
            ' The first column is shown as a date only and the second as a time only.
            lvItem.SubItems.Add(FixNullDate(dtrList.Item(1)).ToShortTimeString)
            lvItem.SubItems.Add(FixNullString(dtrList.Item(2)))
            lvItem.SubItems.Add(FixNullString(dtrList.Item(3)))
            lvItem.SubItems.Add(FixNullString(dtrList.Item(4)))
            lvItem.SubItems.Add(FixNullString(dtrList.Item(5)))
            Me.lstAccidents.Items.Add(lvItem)
        Loop
        dtrList.Close()
        Me.m_empCon.Close()
    End Sub

    ''' <summary>
    ''' Lists the absences with the selected code for recordID, then shows the maximum, consumed and
    ''' remaining hours for that code.
    ''' </summary>
    Private Sub SearchAbsences()
        Me.lstAbsences.Items.Clear()

        Dim absenceCon As EmpManager = New EmpManager()
        Dim dtrList As IDataReader

        dtrList = absenceCon.SearchAbsenceTransactions(Me.recordID, Convert.ToString(Me.lueABSENCECD.EditValue))

        Do While dtrList.Read
            Dim lvItem As New ListViewItem(FixNullDate(dtrList("ABSENCEDATE")))
            lvItem.SubItems.Add(FixNullString(dtrList("ABSENCECD")))
            lvItem.SubItems.Add(FixNullString(dtrList("HRS")))
            lvItem.SubItems.Add(FixNullString(dtrList("COMMENT")))
            lvItem.SubItems.Add(FixNullString(dtrList("EMPABSENCE_TRANSID")))

            Me.lstAbsences.Items.Add(lvItem)
        Loop

        dtrList.Close()

        'See if the employee has any hours consumued for this type of leave
        Dim absenceType As String = Convert.ToString(Me.lueABSENCECD.EditValue)
        ' If the employee has an absence record of this type, the hours come from GetAbsenceHours.
        ' Otherwise consumed is zero and the maximum comes from GetMaxHours for the code alone.
        If absenceCon.HasAbsenceType(Me.recordID, absenceType) Then

            dtrList = absenceCon.GetAbsenceHours(Me.recordID, absenceType)

            Dim maxHrs As Single
            Dim consumedHrs As Single

            ' Each row overwrites the labels, so when there are several rows the last one is
            ' shown. Remaining is maximum minus consumed: a maximum of 40 and 12.5 consumed give
            ' 27.5.
            Do While dtrList.Read
                maxHrs = FixNullSingle(dtrList(0))
                consumedHrs = FixNullSingle(dtrList(1))

                Me.lblConsumed.Text = consumedHrs.ToString()
                Me.lblMaxHrs.Text = maxHrs.ToString
                Me.lblRemaining.Text = (maxHrs - consumedHrs)
            Loop

            dtrList.Close()
        Else
            Me.lblConsumed.Text = "0"
            Me.lblMaxHrs.Text = absenceCon.GetMaxHours(absenceType)
            ' With nothing consumed, the remaining hours equal the maximum.
            Me.lblRemaining.Text = Me.lblMaxHrs.Text
        End If

        absenceCon.Close()
    End Sub

#End Region

End Class
