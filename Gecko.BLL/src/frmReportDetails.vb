' Shows and edits the details of one stored report. LoadReportData fills the text fields, flags
' and layout list from the record named by recordID. OKClick writes changes back, and
' ShowFormDesigner opens the designer on the layout chosen in the list. Whether a report is custom
' is decided from its Standard column during loading. That decision controls how much OKClick may
' change, and it is passed on to the designer.
Imports System
Imports System.Windows.Forms

Imports System.Data
Imports Microsoft.Win32
Imports DevExpress.XtraEditors
Imports Gecko



Public Class frmReportDetails

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' recordID must be set before loading, since every data access uses it.
    ''' </summary>
    Public Sub New(ByVal recordID As String)
        MyBase.New()
        InitializeComponent()
        Me.recordID = recordID

    End Sub

    Protected Overrides Sub LoadReportData()
        Dim reader As IDataReader
        Dim tmgr As New Gecko.DAL.ReportsManager
        Dim item As ListViewItem
        reader = tmgr.GetReportDetails(recordID)
        ' Only the first row returned is used.
        reader.Read()
        txtName.Text = FixNullString(reader.Item("RptName"))
        txtDescription.Text = FixNullString(reader.Item("RptDesc"))
        txtOriginal.Text = FixNullString(reader.Item("SourceRpt"))
        txtAlias.Text = FixNullString(reader.Item("RptProfile.RptAlias"))
        chkShow.Checked = FixNullBoolean(reader.Item("Show"))
        ' Reports not marked Standard are treated as custom. isCustom is only set here and never
        ' cleared, so a standard report keeps its initial value.
        If Not FixNullBoolean(reader.Item("Standard")) Then
            Me.isCustom = True
            lblCustomReport.Visible = True
        End If
        ' Each list row shows a layout's comment, with its file name in sub-item 1, which
        ' ShowFormDesigner reads back.
        item = New ListViewItem
        item.Text = FixNullString(reader.Item("RptFormat_Comment"))
        item.SubItems.Add(FixNullString(reader.Item("RptFormat")))
        lstLayout.Items.Add(item)

        item = New ListViewItem
        item.Text = FixNullString(reader.Item("RptSub_Comment"))
        item.SubItems.Add(FixNullString(reader.Item("RptSub")))
        ' A sub-layout row is added only when its comment is non-empty, while the main layout row
        ' is always added. An empty comment therefore hides a layout even if it has a file name.
        If item.Text.Length > 0 Then
            lstLayout.Items.Add(item)
        End If

        item = New ListViewItem
        item.Text = FixNullString(reader.Item("RptSubSub_Comment"))
        item.SubItems.Add(FixNullString(reader.Item("RptSubSub")))
        If item.Text.Length > 0 Then
            lstLayout.Items.Add(item)
        End If

        item = New ListViewItem
        item.Text = FixNullString(reader.Item("RptSubSub2_Comment"))
        item.SubItems.Add(FixNullString(reader.Item("RptSubSub2")))
        If item.Text.Length > 0 Then
            lstLayout.Items.Add(item)
        End If

        item = New ListViewItem
        item.Text = FixNullString(reader.Item("RptSub2_Comment"))
        item.SubItems.Add(FixNullString(reader.Item("RptSub2")))
        If item.Text.Length > 0 Then
            lstLayout.Items.Add(item)
        End If

        item = New ListViewItem
        item.Text = FixNullString(reader.Item("RptSubSub_2_Comment"))
        item.SubItems.Add(FixNullString(reader.Item("RptSubSub_2")))
        If item.Text.Length > 0 Then
            lstLayout.Items.Add(item)
        End If

        item = New ListViewItem
        item.Text = FixNullString(reader.Item("RptSubSub_2_2_Comment"))
        item.SubItems.Add(FixNullString(reader.Item("RptSubSub_2_2")))
        If item.Text.Length > 0 Then
            lstLayout.Items.Add(item)
        End If

        item = New ListViewItem
        item.Text = FixNullString(reader.Item("RptSub4_Comment"))
        item.SubItems.Add(FixNullString(reader.Item("RptSub4")))
        If item.Text.Length > 0 Then
            lstLayout.Items.Add(item)
        End If

        item = New ListViewItem
        item.Text = FixNullString(reader.Item("RptSub5_Comment"))
        item.SubItems.Add(FixNullString(reader.Item("RptSub5")))
        If item.Text.Length > 0 Then
            lstLayout.Items.Add(item)
        End If

        item = New ListViewItem
        item.Text = FixNullString(reader.Item("RptSub6_Comment"))
        item.SubItems.Add(FixNullString(reader.Item("RptSub6")))
        If item.Text.Length > 0 Then
            lstLayout.Items.Add(item)
        End If

        item = New ListViewItem
        item.Text = FixNullString(reader.Item("RptSub7_Comment"))
        item.SubItems.Add(FixNullString(reader.Item("RptSub7")))
        If item.Text.Length > 0 Then
            lstLayout.Items.Add(item)
        End If

        item = New ListViewItem
        item.Text = FixNullString(reader.Item("RptSub8_Comment"))
        item.SubItems.Add(FixNullString(reader.Item("RptSub8")))
        If item.Text.Length > 0 Then
            lstLayout.Items.Add(item)
        End If


        reader.Close()
        tmgr.Close()
    End Sub

    Protected Overrides Sub OKClick()
        ' Custom reports may change their name, description and visibility, while standard reports
        ' may change only their Show flag. ID is added last in both cases.
        If Me.isCustom Then

            Dim myArray As New ArrayList()
            myArray.Add(Gecko.DAL.OleGeneric.GetParameter("RptName", txtName.Text))
            myArray.Add(Gecko.DAL.OleGeneric.GetParameter("RptDesc", txtDescription.Text))
            myArray.Add(Gecko.DAL.OleGeneric.GetParameter("Show", chkShow.Checked))
            myArray.Add(Gecko.DAL.OleGeneric.GetParameter("ID", recordID))
            Dim tmgr As New Gecko.DAL.ReportsManager
            tmgr.UpdateReportDetails(myArray)
            tmgr.Close()
        Else
            Dim myArray As New ArrayList()
            myArray.Add(Gecko.DAL.OleGeneric.GetParameter("Show", chkShow.Checked))
            myArray.Add(Gecko.DAL.OleGeneric.GetParameter("ID", recordID))
            Dim tmgr As New Gecko.DAL.ReportsManager
            tmgr.UpdateReportDetails(myArray)
            tmgr.Close()
        End If

    End Sub

    Protected Overrides Sub ShowFormDesigner()
        ' Needs a selected row. The first selected row's file name from sub-item 1 is passed along
        ' with the custom flag and the record ID.
        Dim frm As New frmFormDesigner(Convert.ToString(lstLayout.SelectedItems.Item(0).SubItems.Item(1).Text), Me.isCustom, Me.recordID)
        frm.ShowDialog()
    End Sub
End Class
