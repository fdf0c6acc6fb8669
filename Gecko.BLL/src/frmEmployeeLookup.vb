Imports Gecko.DAL

''' <summary>
''' Finds an employee by last name, first name or employee number. After OK, LastName,
''' FirstName and EmployeeNumber (EMPNUM_DISTRICT) hold the chosen employee.
''' </summary>
Public Class frmEmployeeLookup

    ''' <summary>
    ''' Set only by TakeSelection. Until a row is taken, all three stay Nothing, so a caller that
    ''' reads them after the form closes without OK gets Nothing.
    ''' </summary>
    Private m_lastName As String
    Private m_firstName As String
    Private m_employeeNumber As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Public ReadOnly Property LastName() As String
        Get
            Return m_lastName
        End Get
    End Property

    Public ReadOnly Property FirstName() As String
        Get
            Return m_firstName
        End Get
    End Property

    Public ReadOnly Property EmployeeNumber() As String
        Get
            Return m_employeeNumber
        End Get
    End Property

    ''' <summary>
    ''' The search runs once on Load with whatever the boxes hold, so the list is filled before the
    ''' user types anything.
    ''' </summary>
    Private Sub frmEmployeeLookup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SearchEmployees()
    End Sub

    Private Sub cmdFindNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFindNow.Click
        SearchEmployees()
    End Sub

    ''' <summary>
    ''' Names match from their start; the employee number must match whole.
    ''' </summary>
    Private Sub SearchEmployees()
        Dim criteria As New SearchCriteria
        Dim orderBy As New ArrayList
        Dim empMgr As New EmpManager
        Dim reader As IDataReader
        Dim item As ListViewItem

        ' Each box is trimmed before it becomes a criterion, so a box holding only spaces gives
        ' the same criterion as an empty one.
        criteria.Add("LastName", txtLastName.Text.Trim)
        criteria.Add("FirstName", txtFirstName.Text.Trim)
        criteria.Add("DistrictID", txtEmployeeNumber.Text.Trim)
        ' The Active criterion is added only when the box is checked. Unchecked, no active filter
        ' is passed at all.
        If chkActiveOnly.Checked Then
            criteria.Add("Active", "TRUE")
        End If
        orderBy.Add("EMPLOYEE.LASTNAME")
        orderBy.Add("EMPLOYEE.FIRSTNAME")

        ' Clearing first makes each search replace the list instead of appending to it.
        lstEmployees.Items.Clear()
        ' Columns: EMPNUM_DISTRICT, LASTNAME, FIRSTNAME, ETYPEDESC, ...
        reader = empMgr.SearchEmployees(criteria, orderBy)
        ' Columns are read by position. TakeSelection later reads SubItems 0, 1 and 2 back as
        ' number, last name and first name, so the order added here must stay in step with it.
        While reader.Read
            item = New ListViewItem(BaseUtilities.FixNullString(reader(0)))
            item.SubItems.Add(BaseUtilities.FixNullString(reader(1)))
            item.SubItems.Add(BaseUtilities.FixNullString(reader(2)))
            item.SubItems.Add(BaseUtilities.FixNullString(reader(3)))
            lstEmployees.Items.Add(item)
        End While
        ' The reader is closed before the manager that produced it.
        reader.Close()
        empMgr.Close()

        lblTotal.Text = lstEmployees.Items.Count.ToString
        ' Preselecting the first row lets OK succeed without a click. An empty result selects
        ' nothing, so OK then shows the no-selection message.
        If lstEmployees.Items.Count > 0 Then
            lstEmployees.Items(0).Selected = True
        End If
    End Sub

    ''' <summary>
    ''' True when a row was selected and its values taken.
    ''' </summary>
    Private Function TakeSelection() As Boolean
        If lstEmployees.SelectedItems.Count <= 0 Then
            BaseUtilities.DisplayNoSelectionMessage("an Employee", "OK")
            Return False
        End If
        ' Only the first selected row is used.
        m_employeeNumber = lstEmployees.SelectedItems(0).SubItems(0).Text
        m_lastName = lstEmployees.SelectedItems(0).SubItems(1).Text
        m_firstName = lstEmployees.SelectedItems(0).SubItems(2).Text
        Return True
    End Function

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        If TakeSelection() Then
            ' Setting DialogResult closes the modal form; when no row is selected, the form stays
            ' open.
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub lstEmployees_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstEmployees.DoubleClick
        If TakeSelection() Then
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

End Class
