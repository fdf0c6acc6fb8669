Partial Class frmReminderGroupDetails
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
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents gbDUEDT As System.Windows.Forms.GroupBox
    Friend WithEvents rbLICEXPDATE As System.Windows.Forms.RadioButton
    Friend WithEvents rbDAY As System.Windows.Forms.RadioButton
    Friend WithEvents rbBIRTHDAY As System.Windows.Forms.RadioButton
    Friend WithEvents dteDUEDT As DevExpress.XtraEditors.DateEdit
    Friend WithEvents styleController As DevExpress.XtraEditors.StyleController
    Friend WithEvents progressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents employeeControl As Gecko.BLL.EmployeeAssignControl
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdSchedule As System.Windows.Forms.Button
    Friend WithEvents reminderControl As Gecko.BLL.ReminderControl
    Friend WithEvents txtRQDHR As System.Windows.Forms.TextBox
    Friend WithEvents txtComment As System.Windows.Forms.TextBox
    Friend WithEvents rbCERTDATE As System.Windows.Forms.RadioButton
    Friend WithEvents rbANNIVERSARYCERTDATE As System.Windows.Forms.RadioButton
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmReminderGroupDetails))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.txtComment = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.cmdExit = New System.Windows.Forms.Button
        Me.cmdSchedule = New System.Windows.Forms.Button
        Me.progressBar = New System.Windows.Forms.ProgressBar
        Me.styleController = New DevExpress.XtraEditors.StyleController(Me.components)
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtRQDHR = New System.Windows.Forms.TextBox
        Me.gbDUEDT = New System.Windows.Forms.GroupBox
        Me.rbCERTDATE = New System.Windows.Forms.RadioButton
        Me.dteDUEDT = New DevExpress.XtraEditors.DateEdit
        Me.rbLICEXPDATE = New System.Windows.Forms.RadioButton
        Me.rbDAY = New System.Windows.Forms.RadioButton
        Me.rbANNIVERSARYCERTDATE = New System.Windows.Forms.RadioButton
        Me.rbBIRTHDAY = New System.Windows.Forms.RadioButton
        Me.employeeControl = New Gecko.BLL.EmployeeAssignControl
        Me.reminderControl = New Gecko.BLL.ReminderControl
        CType(Me.styleController, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbDUEDT.SuspendLayout()
        CType(Me.dteDUEDT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(80, 80)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 112
        Me.PictureBox1.TabStop = False
        '
        'txtComment
        '
        Me.txtComment.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtComment.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComment.Location = New System.Drawing.Point(336, 250)
        Me.txtComment.Multiline = True
        Me.txtComment.Name = "txtComment"
        Me.txtComment.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtComment.Size = New System.Drawing.Size(392, 56)
        Me.txtComment.TabIndex = 131
        Me.txtComment.Text = ""
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(251, 256)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(80, 16)
        Me.Label8.TabIndex = 132
        Me.Label8.Text = "Comment:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label12.Location = New System.Drawing.Point(88, 40)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(648, 48)
        Me.Label12.TabIndex = 143
        Me.Label12.Text = "Schedule Reminder/Task for a Group"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label13.Location = New System.Drawing.Point(8, 96)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(720, 1)
        Me.Label13.TabIndex = 144
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(624, 504)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(104, 32)
        Me.cmdExit.TabIndex = 146
        Me.cmdExit.Text = "Exit"
        '
        'cmdSchedule
        '
        Me.cmdSchedule.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdSchedule.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSchedule.ForeColor = System.Drawing.Color.Green
        Me.cmdSchedule.Location = New System.Drawing.Point(16, 504)
        Me.cmdSchedule.Name = "cmdSchedule"
        Me.cmdSchedule.Size = New System.Drawing.Size(112, 32)
        Me.cmdSchedule.TabIndex = 145
        Me.cmdSchedule.Text = "Schedule Now"
        '
        'progressBar
        '
        Me.progressBar.Location = New System.Drawing.Point(136, 512)
        Me.progressBar.Name = "progressBar"
        Me.progressBar.Size = New System.Drawing.Size(480, 16)
        Me.progressBar.Step = 1
        Me.progressBar.TabIndex = 149
        Me.progressBar.Visible = False
        '
        'styleController
        '
        Me.styleController.BorderStyle = CType(5, DevExpress.XtraEditors.Controls.BorderStyles)
        Me.styleController.ButtonsStyle = CType(5, DevExpress.XtraEditors.Controls.BorderStyles)
        Me.styleController.PopupBorderStyle = CType(3, DevExpress.XtraEditors.Controls.PopupBorderStyles)
        Me.styleController.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", CType(1023, DevExpress.Utils.StyleOptions), True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(64, 184)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(72, 17)
        Me.Label7.TabIndex = 166
        Me.Label7.Text = "Due Date:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(32, 259)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 16)
        Me.Label6.TabIndex = 176
        Me.Label6.Text = "Required Hours: "
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRQDHR
        '
        Me.txtRQDHR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRQDHR.Location = New System.Drawing.Point(144, 256)
        Me.txtRQDHR.Name = "txtRQDHR"
        Me.txtRQDHR.Size = New System.Drawing.Size(72, 22)
        Me.txtRQDHR.TabIndex = 175
        Me.txtRQDHR.Text = ""
        '
        'gbDUEDT
        '
        Me.gbDUEDT.Controls.Add(Me.rbCERTDATE)
        Me.gbDUEDT.Controls.Add(Me.dteDUEDT)
        Me.gbDUEDT.Controls.Add(Me.rbLICEXPDATE)
        Me.gbDUEDT.Controls.Add(Me.rbDAY)
        Me.gbDUEDT.Controls.Add(Me.rbANNIVERSARYCERTDATE)
        Me.gbDUEDT.Controls.Add(Me.rbBIRTHDAY)
        Me.gbDUEDT.Location = New System.Drawing.Point(144, 180)
        Me.gbDUEDT.Name = "gbDUEDT"
        Me.gbDUEDT.Size = New System.Drawing.Size(568, 64)
        Me.gbDUEDT.TabIndex = 177
        Me.gbDUEDT.TabStop = False
        '
        'rbCERTDATE
        '
        Me.rbCERTDATE.Location = New System.Drawing.Point(104, 8)
        Me.rbCERTDATE.Name = "rbCERTDATE"
        Me.rbCERTDATE.Size = New System.Drawing.Size(128, 24)
        Me.rbCERTDATE.TabIndex = 5
        Me.rbCERTDATE.Text = "Certification Date"
        '
        'dteDUEDT
        '
        Me.dteDUEDT.EditValue = ""
        Me.dteDUEDT.Location = New System.Drawing.Point(336, 32)
        Me.dteDUEDT.Name = "dteDUEDT"
        Me.dteDUEDT.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.dteDUEDT.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", CType(1, DevExpress.Utils.StyleOptions), True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.dteDUEDT.Size = New System.Drawing.Size(104, 24)
        Me.dteDUEDT.StyleController = Me.styleController
        Me.dteDUEDT.TabIndex = 4
        '
        'rbLICEXPDATE
        '
        Me.rbLICEXPDATE.Location = New System.Drawing.Point(472, 8)
        Me.rbLICEXPDATE.Name = "rbLICEXPDATE"
        Me.rbLICEXPDATE.Size = New System.Drawing.Size(88, 24)
        Me.rbLICEXPDATE.TabIndex = 3
        Me.rbLICEXPDATE.Text = "License Exp."
        '
        'rbDAY
        '
        Me.rbDAY.Location = New System.Drawing.Point(328, 8)
        Me.rbDAY.Name = "rbDAY"
        Me.rbDAY.Size = New System.Drawing.Size(112, 24)
        Me.rbDAY.TabIndex = 2
        Me.rbDAY.Text = "Specific Day"
        '
        'rbANNIVERSARYCERTDATE
        '
        Me.rbANNIVERSARYCERTDATE.Location = New System.Drawing.Point(104, 32)
        Me.rbANNIVERSARYCERTDATE.Name = "rbANNIVERSARYCERTDATE"
        Me.rbANNIVERSARYCERTDATE.Size = New System.Drawing.Size(216, 24)
        Me.rbANNIVERSARYCERTDATE.TabIndex = 1
        Me.rbANNIVERSARYCERTDATE.Text = "Next Anniversary of Certification Date"
        '
        'rbBIRTHDAY
        '
        Me.rbBIRTHDAY.Location = New System.Drawing.Point(8, 8)
        Me.rbBIRTHDAY.Name = "rbBIRTHDAY"
        Me.rbBIRTHDAY.TabIndex = 0
        Me.rbBIRTHDAY.Text = "Next Birthday"
        '
        'employeeControl
        '
        Me.employeeControl.Location = New System.Drawing.Point(0, 312)
        Me.employeeControl.Name = "employeeControl"
        Me.employeeControl.Size = New System.Drawing.Size(736, 192)
        Me.employeeControl.TabIndex = 178
        '
        'reminderControl
        '
        Me.reminderControl.Location = New System.Drawing.Point(66, 96)
        Me.reminderControl.Name = "reminderControl"
        Me.reminderControl.Size = New System.Drawing.Size(536, 88)
        Me.reminderControl.TabIndex = 179
        '
        'frmReminderGroupDetails
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(740, 544)
        Me.ControlBox = False
        Me.Controls.Add(Me.gbDUEDT)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.progressBar)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdSchedule)
        Me.Controls.Add(Me.txtComment)
        Me.Controls.Add(Me.txtRQDHR)
        Me.Controls.Add(Me.employeeControl)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.reminderControl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(742, 568)
        Me.Name = "frmReminderGroupDetails"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Schedule Reminder/Task"
        CType(Me.styleController, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbDUEDT.ResumeLayout(False)
        CType(Me.dteDUEDT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
