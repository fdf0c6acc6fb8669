''' <summary>
''' A form that lists, creates, edits and deletes the rows of one lookup table, chosen by the type
''' passed to the constructor. On load, Utilities.GetValues turns that type into a GenericInfo
''' holding the titles, the table, the key and description fields and the linked tables. Every later
''' handler reads that shared genericValues field, so Load must run first. LoadGenericList fills the
''' list from the table, ShowDetails opens frmGenericDetails and reloads only on OK, and delete
''' checks each linked table before removing a row.
''' </summary>
Public Class frmGenericLookup

    ''' <summary>
    ''' Only the type is stored here; nothing is read from the database until Load.
    ''' </summary>
    Public Sub New(ByVal lookupType As BaseUtilities.GenericType)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Me.lookupType = lookupType
    End Sub

#Region "Generic Look Up"


    Private lookupType As BaseUtilities.GenericType
    Private genericValues As BaseUtilities.GenericInfo

    Private Sub GenericLookup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        genericValues = Utilities.GetValues(lookupType)
        Me.Text = genericValues.lookupTitle
        lblTitle.Text = genericValues.lookupLabelText

        ' The first column shows the key, so its header takes the lookup's type name.
        lstGeneric.Columns(0).Text = genericValues.type

        LoadGenericList()

    End Sub

    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        If lstGeneric.SelectedItems.Count > 0 Then
            ShowDetails(False)
        Else
            BaseUtilities.DisplayNoSelectionMessage(genericValues.type, "Edit")
        End If
    End Sub

    Private Sub ShowDetails(ByVal createNew As Boolean)
        Dim details As frmGenericDetails
        If createNew Then
            details = New frmGenericDetails(Me.lookupType)
        Else
            ' The key comes from the first selected row's first column, so only that row is edited
            ' even when several are selected.
            details = New frmGenericDetails(Me.lookupType, lstGeneric.SelectedItems(0).SubItems(0).Text)
        End If
        Dim dr As DialogResult = details.ShowDialog()
        ' A cancelled dialog leaves the list as it was.
        If dr = DialogResult.OK Then
            LoadGenericList()
        End If

    End Sub

    Private Sub LoadGenericList()
        Dim item As ListViewItem
        ' Clearing first makes a reload replace the rows rather than add to them.
        lstGeneric.Items.Clear()

        Dim dr As IDataReader = DAL.EmpManager.GetGenericList(genericValues.tableName)

        ' Counts the rows read, so a table with 3 rows sets lblTotal to "3".
        Dim total As Integer = 0
        While dr.Read

            item = New ListViewItem(BaseUtilities.FixNullString(dr(genericValues.keyField)))
            item.SubItems.Add(BaseUtilities.FixNullString(dr(genericValues.descField)))
            item.SubItems.Add(BaseUtilities.FixNullString(dr("ACTIVE")))

            lstGeneric.Items.Add(item)
            total += 1
        End While
        dr.Close()

        Me.lblTotal.Text = total.ToString
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        If lstGeneric.SelectedItems.Count > 0 Then
            If BaseUtilities.DisplayConfirmDeleteMessage() Then
                Dim manager As DAL.OleGenericManager = New DAL.EmpManager
                Dim item As ListViewItem
                For Each item In lstGeneric.SelectedItems
                    Dim joinString As System.Text.StringBuilder = New System.Text.StringBuilder()
                    ' Each linked table holding a row with this key adds a message line, so two
                    ' such tables give two lines.
                    For Each join As LinkedInfo In genericValues.linkedInfo
                        If manager.HasRecord(join.Table, join.Column, item.SubItems(0).Text, False) Then
                            joinString.Append("Cannot Delete Record, Related Row Exists in " + join.Name + vbCrLf)
                        End If
                    Next

                    If joinString.Length > 0 Then
                        MessageBox.Show(joinString.ToString, "Cannot Delete", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ' A blocked row is skipped, and the other selected rows are still
                        ' processed.
                        Continue For
                    End If
                    DAL.EmpManager.DeleteGeneric(genericValues.tableName, genericValues.keyField, item.SubItems(0).Text)

                    lstGeneric.Items.Remove(item)
                    ' The count is decremented instead of reloading, which relies on lblTotal
                    ' holding the integer that LoadGenericList wrote.
                    lblTotal.Text = (CInt(lblTotal.Text) - 1).ToString

                Next
                manager.Close()
            End If
        Else
            BaseUtilities.DisplayNoSelectionMessage(genericValues.type, "Delete")
        End If
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ShowDetails(True)
    End Sub

    Private Sub lstGeneric_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstGeneric.DoubleClick
        If lstGeneric.SelectedItems.Count <= 0 Then
            Exit Sub
        End If
        ShowDetails(False)
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click

        Utilities.SetupReportselector(Me.genericValues.reportSelectorTitle, Me.genericValues.reportSelectorGroup, Nothing)


    End Sub

#End Region

End Class
