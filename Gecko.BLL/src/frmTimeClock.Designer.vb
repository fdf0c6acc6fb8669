Partial Class frmTimeClock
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
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents txtTimeSetting As System.Windows.Forms.TextBox
    Friend WithEvents cmdCurrentTime As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdHour5 As System.Windows.Forms.Button
    Friend WithEvents cmdHour4 As System.Windows.Forms.Button
    Friend WithEvents cmdHour3 As System.Windows.Forms.Button
    Friend WithEvents cmdHour2 As System.Windows.Forms.Button
    Friend WithEvents cmdHour1 As System.Windows.Forms.Button
    Friend WithEvents cmdHour12 As System.Windows.Forms.Button
    Friend WithEvents cmdHour11 As System.Windows.Forms.Button
    Friend WithEvents cmdHour10 As System.Windows.Forms.Button
    Friend WithEvents cmdHour9 As System.Windows.Forms.Button
    Friend WithEvents cmdHour8 As System.Windows.Forms.Button
    Friend WithEvents cmdHour7 As System.Windows.Forms.Button
    Friend WithEvents cmdHour6 As System.Windows.Forms.Button
    Friend WithEvents cmdMinute0 As System.Windows.Forms.Button
    Friend WithEvents cmdMinute9 As System.Windows.Forms.Button
    Friend WithEvents cmdMinute8 As System.Windows.Forms.Button
    Friend WithEvents cmdMinute7 As System.Windows.Forms.Button
    Friend WithEvents cmdMinute6 As System.Windows.Forms.Button
    Friend WithEvents cmdMinute5 As System.Windows.Forms.Button
    Friend WithEvents cmdMinute4 As System.Windows.Forms.Button
    Friend WithEvents cmdMinute3 As System.Windows.Forms.Button
    Friend WithEvents cmdMinute2 As System.Windows.Forms.Button
    Friend WithEvents cmdMinute1 As System.Windows.Forms.Button
    Friend WithEvents cmdPM As System.Windows.Forms.Button
    Friend WithEvents cmdAM As System.Windows.Forms.Button
    Friend WithEvents cmdClear As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmTimeClock))
        Me.txtTimeSetting = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cmdHour12 = New System.Windows.Forms.Button
        Me.cmdHour11 = New System.Windows.Forms.Button
        Me.cmdHour10 = New System.Windows.Forms.Button
        Me.cmdHour9 = New System.Windows.Forms.Button
        Me.cmdHour8 = New System.Windows.Forms.Button
        Me.cmdHour7 = New System.Windows.Forms.Button
        Me.cmdHour6 = New System.Windows.Forms.Button
        Me.cmdHour5 = New System.Windows.Forms.Button
        Me.cmdHour4 = New System.Windows.Forms.Button
        Me.cmdHour3 = New System.Windows.Forms.Button
        Me.cmdHour2 = New System.Windows.Forms.Button
        Me.cmdHour1 = New System.Windows.Forms.Button
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.cmdMinute0 = New System.Windows.Forms.Button
        Me.cmdMinute9 = New System.Windows.Forms.Button
        Me.cmdMinute8 = New System.Windows.Forms.Button
        Me.cmdMinute7 = New System.Windows.Forms.Button
        Me.cmdPM = New System.Windows.Forms.Button
        Me.cmdMinute6 = New System.Windows.Forms.Button
        Me.cmdMinute5 = New System.Windows.Forms.Button
        Me.cmdMinute4 = New System.Windows.Forms.Button
        Me.cmdAM = New System.Windows.Forms.Button
        Me.cmdMinute3 = New System.Windows.Forms.Button
        Me.cmdMinute2 = New System.Windows.Forms.Button
        Me.cmdMinute1 = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdCurrentTime = New System.Windows.Forms.Button
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.cmdClear = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtTimeSetting
        '
        Me.txtTimeSetting.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtTimeSetting.Location = New System.Drawing.Point(108, 8)
        Me.txtTimeSetting.Name = "txtTimeSetting"
        Me.txtTimeSetting.ReadOnly = True
        Me.txtTimeSetting.Size = New System.Drawing.Size(104, 20)
        Me.txtTimeSetting.TabIndex = 0
        Me.txtTimeSetting.Text = "12:00 AM"
        Me.txtTimeSetting.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.cmdHour12)
        Me.Panel1.Controls.Add(Me.cmdHour11)
        Me.Panel1.Controls.Add(Me.cmdHour10)
        Me.Panel1.Controls.Add(Me.cmdHour9)
        Me.Panel1.Controls.Add(Me.cmdHour8)
        Me.Panel1.Controls.Add(Me.cmdHour7)
        Me.Panel1.Controls.Add(Me.cmdHour6)
        Me.Panel1.Controls.Add(Me.cmdHour5)
        Me.Panel1.Controls.Add(Me.cmdHour4)
        Me.Panel1.Controls.Add(Me.cmdHour3)
        Me.Panel1.Controls.Add(Me.cmdHour2)
        Me.Panel1.Controls.Add(Me.cmdHour1)
        Me.Panel1.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(8, 48)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(144, 88)
        Me.Panel1.TabIndex = 1
        '
        'cmdHour12
        '
        Me.cmdHour12.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHour12.ForeColor = System.Drawing.Color.Blue
        Me.cmdHour12.Location = New System.Drawing.Point(104, 56)
        Me.cmdHour12.Name = "cmdHour12"
        Me.cmdHour12.Size = New System.Drawing.Size(32, 24)
        Me.cmdHour12.TabIndex = 11
        Me.cmdHour12.Text = "12"
        '
        'cmdHour11
        '
        Me.cmdHour11.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHour11.ForeColor = System.Drawing.Color.Blue
        Me.cmdHour11.Location = New System.Drawing.Point(72, 56)
        Me.cmdHour11.Name = "cmdHour11"
        Me.cmdHour11.Size = New System.Drawing.Size(32, 24)
        Me.cmdHour11.TabIndex = 10
        Me.cmdHour11.Text = "11"
        '
        'cmdHour10
        '
        Me.cmdHour10.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHour10.ForeColor = System.Drawing.Color.Blue
        Me.cmdHour10.Location = New System.Drawing.Point(40, 56)
        Me.cmdHour10.Name = "cmdHour10"
        Me.cmdHour10.Size = New System.Drawing.Size(32, 24)
        Me.cmdHour10.TabIndex = 9
        Me.cmdHour10.Text = "10"
        '
        'cmdHour9
        '
        Me.cmdHour9.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHour9.ForeColor = System.Drawing.Color.Blue
        Me.cmdHour9.Location = New System.Drawing.Point(8, 56)
        Me.cmdHour9.Name = "cmdHour9"
        Me.cmdHour9.Size = New System.Drawing.Size(32, 24)
        Me.cmdHour9.TabIndex = 8
        Me.cmdHour9.Text = "9"
        '
        'cmdHour8
        '
        Me.cmdHour8.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHour8.ForeColor = System.Drawing.Color.Blue
        Me.cmdHour8.Location = New System.Drawing.Point(104, 32)
        Me.cmdHour8.Name = "cmdHour8"
        Me.cmdHour8.Size = New System.Drawing.Size(32, 24)
        Me.cmdHour8.TabIndex = 7
        Me.cmdHour8.Text = "8"
        '
        'cmdHour7
        '
        Me.cmdHour7.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHour7.ForeColor = System.Drawing.Color.Blue
        Me.cmdHour7.Location = New System.Drawing.Point(72, 32)
        Me.cmdHour7.Name = "cmdHour7"
        Me.cmdHour7.Size = New System.Drawing.Size(32, 24)
        Me.cmdHour7.TabIndex = 6
        Me.cmdHour7.Text = "7"
        '
        'cmdHour6
        '
        Me.cmdHour6.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHour6.ForeColor = System.Drawing.Color.Blue
        Me.cmdHour6.Location = New System.Drawing.Point(40, 32)
        Me.cmdHour6.Name = "cmdHour6"
        Me.cmdHour6.Size = New System.Drawing.Size(32, 24)
        Me.cmdHour6.TabIndex = 5
        Me.cmdHour6.Text = "6"
        '
        'cmdHour5
        '
        Me.cmdHour5.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHour5.ForeColor = System.Drawing.Color.Blue
        Me.cmdHour5.Location = New System.Drawing.Point(8, 32)
        Me.cmdHour5.Name = "cmdHour5"
        Me.cmdHour5.Size = New System.Drawing.Size(32, 24)
        Me.cmdHour5.TabIndex = 4
        Me.cmdHour5.Text = "5"
        '
        'cmdHour4
        '
        Me.cmdHour4.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHour4.ForeColor = System.Drawing.Color.Blue
        Me.cmdHour4.Location = New System.Drawing.Point(104, 8)
        Me.cmdHour4.Name = "cmdHour4"
        Me.cmdHour4.Size = New System.Drawing.Size(32, 24)
        Me.cmdHour4.TabIndex = 3
        Me.cmdHour4.Text = "4"
        '
        'cmdHour3
        '
        Me.cmdHour3.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHour3.ForeColor = System.Drawing.Color.Blue
        Me.cmdHour3.Location = New System.Drawing.Point(72, 8)
        Me.cmdHour3.Name = "cmdHour3"
        Me.cmdHour3.Size = New System.Drawing.Size(32, 24)
        Me.cmdHour3.TabIndex = 2
        Me.cmdHour3.Text = "3"
        '
        'cmdHour2
        '
        Me.cmdHour2.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHour2.ForeColor = System.Drawing.Color.Blue
        Me.cmdHour2.Location = New System.Drawing.Point(40, 8)
        Me.cmdHour2.Name = "cmdHour2"
        Me.cmdHour2.Size = New System.Drawing.Size(32, 24)
        Me.cmdHour2.TabIndex = 1
        Me.cmdHour2.Text = "2"
        '
        'cmdHour1
        '
        Me.cmdHour1.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHour1.ForeColor = System.Drawing.Color.Blue
        Me.cmdHour1.Location = New System.Drawing.Point(8, 8)
        Me.cmdHour1.Name = "cmdHour1"
        Me.cmdHour1.Size = New System.Drawing.Size(32, 24)
        Me.cmdHour1.TabIndex = 0
        Me.cmdHour1.Text = "1"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(56, 32)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(64, 13)
        Me.TextBox1.TabIndex = 2
        Me.TextBox1.Text = "Hour"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(208, 32)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(80, 13)
        Me.TextBox2.TabIndex = 4
        Me.TextBox2.Text = "Minute"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.cmdMinute0)
        Me.Panel2.Controls.Add(Me.cmdMinute9)
        Me.Panel2.Controls.Add(Me.cmdMinute8)
        Me.Panel2.Controls.Add(Me.cmdMinute7)
        Me.Panel2.Controls.Add(Me.cmdPM)
        Me.Panel2.Controls.Add(Me.cmdMinute6)
        Me.Panel2.Controls.Add(Me.cmdMinute5)
        Me.Panel2.Controls.Add(Me.cmdMinute4)
        Me.Panel2.Controls.Add(Me.cmdAM)
        Me.Panel2.Controls.Add(Me.cmdMinute3)
        Me.Panel2.Controls.Add(Me.cmdMinute2)
        Me.Panel2.Controls.Add(Me.cmdMinute1)
        Me.Panel2.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(168, 48)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(144, 88)
        Me.Panel2.TabIndex = 3
        '
        'cmdMinute0
        '
        Me.cmdMinute0.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMinute0.ForeColor = System.Drawing.Color.Blue
        Me.cmdMinute0.Location = New System.Drawing.Point(104, 56)
        Me.cmdMinute0.Name = "cmdMinute0"
        Me.cmdMinute0.Size = New System.Drawing.Size(32, 24)
        Me.cmdMinute0.TabIndex = 11
        Me.cmdMinute0.Text = "0"
        '
        'cmdMinute9
        '
        Me.cmdMinute9.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMinute9.ForeColor = System.Drawing.Color.Blue
        Me.cmdMinute9.Location = New System.Drawing.Point(72, 56)
        Me.cmdMinute9.Name = "cmdMinute9"
        Me.cmdMinute9.Size = New System.Drawing.Size(32, 24)
        Me.cmdMinute9.TabIndex = 10
        Me.cmdMinute9.Text = "9"
        '
        'cmdMinute8
        '
        Me.cmdMinute8.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMinute8.ForeColor = System.Drawing.Color.Blue
        Me.cmdMinute8.Location = New System.Drawing.Point(40, 56)
        Me.cmdMinute8.Name = "cmdMinute8"
        Me.cmdMinute8.Size = New System.Drawing.Size(32, 24)
        Me.cmdMinute8.TabIndex = 9
        Me.cmdMinute8.Text = "8"
        '
        'cmdMinute7
        '
        Me.cmdMinute7.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMinute7.ForeColor = System.Drawing.Color.Blue
        Me.cmdMinute7.Location = New System.Drawing.Point(8, 56)
        Me.cmdMinute7.Name = "cmdMinute7"
        Me.cmdMinute7.Size = New System.Drawing.Size(32, 24)
        Me.cmdMinute7.TabIndex = 8
        Me.cmdMinute7.Text = "7"
        '
        'cmdPM
        '
        Me.cmdPM.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPM.ForeColor = System.Drawing.Color.Blue
        Me.cmdPM.Location = New System.Drawing.Point(104, 32)
        Me.cmdPM.Name = "cmdPM"
        Me.cmdPM.Size = New System.Drawing.Size(32, 24)
        Me.cmdPM.TabIndex = 7
        Me.cmdPM.Text = "PM"
        '
        'cmdMinute6
        '
        Me.cmdMinute6.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMinute6.ForeColor = System.Drawing.Color.Blue
        Me.cmdMinute6.Location = New System.Drawing.Point(72, 32)
        Me.cmdMinute6.Name = "cmdMinute6"
        Me.cmdMinute6.Size = New System.Drawing.Size(32, 24)
        Me.cmdMinute6.TabIndex = 6
        Me.cmdMinute6.Text = "6"
        '
        'cmdMinute5
        '
        Me.cmdMinute5.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMinute5.ForeColor = System.Drawing.Color.Blue
        Me.cmdMinute5.Location = New System.Drawing.Point(40, 32)
        Me.cmdMinute5.Name = "cmdMinute5"
        Me.cmdMinute5.Size = New System.Drawing.Size(32, 24)
        Me.cmdMinute5.TabIndex = 5
        Me.cmdMinute5.Text = "5"
        '
        'cmdMinute4
        '
        Me.cmdMinute4.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMinute4.ForeColor = System.Drawing.Color.Blue
        Me.cmdMinute4.Location = New System.Drawing.Point(8, 32)
        Me.cmdMinute4.Name = "cmdMinute4"
        Me.cmdMinute4.Size = New System.Drawing.Size(32, 24)
        Me.cmdMinute4.TabIndex = 4
        Me.cmdMinute4.Text = "4"
        '
        'cmdAM
        '
        Me.cmdAM.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAM.ForeColor = System.Drawing.Color.Blue
        Me.cmdAM.Location = New System.Drawing.Point(104, 8)
        Me.cmdAM.Name = "cmdAM"
        Me.cmdAM.Size = New System.Drawing.Size(32, 24)
        Me.cmdAM.TabIndex = 3
        Me.cmdAM.Text = "AM"
        '
        'cmdMinute3
        '
        Me.cmdMinute3.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMinute3.ForeColor = System.Drawing.Color.Blue
        Me.cmdMinute3.Location = New System.Drawing.Point(72, 8)
        Me.cmdMinute3.Name = "cmdMinute3"
        Me.cmdMinute3.Size = New System.Drawing.Size(32, 24)
        Me.cmdMinute3.TabIndex = 2
        Me.cmdMinute3.Text = "3"
        '
        'cmdMinute2
        '
        Me.cmdMinute2.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMinute2.ForeColor = System.Drawing.Color.Blue
        Me.cmdMinute2.Location = New System.Drawing.Point(40, 8)
        Me.cmdMinute2.Name = "cmdMinute2"
        Me.cmdMinute2.Size = New System.Drawing.Size(32, 24)
        Me.cmdMinute2.TabIndex = 1
        Me.cmdMinute2.Text = "2"
        '
        'cmdMinute1
        '
        Me.cmdMinute1.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMinute1.ForeColor = System.Drawing.Color.Blue
        Me.cmdMinute1.Location = New System.Drawing.Point(8, 8)
        Me.cmdMinute1.Name = "cmdMinute1"
        Me.cmdMinute1.Size = New System.Drawing.Size(32, 24)
        Me.cmdMinute1.TabIndex = 0
        Me.cmdMinute1.Text = "1"
        '
        'cmdOK
        '
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdOK.Location = New System.Drawing.Point(272, 143)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(40, 24)
        Me.cmdOK.TabIndex = 5
        Me.cmdOK.Text = "OK"
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(216, 143)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(48, 24)
        Me.cmdCancel.TabIndex = 6
        Me.cmdCancel.Text = "Cancel"
        '
        'cmdCurrentTime
        '
        Me.cmdCurrentTime.Image = CType(resources.GetObject("cmdCurrentTime.Image"), System.Drawing.Image)
        Me.cmdCurrentTime.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdCurrentTime.Location = New System.Drawing.Point(56, 144)
        Me.cmdCurrentTime.Name = "cmdCurrentTime"
        Me.cmdCurrentTime.Size = New System.Drawing.Size(24, 24)
        Me.cmdCurrentTime.TabIndex = 14
        Me.cmdCurrentTime.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(32, 168)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(64, 13)
        Me.TextBox3.TabIndex = 15
        Me.TextBox3.Text = "Current Time"
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdClear
        '
        Me.cmdClear.Location = New System.Drawing.Point(96, 144)
        Me.cmdClear.Name = "cmdClear"
        Me.cmdClear.Size = New System.Drawing.Size(40, 23)
        Me.cmdClear.TabIndex = 16
        Me.cmdClear.Text = "Clear"
        '
        'frmTimeClock
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(320, 190)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdClear)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.cmdCurrentTime)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.txtTimeSetting)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTimeClock"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Time Selection"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
