Partial Class frmReportSelectorBase
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Protected WithEvents lueReportFamily As DevExpress.XtraEditors.LookUpEdit
    Protected WithEvents lueReportGroup As DevExpress.XtraEditors.LookUpEdit
    Protected WithEvents lstReports As System.Windows.Forms.ListView
    Protected WithEvents RptName As System.Windows.Forms.ColumnHeader
    Protected WithEvents RptDesc As System.Windows.Forms.ColumnHeader
    Protected WithEvents RptGroup As System.Windows.Forms.ColumnHeader
    Protected WithEvents RptCustom As System.Windows.Forms.ColumnHeader
    Protected WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Protected WithEvents Label2 As System.Windows.Forms.Label
    Protected WithEvents Label4 As System.Windows.Forms.Label
    Protected WithEvents Label3 As System.Windows.Forms.Label
    Protected WithEvents RptClass As System.Windows.Forms.ColumnHeader
    Protected WithEvents lblTitle As System.Windows.Forms.Label
    Protected WithEvents lblCount As System.Windows.Forms.Label
    Protected WithEvents cmdExit As System.Windows.Forms.Button
    Protected WithEvents displayPanel As System.Windows.Forms.Panel
    Protected WithEvents txtRptTitle As System.Windows.Forms.TextBox
    Protected WithEvents Label5 As System.Windows.Forms.Label
    Protected WithEvents editPanel As System.Windows.Forms.Panel
    Protected WithEvents cmdNew As System.Windows.Forms.Button
    Protected WithEvents cmdEdit As System.Windows.Forms.Button
    Protected WithEvents cmdDelete As System.Windows.Forms.Button
    Protected WithEvents cmdPrint As System.Windows.Forms.Button
    Protected WithEvents chkSearchEntire As System.Windows.Forms.CheckBox
    Protected WithEvents txtReportName As System.Windows.Forms.TextBox
    Protected WithEvents Label20 As System.Windows.Forms.Label
    Protected WithEvents Label51 As System.Windows.Forms.Label
    Protected WithEvents lblReportName As System.Windows.Forms.Label
    Protected WithEvents searchPanel As System.Windows.Forms.Panel
    Protected WithEvents cmdFindNow As System.Windows.Forms.Button
    Protected WithEvents chkShowGroups As System.Windows.Forms.CheckBox
    Protected WithEvents chkShowCustom As System.Windows.Forms.CheckBox
    Protected WithEvents chkShowHidden As System.Windows.Forms.CheckBox
    Protected WithEvents styleController As DevExpress.XtraEditors.StyleController
    Protected WithEvents txtRptDesc As System.Windows.Forms.TextBox
    Protected WithEvents Label6 As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmReportSelectorBase))
        Me.lstReports = New System.Windows.Forms.ListView()
        Me.RptName = New System.Windows.Forms.ColumnHeader()
        Me.RptDesc = New System.Windows.Forms.ColumnHeader()
        Me.RptGroup = New System.Windows.Forms.ColumnHeader()
        Me.RptClass = New System.Windows.Forms.ColumnHeader()
        Me.RptCustom = New System.Windows.Forms.ColumnHeader()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.lblCount = New System.Windows.Forms.Label()
        Me.displayPanel = New System.Windows.Forms.Panel()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.txtRptTitle = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmdFindNow = New System.Windows.Forms.Button()
        Me.editPanel = New System.Windows.Forms.Panel()
        Me.cmdNew = New System.Windows.Forms.Button()
        Me.cmdEdit = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.searchPanel = New System.Windows.Forms.Panel()
        Me.lueReportGroup = New DevExpress.XtraEditors.LookUpEdit()
        Me.styleController = New DevExpress.XtraEditors.StyleController(Me.components)
        Me.lueReportFamily = New DevExpress.XtraEditors.LookUpEdit()
        Me.chkSearchEntire = New System.Windows.Forms.CheckBox()
        Me.txtReportName = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.lblReportName = New System.Windows.Forms.Label()
        Me.chkShowGroups = New System.Windows.Forms.CheckBox()
        Me.chkShowCustom = New System.Windows.Forms.CheckBox()
        Me.chkShowHidden = New System.Windows.Forms.CheckBox()
        Me.txtRptDesc = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.displayPanel.SuspendLayout()
        Me.editPanel.SuspendLayout()
        Me.searchPanel.SuspendLayout()
        CType(Me.lueReportGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.styleController, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueReportFamily.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lstReports
        '
        Me.lstReports.AllowColumnReorder = True
        Me.lstReports.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.RptName, Me.RptDesc, Me.RptGroup, Me.RptClass, Me.RptCustom})
        Me.lstReports.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstReports.FullRowSelect = True
        Me.lstReports.HideSelection = False
        Me.lstReports.Location = New System.Drawing.Point(8, 104)
        Me.lstReports.MultiSelect = False
        Me.lstReports.Name = "lstReports"
        Me.lstReports.Size = New System.Drawing.Size(744, 240)
        Me.lstReports.TabIndex = 274
        Me.lstReports.View = System.Windows.Forms.View.Details
        '
        'RptName
        '
        Me.RptName.Text = "Report Name"
        Me.RptName.Width = 278
        '
        'RptDesc
        '
        Me.RptDesc.Text = "Description"
        Me.RptDesc.Width = 334
        '
        'RptGroup
        '
        Me.RptGroup.Text = "Group"
        Me.RptGroup.Width = 141
        '
        'RptClass
        '
        Me.RptClass.Text = "Class"
        Me.RptClass.Width = 118
        '
        'RptCustom
        '
        Me.RptCustom.Text = "Custom"
        Me.RptCustom.Width = 62
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(16, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(72, 56)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 275
        Me.PictureBox1.TabStop = False
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.lblTitle.Location = New System.Drawing.Point(96, 8)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(496, 48)
        Me.lblTitle.TabIndex = 276
        Me.lblTitle.Text = "Report Title"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(8, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(176, 24)
        Me.Label2.TabIndex = 277
        Me.Label2.Text = "What Report To Print?"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(600, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 24)
        Me.Label3.TabIndex = 279
        Me.Label3.Text = "Total Reports:"
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label4.Location = New System.Drawing.Point(8, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(490, 1)
        Me.Label4.TabIndex = 280
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(688, 440)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(64, 24)
        Me.cmdExit.TabIndex = 293
        Me.cmdExit.Text = "Exit"
        '
        'lblCount
        '
        Me.lblCount.Location = New System.Drawing.Point(688, 9)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Size = New System.Drawing.Size(56, 23)
        Me.lblCount.TabIndex = 301
        '
        'displayPanel
        '
        Me.displayPanel.Controls.Add(Me.cmdPrint)
        Me.displayPanel.Controls.Add(Me.txtRptTitle)
        Me.displayPanel.Controls.Add(Me.Label5)
        Me.displayPanel.Controls.Add(Me.cmdFindNow)
        Me.displayPanel.Location = New System.Drawing.Point(-8, 352)
        Me.displayPanel.Name = "displayPanel"
        Me.displayPanel.Size = New System.Drawing.Size(784, 120)
        Me.displayPanel.TabIndex = 302
        '
        'cmdPrint
        '
        Me.cmdPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrint.Image = CType(resources.GetObject("cmdPrint.Image"), System.Drawing.Image)
        Me.cmdPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdPrint.Location = New System.Drawing.Point(32, 88)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(64, 24)
        Me.cmdPrint.TabIndex = 305
        Me.cmdPrint.Text = "Print"
        Me.cmdPrint.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRptTitle
        '
        Me.txtRptTitle.AcceptsReturn = True
        Me.txtRptTitle.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtRptTitle.AutoSize = False
        Me.txtRptTitle.BackColor = System.Drawing.SystemColors.Window
        Me.txtRptTitle.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRptTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRptTitle.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRptTitle.Location = New System.Drawing.Point(108, 8)
        Me.txtRptTitle.MaxLength = 0
        Me.txtRptTitle.Name = "txtRptTitle"
        Me.txtRptTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRptTitle.Size = New System.Drawing.Size(656, 23)
        Me.txtRptTitle.TabIndex = 301
        Me.txtRptTitle.Text = ""
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(20, 11)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(72, 16)
        Me.Label5.TabIndex = 302
        Me.Label5.Text = "Report Title:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdFindNow
        '
        Me.cmdFindNow.Location = New System.Drawing.Point(64, 88)
        Me.cmdFindNow.Name = "cmdFindNow"
        Me.cmdFindNow.TabIndex = 307
        Me.cmdFindNow.Text = "Find Now"
        Me.cmdFindNow.Visible = False
        '
        'editPanel
        '
        Me.editPanel.Controls.Add(Me.cmdNew)
        Me.editPanel.Controls.Add(Me.cmdEdit)
        Me.editPanel.Controls.Add(Me.cmdDelete)
        Me.editPanel.Location = New System.Drawing.Point(16, 336)
        Me.editPanel.Name = "editPanel"
        Me.editPanel.Size = New System.Drawing.Size(288, 40)
        Me.editPanel.TabIndex = 305
        Me.editPanel.Visible = False
        '
        'cmdNew
        '
        Me.cmdNew.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdNew.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNew.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNew.ForeColor = System.Drawing.Color.MediumBlue
        Me.cmdNew.Location = New System.Drawing.Point(52, 8)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNew.Size = New System.Drawing.Size(72, 24)
        Me.cmdNew.TabIndex = 297
        Me.cmdNew.Text = "New / Copy"
        '
        'cmdEdit
        '
        Me.cmdEdit.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdEdit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEdit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEdit.ForeColor = System.Drawing.Color.MediumBlue
        Me.cmdEdit.Location = New System.Drawing.Point(132, 8)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEdit.Size = New System.Drawing.Size(48, 24)
        Me.cmdEdit.TabIndex = 298
        Me.cmdEdit.Text = "Edit"
        '
        'cmdDelete
        '
        Me.cmdDelete.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdDelete.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDelete.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelete.ForeColor = System.Drawing.Color.MediumBlue
        Me.cmdDelete.Location = New System.Drawing.Point(188, 8)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDelete.Size = New System.Drawing.Size(48, 24)
        Me.cmdDelete.TabIndex = 299
        Me.cmdDelete.Text = "Delete"
        '
        'searchPanel
        '
        Me.searchPanel.Controls.Add(Me.lueReportGroup)
        Me.searchPanel.Controls.Add(Me.lueReportFamily)
        Me.searchPanel.Controls.Add(Me.chkSearchEntire)
        Me.searchPanel.Controls.Add(Me.txtReportName)
        Me.searchPanel.Controls.Add(Me.Label20)
        Me.searchPanel.Controls.Add(Me.Label51)
        Me.searchPanel.Controls.Add(Me.lblReportName)
        Me.searchPanel.Controls.Add(Me.chkShowGroups)
        Me.searchPanel.Controls.Add(Me.chkShowCustom)
        Me.searchPanel.Controls.Add(Me.chkShowHidden)
        Me.searchPanel.Location = New System.Drawing.Point(8, 72)
        Me.searchPanel.Name = "searchPanel"
        Me.searchPanel.Size = New System.Drawing.Size(752, 72)
        Me.searchPanel.TabIndex = 306
        Me.searchPanel.Visible = False
        '
        'lueReportGroup
        '
        Me.lueReportGroup.Location = New System.Drawing.Point(608, 40)
        Me.lueReportGroup.Name = "lueReportGroup"
        Me.lueReportGroup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueReportGroup.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default)})
        Me.lueReportGroup.Properties.DisplayMember = "Code"
        Me.lueReportGroup.Properties.NullText = ""
        Me.lueReportGroup.Properties.ShowFooter = False
        Me.lueReportGroup.Properties.ShowHeader = False
        Me.lueReportGroup.Properties.ValueMember = "Code"
        Me.lueReportGroup.Size = New System.Drawing.Size(136, 22)
        Me.lueReportGroup.StyleController = Me.styleController
        Me.lueReportGroup.TabIndex = 303
        '
        'styleController
        '
        Me.styleController.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.styleController.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.styleController.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Style3D
        '
        'lueReportFamily
        '
        Me.lueReportFamily.Location = New System.Drawing.Point(328, 40)
        Me.lueReportFamily.Name = "lueReportFamily"
        Me.lueReportFamily.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueReportFamily.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default)})
        Me.lueReportFamily.Properties.DisplayMember = "Code"
        Me.lueReportFamily.Properties.NullText = ""
        Me.lueReportFamily.Properties.ShowFooter = False
        Me.lueReportFamily.Properties.ShowHeader = False
        Me.lueReportFamily.Properties.ValueMember = "Code"
        Me.lueReportFamily.Size = New System.Drawing.Size(136, 22)
        Me.lueReportFamily.StyleController = Me.styleController
        Me.lueReportFamily.TabIndex = 302
        '
        'chkSearchEntire
        '
        Me.chkSearchEntire.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.chkSearchEntire.BackColor = System.Drawing.SystemColors.Control
        Me.chkSearchEntire.Checked = True
        Me.chkSearchEntire.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSearchEntire.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSearchEntire.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSearchEntire.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSearchEntire.Location = New System.Drawing.Point(632, 8)
        Me.chkSearchEntire.Name = "chkSearchEntire"
        Me.chkSearchEntire.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSearchEntire.Size = New System.Drawing.Size(112, 25)
        Me.chkSearchEntire.TabIndex = 295
        Me.chkSearchEntire.Text = "Search Entire"
        '
        'txtReportName
        '
        Me.txtReportName.AcceptsReturn = True
        Me.txtReportName.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtReportName.AutoSize = False
        Me.txtReportName.BackColor = System.Drawing.SystemColors.Window
        Me.txtReportName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtReportName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReportName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReportName.Location = New System.Drawing.Point(328, 8)
        Me.txtReportName.MaxLength = 0
        Me.txtReportName.Name = "txtReportName"
        Me.txtReportName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtReportName.Size = New System.Drawing.Size(288, 23)
        Me.txtReportName.TabIndex = 294
        Me.txtReportName.Text = ""
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(448, 38)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(152, 24)
        Me.Label20.TabIndex = 298
        Me.Label20.Text = "Selected Report Group:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.SystemColors.Control
        Me.Label51.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label51.Location = New System.Drawing.Point(192, 41)
        Me.Label51.Name = "Label51"
        Me.Label51.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label51.Size = New System.Drawing.Size(128, 19)
        Me.Label51.TabIndex = 297
        Me.Label51.Text = "Selected Report Family:"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblReportName
        '
        Me.lblReportName.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblReportName.BackColor = System.Drawing.SystemColors.Control
        Me.lblReportName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblReportName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblReportName.Location = New System.Drawing.Point(184, 7)
        Me.lblReportName.Name = "lblReportName"
        Me.lblReportName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblReportName.Size = New System.Drawing.Size(136, 25)
        Me.lblReportName.TabIndex = 296
        Me.lblReportName.Text = "Search Report Name:"
        Me.lblReportName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkShowGroups
        '
        Me.chkShowGroups.Location = New System.Drawing.Point(16, 24)
        Me.chkShowGroups.Name = "chkShowGroups"
        Me.chkShowGroups.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkShowGroups.Size = New System.Drawing.Size(160, 16)
        Me.chkShowGroups.TabIndex = 293
        Me.chkShowGroups.Text = "Show Report's Groups"
        '
        'chkShowCustom
        '
        Me.chkShowCustom.Location = New System.Drawing.Point(8, 8)
        Me.chkShowCustom.Name = "chkShowCustom"
        Me.chkShowCustom.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkShowCustom.Size = New System.Drawing.Size(168, 16)
        Me.chkShowCustom.TabIndex = 292
        Me.chkShowCustom.Text = "Show Only Custom Reports"
        '
        'chkShowHidden
        '
        Me.chkShowHidden.Location = New System.Drawing.Point(8, 40)
        Me.chkShowHidden.Name = "chkShowHidden"
        Me.chkShowHidden.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkShowHidden.Size = New System.Drawing.Size(168, 16)
        Me.chkShowHidden.TabIndex = 301
        Me.chkShowHidden.Text = "Show Hidden Reports"
        '
        'txtRptDesc
        '
        Me.txtRptDesc.AcceptsReturn = True
        Me.txtRptDesc.AutoSize = False
        Me.txtRptDesc.BackColor = System.Drawing.SystemColors.Control
        Me.txtRptDesc.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRptDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRptDesc.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRptDesc.Location = New System.Drawing.Point(100, 384)
        Me.txtRptDesc.MaxLength = 0
        Me.txtRptDesc.Multiline = True
        Me.txtRptDesc.Name = "txtRptDesc"
        Me.txtRptDesc.ReadOnly = True
        Me.txtRptDesc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRptDesc.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtRptDesc.Size = New System.Drawing.Size(656, 48)
        Me.txtRptDesc.TabIndex = 308
        Me.txtRptDesc.Text = ""
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(12, 384)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(88, 24)
        Me.Label6.TabIndex = 309
        Me.Label6.Text = "Selected Report Description:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmReportSelectorBase
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(762, 472)
        Me.ControlBox = False
        Me.Controls.Add(Me.editPanel)
        Me.Controls.Add(Me.txtRptDesc)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lstReports)
        Me.Controls.Add(Me.lblCount)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.displayPanel)
        Me.Controls.Add(Me.searchPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(768, 504)
        Me.Name = "frmReportSelectorBase"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Report"
        Me.displayPanel.ResumeLayout(False)
        Me.editPanel.ResumeLayout(False)
        Me.searchPanel.ResumeLayout(False)
        CType(Me.lueReportGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.styleController, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueReportFamily.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
