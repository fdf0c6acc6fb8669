''' <summary>
''' Base group-lookup form that leaves loading, showing and deleting groups to overridable hooks for
''' derived forms. Loading calls LoadGroupList; Edit and double-click call ShowGroupDetails(False),
''' New calls ShowGroupDetails(True). Edit and Delete first need a selected list item, otherwise a
''' no-selection message names the first column header and the action. Confirmed deletes pass each
''' selected item's first-column text to DeleteGroup, then drop it from the list.
''' </summary>
Public Class frmGroupLookupBase

    Private m_useSql As Boolean = False

    Public Property UseSQL() As Boolean
        Get
            Return m_useSql
        End Get
        Set(ByVal Value As Boolean)
            m_useSql = Value
        End Set
    End Property

#Region " Form Level "

    Private Sub frmGroupLookup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadGroupList()
    End Sub
    ''' <summary>
    ''' Empty in the base form, so the list stays as designed until a derived form overrides this.
    ''' </summary>
    Protected Overridable Sub LoadGroupList()
    End Sub

    ''' <summary>
    ''' True asks for a new group, False for the selected one.
    ''' </summary>
    Protected Overridable Sub ShowGroupDetails(ByVal createNew As Boolean)
    End Sub

    Protected Overridable Sub DeleteGroup(ByVal groupID As String)
    End Sub

#End Region

    Private Sub cmdEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        Dim tmpStr1, tmpStr2 As String
        ' Check to see if anything is selected
        If lstGroups.SelectedItems.Count <= 0 Then
            tmpStr1 = ColumnHeader1.Text
            tmpStr2 = "Edit"
            BaseUtilities.DisplayNoSelectionMessage(tmpStr1, tmpStr2)
            Exit Sub
        End If
        ShowGroupDetails(False)
    End Sub

    Private Sub cmdNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ShowGroupDetails(True)
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Dim tmpStr1, tmpStr2 As String
        Dim o As ListViewItem

        If lstGroups.SelectedItems.Count <= 0 Then
            tmpStr1 = ColumnHeader1.Text
            tmpStr2 = "Delete"
            BaseUtilities.DisplayNoSelectionMessage(tmpStr1, tmpStr2)
            Exit Sub
        End If

        If BaseUtilities.DisplayConfirmDeleteMessage() = True Then
            For Each o In lstGroups.SelectedItems
                ' SubItems(0) is the item's own text, used here as the group ID.
                DeleteGroup(o.SubItems(0).Text)
                lstGroups.Items.Remove(o)
            Next o
        End If
    End Sub

    Private Sub lstGroups_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstGroups.DoubleClick
        ShowGroupDetails(False)
    End Sub

End Class
