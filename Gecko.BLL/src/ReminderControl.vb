' Shows a reminder category lookup and a reminder type lookup, with a description label for each.
' Choosing a category enables the type lookup, reloads its items through EmpManager, and sizes its
' popup. Choosing a type shows its description. RequiredHours reads both current selections, so
' both must be set before it is read. Each handler opens its own EmpManager and closes it.
Imports Gecko.DAL
Imports Gecko.EmployeeManager.DAL

Partial Public Class ReminderControl

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Public ReadOnly Property CategoryControl() As DevExpress.XtraEditors.LookUpEdit
        Get
            Return Me.lueCAT
        End Get
    End Property
    Public ReadOnly Property TypeControl() As DevExpress.XtraEditors.LookUpEdit
        Get
            Return Me.lueType
        End Get
    End Property
    Public ReadOnly Property RequiredHours() As String
        Get
            Dim m As EmpManager
            Dim hours_req As String
            m = New EmpManager
            Try
                ' A Nothing EditValue in either lookup makes ToString throw before the query runs.
                ' The Finally block still closes the manager.
                hours_req = BaseUtilities.FixNullString(m.GetReminderHours(Me.lueCAT.EditValue.ToString(), Me.lueType.EditValue.ToString()))
                Return hours_req
            Finally
                m.Close()
            End Try
        End Get
    End Property

    Private Sub lueType_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lueType.EditValueChanged
        If Not Me.lueType.EditValue Is Nothing Then
            Dim m As EmpManager

            m = New EmpManager

            ' The type is passed first here, while GetReminderHours takes the category first.
            Me.lblTypeDesc.Text = BaseUtilities.FixNullString(m.GetReminderTypeDescription(Me.lueType.EditValue.ToString(), Me.lueCAT.EditValue.ToString()))

            m.Close()

        Else
            Me.lblTypeDesc.Text = ""
        End If
    End Sub

    Private Sub lueCAT_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lueCAT.EditValueChanged
        Dim m As EmpManager

        m = New EmpManager

        Dim dr As IDataReader

        If Not BaseUtilities.IsStringEmpty(Me.lueCAT.EditValue) Then

            Me.lueType.Enabled = True
            dr = m.GetActiveReminderTypeList(Me.lueCAT.EditValue.ToString())

            Me.lblCategoryDesc.Text = m.GetReminderCategoryDescription(Me.lueCAT.EditValue.ToString())

        Else

            Me.lueType.Enabled = False
            ' With no category, the unfiltered type list still loads, but the lookup stays
            ' disabled.
            dr = m.GetActiveReminderTypeList()

            Me.lblCategoryDesc.Text = ""

        End If

        Dim typeList As New ArrayList
        While dr.Read()
            ' Column 1 is passed first and column 0 second.
            typeList.Add(New CodedItem(Convert.ToString(dr.Item(1)), Convert.ToString(dr.Item(0))))
        End While

        dr.Close()
        m.Close()
        Me.lueType.Properties.DataSource = typeList

        Me.lueType.Properties.BestFit()
        Dim ctr, width As Integer
        width = 0
        ' Sums the widths that BestFit set, so the popup shows every column. For example, widths
        ' 80 and 120 give a 200 popup.
        For ctr = 0 To Me.lueType.Properties.Columns.Count - 1
            width += Me.lueType.Properties.Columns.Item(ctr).Width
        Next
        Me.lueType.Properties.PopupWidth = width

        Me.lblTypeDesc.Text = ""
        ' Clears any type chosen under the previous category.
        Me.lueType.EditValue = Nothing
    End Sub

    Private Sub ReminderControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AddHandler Me.lueCAT.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown
        AddHandler Me.lueType.KeyDown, AddressOf BaseUtilities.LookUpEditorKeyDown
    End Sub
End Class
