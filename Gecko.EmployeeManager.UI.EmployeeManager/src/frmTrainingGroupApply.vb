' Lists reminder types filtered by a category lookup and a type lookup, and enables the apply
' button while a row is selected. On load it fills both lookups, preselects any default category,
' and runs a first search. Changing the category rebuilds the type lookup's items, clears the type
' and searches again. Changing the type or clicking search also searches again, and callers read
' the chosen row through SelectedReminder.
Imports Gecko.BLL.BaseUtilities
Imports Gecko.BLL.Utilities
Imports Gecko.DAL
Imports Gecko.BLL

Public Class frmTrainingGroupApply

    Private m_defaultCategory As String
    Private m_empCon As EmpManager

    ''' <summary>
    ''' Gives the first selected row, or Nothing when no row is selected.
    ''' </summary>
    Public ReadOnly Property SelectedReminder() As ListViewItem
        Get
            If lstReminders.SelectedItems.Count > 0 Then
                Return lstReminders.SelectedItems(0)
            End If
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' If set, this cateogry will appear in the look up editor on open.
    ''' </summary>
    Public WriteOnly Property DefaultCategory() As String
        Set(ByVal value As String)
            ' Read only in the Load handler, so it must be set before the form loads; Nothing or
            ' an empty value leaves the category unselected.
            m_defaultCategory = value
        End Set
    End Property

    Private Sub cmdSEARCH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSEARCH.Click
        SearchTransactions()
    End Sub

    ''' <summary>
    ''' Rebuilds the list from GetReminderTypes on a fresh EmpManager, filtering by both lookup
    ''' values after FixNullString. Sub-items follow the field order CATEGORY, TYPE, WARNING_PD,
    ''' RQDHR, AUTOSCHEDULE, NEXTTRANTYPE, DUE_EVERY, so the list's columns must match that order.
    ''' </summary>
    Private Sub SearchTransactions()

        lstReminders.Items.Clear()
        Dim empCon As New EmpManager
        Dim strCategory As String = FixNullString(lueCATEGORY.EditValue)
        Dim strType As String = FixNullString(lueType.EditValue)
        Dim readerREMINDERS As IDataReader = empCon.GetReminderTypes(strCategory, strType)

        With readerREMINDERS
            While .Read
                Dim lstItem As New ListViewItem(FixNullString(.Item("CATEGORY")))
                With lstItem.SubItems
                    .Add(FixNullString(readerREMINDERS.Item("TYPE")))
                    ' Integer fields pass through FixNullInteger before ToString, so null fields
                    ' still produce text.
                    .Add(FixNullInteger(readerREMINDERS.Item("WARNING_PD")).ToString)
                    .Add(FixNullInteger(readerREMINDERS.Item("RQDHR")).ToString)
                    .Add(FixNullString(readerREMINDERS.Item("AUTOSCHEDULE")))
                    .Add(FixNullString(readerREMINDERS.Item("NEXTTRANTYPE")))
                    .Add(FixNullInteger(readerREMINDERS.Item("DUE_EVERY")).ToString)
                End With
                lstReminders.Items.Add(lstItem)
            End While
        End With
        ' The reader is closed before its EmpManager.
        readerREMINDERS.Close()
        empCon.Close()

    End Sub

    Private Sub frmTrainingGroupApply_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        AddHandler lueType.KeyDown, AddressOf LookUpEditorKeyDown
        AddHandler lueCATEGORY.KeyDown, AddressOf LookUpEditorKeyDown

        m_empCon = New EmpManager
        LoadLookupEditor(lueType, BaseUtilities.ListType.ReminderType, m_empCon)
        LoadLookupEditor(lueCATEGORY, BaseUtilities.ListType.ReminderCategory, m_empCon)

        ' If this changes the category value, its EditValueChanged handler reloads the types and
        ' searches before the explicit search below.
        If m_defaultCategory IsNot Nothing AndAlso m_defaultCategory.Length > 0 Then
            SelectItemInLookupEditor(lueCATEGORY, m_defaultCategory)
        End If
        SearchTransactions()
        ' This connection only serves the lookup loads, because SearchTransactions opens its own.
        m_empCon.Close()

    End Sub

    Private Sub lstReminders_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstReminders.SelectedIndexChanged

        If lstReminders.SelectedItems.Count > 0 Then
            cmdApply.Enabled = True
        Else
            cmdApply.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Repopulate the look up when the category selection changes.
    ''' </summary>
    Private Sub lueCATEGORY_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lueCATEGORY.EditValueChanged

        Dim empCon As EmpManager = New EmpManager

        Dim readerREMINDERTYPES As IDataReader
        ' A chosen category limits the list to its active types; otherwise all active types are
        ' loaded.
        If Not IsStringEmpty(lueCATEGORY.EditValue) Then
            readerREMINDERTYPES = empCon.GetActiveReminderTypeList(lueCATEGORY.EditValue.ToString)
        Else
            readerREMINDERTYPES = empCon.GetActiveReminderTypeList()
        End If
        Dim codedItems As New ArrayList
        With readerREMINDERTYPES
            While .Read
                ' Each CodedItem takes reader column 1 as its first argument and column 0 as its
                ' second.
                codedItems.Add(New CodedItem(Convert.ToString(.Item(1)), Convert.ToString(.Item(0))))
            End While
        End With
        readerREMINDERTYPES.Close()
        empCon.Close()

        lueType.Properties.DataSource = codedItems
        lueType.Properties.BestFit()
        Dim totalWidth As Integer = 0
        ' After BestFit, the popup width becomes the sum of the column widths so every column
        ' shows.
        For i As Integer = 0 To lueType.Properties.Columns.Count - 1
            totalWidth += lueType.Properties.Columns(i).Width
        Next i
        lueType.Properties.PopupWidth = totalWidth
        ' Clears a type that may not belong to the new category, which may itself trigger
        ' lueType's search.
        lueType.EditValue = Nothing

        SearchTransactions()

    End Sub

    Private Sub lueType_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lueType.EditValueChanged
        SearchTransactions()
    End Sub

End Class
