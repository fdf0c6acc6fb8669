' Shows a dialog listing one employee's reminder transactions, filtered by the category and type
' lookups and by the All or Pending option. The caller can read the selected row's ID, category
' and type through the read-only properties. On load the two lookups are filled, then
' SearchTransactions fills the list. The search button and each option change rebuild the list,
' and selecting a row enables the apply button. Cancel may first ask for confirmation, depending
' on the flag given to the constructor.
Imports Gecko
Imports Gecko.BLL
Imports Gecko.DAL

Public Class frmTrainingApply
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fixed at construction and passed to every search, so the list only ever shows this
    ''' employee's transactions.
    ''' </summary>
    Dim employeeID As Integer
    Dim m_empCon As Gecko.DAL.EmpManager
    ''' <summary>
    ''' When True, cancelling asks for confirmation before the dialog closes.
    ''' </summary>
    Dim warnOnCancel As Boolean

    Public Sub New(ByVal employeeID As Integer, _
    ByVal warnOnCancel As Boolean)
        MyBase.New()
        InitializeComponent()
        ' Mono gives a form's CancelButton the DialogResult Cancel, which closes the form before
        ' cmdCancel_Click can keep it open; the handler sets Cancel itself.
        cmdCancel.DialogResult = DialogResult.None
        Me.employeeID = employeeID
        Me.warnOnCancel = warnOnCancel
    End Sub
    Private Sub cmdSEARCH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        SearchTransactions()
    End Sub
    ''' <summary>
    ''' Reads the hidden ID column of the first selected row. With nothing selected no Return runs,
    ''' so the result is the default value 0.
    ''' </summary>
    ReadOnly Property TransactionID() As Integer
        Get
            If lstTransactions.SelectedItems.Count > 0 Then
                ' The row text holds CATEGORY and sub-items 1 to 7 hold TYPE, DUEDT, RQDHR,
                ' ACHIEVEDHR, COMPLETEDT, COMMENT and ID, so index 7 is the ID that
                ' SearchTransactions added last.
                Return CInt(lstTransactions.SelectedItems(0).SubItems(7).Text)
            Else
            End If
        End Get

    End Property
    ''' <summary>
    ''' Returns Nothing when no row is selected.
    ''' </summary>
    ReadOnly Property Category() As String
        Get
            If lstTransactions.SelectedItems.Count > 0 Then
                Return lstTransactions.SelectedItems(0).Text
            Else
            End If
        End Get
    End Property
    ReadOnly Property Type() As String
        Get
            If lstTransactions.SelectedItems.Count > 0 Then
                Return lstTransactions.SelectedItems(0).SubItems(1).Text
            Else
            End If
        End Get
    End Property
    Private Sub frmTrainingApply_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AddHandler lueType.KeyDown, AddressOf Gecko.BLL.BaseUtilities.LookUpEditorKeyDown
        AddHandler lueCATEGORY.KeyDown, AddressOf Gecko.BLL.BaseUtilities.LookUpEditorKeyDown
        ' This connection is used only to fill the lookups and is closed at once. Each search
        ' opens its own connection.
        m_empCon = New Gecko.DAL.EmpManager
        Gecko.BLL.Utilities.LoadLookupEditor(lueType, Gecko.BLL.BaseUtilities.ListType.ReminderType, m_empCon)
        Gecko.BLL.Utilities.LoadLookupEditor(lueCATEGORY, Gecko.BLL.BaseUtilities.ListType.ReminderCategory, m_empCon)
        m_empCon.Close()
        ' The lookups are loaded first, so the first search reads their current EditValues.
        SearchTransactions()
    End Sub
    Private Sub SearchTransactions()
        ' Clearing first means each search replaces the list rather than appending to it.
        lstTransactions.Items.Clear()
        Dim SearchCriteria As New Gecko.DAL.SearchCriteria
        SearchCriteria.Add("CATEGORY", lueCATEGORY.EditValue)
        SearchCriteria.Add("TYPE", lueType.EditValue)
        'set tran search type
        Dim TranSearchType As Gecko.DAL.EmpManager.TransSearchType
        If radAll.Checked Then
            TranSearchType = Gecko.DAL.EmpManager.TransSearchType.All
        ElseIf radPending.Checked Then 'just want the open transactions
            TranSearchType = Gecko.DAL.EmpManager.TransSearchType.Pending
        End If
        Dim m_empgCon As New Gecko.DAL.EmpManager
        ' The reader must be read to the end and closed before its connection is closed.
        Dim tranDR As IDataReader = _
        m_empgCon.SearchTransactions(Me.employeeID, SearchCriteria, TranSearchType, Nothing)

        While tranDR.Read
            ' The Fix helpers turn database nulls into displayable text, so empty columns do not
            ' stop the row from being built.
            Dim objItem As New ListViewItem(Gecko.BLL.BaseUtilities.FixNullString(tranDR("REMINDER.CATEGORY")))
            With objItem.SubItems
                .Add(Gecko.BLL.BaseUtilities.FixNullString(tranDR("TYPE")))
                .Add(Gecko.BLL.BaseUtilities.FixNullDate(tranDR("DUEDT")))
                .Add(Gecko.BLL.BaseUtilities.FixNullString(tranDR("RQDHR")))
                .Add(Gecko.BLL.BaseUtilities.FixNullString(tranDR("ACHIEVEDHR")))
                .Add(Gecko.BLL.BaseUtilities.FixNullDate(tranDR("COMPLETEDT")))
                .Add(Gecko.BLL.BaseUtilities.FixNullString(tranDR("COMMENT")))
                .Add(Gecko.BLL.BaseUtilities.FixNullString(tranDR("ID")))
            End With
            lstTransactions.Items.Add(objItem)
        End While
        tranDR.Close()
        m_empgCon.Close()

    End Sub

    ''' <summary>
    ''' Apply is enabled only while a row is selected, so the caller's properties have a row to
    ''' read.
    ''' </summary>
    Private Sub lstTransactions_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstTransactions.SelectedIndexChanged
        If lstTransactions.SelectedItems.Count > 0 Then
            cmdApply.Enabled = True
        Else
            cmdApply.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Switching options raises CheckedChanged on both buttons, so the list is rebuilt by each
    ''' handler.
    ''' </summary>
    Private Sub radAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radAll.CheckedChanged
        SearchTransactions()
    End Sub

    Private Sub radPending_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radPending.CheckedChanged
        SearchTransactions()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Without the warning flag, Cancel closes the dialog straight away.
        If warnOnCancel = True Then
            Dim msg As String = "Training hours for other members of this group have already been applied, " + _
            "in order for this employee to stay in the group you need to apply training hours.  Canceling at this time will save the training but remove this employee from " + _
            "the training group.  Click OK to return to the 'Apply Training Hours' screen, select an open reminder from " + _
            "the list and click 'Apply Training Hours'."
            Dim result As DialogResult = MessageBox.Show(msg, "Are You Sure?", _
             MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
            ' Picking OK keeps the dialog open; picking Cancel in the message box closes it.
            If result = Windows.Forms.DialogResult.OK Then
                'don't close the form
                Exit Sub
            End If
        End If
        ' Setting DialogResult closes a modally shown form and returns Cancel to the caller.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
