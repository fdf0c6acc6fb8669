Imports Gecko.DAL

''' <summary>
''' Security groups (GKTMSC1.MDB, TMSCG). New, Edit and a double-click open the group's
''' permissions form.
''' </summary>
Public Class frmGroupLookup

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub LoadGroupList()
        Dim reader As IDataReader
        Dim item As ListViewItem

        lstGroups.Items.Clear()
        reader = Security.GetGroupList()
        While reader.Read
            item = New ListViewItem(BaseUtilities.FixNullString(reader("TMGSC1")))
            item.SubItems.Add(BaseUtilities.FixNullString(reader("TMGSC3")))
            lstGroups.Items.Add(item)
        End While
        reader.Close()
    End Sub

    ''' <summary>
    ''' The list is reloaded however the form closes, since adding a product saves a new group
    ''' at once.
    ''' </summary>
    Protected Overrides Sub ShowGroupDetails(ByVal createNew As Boolean)
        Dim details As frmGroupProdPermDetails

        If createNew Then
            details = New frmGroupProdPermDetails()
        ElseIf lstGroups.SelectedItems.Count > 0 Then
            details = New frmGroupProdPermDetails(lstGroups.SelectedItems(0).SubItems(0).Text)
        Else
            Return
        End If

        details.ShowDialog()
        details.Dispose()
        LoadGroupList()
    End Sub

    ''' <summary>
    ''' Deletes the group and its permissions; users naming the group keep their own rows.
    ''' </summary>
    Protected Overrides Sub DeleteGroup(ByVal groupID As String)
        Security.DeleteGroup(groupID)
    End Sub

End Class
