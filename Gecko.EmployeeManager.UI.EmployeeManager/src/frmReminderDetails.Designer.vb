<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReminderDetails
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

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents styleController As DevExpress.XtraEditors.StyleController
    Friend WithEvents cmdBrowse1 As System.Windows.Forms.Button
    Friend WithEvents cmdBrowse2 As System.Windows.Forms.Button
    Friend WithEvents cmdBrowse3 As System.Windows.Forms.Button
    Friend WithEvents llbAttachment1 As System.Windows.Forms.LinkLabel
    Friend WithEvents llbAttachment2 As System.Windows.Forms.LinkLabel
    Friend WithEvents llbAttachment3 As System.Windows.Forms.LinkLabel
    Friend WithEvents cmdClear1 As System.Windows.Forms.Button
    Friend WithEvents cmdClear2 As System.Windows.Forms.Button
    Friend WithEvents cmdClear3 As System.Windows.Forms.Button
    Friend WithEvents lblAUTOSCHEDNEXTTRAN As System.Windows.Forms.Label
    Public WithEvents lblName As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents pbIMAGE As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents cmdExit As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents txtComment As System.Windows.Forms.TextBox
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents chkCOMPLETED As System.Windows.Forms.CheckBox
    Friend WithEvents dteDUEDT As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dteCOMPLETEDT As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtAUTOSCHEDNEXTTRAN As System.Windows.Forms.TextBox
    Friend WithEvents reminderControl As Gecko.BLL.ReminderControl
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents nudACHIEVEDHR As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudRQDHR As System.Windows.Forms.NumericUpDown
    Friend WithEvents StyleController2 As DevExpress.XtraEditors.StyleController

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmReminderDetails))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cmdClear3 = New System.Windows.Forms.Button
        Me.cmdClear2 = New System.Windows.Forms.Button
        Me.llbAttachment3 = New System.Windows.Forms.LinkLabel
        Me.llbAttachment2 = New System.Windows.Forms.LinkLabel
        Me.cmdBrowse3 = New System.Windows.Forms.Button
        Me.cmdBrowse2 = New System.Windows.Forms.Button
        Me.cmdBrowse1 = New System.Windows.Forms.Button
        Me.llbAttachment1 = New System.Windows.Forms.LinkLabel
        Me.cmdClear1 = New System.Windows.Forms.Button
        Me.styleController = New DevExpress.XtraEditors.StyleController(Me.components)
        Me.lblAUTOSCHEDNEXTTRAN = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.pbIMAGE = New System.Windows.Forms.PictureBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.nudRQDHR = New System.Windows.Forms.NumericUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.nudACHIEVEDHR = New System.Windows.Forms.NumericUpDown
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.cmdExit = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.txtComment = New System.Windows.Forms.TextBox
        Me.chkCOMPLETED = New System.Windows.Forms.CheckBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.dteDUEDT = New DevExpress.XtraEditors.DateEdit
        Me.dteCOMPLETEDT = New DevExpress.XtraEditors.DateEdit
        Me.txtAUTOSCHEDNEXTTRAN = New System.Windows.Forms.TextBox
        Me.reminderControl = New Gecko.BLL.ReminderControl
        Me.lblMessage = New System.Windows.Forms.Label
        Me.StyleController2 = New DevExpress.XtraEditors.StyleController(Me.components)
        Me.GroupBox1.SuspendLayout()
        CType(Me.styleController, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.nudRQDHR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudACHIEVEDHR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteDUEDT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteCOMPLETEDT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StyleController2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmdClear3)
        Me.GroupBox1.Controls.Add(Me.cmdClear2)
        Me.GroupBox1.Controls.Add(Me.llbAttachment3)
        Me.GroupBox1.Controls.Add(Me.llbAttachment2)
        Me.GroupBox1.Controls.Add(Me.cmdBrowse3)
        Me.GroupBox1.Controls.Add(Me.cmdBrowse2)
        Me.GroupBox1.Controls.Add(Me.cmdBrowse1)
        Me.GroupBox1.Controls.Add(Me.llbAttachment1)
        Me.GroupBox1.Controls.Add(Me.cmdClear1)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(24, 240)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(528, 120)
        Me.GroupBox1.TabIndex = 95
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Attachments:"
        '
        'cmdClear3
        '
        Me.cmdClear3.Location = New System.Drawing.Point(456, 87)
        Me.cmdClear3.Name = "cmdClear3"
        Me.cmdClear3.Size = New System.Drawing.Size(59, 23)
        Me.cmdClear3.TabIndex = 166
        Me.cmdClear3.Text = "Clear"
        '
        'cmdClear2
        '
        Me.cmdClear2.Location = New System.Drawing.Point(456, 54)
        Me.cmdClear2.Name = "cmdClear2"
        Me.cmdClear2.Size = New System.Drawing.Size(59, 23)
        Me.cmdClear2.TabIndex = 165
        Me.cmdClear2.Text = "Clear"
        '
        'llbAttachment3
        '
        Me.llbAttachment3.BackColor = System.Drawing.SystemColors.Window
        Me.llbAttachment3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.llbAttachment3.Location = New System.Drawing.Point(16, 87)
        Me.llbAttachment3.Name = "llbAttachment3"
        Me.llbAttachment3.Size = New System.Drawing.Size(360, 23)
        Me.llbAttachment3.TabIndex = 164
        Me.llbAttachment3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'llbAttachment2
        '
        Me.llbAttachment2.BackColor = System.Drawing.SystemColors.Window
        Me.llbAttachment2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.llbAttachment2.Location = New System.Drawing.Point(16, 54)
        Me.llbAttachment2.Name = "llbAttachment2"
        Me.llbAttachment2.Size = New System.Drawing.Size(360, 23)
        Me.llbAttachment2.TabIndex = 163
        Me.llbAttachment2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdBrowse3
        '
        Me.cmdBrowse3.Location = New System.Drawing.Point(392, 87)
        Me.cmdBrowse3.Name = "cmdBrowse3"
        Me.cmdBrowse3.Size = New System.Drawing.Size(59, 23)
        Me.cmdBrowse3.TabIndex = 70
        Me.cmdBrowse3.Text = "Browse"
        '
        'cmdBrowse2
        '
        Me.cmdBrowse2.Location = New System.Drawing.Point(392, 54)
        Me.cmdBrowse2.Name = "cmdBrowse2"
        Me.cmdBrowse2.Size = New System.Drawing.Size(59, 23)
        Me.cmdBrowse2.TabIndex = 69
        Me.cmdBrowse2.Text = "Browse"
        '
        'cmdBrowse1
        '
        Me.cmdBrowse1.Location = New System.Drawing.Point(392, 21)
        Me.cmdBrowse1.Name = "cmdBrowse1"
        Me.cmdBrowse1.Size = New System.Drawing.Size(59, 23)
        Me.cmdBrowse1.TabIndex = 68
        Me.cmdBrowse1.Text = "Browse"
        '
        'llbAttachment1
        '
        Me.llbAttachment1.BackColor = System.Drawing.SystemColors.Window
        Me.llbAttachment1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.llbAttachment1.Location = New System.Drawing.Point(16, 21)
        Me.llbAttachment1.Name = "llbAttachment1"
        Me.llbAttachment1.Size = New System.Drawing.Size(360, 23)
        Me.llbAttachment1.TabIndex = 162
        Me.llbAttachment1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdClear1
        '
        Me.cmdClear1.Location = New System.Drawing.Point(456, 21)
        Me.cmdClear1.Name = "cmdClear1"
        Me.cmdClear1.Size = New System.Drawing.Size(59, 23)
        Me.cmdClear1.TabIndex = 161
        Me.cmdClear1.Text = "Clear"
        '
        'styleController
        '
        Me.styleController.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.styleController.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.styleController.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Style3D
        Me.styleController.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", CType((((((((((DevExpress.Utils.StyleOptions.StyleEnabled Or DevExpress.Utils.StyleOptions.UseBackColor) _
                    Or DevExpress.Utils.StyleOptions.UseDrawEndEllipsis) _
                    Or DevExpress.Utils.StyleOptions.UseDrawFocusRect) _
                    Or DevExpress.Utils.StyleOptions.UseFont) _
                    Or DevExpress.Utils.StyleOptions.UseForeColor) _
                    Or DevExpress.Utils.StyleOptions.UseHorzAlignment) _
                    Or DevExpress.Utils.StyleOptions.UseImage) _
                    Or DevExpress.Utils.StyleOptions.UseWordWrap) _
                    Or DevExpress.Utils.StyleOptions.UseVertAlignment), DevExpress.Utils.StyleOptions), True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        '
        'lblAUTOSCHEDNEXTTRAN
        '
        Me.lblAUTOSCHEDNEXTTRAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAUTOSCHEDNEXTTRAN.Location = New System.Drawing.Point(200, 464)
        Me.lblAUTOSCHEDNEXTTRAN.Name = "lblAUTOSCHEDNEXTTRAN"
        Me.lblAUTOSCHEDNEXTTRAN.Size = New System.Drawing.Size(256, 24)
        Me.lblAUTOSCHEDNEXTTRAN.TabIndex = 229
        Me.lblAUTOSCHEDNEXTTRAN.Text = "Date Next Reminder was Auto-Scheduled:"
        Me.lblAUTOSCHEDNEXTTRAN.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblAUTOSCHEDNEXTTRAN.Visible = False
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.SystemColors.Control
        Me.lblName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblName.Location = New System.Drawing.Point(320, 48)
        Me.lblName.Name = "lblName"
        Me.lblName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblName.Size = New System.Drawing.Size(224, 23)
        Me.lblName.TabIndex = 227
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label3.Location = New System.Drawing.Point(8, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(536, 1)
        Me.Label3.TabIndex = 213
        '
        'pbIMAGE
        '
        Me.pbIMAGE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbIMAGE.Image = CType(resources.GetObject("pbIMAGE.Image"), System.Drawing.Image)
        Me.pbIMAGE.Location = New System.Drawing.Point(8, 8)
        Me.pbIMAGE.Name = "pbIMAGE"
        Me.pbIMAGE.Size = New System.Drawing.Size(64, 56)
        Me.pbIMAGE.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbIMAGE.TabIndex = 226
        Me.pbIMAGE.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.nudRQDHR)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.nudACHIEVEDHR)
        Me.GroupBox2.Location = New System.Drawing.Point(360, 160)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(192, 80)
        Me.GroupBox2.TabIndex = 223
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Hours"
        '
        'nudRQDHR
        '
        Me.nudRQDHR.DecimalPlaces = 2
        Me.nudRQDHR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudRQDHR.Location = New System.Drawing.Point(104, 16)
        Me.nudRQDHR.Name = "nudRQDHR"
        Me.nudRQDHR.Size = New System.Drawing.Size(72, 22)
        Me.nudRQDHR.TabIndex = 234
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(40, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 24)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Required:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(40, 47)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 24)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Achieved:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudACHIEVEDHR
        '
        Me.nudACHIEVEDHR.DecimalPlaces = 2
        Me.nudACHIEVEDHR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudACHIEVEDHR.Location = New System.Drawing.Point(104, 48)
        Me.nudACHIEVEDHR.Name = "nudACHIEVEDHR"
        Me.nudACHIEVEDHR.Size = New System.Drawing.Size(72, 22)
        Me.nudACHIEVEDHR.TabIndex = 233
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(16, 204)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(104, 17)
        Me.Label11.TabIndex = 217
        Me.Label11.Text = "Complete Date:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(48, 171)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(72, 17)
        Me.Label12.TabIndex = 216
        Me.Label12.Text = "Due Date:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.Location = New System.Drawing.Point(464, 536)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExit.Size = New System.Drawing.Size(89, 33)
        Me.cmdExit.TabIndex = 209
        Me.cmdExit.Text = "Exit"
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(88, 536)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(89, 33)
        Me.cmdOK.TabIndex = 208
        Me.cmdOK.Text = "OK"
        '
        'txtComment
        '
        Me.txtComment.AcceptsReturn = True
        Me.txtComment.AutoSize = False
        Me.txtComment.BackColor = System.Drawing.SystemColors.Window
        Me.txtComment.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtComment.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComment.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtComment.Location = New System.Drawing.Point(32, 400)
        Me.txtComment.MaxLength = 0
        Me.txtComment.Multiline = True
        Me.txtComment.Name = "txtComment"
        Me.txtComment.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtComment.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtComment.Size = New System.Drawing.Size(505, 56)
        Me.txtComment.TabIndex = 207
        Me.txtComment.Text = ""
        '
        'chkCOMPLETED
        '
        Me.chkCOMPLETED.BackColor = System.Drawing.SystemColors.Control
        Me.chkCOMPLETED.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkCOMPLETED.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCOMPLETED.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkCOMPLETED.Location = New System.Drawing.Point(256, 204)
        Me.chkCOMPLETED.Name = "chkCOMPLETED"
        Me.chkCOMPLETED.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkCOMPLETED.Size = New System.Drawing.Size(96, 17)
        Me.chkCOMPLETED.TabIndex = 206
        Me.chkCOMPLETED.TabStop = False
        Me.chkCOMPLETED.Text = "Completed"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label14.Location = New System.Drawing.Point(80, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(328, 33)
        Me.Label14.TabIndex = 211
        Me.Label14.Text = "Employee Reminders"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label15.Location = New System.Drawing.Point(8, 528)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(544, 1)
        Me.Label15.TabIndex = 212
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(8, 376)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(80, 17)
        Me.Label16.TabIndex = 210
        Me.Label16.Text = "Comments:"
        '
        'dteDUEDT
        '
        Me.dteDUEDT.EditValue = Nothing
        Me.dteDUEDT.Location = New System.Drawing.Point(128, 167)
        Me.dteDUEDT.Name = "dteDUEDT"
        '
        'dteDUEDT.Properties
        '
        Me.dteDUEDT.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteDUEDT.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.dteDUEDT.Size = New System.Drawing.Size(112, 24)
        Me.dteDUEDT.StyleController = Me.styleController
        Me.dteDUEDT.TabIndex = 231
        '
        'dteCOMPLETEDT
        '
        Me.dteCOMPLETEDT.EditValue = Nothing
        Me.dteCOMPLETEDT.Location = New System.Drawing.Point(128, 200)
        Me.dteCOMPLETEDT.Name = "dteCOMPLETEDT"
        '
        'dteCOMPLETEDT.Properties
        '
        Me.dteCOMPLETEDT.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteCOMPLETEDT.Size = New System.Drawing.Size(112, 24)
        Me.dteCOMPLETEDT.StyleController = Me.styleController
        Me.dteCOMPLETEDT.TabIndex = 230
        '
        'txtAUTOSCHEDNEXTTRAN
        '
        Me.txtAUTOSCHEDNEXTTRAN.BackColor = System.Drawing.SystemColors.Control
        Me.txtAUTOSCHEDNEXTTRAN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAUTOSCHEDNEXTTRAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAUTOSCHEDNEXTTRAN.Location = New System.Drawing.Point(456, 469)
        Me.txtAUTOSCHEDNEXTTRAN.Name = "txtAUTOSCHEDNEXTTRAN"
        Me.txtAUTOSCHEDNEXTTRAN.Size = New System.Drawing.Size(96, 15)
        Me.txtAUTOSCHEDNEXTTRAN.TabIndex = 228
        Me.txtAUTOSCHEDNEXTTRAN.Text = ""
        Me.txtAUTOSCHEDNEXTTRAN.Visible = False
        '
        'reminderControl
        '
        Me.reminderControl.Location = New System.Drawing.Point(13, 72)
        Me.reminderControl.Name = "reminderControl"
        Me.reminderControl.Size = New System.Drawing.Size(536, 88)
        Me.reminderControl.TabIndex = 12
        '
        'lblMessage
        '
        Me.lblMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMessage.ForeColor = System.Drawing.Color.Green
        Me.lblMessage.Location = New System.Drawing.Point(32, 488)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(512, 32)
        Me.lblMessage.TabIndex = 232
        '
        'StyleController2
        '
        Me.StyleController2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.StyleController2.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.StyleController2.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Style3D
        Me.StyleController2.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", CType((((((((((DevExpress.Utils.StyleOptions.StyleEnabled Or DevExpress.Utils.StyleOptions.UseBackColor) _
                    Or DevExpress.Utils.StyleOptions.UseDrawEndEllipsis) _
                    Or DevExpress.Utils.StyleOptions.UseDrawFocusRect) _
                    Or DevExpress.Utils.StyleOptions.UseFont) _
                    Or DevExpress.Utils.StyleOptions.UseForeColor) _
                    Or DevExpress.Utils.StyleOptions.UseHorzAlignment) _
                    Or DevExpress.Utils.StyleOptions.UseImage) _
                    Or DevExpress.Utils.StyleOptions.UseWordWrap) _
                    Or DevExpress.Utils.StyleOptions.UseVertAlignment), DevExpress.Utils.StyleOptions), True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.Color.Yellow, System.Drawing.SystemColors.WindowText)
        '
        'frmReminderDetails
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(562, 584)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblMessage)
        Me.Controls.Add(Me.dteDUEDT)
        Me.Controls.Add(Me.dteCOMPLETEDT)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.chkCOMPLETED)
        Me.Controls.Add(Me.lblAUTOSCHEDNEXTTRAN)
        Me.Controls.Add(Me.txtAUTOSCHEDNEXTTRAN)
        Me.Controls.Add(Me.txtComment)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.pbIMAGE)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.reminderControl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximumSize = New System.Drawing.Size(568, 616)
        Me.Name = "frmReminderDetails"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Reminders - Medical, Evals, Etc."
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.styleController, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.nudRQDHR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudACHIEVEDHR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteDUEDT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteCOMPLETEDT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StyleController2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
