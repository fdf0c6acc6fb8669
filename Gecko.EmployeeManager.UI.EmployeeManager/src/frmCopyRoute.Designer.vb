<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCopyRoute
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

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Sun As System.Windows.Forms.CheckBox
    Friend WithEvents Mon As System.Windows.Forms.CheckBox
    Friend WithEvents Tue As System.Windows.Forms.CheckBox
    Friend WithEvents Fri As System.Windows.Forms.CheckBox
    Friend WithEvents Thu As System.Windows.Forms.CheckBox
    Friend WithEvents Wed As System.Windows.Forms.CheckBox
    Friend WithEvents Sat As System.Windows.Forms.CheckBox
    Friend WithEvents cmdCopy As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmCopyRoute))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Sun = New System.Windows.Forms.CheckBox
        Me.Mon = New System.Windows.Forms.CheckBox
        Me.Tue = New System.Windows.Forms.CheckBox
        Me.Fri = New System.Windows.Forms.CheckBox
        Me.Thu = New System.Windows.Forms.CheckBox
        Me.Wed = New System.Windows.Forms.CheckBox
        Me.Sat = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.cmdCopy = New System.Windows.Forms.Button
        Me.cmdExit = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Purple
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(280, 40)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Copy A Bus Run"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(8, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(288, 24)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Please select the day(s) to copy to:"
        '
        'Sun
        '
        Me.Sun.Location = New System.Drawing.Point(24, 136)
        Me.Sun.Name = "Sun"
        Me.Sun.Size = New System.Drawing.Size(16, 16)
        Me.Sun.TabIndex = 5
        Me.Sun.Text = "CheckBox1"
        '
        'Mon
        '
        Me.Mon.Checked = True
        Me.Mon.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Mon.Location = New System.Drawing.Point(64, 136)
        Me.Mon.Name = "Mon"
        Me.Mon.Size = New System.Drawing.Size(16, 16)
        Me.Mon.TabIndex = 6
        Me.Mon.Text = "CheckBox2"
        '
        'Tue
        '
        Me.Tue.Checked = True
        Me.Tue.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Tue.Location = New System.Drawing.Point(104, 136)
        Me.Tue.Name = "Tue"
        Me.Tue.Size = New System.Drawing.Size(16, 16)
        Me.Tue.TabIndex = 7
        Me.Tue.Text = "CheckBox3"
        '
        'Fri
        '
        Me.Fri.Checked = True
        Me.Fri.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Fri.Location = New System.Drawing.Point(224, 136)
        Me.Fri.Name = "Fri"
        Me.Fri.Size = New System.Drawing.Size(16, 16)
        Me.Fri.TabIndex = 10
        Me.Fri.Text = "CheckBox4"
        '
        'Thu
        '
        Me.Thu.Checked = True
        Me.Thu.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Thu.Location = New System.Drawing.Point(184, 136)
        Me.Thu.Name = "Thu"
        Me.Thu.Size = New System.Drawing.Size(16, 16)
        Me.Thu.TabIndex = 9
        Me.Thu.Text = "CheckBox5"
        '
        'Wed
        '
        Me.Wed.Checked = True
        Me.Wed.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Wed.Location = New System.Drawing.Point(144, 136)
        Me.Wed.Name = "Wed"
        Me.Wed.Size = New System.Drawing.Size(16, 16)
        Me.Wed.TabIndex = 8
        Me.Wed.Text = "CheckBox6"
        '
        'Sat
        '
        Me.Sat.Location = New System.Drawing.Point(264, 136)
        Me.Sat.Name = "Sat"
        Me.Sat.Size = New System.Drawing.Size(16, 16)
        Me.Sat.TabIndex = 11
        Me.Sat.Text = "CheckBox7"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(56, 112)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 16)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Mon"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(16, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 16)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Sun"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(96, 112)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 16)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Tue"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(136, 112)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(32, 16)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "Wed"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(176, 112)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(32, 16)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Thu"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(216, 112)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(32, 16)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "Fri"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(256, 112)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(32, 16)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Sat"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label12.Location = New System.Drawing.Point(8, 56)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(280, 1)
        Me.Label12.TabIndex = 87
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label10.Location = New System.Drawing.Point(8, 168)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(280, 1)
        Me.Label10.TabIndex = 88
        '
        'cmdCopy
        '
        Me.cmdCopy.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdCopy.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCopy.Location = New System.Drawing.Point(8, 176)
        Me.cmdCopy.Name = "cmdCopy"
        Me.cmdCopy.Size = New System.Drawing.Size(120, 32)
        Me.cmdCopy.TabIndex = 89
        Me.cmdCopy.Text = "Copy Bus Run"
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(224, 176)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(64, 32)
        Me.cmdExit.TabIndex = 90
        Me.cmdExit.Text = "Exit"
        '
        'frmCopyRoute
        '
        Me.AcceptButton = Me.cmdCopy
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(296, 214)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdCopy)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Sat)
        Me.Controls.Add(Me.Fri)
        Me.Controls.Add(Me.Thu)
        Me.Controls.Add(Me.Wed)
        Me.Controls.Add(Me.Tue)
        Me.Controls.Add(Me.Mon)
        Me.Controls.Add(Me.Sun)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(302, 246)
        Me.Name = "frmCopyRoute"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Copy A Bus Run"
        Me.ResumeLayout(False)

    End Sub
End Class
