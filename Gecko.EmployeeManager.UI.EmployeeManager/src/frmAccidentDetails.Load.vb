' Drives the accident details form for creating a new accident record or viewing an existing one.
' The constructor chosen sets the mode flags, and the Load handler reads those flags. Load fills
' the user-defined captions and the lookup editors, then either proposes the next accident number
' or pulls the stored record and its applicable factors. The isLoading flag is raised around this
' population so the employee change handler ignores the selections the code itself makes.
' Read-only properties expose the date, time, type, location and vehicle currently shown.
Imports Gecko.BLL
Imports Gecko.DAL.OleGeneric
Imports Gecko.DAL
Imports System.IO

Partial Public Class frmAccidentDetails
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Read in the Load handler to choose between proposing a fresh accident number and loading the
    ''' stored record; each constructor sets it explicitly.
    ''' </summary>
    Private createNew As Boolean = False
    Private factorsToAdd As New ArrayList()
    Private factorsToRemove As New ArrayList()

#Region "Construtor"
    ''' <summary>
    ''' Blank new accident with no employee preselected; employeeBased keeps whatever value it
    ''' already holds.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        createNew = True
    End Sub
    ''' <summary>
    ''' New accident tied to an employee. Load later selects that employee, locks the employee
    ''' controls and preselects the employee's vehicle.
    ''' </summary>
    Public Sub New(ByVal employeeObject As Gecko.BLL.EmployeeDetails)
        MyBase.New()
        InitializeComponent()
        employeeBased = True
        Me.employeeObject = employeeObject
        createNew = True
    End Sub

    ''' <summary>
    ''' Opens an existing accident. The id is kept in accidentID, which LoadAccidentData and
    ''' LoadApplicableFactorsList both query by.
    ''' </summary>
    Public Sub New(ByVal id As Integer)
        MyBase.New()
        InitializeComponent()
        employeeBased = False
        accidentID = id
        createNew = False
    End Sub
#End Region

    ''' <summary>
    ''' Formatted with the current culture's short date pattern, so the text varies with regional
    ''' settings.
    ''' </summary>
    Public ReadOnly Property AccidentDate() As String
        Get
            Return dteAccidentDate.DateTime.ToShortDateString
        End Get
    End Property

    Public ReadOnly Property AccidentTime() As String
        Get
            Return txtTime.text
        End Get
    End Property

    ''' <summary>
    ''' Passes the lookup's EditValue through FixNullString, so callers get a string rather than the
    ''' raw edit value.
    ''' </summary>
    Public ReadOnly Property AccidentType() As String
        Get
            Return FixNullString(lueAccidentType.EditValue)
        End Get
    End Property

    Public ReadOnly Property AccidentLocation() As String
        Get
            Return txtADDR1.Text
        End Get
    End Property

    Public ReadOnly Property Vehicle() As String
        Get
            Return FixNullString(lueVehicle.EditValue)
        End Get
    End Property

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub frmAccidentDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim oMgr As New Gecko.DAL.EmpManager
        Dim oData As IDataReader
        ' Raised so lueEmployees_EditValueChanged skips the selections made while populating; it
        ' is lowered again at the end of this handler.
        isLoading = True
        oData = oMgr.GetUserDefinedFields
        ' Only the first row of the settings reader is used. Each caption is applied to a label
        ' and its matching input through SetupUserDefines.
        oData.Read()
        'Set Accident Detail field text
        SetupUserDefines(FixNullString(oData.Item("ACCUSERDATECAPT1")), lblAccidentUser8, dtpUSERDT1)
        SetupUserDefines(FixNullString(oData.Item("ACCUSERDATECAPT2")), lblAccidentUser9, dtpUSERDT2)
        SetupUserDefines(FixNullString(oData.Item("ACCUSERCAPT1")), lblAccidentUser1, txtUSER1)
        SetupUserDefines(FixNullString(oData.Item("ACCUSERCAPT2")), lblAccidentUser2, txtUSER2)
        SetupUserDefines(FixNullString(oData.Item("ACCUSERCAPT3")), lblAccidentUser3, txtUSER3)
        SetupUserDefines(FixNullString(oData.Item("ACCUSERCAPT4")), lblAccidentUser4, txtUSER4)
        SetupUserDefines(FixNullString(oData.Item("ACCUSERCAPT5")), lblAccidentUser5, txtUSER5)
        SetupUserDefines(FixNullString(oData.Item("ACCUSERCAPT6")), lblAccidentUser6, txtUSER6)
        SetupUserDefines(FixNullString(oData.Item("ACCUSERCAPT7")), lblAccidentUser7, txtUSER7)
        oData.Close()
        'Load comboBoxes
        LoadLookupEditor(lueEmployees, ListType.Employees, oMgr)
        LoadLookupEditor(lueVehicle, ListType.Vehicle, oMgr)
        LoadLookupEditor(lueInUseFor, ListType.InUseFor, oMgr)
        LoadLookupEditor(lueAccidentType, ListType.AccidentType, oMgr)
        LoadLookupEditor(lueInjury, ListType.AccidentInjury, oMgr)
        LoadLookupEditor(lueDamage, ListType.AccidentDamage, oMgr)

        ' Defaults the date to today, and for an existing record LoadAccidentData overwrites it.
        ' Setting EditValue also fires dteAccidentDate_EditValueChanged, which fills the
        ' day-of-week label.
        dteAccidentDate.EditValue = DateTime.Now.ToShortDateString
        'set last accident number +1
        LoadPotentialFactorsList()
        ' The potential factors list is filled before this branch on purpose. LoadAccidentData
        ' ends by loading the applicable factors, and that step removes matching entries from the
        ' potential list, so reversing the order would leave duplicates.
        If Me.createNew = True Then
            ' With a last stored key of 41, for example, the proposed number is 42.
            Me.txtAccidentNum.Text = (OleGeneric.GetLastPrimaryKey("ACCIDENTS", "INT_ACCIDENTNUM") + 1).ToString()
        Else
            LoadAccidentData()
            cmdShowAcc.Enabled = True
        End If
        ' Runs after any record load. An employee-based form selects the employee by DisplayID,
        ' locks both the lookup and the search button, and preselects the vehicle recorded for
        ' that employee.
        If employeeBased Then
            SelectItemInLookupEditor(lueEmployees, employeeObject.DisplayID)
            lueEmployees.Enabled = False
            cmdSearchEmployees.Enabled = False
            SelectItemInLookupEditor(lueVehicle, FixNullString(oMgr.GetEmployeeVehicle(employeeObject.ID)))
        End If
        isLoading = False
        oMgr.Close()
    End Sub

    Private Sub LoadPotentialFactorsList()
        Dim oMgr As New Gecko.DAL.EmpManager
        Dim oData As IDataReader
        Dim item As ListViewItem
        Dim items As ListViewItem.ListViewSubItemCollection
        oData = oMgr.GetPotentialFactorsList()
        ' Each row becomes one list item, with CONTRIBUTOR as the item text and DESCRIPTION as its
        ' second column.
        While oData.Read() = True
            Dim tmpString As String = FixNullString(oData.Item("CONTRIBUTOR"))
            item = New ListViewItem(tmpString)
            items = item.SubItems
            tmpString = FixNullString(oData.Item("DESCRIPTION"))
            items.Add(FixNullString(tmpString))
            Me.lstPotentialFactors.Items.Add(item)

        End While
        oData.Close()
        oMgr.Close()
    End Sub

    Private Sub LoadApplicableFactorsList()
        Dim oMgr As New Gecko.DAL.EmpManager
        Dim oData As IDataReader
        Dim item As ListViewItem
        Dim items As ListViewItem.ListViewSubItemCollection
        oData = oMgr.GetApplicableFactorsList(accidentID)
        ' Uses the same CONTRIBUTOR/DESCRIPTION layout as the potential list, but only for factors
        ' recorded against accidentID.
        While oData.Read() = True
            Dim tmpString As String = FixNullString(oData.Item("CONTRIBUTOR"))
            item = New ListViewItem(tmpString)
            items = item.SubItems
            tmpString = FixNullString(oData.Item("DESCRIPTION"))
            items.Add(FixNullString(tmpString))
            ' Walks backwards so RemoveAt never shifts an index still to be visited. With 5 items
            ' and a match at index 3, the next check is index 2. Every potential entry whose text
            ' equals the contributor is removed, so a factor shows in only one of the two lists.
            For i As Integer = lstPotentialFactors.Items.Count - 1 To 0 Step -1
                If lstPotentialFactors.Items(i).Text = item.Text Then lstPotentialFactors.Items.RemoveAt(i)
            Next
            lstApplicableFactors.Items.Add(item)
        End While
        oData.Close()
        oMgr.Close()
    End Sub

    Private Sub LoadAccidentData()
        Dim oMgr As New Gecko.DAL.EmpManager
        Dim oData As IDataReader
        Dim strAttachment1, strAttachment2, strAttachment3 As String
        oData = oMgr.GetAccidentDetails(Me.accidentID)
        ' Only the first row is read, and each field below comes from that single row.
        oData.Read()
        Me.accidentNumber = FixNullString(oData.Item("ACCIDENTNUM"))
        txtAccidentNum.Text = FixNullString(oData.Item("ACCIDENTNUM"))
        dteAccidentDate.EditValue = FixNullDate((oData.Item("ACCIDENTDT")))
        ' Called from Load while isLoading is True, so these selections do not trigger the
        ' employee change logic.
        SelectItemInLookupEditor(lueVehicle, FixNullString(oData.Item("VEHICLE")))
        SelectItemInLookupEditor(lueEmployees, FixNullString(oData.Item("EMPNUM_DISTRICT")))


        txtTime.Text = FixNullTimeString(oData.Item("ACCIDENT_TIME"))
        txtADDR1.Text = FixNullString(oData.Item("ADDR1"))
        txtADDR2.Text = FixNullString(oData.Item("ADDR2"))
        txtCity.Text = FixNullString(oData.Item("CITY"))
        txtState.Text = FixNullString(oData.Item("STATE"))
        txtZip.Text = FixNullString(oData.Item("ZIP"))
        SelectItemInLookupEditor(lueInUseFor, FixNullString(oData.Item("INUSEFOR")))
        SelectItemInLookupEditor(lueAccidentType, FixNullString(oData.Item("ACCIDENT_TYPE")))
        SelectItemInLookupEditor(lueInjury, FixNullString(oData.Item("ACCIDENT_INJURY")))
        SelectItemInLookupEditor(lueDamage, FixNullString(oData.Item("ACCIDENT_DAMAGE")))
        chkPreventable.Checked = FixNullBoolean(oData.Item("PREVENTABLE"))
        txtComments.Text = FixNullString(oData.Item("COMMENTS"))
        txtRecommendations.Text = FixNullString(oData.Item("RECOMMENDATIONS"))
        'User Defined
        txtUSER1.Text = FixNullString(oData.Item("USER1"))
        txtUSER2.Text = FixNullString(oData.Item("USER2"))
        txtUSER3.Text = FixNullString(oData.Item("USER3"))
        txtUSER4.Text = FixNullString(oData.Item("USER4"))
        txtUSER5.Text = FixNullString(oData.Item("USER5"))
        txtUSER6.Text = FixNullString(oData.Item("USER6"))
        txtUSER7.Text = FixNullString(oData.Item("USER7"))
        dtpUSERDT1.EditValue = FixNullDate(oData.Item("USERDT1"))
        dtpUSERDT2.EditValue = FixNullDate(oData.Item("USERDT2"))

        ' The attachment columns are read here as text for the link labels and again below as raw
        ' bytes for the picture boxes.
        strAttachment1 = FixNullString(oData.Item("ATTACH1"))
        strAttachment2 = FixNullString(oData.Item("ATTACH2"))
        strAttachment3 = FixNullString(oData.Item("ATTACH3"))
        Me.llbAttachment1.Text = strAttachment1.ToString
        ' Each link's data is set to the same string as its label text, so a click handler can
        ' read the value from the link.
        Me.llbAttachment1.Links(0).LinkData = strAttachment1

        Me.llbAttachment2.Text = strAttachment2
        Me.llbAttachment2.Links(0).LinkData = strAttachment2

        Me.llbAttachment3.Text = strAttachment3
        Me.llbAttachment3.Links(0).LinkData = strAttachment3
        txtRUN.Text = FixNullString(oData.Item("RUN"))
        nudPassengers.Value = FixNullInteger(oData.Item("NUMPASSENGERS"))
        chkFireExt.Checked = FixNullBoolean(oData.Item("FIREEXT"))
        chkFirstAid.Checked = FixNullBoolean(oData.Item("FIRSTAID"))


        ' A failed cast or image decode lands in the empty Catch, which leaves the picture box
        ' unchanged. A database null arrives as DBNull, which passes this Nothing test and then
        ' fails the cast.
        If (oData.Item("ATTACH1") IsNot Nothing) Then
            Try
                Dim imageData() As Byte = CType(oData.Item("ATTACH1"), Byte())
                Dim ms As New System.IO.MemoryStream()
                ms.Write(imageData, 0, imageData.Length)
                ' Rewinds the stream after writing, because Image.FromStream reads from the
                ' current position and would otherwise start at the end.
                ms.Position = 0
                Me.imgPHOTO1.Image = Image.FromStream(ms)
                imagetext.Text = "1" 'Used for printing, since I don't want to open the file twice
                Array.Clear(imageData, 0, imageData.Length)
                imageData = Nothing
                ms = Nothing
            Catch ex As Exception
            End Try
        End If
        ' Same byte-to-image steps as the first attachment, targeting the second picture box.
        If (oData.Item("ATTACH2") IsNot Nothing) Then
            Try
                Dim imageData() As Byte = CType(oData.Item("ATTACH2"), Byte())
                Dim ms As New System.IO.MemoryStream()
                ms.Write(imageData, 0, imageData.Length)
                ms.Position = 0
                Me.imgPHOTO2.Image = Image.FromStream(ms)
                ms.Flush()
                Array.Clear(imageData, 0, imageData.Length)
                imageData = Nothing
                ms = Nothing
            Catch ex As Exception
            End Try
        End If
        ' Same byte-to-image steps for the third attachment. Only the first attachment sets
        ' imagetext.
        If (oData.Item("ATTACH3") IsNot Nothing) Then
            Try
                Dim imageData() As Byte = CType(oData.Item("ATTACH3"), Byte())
                Dim ms As New System.IO.MemoryStream()
                ms.Write(imageData, 0, imageData.Length)
                ms.Position = 0
                Me.imgPHOTO3.Image = Image.FromStream(ms)
                ms.Flush()
                Array.Clear(imageData, 0, imageData.Length)
                imageData = Nothing
                ms = Nothing
            Catch ex As Exception
            End Try
        End If
        ' Exactly one radio button is checked. Any value FixNullBoolean does not turn into True
        ' selects No.
        If FixNullBoolean((oData.Item("CITATION"))) = True Then
            Me.rdCITYES.Checked = True
        Else
            Me.rdCITNO.Checked = True
        End If
        Me.txtCitComment.Text = FixNullString(oData.Item("CITCOMMENT"))
        oData.Close()
        ' An existing accident keeps its recorded employee, so both employee selection paths are
        ' disabled.
        lueEmployees.Properties.Enabled = False
        Me.cmdSearchEmployees.Enabled = False
        ' Called after this reader is closed. It opens its own manager and uses accidentID to move
        ' the recorded factors out of the potential list.
        LoadApplicableFactorsList()
        oMgr.Close()

    End Sub

    ''' <summary>
    ''' The employees lookup also passes its name label, so key handling can update the displayed
    ''' name. The vehicle lookup uses the shorter overload.
    ''' </summary>
    Private Sub LookUpEditor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lueEmployees.KeyDown, lueVehicle.KeyDown
        If sender Is lueEmployees Then
            LookUpEditorKeyDown(sender, e, lblEmployeeName)
        Else
            LookUpEditorKeyDown(sender, e)
        End If
    End Sub

    Private Sub cmdSearchEmployees_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearchEmployees.Click
        SearchEmployeesClick(lueEmployees, lblEmployeeName)
    End Sub

    Private Sub lueEmployees_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lueEmployees.EditValueChanged
        ' Ignores changes made during Load, and reacts only to the user changing the employee.
        If isLoading = False Then
            EmployeesSelectedIndexChanged(lueEmployees, lblEmployeeName)
        End If
    End Sub

    Private Sub cmdTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTime.Click
        ShowTimePicker(txtTime)
    End Sub

    Private Sub dteAccidentDate_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dteAccidentDate.EditValueChanged
        ' DayOfWeek.ToString returns the enum member name, such as "Monday", regardless of
        ' culture.
        lblDayOfWeek.Text = dteAccidentDate.DateTime.DayOfWeek.ToString
    End Sub

End Class
