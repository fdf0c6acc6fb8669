Partial Class frmReminderTypeDetails
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    Friend WithEvents chkACTIVE As System.Windows.Forms.CheckBox
    Public WithEvents cmdExit As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents Line2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtDESCRIPTION As System.Windows.Forms.TextBox
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Line1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtWARNING_PD As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtDUE_EVERY As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtRQDHR As System.Windows.Forms.TextBox
    Friend WithEvents gbAUTOSCHED As System.Windows.Forms.GroupBox
    Friend WithEvents chkAUTOSCHED As System.Windows.Forms.CheckBox
    Friend WithEvents gbAUTOSCHEDULE As System.Windows.Forms.GroupBox
    Friend WithEvents rbD As System.Windows.Forms.RadioButton
    Friend WithEvents rbC As System.Windows.Forms.RadioButton
    Friend WithEvents rbE As System.Windows.Forms.RadioButton
    Friend WithEvents gbNEXTTRANTYPE As System.Windows.Forms.GroupBox
    Friend WithEvents gbDUE As System.Windows.Forms.GroupBox
    Friend WithEvents cmbNEXTTRANDTBASEDON As System.Windows.Forms.ComboBox
    Friend WithEvents styleController As DevExpress.XtraEditors.StyleController
    Friend WithEvents lueCategory As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents txtType As System.Windows.Forms.TextBox
    Friend WithEvents rbDiff As System.Windows.Forms.RadioButton
    Friend WithEvents rbSame As System.Windows.Forms.RadioButton
    Friend WithEvents lueNextTransType As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblCategoryDesc As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.chkACTIVE = New System.Windows.Forms.CheckBox()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.Line2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDESCRIPTION = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Line1 = New System.Windows.Forms.Label()
        Me.txtType = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblCategoryDesc = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lueCategory = New DevExpress.XtraEditors.LookUpEdit()
        Me.styleController = New DevExpress.XtraEditors.StyleController(Me.components)
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtWARNING_PD = New System.Windows.Forms.TextBox()
        Me.gbAUTOSCHED = New System.Windows.Forms.GroupBox()
        Me.gbDUE = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbNEXTTRANDTBASEDON = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtDUE_EVERY = New System.Windows.Forms.TextBox()
        Me.gbNEXTTRANTYPE = New System.Windows.Forms.GroupBox()
        Me.rbDiff = New System.Windows.Forms.RadioButton()
        Me.lueNextTransType = New DevExpress.XtraEditors.LookUpEdit()
        Me.rbSame = New System.Windows.Forms.RadioButton()
        Me.gbAUTOSCHEDULE = New System.Windows.Forms.GroupBox()
        Me.rbD = New System.Windows.Forms.RadioButton()
        Me.rbC = New System.Windows.Forms.RadioButton()
        Me.rbE = New System.Windows.Forms.RadioButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtRQDHR = New System.Windows.Forms.TextBox()
        Me.chkAUTOSCHED = New System.Windows.Forms.CheckBox()
        CType(Me.lueCategory.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.styleController, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbAUTOSCHED.SuspendLayout()
        Me.gbDUE.SuspendLayout()
        Me.gbNEXTTRANTYPE.SuspendLayout()
        CType(Me.lueNextTransType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbAUTOSCHEDULE.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkACTIVE
        '
        Me.chkACTIVE.Checked = True
        Me.chkACTIVE.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkACTIVE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkACTIVE.Location = New System.Drawing.Point(480, 188)
        Me.chkACTIVE.Name = "chkACTIVE"
        Me.chkACTIVE.Size = New System.Drawing.Size(64, 32)
        Me.chkACTIVE.TabIndex = 5
        Me.chkACTIVE.Text = "Active"
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.Location = New System.Drawing.Point(464, 472)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExit.Size = New System.Drawing.Size(89, 33)
        Me.cmdExit.TabIndex = 8
        Me.cmdExit.Text = "Exit"
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(48, 472)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(89, 33)
        Me.cmdOK.TabIndex = 7
        Me.cmdOK.Text = "OK"
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line2.Location = New System.Drawing.Point(8, 464)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(575, 1)
        Me.Line2.TabIndex = 211
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(24, 128)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(80, 17)
        Me.Label1.TabIndex = 208
        Me.Label1.Text = "Description:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDESCRIPTION
        '
        Me.txtDESCRIPTION.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDESCRIPTION.Location = New System.Drawing.Point(112, 125)
        Me.txtDESCRIPTION.MaxLength = 50
        Me.txtDESCRIPTION.Name = "txtDESCRIPTION"
        Me.txtDESCRIPTION.Size = New System.Drawing.Size(352, 22)
        Me.txtDESCRIPTION.TabIndex = 2
        Me.txtDESCRIPTION.Text = ""
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(8, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(328, 40)
        Me.Label6.TabIndex = 203
        Me.Label6.Text = "Reminder"
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line1.Location = New System.Drawing.Point(8, 48)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(575, 1)
        Me.Line1.TabIndex = 204
        '
        'txtType
        '
        Me.txtType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtType.Location = New System.Drawing.Point(112, 97)
        Me.txtType.MaxLength = 30
        Me.txtType.Name = "txtType"
        Me.txtType.Size = New System.Drawing.Size(208, 22)
        Me.txtType.TabIndex = 1
        Me.txtType.Text = ""
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(40, 96)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 24)
        Me.Label5.TabIndex = 214
        Me.Label5.Text = "Type:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCategoryDesc
        '
        Me.lblCategoryDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCategoryDesc.Location = New System.Drawing.Point(280, 64)
        Me.lblCategoryDesc.Name = "lblCategoryDesc"
        Me.lblCategoryDesc.Size = New System.Drawing.Size(280, 24)
        Me.lblCategoryDesc.TabIndex = 215
        Me.lblCategoryDesc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(40, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 24)
        Me.Label3.TabIndex = 216
        Me.Label3.Text = "Category:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lueCategory
        '
        Me.lueCategory.Location = New System.Drawing.Point(112, 64)
        Me.lueCategory.Name = "lueCategory"
        Me.lueCategory.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueCategory.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 40), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description", 40)})
        Me.lueCategory.Properties.DisplayMember = "Code"
        Me.lueCategory.Properties.NullText = ""
        Me.lueCategory.Properties.ShowFooter = False
        Me.lueCategory.Properties.ShowHeader = False
        Me.lueCategory.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.lueCategory.Properties.ValueMember = "Code"
        Me.lueCategory.Size = New System.Drawing.Size(160, 24)
        Me.lueCategory.StyleController = Me.styleController
        Me.lueCategory.TabIndex = 0
        '
        'styleController
        '
        Me.styleController.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.styleController.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.styleController.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Style3D
        Me.styleController.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleMask, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(184, 159)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(376, 24)
        Me.Label8.TabIndex = 223
        Me.Label8.Text = "Days before due date when a notification should be generated."
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(8, 159)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(104, 24)
        Me.Label9.TabIndex = 222
        Me.Label9.Text = "Warning Period:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtWARNING_PD
        '
        Me.txtWARNING_PD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWARNING_PD.Location = New System.Drawing.Point(112, 160)
        Me.txtWARNING_PD.MaxLength = 14
        Me.txtWARNING_PD.Name = "txtWARNING_PD"
        Me.txtWARNING_PD.Size = New System.Drawing.Size(64, 22)
        Me.txtWARNING_PD.TabIndex = 3
        Me.txtWARNING_PD.Text = ""
        '
        'gbAUTOSCHED
        '
        Me.gbAUTOSCHED.Controls.Add(Me.gbDUE)
        Me.gbAUTOSCHED.Controls.Add(Me.gbNEXTTRANTYPE)
        Me.gbAUTOSCHED.Controls.Add(Me.gbAUTOSCHEDULE)
        Me.gbAUTOSCHED.Enabled = False
        Me.gbAUTOSCHED.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbAUTOSCHED.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gbAUTOSCHED.Location = New System.Drawing.Point(16, 248)
        Me.gbAUTOSCHED.Name = "gbAUTOSCHED"
        Me.gbAUTOSCHED.Size = New System.Drawing.Size(528, 208)
        Me.gbAUTOSCHED.TabIndex = 227
        Me.gbAUTOSCHED.TabStop = False
        '
        'gbDUE
        '
        Me.gbDUE.Controls.Add(Me.Label2)
        Me.gbDUE.Controls.Add(Me.cmbNEXTTRANDTBASEDON)
        Me.gbDUE.Controls.Add(Me.Label13)
        Me.gbDUE.Controls.Add(Me.Label12)
        Me.gbDUE.Controls.Add(Me.txtDUE_EVERY)
        Me.gbDUE.Location = New System.Drawing.Point(208, 112)
        Me.gbDUE.Name = "gbDUE"
        Me.gbDUE.Size = New System.Drawing.Size(304, 88)
        Me.gbDUE.TabIndex = 2
        Me.gbDUE.TabStop = False
        Me.gbDUE.Text = "Set Due Date by:"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(256, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 24)
        Me.Label2.TabIndex = 245
        Me.Label2.Text = "date"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbNEXTTRANDTBASEDON
        '
        Me.cmbNEXTTRANDTBASEDON.Location = New System.Drawing.Point(152, 56)
        Me.cmbNEXTTRANDTBASEDON.Name = "cmbNEXTTRANDTBASEDON"
        Me.cmbNEXTTRANDTBASEDON.Size = New System.Drawing.Size(104, 24)
        Me.cmbNEXTTRANDTBASEDON.TabIndex = 1
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(8, 23)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(144, 24)
        Me.Label13.TabIndex = 243
        Me.Label13.Text = "Adding this many days:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(32, 56)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(120, 24)
        Me.Label12.TabIndex = 241
        Me.Label12.Text = "To this reminder's:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDUE_EVERY
        '
        Me.txtDUE_EVERY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDUE_EVERY.Location = New System.Drawing.Point(152, 24)
        Me.txtDUE_EVERY.MaxLength = 14
        Me.txtDUE_EVERY.Name = "txtDUE_EVERY"
        Me.txtDUE_EVERY.Size = New System.Drawing.Size(64, 22)
        Me.txtDUE_EVERY.TabIndex = 0
        Me.txtDUE_EVERY.Text = "365"
        '
        'gbNEXTTRANTYPE
        '
        Me.gbNEXTTRANTYPE.Controls.Add(Me.rbDiff)
        Me.gbNEXTTRANTYPE.Controls.Add(Me.lueNextTransType)
        Me.gbNEXTTRANTYPE.Controls.Add(Me.rbSame)
        Me.gbNEXTTRANTYPE.Location = New System.Drawing.Point(208, 24)
        Me.gbNEXTTRANTYPE.Name = "gbNEXTTRANTYPE"
        Me.gbNEXTTRANTYPE.Size = New System.Drawing.Size(296, 80)
        Me.gbNEXTTRANTYPE.TabIndex = 1
        Me.gbNEXTTRANTYPE.TabStop = False
        Me.gbNEXTTRANTYPE.Text = "What type of reminder should be scheduled:"
        '
        'rbDiff
        '
        Me.rbDiff.Location = New System.Drawing.Point(16, 48)
        Me.rbDiff.Name = "rbDiff"
        Me.rbDiff.Size = New System.Drawing.Size(112, 24)
        Me.rbDiff.TabIndex = 234
        Me.rbDiff.Text = "Different Type"
        '
        'lueNextTransType
        '
        Me.lueNextTransType.Location = New System.Drawing.Point(128, 48)
        Me.lueNextTransType.Name = "lueNextTransType"
        Me.lueNextTransType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueNextTransType.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 40), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description", 40)})
        Me.lueNextTransType.Properties.DisplayMember = "Code"
        Me.lueNextTransType.Properties.NullText = ""
        Me.lueNextTransType.Properties.ShowFooter = False
        Me.lueNextTransType.Properties.ShowHeader = False
        Me.lueNextTransType.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.lueNextTransType.Properties.ValueMember = "Code"
        Me.lueNextTransType.Size = New System.Drawing.Size(160, 24)
        Me.lueNextTransType.StyleController = Me.styleController
        Me.lueNextTransType.TabIndex = 1
        '
        'rbSame
        '
        Me.rbSame.Checked = True
        Me.rbSame.Location = New System.Drawing.Point(16, 24)
        Me.rbSame.Name = "rbSame"
        Me.rbSame.Size = New System.Drawing.Size(168, 24)
        Me.rbSame.TabIndex = 0
        Me.rbSame.TabStop = True
        Me.rbSame.Text = "Same Reminder Type"
        '
        'gbAUTOSCHEDULE
        '
        Me.gbAUTOSCHEDULE.Controls.Add(Me.rbD)
        Me.gbAUTOSCHEDULE.Controls.Add(Me.rbC)
        Me.gbAUTOSCHEDULE.Controls.Add(Me.rbE)
        Me.gbAUTOSCHEDULE.Location = New System.Drawing.Point(16, 24)
        Me.gbAUTOSCHEDULE.Name = "gbAUTOSCHEDULE"
        Me.gbAUTOSCHEDULE.Size = New System.Drawing.Size(184, 176)
        Me.gbAUTOSCHEDULE.TabIndex = 0
        Me.gbAUTOSCHEDULE.TabStop = False
        Me.gbAUTOSCHEDULE.Text = "When this reminder is:"
        '
        'rbD
        '
        Me.rbD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbD.Location = New System.Drawing.Point(8, 64)
        Me.rbD.Name = "rbD"
        Me.rbD.Size = New System.Drawing.Size(152, 24)
        Me.rbD.TabIndex = 1
        Me.rbD.Text = "Due"
        '
        'rbC
        '
        Me.rbC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbC.Location = New System.Drawing.Point(8, 32)
        Me.rbC.Name = "rbC"
        Me.rbC.Size = New System.Drawing.Size(160, 24)
        Me.rbC.TabIndex = 0
        Me.rbC.Text = "Complete"
        '
        'rbE
        '
        Me.rbE.Checked = True
        Me.rbE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbE.Location = New System.Drawing.Point(8, 96)
        Me.rbE.Name = "rbE"
        Me.rbE.Size = New System.Drawing.Size(168, 48)
        Me.rbE.TabIndex = 2
        Me.rbE.TabStop = True
        Me.rbE.Text = "Either Complete or Due, whatever happens first"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(8, 192)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(104, 24)
        Me.Label10.TabIndex = 229
        Me.Label10.Text = "Required Hours:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRQDHR
        '
        Me.txtRQDHR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRQDHR.Location = New System.Drawing.Point(112, 193)
        Me.txtRQDHR.MaxLength = 14
        Me.txtRQDHR.Name = "txtRQDHR"
        Me.txtRQDHR.Size = New System.Drawing.Size(64, 22)
        Me.txtRQDHR.TabIndex = 4
        Me.txtRQDHR.Text = ""
        '
        'chkAUTOSCHED
        '
        Me.chkAUTOSCHED.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAUTOSCHED.Location = New System.Drawing.Point(16, 224)
        Me.chkAUTOSCHED.Name = "chkAUTOSCHED"
        Me.chkAUTOSCHED.Size = New System.Drawing.Size(280, 24)
        Me.chkAUTOSCHED.TabIndex = 6
        Me.chkAUTOSCHED.Text = "Automatically Schedule Next Reminder"
        '
        'frmReminderTypeDetails
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(592, 518)
        Me.ControlBox = False
        Me.Controls.Add(Me.chkAUTOSCHED)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtRQDHR)
        Me.Controls.Add(Me.txtWARNING_PD)
        Me.Controls.Add(Me.txtDESCRIPTION)
        Me.Controls.Add(Me.txtType)
        Me.Controls.Add(Me.gbAUTOSCHED)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lueCategory)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblCategoryDesc)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.chkACTIVE)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Line1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximumSize = New System.Drawing.Size(600, 552)
        Me.Name = "frmReminderTypeDetails"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Reminder"
        CType(Me.lueCategory.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.styleController, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbAUTOSCHED.ResumeLayout(False)
        Me.gbDUE.ResumeLayout(False)
        Me.gbNEXTTRANTYPE.ResumeLayout(False)
        CType(Me.lueNextTransType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbAUTOSCHEDULE.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
