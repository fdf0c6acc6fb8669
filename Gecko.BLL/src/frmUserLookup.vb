Imports Gecko.DAL

''' <summary>
''' Users (GKTMSC1.MDB, TMSCU) on the group lookup's list and buttons. New, Edit and a
''' double-click open the user's details.
''' </summary>
Public Class frmUserLookup

    Public Sub New()
        MyBase.New()
        InitializeComponent()

        Me.Text = "Users"
        Me.Label6.Text = "Users"
        Me.ColumnHeader1.Text = "User"
    End Sub

    Protected Overrides Sub LoadGroupList()
        Dim reader As IDataReader
        Dim item As ListViewItem

        lstGroups.Items.Clear()
        reader = Security.GetUserList()
        While reader.Read
            item = New ListViewItem(BaseUtilities.FixNullString(reader("TMSC1")))
            item.SubItems.Add(BaseUtilities.FixNullString(reader("TMSC3")))
            lstGroups.Items.Add(item)
        End While
        reader.Close()
    End Sub

    Protected Overrides Sub ShowGroupDetails(ByVal createNew As Boolean)
        Dim details As frmUserDetails

        If createNew Then
            details = New frmUserDetails()
        ElseIf lstGroups.SelectedItems.Count > 0 Then
            details = New frmUserDetails(lstGroups.SelectedItems(0).SubItems(0).Text)
        Else
            Return
        End If

        details.ShowDialog()
        details.Dispose()
        LoadGroupList()
    End Sub

    ''' <summary>
    ''' Deletes the user and the user's permissions.
    ''' </summary>
    Protected Overrides Sub DeleteGroup(ByVal userID As String)
        Security.DeleteUser(userID)
    End Sub

End Class
