<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmployeeManagementOptions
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmEmployeeManagementOptions))
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.EmployeeUser = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtUSERCAPT8 = New System.Windows.Forms.TextBox
        Me.txtUSERCAPT7 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtUSERCAPT6 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtUSERCAPT5 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtUSERCAPT4 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtUSERCAPT3 = New System.Windows.Forms.TextBox
        Me.txtUSERCAPT2 = New System.Windows.Forms.TextBox
        Me.lblUSERCAPT1 = New System.Windows.Forms.Label
        Me.txtUSERCAPT1 = New System.Windows.Forms.TextBox
        Me.txtUSERDATECAPT5 = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtUSERDATECAPT4 = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtUSERDATECAPT3 = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtUSERDATECAPT2 = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtUSERDATECAPT1 = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtUSERCAPT10 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtUSERCAPT9 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.AccidentUser = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtACCUSERCAPT3 = New System.Windows.Forms.TextBox
        Me.txtACCUSERDATECAPT2 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtACCUSERDATECAPT1 = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtACCUSERCAPT7 = New System.Windows.Forms.TextBox
        Me.txtACCUSERCAPT6 = New System.Windows.Forms.TextBox
        Me.txtACCUSERCAPT5 = New System.Windows.Forms.TextBox
        Me.txtACCUSERCAPT2 = New System.Windows.Forms.TextBox
        Me.txtACCUSERCAPT1 = New System.Windows.Forms.TextBox
        Me.txtACCUSERCAPT4 = New System.Windows.Forms.TextBox
        Me.CheckIN = New System.Windows.Forms.TabPage
        Me.lblLastBatchID = New System.Windows.Forms.Label
        Me.txtLateWarningSound = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txtEndTime = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.cmdEndClock = New System.Windows.Forms.Button
        Me.txtBeginTime = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.cmdBeginClock = New System.Windows.Forms.Button
        Me.Label33 = New System.Windows.Forms.Label
        Me.txtCheckinMessage = New System.Windows.Forms.TextBox
        Me.dteStart = New DevExpress.XtraEditors.DateEdit
        Me.styleController = New DevExpress.XtraEditors.StyleController(Me.components)
        Me.dteEnd = New DevExpress.XtraEditors.DateEdit
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.cmdClear2 = New System.Windows.Forms.Button
        Me.cmdBrowse2 = New System.Windows.Forms.Button
        Me.cmdClear1 = New System.Windows.Forms.Button
        Me.cmdBrowse1 = New System.Windows.Forms.Button
        Me.Label37 = New System.Windows.Forms.Label
        Me.txtCriticalWarningSound = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.speCriticalLate = New DevExpress.XtraEditors.SpinEdit
        Me.Label28 = New System.Windows.Forms.Label
        Me.spePrepTime = New DevExpress.XtraEditors.SpinEdit
        Me.Label27 = New System.Windows.Forms.Label
        Me.cmdEXIT = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.TabControl1.SuspendLayout()
        Me.EmployeeUser.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.AccidentUser.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.CheckIN.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.dteStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.styleController, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteEnd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.speCriticalLate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spePrepTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label13.Location = New System.Drawing.Point(8, 72)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(740, 1)
        Me.Label13.TabIndex = 150
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label12.Location = New System.Drawing.Point(80, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(648, 40)
        Me.Label12.TabIndex = 149
        Me.Label12.Text = "Employee Management Options"
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(64, 56)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 148
        Me.PictureBox1.TabStop = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.EmployeeUser)
        Me.TabControl1.Controls.Add(Me.AccidentUser)
        Me.TabControl1.Controls.Add(Me.CheckIN)
        Me.TabControl1.Location = New System.Drawing.Point(8, 80)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(728, 400)
        Me.TabControl1.TabIndex = 151
        '
        'EmployeeUser
        '
        Me.EmployeeUser.Controls.Add(Me.GroupBox1)
        Me.EmployeeUser.Location = New System.Drawing.Point(4, 22)
        Me.EmployeeUser.Name = "EmployeeUser"
        Me.EmployeeUser.Size = New System.Drawing.Size(720, 374)
        Me.EmployeeUser.TabIndex = 1
        Me.EmployeeUser.Text = "Employee Custom Fields"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtUSERCAPT8)
        Me.GroupBox1.Controls.Add(Me.txtUSERCAPT7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtUSERCAPT6)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtUSERCAPT5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtUSERCAPT4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtUSERCAPT3)
        Me.GroupBox1.Controls.Add(Me.txtUSERCAPT2)
        Me.GroupBox1.Controls.Add(Me.lblUSERCAPT1)
        Me.GroupBox1.Controls.Add(Me.txtUSERCAPT1)
        Me.GroupBox1.Controls.Add(Me.txtUSERDATECAPT5)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.txtUSERDATECAPT4)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.txtUSERDATECAPT3)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.txtUSERDATECAPT2)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.txtUSERDATECAPT1)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.txtUSERCAPT10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.txtUSERCAPT9)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.MediumBlue
        Me.GroupBox1.Location = New System.Drawing.Point(8, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(704, 352)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "User Defined Fields for Employees"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(376, 114)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(104, 20)
        Me.Label5.TabIndex = 278
        Me.Label5.Text = "User 8 Caption:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUSERCAPT8
        '
        Me.txtUSERCAPT8.AcceptsReturn = True
        Me.txtUSERCAPT8.AutoSize = False
        Me.txtUSERCAPT8.BackColor = System.Drawing.SystemColors.Window
        Me.txtUSERCAPT8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUSERCAPT8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUSERCAPT8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUSERCAPT8.Location = New System.Drawing.Point(480, 112)
        Me.txtUSERCAPT8.MaxLength = 30
        Me.txtUSERCAPT8.Name = "txtUSERCAPT8"
        Me.txtUSERCAPT8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUSERCAPT8.Size = New System.Drawing.Size(216, 25)
        Me.txtUSERCAPT8.TabIndex = 277
        Me.txtUSERCAPT8.Text = ""
        '
        'txtUSERCAPT7
        '
        Me.txtUSERCAPT7.AcceptsReturn = True
        Me.txtUSERCAPT7.AutoSize = False
        Me.txtUSERCAPT7.BackColor = System.Drawing.SystemColors.Window
        Me.txtUSERCAPT7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUSERCAPT7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUSERCAPT7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUSERCAPT7.Location = New System.Drawing.Point(480, 72)
        Me.txtUSERCAPT7.MaxLength = 30
        Me.txtUSERCAPT7.Name = "txtUSERCAPT7"
        Me.txtUSERCAPT7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUSERCAPT7.Size = New System.Drawing.Size(216, 25)
        Me.txtUSERCAPT7.TabIndex = 276
        Me.txtUSERCAPT7.Text = ""
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(376, 34)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(104, 20)
        Me.Label6.TabIndex = 275
        Me.Label6.Text = "User 6 Caption:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUSERCAPT6
        '
        Me.txtUSERCAPT6.AcceptsReturn = True
        Me.txtUSERCAPT6.AutoSize = False
        Me.txtUSERCAPT6.BackColor = System.Drawing.SystemColors.Window
        Me.txtUSERCAPT6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUSERCAPT6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUSERCAPT6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUSERCAPT6.Location = New System.Drawing.Point(480, 32)
        Me.txtUSERCAPT6.MaxLength = 30
        Me.txtUSERCAPT6.Name = "txtUSERCAPT6"
        Me.txtUSERCAPT6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUSERCAPT6.Size = New System.Drawing.Size(216, 25)
        Me.txtUSERCAPT6.TabIndex = 274
        Me.txtUSERCAPT6.Text = ""
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(376, 74)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(104, 20)
        Me.Label7.TabIndex = 273
        Me.Label7.Text = "User 7 Caption:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(40, 192)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(104, 20)
        Me.Label1.TabIndex = 272
        Me.Label1.Text = "User 5 Caption:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUSERCAPT5
        '
        Me.txtUSERCAPT5.AcceptsReturn = True
        Me.txtUSERCAPT5.AutoSize = False
        Me.txtUSERCAPT5.BackColor = System.Drawing.SystemColors.Window
        Me.txtUSERCAPT5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUSERCAPT5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUSERCAPT5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUSERCAPT5.Location = New System.Drawing.Point(144, 192)
        Me.txtUSERCAPT5.MaxLength = 10
        Me.txtUSERCAPT5.Name = "txtUSERCAPT5"
        Me.txtUSERCAPT5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUSERCAPT5.Size = New System.Drawing.Size(216, 25)
        Me.txtUSERCAPT5.TabIndex = 271
        Me.txtUSERCAPT5.Text = ""
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(40, 154)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(104, 20)
        Me.Label4.TabIndex = 270
        Me.Label4.Text = "User 4 Caption:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUSERCAPT4
        '
        Me.txtUSERCAPT4.AcceptsReturn = True
        Me.txtUSERCAPT4.AutoSize = False
        Me.txtUSERCAPT4.BackColor = System.Drawing.SystemColors.Window
        Me.txtUSERCAPT4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUSERCAPT4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUSERCAPT4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUSERCAPT4.Location = New System.Drawing.Point(144, 152)
        Me.txtUSERCAPT4.MaxLength = 10
        Me.txtUSERCAPT4.Name = "txtUSERCAPT4"
        Me.txtUSERCAPT4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUSERCAPT4.Size = New System.Drawing.Size(216, 25)
        Me.txtUSERCAPT4.TabIndex = 269
        Me.txtUSERCAPT4.Text = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(40, 114)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(104, 20)
        Me.Label3.TabIndex = 268
        Me.Label3.Text = "User 3 Caption:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUSERCAPT3
        '
        Me.txtUSERCAPT3.AcceptsReturn = True
        Me.txtUSERCAPT3.AutoSize = False
        Me.txtUSERCAPT3.BackColor = System.Drawing.SystemColors.Window
        Me.txtUSERCAPT3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUSERCAPT3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUSERCAPT3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUSERCAPT3.Location = New System.Drawing.Point(144, 112)
        Me.txtUSERCAPT3.MaxLength = 10
        Me.txtUSERCAPT3.Name = "txtUSERCAPT3"
        Me.txtUSERCAPT3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUSERCAPT3.Size = New System.Drawing.Size(216, 25)
        Me.txtUSERCAPT3.TabIndex = 267
        Me.txtUSERCAPT3.Text = ""
        '
        'txtUSERCAPT2
        '
        Me.txtUSERCAPT2.AcceptsReturn = True
        Me.txtUSERCAPT2.AutoSize = False
        Me.txtUSERCAPT2.BackColor = System.Drawing.SystemColors.Window
        Me.txtUSERCAPT2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUSERCAPT2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUSERCAPT2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUSERCAPT2.Location = New System.Drawing.Point(144, 72)
        Me.txtUSERCAPT2.MaxLength = 10
        Me.txtUSERCAPT2.Name = "txtUSERCAPT2"
        Me.txtUSERCAPT2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUSERCAPT2.Size = New System.Drawing.Size(216, 25)
        Me.txtUSERCAPT2.TabIndex = 266
        Me.txtUSERCAPT2.Text = ""
        '
        'lblUSERCAPT1
        '
        Me.lblUSERCAPT1.BackColor = System.Drawing.SystemColors.Control
        Me.lblUSERCAPT1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUSERCAPT1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUSERCAPT1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUSERCAPT1.Location = New System.Drawing.Point(8, 34)
        Me.lblUSERCAPT1.Name = "lblUSERCAPT1"
        Me.lblUSERCAPT1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUSERCAPT1.Size = New System.Drawing.Size(136, 20)
        Me.lblUSERCAPT1.TabIndex = 265
        Me.lblUSERCAPT1.Text = "User 1 Caption:"
        Me.lblUSERCAPT1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUSERCAPT1
        '
        Me.txtUSERCAPT1.AcceptsReturn = True
        Me.txtUSERCAPT1.AutoSize = False
        Me.txtUSERCAPT1.BackColor = System.Drawing.SystemColors.Window
        Me.txtUSERCAPT1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUSERCAPT1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUSERCAPT1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUSERCAPT1.Location = New System.Drawing.Point(144, 32)
        Me.txtUSERCAPT1.MaxLength = 10
        Me.txtUSERCAPT1.Name = "txtUSERCAPT1"
        Me.txtUSERCAPT1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUSERCAPT1.Size = New System.Drawing.Size(216, 25)
        Me.txtUSERCAPT1.TabIndex = 264
        Me.txtUSERCAPT1.Text = ""
        '
        'txtUSERDATECAPT5
        '
        Me.txtUSERDATECAPT5.AcceptsReturn = True
        Me.txtUSERDATECAPT5.AutoSize = False
        Me.txtUSERDATECAPT5.BackColor = System.Drawing.SystemColors.Window
        Me.txtUSERDATECAPT5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUSERDATECAPT5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUSERDATECAPT5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUSERDATECAPT5.Location = New System.Drawing.Point(480, 280)
        Me.txtUSERDATECAPT5.MaxLength = 30
        Me.txtUSERDATECAPT5.Name = "txtUSERDATECAPT5"
        Me.txtUSERDATECAPT5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUSERDATECAPT5.Size = New System.Drawing.Size(184, 25)
        Me.txtUSERDATECAPT5.TabIndex = 187
        Me.txtUSERDATECAPT5.Text = ""
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.SystemColors.Control
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(344, 282)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label26.Size = New System.Drawing.Size(136, 20)
        Me.Label26.TabIndex = 188
        Me.Label26.Text = "User Date 5 Caption:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUSERDATECAPT4
        '
        Me.txtUSERDATECAPT4.AcceptsReturn = True
        Me.txtUSERDATECAPT4.AutoSize = False
        Me.txtUSERDATECAPT4.BackColor = System.Drawing.SystemColors.Window
        Me.txtUSERDATECAPT4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUSERDATECAPT4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUSERDATECAPT4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUSERDATECAPT4.Location = New System.Drawing.Point(480, 240)
        Me.txtUSERDATECAPT4.MaxLength = 30
        Me.txtUSERDATECAPT4.Name = "txtUSERDATECAPT4"
        Me.txtUSERDATECAPT4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUSERDATECAPT4.Size = New System.Drawing.Size(184, 25)
        Me.txtUSERDATECAPT4.TabIndex = 185
        Me.txtUSERDATECAPT4.Text = ""
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(344, 242)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(136, 20)
        Me.Label19.TabIndex = 186
        Me.Label19.Text = "User Date 4 Caption:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUSERDATECAPT3
        '
        Me.txtUSERDATECAPT3.AcceptsReturn = True
        Me.txtUSERDATECAPT3.AutoSize = False
        Me.txtUSERDATECAPT3.BackColor = System.Drawing.SystemColors.Window
        Me.txtUSERDATECAPT3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUSERDATECAPT3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUSERDATECAPT3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUSERDATECAPT3.Location = New System.Drawing.Point(144, 320)
        Me.txtUSERDATECAPT3.MaxLength = 30
        Me.txtUSERDATECAPT3.Name = "txtUSERDATECAPT3"
        Me.txtUSERDATECAPT3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUSERDATECAPT3.Size = New System.Drawing.Size(184, 25)
        Me.txtUSERDATECAPT3.TabIndex = 183
        Me.txtUSERDATECAPT3.Text = ""
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.SystemColors.Control
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(8, 322)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(136, 20)
        Me.Label23.TabIndex = 184
        Me.Label23.Text = "User Date 3 Caption:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUSERDATECAPT2
        '
        Me.txtUSERDATECAPT2.AcceptsReturn = True
        Me.txtUSERDATECAPT2.AutoSize = False
        Me.txtUSERDATECAPT2.BackColor = System.Drawing.SystemColors.Window
        Me.txtUSERDATECAPT2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUSERDATECAPT2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUSERDATECAPT2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUSERDATECAPT2.Location = New System.Drawing.Point(144, 280)
        Me.txtUSERDATECAPT2.MaxLength = 10
        Me.txtUSERDATECAPT2.Name = "txtUSERDATECAPT2"
        Me.txtUSERDATECAPT2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUSERDATECAPT2.Size = New System.Drawing.Size(184, 25)
        Me.txtUSERDATECAPT2.TabIndex = 181
        Me.txtUSERDATECAPT2.Text = ""
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.SystemColors.Control
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(8, 282)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(136, 20)
        Me.Label24.TabIndex = 182
        Me.Label24.Text = "User Date 2 Caption:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUSERDATECAPT1
        '
        Me.txtUSERDATECAPT1.AcceptsReturn = True
        Me.txtUSERDATECAPT1.AutoSize = False
        Me.txtUSERDATECAPT1.BackColor = System.Drawing.SystemColors.Window
        Me.txtUSERDATECAPT1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUSERDATECAPT1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUSERDATECAPT1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUSERDATECAPT1.Location = New System.Drawing.Point(144, 240)
        Me.txtUSERDATECAPT1.MaxLength = 10
        Me.txtUSERDATECAPT1.Name = "txtUSERDATECAPT1"
        Me.txtUSERDATECAPT1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUSERDATECAPT1.Size = New System.Drawing.Size(184, 25)
        Me.txtUSERDATECAPT1.TabIndex = 179
        Me.txtUSERDATECAPT1.Text = ""
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.SystemColors.Control
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(8, 242)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(136, 20)
        Me.Label25.TabIndex = 180
        Me.Label25.Text = "User Date 1 Caption:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUSERCAPT10
        '
        Me.txtUSERCAPT10.AcceptsReturn = True
        Me.txtUSERCAPT10.AutoSize = False
        Me.txtUSERCAPT10.BackColor = System.Drawing.SystemColors.Window
        Me.txtUSERCAPT10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUSERCAPT10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUSERCAPT10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUSERCAPT10.Location = New System.Drawing.Point(480, 192)
        Me.txtUSERCAPT10.MaxLength = 30
        Me.txtUSERCAPT10.Name = "txtUSERCAPT10"
        Me.txtUSERCAPT10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUSERCAPT10.Size = New System.Drawing.Size(216, 24)
        Me.txtUSERCAPT10.TabIndex = 177
        Me.txtUSERCAPT10.Text = ""
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(376, 196)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(112, 16)
        Me.Label9.TabIndex = 178
        Me.Label9.Text = "User 10 Caption:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUSERCAPT9
        '
        Me.txtUSERCAPT9.AcceptsReturn = True
        Me.txtUSERCAPT9.AutoSize = False
        Me.txtUSERCAPT9.BackColor = System.Drawing.SystemColors.Window
        Me.txtUSERCAPT9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUSERCAPT9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUSERCAPT9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUSERCAPT9.Location = New System.Drawing.Point(480, 152)
        Me.txtUSERCAPT9.MaxLength = 30
        Me.txtUSERCAPT9.Name = "txtUSERCAPT9"
        Me.txtUSERCAPT9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUSERCAPT9.Size = New System.Drawing.Size(216, 24)
        Me.txtUSERCAPT9.TabIndex = 175
        Me.txtUSERCAPT9.Text = ""
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(376, 156)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(104, 16)
        Me.Label10.TabIndex = 176
        Me.Label10.Text = "User 9 Caption:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(40, 74)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(104, 20)
        Me.Label2.TabIndex = 162
        Me.Label2.Text = "User 2 Caption:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AccidentUser
        '
        Me.AccidentUser.Controls.Add(Me.GroupBox2)
        Me.AccidentUser.Location = New System.Drawing.Point(4, 22)
        Me.AccidentUser.Name = "AccidentUser"
        Me.AccidentUser.Size = New System.Drawing.Size(720, 374)
        Me.AccidentUser.TabIndex = 2
        Me.AccidentUser.Text = "Accident Custom Fields"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.txtACCUSERCAPT3)
        Me.GroupBox2.Controls.Add(Me.txtACCUSERDATECAPT2)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.txtACCUSERDATECAPT1)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.txtACCUSERCAPT7)
        Me.GroupBox2.Controls.Add(Me.txtACCUSERCAPT6)
        Me.GroupBox2.Controls.Add(Me.txtACCUSERCAPT5)
        Me.GroupBox2.Controls.Add(Me.txtACCUSERCAPT2)
        Me.GroupBox2.Controls.Add(Me.txtACCUSERCAPT1)
        Me.GroupBox2.Controls.Add(Me.txtACCUSERCAPT4)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Green
        Me.GroupBox2.Location = New System.Drawing.Point(8, 16)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(696, 320)
        Me.GroupBox2.TabIndex = 252
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "User Defined Fields for Accident Tracking"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(8, 274)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(136, 20)
        Me.Label20.TabIndex = 269
        Me.Label20.Text = "User 7 Caption:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(8, 234)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(136, 20)
        Me.Label21.TabIndex = 268
        Me.Label21.Text = "User 6 Caption:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.SystemColors.Control
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(8, 194)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(136, 20)
        Me.Label22.TabIndex = 267
        Me.Label22.Text = "User 5 Caption:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(8, 154)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(136, 20)
        Me.Label17.TabIndex = 266
        Me.Label17.Text = "User 4 Caption:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(8, 114)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(136, 20)
        Me.Label18.TabIndex = 265
        Me.Label18.Text = "User 3 Caption:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(8, 74)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(136, 20)
        Me.Label11.TabIndex = 264
        Me.Label11.Text = "User 2 Caption:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(8, 34)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(136, 20)
        Me.Label16.TabIndex = 263
        Me.Label16.Text = "User 1 Caption:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtACCUSERCAPT3
        '
        Me.txtACCUSERCAPT3.AcceptsReturn = True
        Me.txtACCUSERCAPT3.AutoSize = False
        Me.txtACCUSERCAPT3.BackColor = System.Drawing.SystemColors.Window
        Me.txtACCUSERCAPT3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtACCUSERCAPT3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtACCUSERCAPT3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtACCUSERCAPT3.Location = New System.Drawing.Point(144, 112)
        Me.txtACCUSERCAPT3.MaxLength = 30
        Me.txtACCUSERCAPT3.Name = "txtACCUSERCAPT3"
        Me.txtACCUSERCAPT3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtACCUSERCAPT3.Size = New System.Drawing.Size(216, 25)
        Me.txtACCUSERCAPT3.TabIndex = 262
        Me.txtACCUSERCAPT3.Text = ""
        '
        'txtACCUSERDATECAPT2
        '
        Me.txtACCUSERDATECAPT2.AcceptsReturn = True
        Me.txtACCUSERDATECAPT2.AutoSize = False
        Me.txtACCUSERDATECAPT2.BackColor = System.Drawing.SystemColors.Window
        Me.txtACCUSERDATECAPT2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtACCUSERDATECAPT2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtACCUSERDATECAPT2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtACCUSERDATECAPT2.Location = New System.Drawing.Point(504, 64)
        Me.txtACCUSERDATECAPT2.MaxLength = 30
        Me.txtACCUSERDATECAPT2.Name = "txtACCUSERDATECAPT2"
        Me.txtACCUSERDATECAPT2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtACCUSERDATECAPT2.Size = New System.Drawing.Size(184, 25)
        Me.txtACCUSERDATECAPT2.TabIndex = 260
        Me.txtACCUSERDATECAPT2.Text = ""
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(368, 66)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(136, 20)
        Me.Label14.TabIndex = 261
        Me.Label14.Text = "User Date 2 Caption:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtACCUSERDATECAPT1
        '
        Me.txtACCUSERDATECAPT1.AcceptsReturn = True
        Me.txtACCUSERDATECAPT1.AutoSize = False
        Me.txtACCUSERDATECAPT1.BackColor = System.Drawing.SystemColors.Window
        Me.txtACCUSERDATECAPT1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtACCUSERDATECAPT1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtACCUSERDATECAPT1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtACCUSERDATECAPT1.Location = New System.Drawing.Point(504, 32)
        Me.txtACCUSERDATECAPT1.MaxLength = 30
        Me.txtACCUSERDATECAPT1.Name = "txtACCUSERDATECAPT1"
        Me.txtACCUSERDATECAPT1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtACCUSERDATECAPT1.Size = New System.Drawing.Size(184, 25)
        Me.txtACCUSERDATECAPT1.TabIndex = 258
        Me.txtACCUSERDATECAPT1.Text = ""
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(368, 34)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(136, 20)
        Me.Label15.TabIndex = 259
        Me.Label15.Text = "User Date 1 Caption:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtACCUSERCAPT7
        '
        Me.txtACCUSERCAPT7.AcceptsReturn = True
        Me.txtACCUSERCAPT7.AutoSize = False
        Me.txtACCUSERCAPT7.BackColor = System.Drawing.SystemColors.Window
        Me.txtACCUSERCAPT7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtACCUSERCAPT7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtACCUSERCAPT7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtACCUSERCAPT7.Location = New System.Drawing.Point(144, 272)
        Me.txtACCUSERCAPT7.MaxLength = 30
        Me.txtACCUSERCAPT7.Name = "txtACCUSERCAPT7"
        Me.txtACCUSERCAPT7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtACCUSERCAPT7.Size = New System.Drawing.Size(216, 25)
        Me.txtACCUSERCAPT7.TabIndex = 257
        Me.txtACCUSERCAPT7.Text = ""
        '
        'txtACCUSERCAPT6
        '
        Me.txtACCUSERCAPT6.AcceptsReturn = True
        Me.txtACCUSERCAPT6.AutoSize = False
        Me.txtACCUSERCAPT6.BackColor = System.Drawing.SystemColors.Window
        Me.txtACCUSERCAPT6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtACCUSERCAPT6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtACCUSERCAPT6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtACCUSERCAPT6.Location = New System.Drawing.Point(144, 232)
        Me.txtACCUSERCAPT6.MaxLength = 30
        Me.txtACCUSERCAPT6.Name = "txtACCUSERCAPT6"
        Me.txtACCUSERCAPT6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtACCUSERCAPT6.Size = New System.Drawing.Size(216, 25)
        Me.txtACCUSERCAPT6.TabIndex = 256
        Me.txtACCUSERCAPT6.Text = ""
        '
        'txtACCUSERCAPT5
        '
        Me.txtACCUSERCAPT5.AcceptsReturn = True
        Me.txtACCUSERCAPT5.AutoSize = False
        Me.txtACCUSERCAPT5.BackColor = System.Drawing.SystemColors.Window
        Me.txtACCUSERCAPT5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtACCUSERCAPT5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtACCUSERCAPT5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtACCUSERCAPT5.Location = New System.Drawing.Point(144, 192)
        Me.txtACCUSERCAPT5.MaxLength = 30
        Me.txtACCUSERCAPT5.Name = "txtACCUSERCAPT5"
        Me.txtACCUSERCAPT5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtACCUSERCAPT5.Size = New System.Drawing.Size(216, 25)
        Me.txtACCUSERCAPT5.TabIndex = 255
        Me.txtACCUSERCAPT5.Text = ""
        '
        'txtACCUSERCAPT2
        '
        Me.txtACCUSERCAPT2.AcceptsReturn = True
        Me.txtACCUSERCAPT2.AutoSize = False
        Me.txtACCUSERCAPT2.BackColor = System.Drawing.SystemColors.Window
        Me.txtACCUSERCAPT2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtACCUSERCAPT2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtACCUSERCAPT2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtACCUSERCAPT2.Location = New System.Drawing.Point(144, 72)
        Me.txtACCUSERCAPT2.MaxLength = 30
        Me.txtACCUSERCAPT2.Name = "txtACCUSERCAPT2"
        Me.txtACCUSERCAPT2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtACCUSERCAPT2.Size = New System.Drawing.Size(216, 25)
        Me.txtACCUSERCAPT2.TabIndex = 253
        Me.txtACCUSERCAPT2.Text = ""
        '
        'txtACCUSERCAPT1
        '
        Me.txtACCUSERCAPT1.AcceptsReturn = True
        Me.txtACCUSERCAPT1.AutoSize = False
        Me.txtACCUSERCAPT1.BackColor = System.Drawing.SystemColors.Window
        Me.txtACCUSERCAPT1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtACCUSERCAPT1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtACCUSERCAPT1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtACCUSERCAPT1.Location = New System.Drawing.Point(144, 32)
        Me.txtACCUSERCAPT1.MaxLength = 30
        Me.txtACCUSERCAPT1.Name = "txtACCUSERCAPT1"
        Me.txtACCUSERCAPT1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtACCUSERCAPT1.Size = New System.Drawing.Size(216, 25)
        Me.txtACCUSERCAPT1.TabIndex = 252
        Me.txtACCUSERCAPT1.Text = ""
        '
        'txtACCUSERCAPT4
        '
        Me.txtACCUSERCAPT4.AcceptsReturn = True
        Me.txtACCUSERCAPT4.AutoSize = False
        Me.txtACCUSERCAPT4.BackColor = System.Drawing.SystemColors.Window
        Me.txtACCUSERCAPT4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtACCUSERCAPT4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtACCUSERCAPT4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtACCUSERCAPT4.Location = New System.Drawing.Point(144, 152)
        Me.txtACCUSERCAPT4.MaxLength = 30
        Me.txtACCUSERCAPT4.Name = "txtACCUSERCAPT4"
        Me.txtACCUSERCAPT4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtACCUSERCAPT4.Size = New System.Drawing.Size(216, 25)
        Me.txtACCUSERCAPT4.TabIndex = 254
        Me.txtACCUSERCAPT4.Text = ""
        '
        'CheckIN
        '
        Me.CheckIN.Controls.Add(Me.lblLastBatchID)
        Me.CheckIN.Controls.Add(Me.txtLateWarningSound)
        Me.CheckIN.Controls.Add(Me.GroupBox3)
        Me.CheckIN.Controls.Add(Me.cmdClear2)
        Me.CheckIN.Controls.Add(Me.cmdBrowse2)
        Me.CheckIN.Controls.Add(Me.cmdClear1)
        Me.CheckIN.Controls.Add(Me.cmdBrowse1)
        Me.CheckIN.Controls.Add(Me.Label37)
        Me.CheckIN.Controls.Add(Me.txtCriticalWarningSound)
        Me.CheckIN.Controls.Add(Me.Label36)
        Me.CheckIN.Controls.Add(Me.Label29)
        Me.CheckIN.Controls.Add(Me.speCriticalLate)
        Me.CheckIN.Controls.Add(Me.Label28)
        Me.CheckIN.Controls.Add(Me.spePrepTime)
        Me.CheckIN.Controls.Add(Me.Label27)
        Me.CheckIN.Location = New System.Drawing.Point(4, 22)
        Me.CheckIN.Name = "CheckIN"
        Me.CheckIN.Size = New System.Drawing.Size(720, 374)
        Me.CheckIN.TabIndex = 0
        Me.CheckIN.Text = "Check-In"
        '
        'lblLastBatchID
        '
        Me.lblLastBatchID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLastBatchID.Location = New System.Drawing.Point(648, 13)
        Me.lblLastBatchID.Name = "lblLastBatchID"
        Me.lblLastBatchID.Size = New System.Drawing.Size(56, 23)
        Me.lblLastBatchID.TabIndex = 170
        Me.lblLastBatchID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLateWarningSound
        '
        Me.txtLateWarningSound.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLateWarningSound.Location = New System.Drawing.Point(200, 121)
        Me.txtLateWarningSound.MaxLength = 100
        Me.txtLateWarningSound.Name = "txtLateWarningSound"
        Me.txtLateWarningSound.Size = New System.Drawing.Size(328, 22)
        Me.txtLateWarningSound.TabIndex = 138
        Me.txtLateWarningSound.Text = ""
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtEndTime)
        Me.GroupBox3.Controls.Add(Me.Label30)
        Me.GroupBox3.Controls.Add(Me.cmdEndClock)
        Me.GroupBox3.Controls.Add(Me.txtBeginTime)
        Me.GroupBox3.Controls.Add(Me.Label35)
        Me.GroupBox3.Controls.Add(Me.Label34)
        Me.GroupBox3.Controls.Add(Me.cmdBeginClock)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Controls.Add(Me.txtCheckinMessage)
        Me.GroupBox3.Controls.Add(Me.dteStart)
        Me.GroupBox3.Controls.Add(Me.dteEnd)
        Me.GroupBox3.Controls.Add(Me.Label79)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(16, 200)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(688, 168)
        Me.GroupBox3.TabIndex = 169
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Check-In Message"
        '
        'txtEndTime
        '
        Me.txtEndTime.Enabled = False
        Me.txtEndTime.Location = New System.Drawing.Point(384, 136)
        Me.txtEndTime.Name = "txtEndTime"
        Me.txtEndTime.Size = New System.Drawing.Size(88, 22)
        Me.txtEndTime.TabIndex = 285
        Me.txtEndTime.Text = ""
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.SystemColors.Control
        Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label30.Enabled = False
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(344, 139)
        Me.Label30.Name = "Label30"
        Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label30.Size = New System.Drawing.Size(40, 16)
        Me.Label30.TabIndex = 284
        Me.Label30.Text = "To"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdEndClock
        '
        Me.cmdEndClock.Enabled = False
        Me.cmdEndClock.Image = CType(resources.GetObject("cmdEndClock.Image"), System.Drawing.Image)
        Me.cmdEndClock.Location = New System.Drawing.Point(480, 135)
        Me.cmdEndClock.Name = "cmdEndClock"
        Me.cmdEndClock.Size = New System.Drawing.Size(24, 24)
        Me.cmdEndClock.TabIndex = 283
        '
        'txtBeginTime
        '
        Me.txtBeginTime.Enabled = False
        Me.txtBeginTime.Location = New System.Drawing.Point(224, 136)
        Me.txtBeginTime.Name = "txtBeginTime"
        Me.txtBeginTime.Size = New System.Drawing.Size(88, 22)
        Me.txtBeginTime.TabIndex = 282
        Me.txtBeginTime.Text = ""
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.SystemColors.Control
        Me.Label35.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label35.Enabled = False
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label35.Location = New System.Drawing.Point(184, 139)
        Me.Label35.Name = "Label35"
        Me.Label35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label35.Size = New System.Drawing.Size(40, 16)
        Me.Label35.TabIndex = 281
        Me.Label35.Text = "From"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.SystemColors.Control
        Me.Label34.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label34.Location = New System.Drawing.Point(184, 108)
        Me.Label34.Name = "Label34"
        Me.Label34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label34.Size = New System.Drawing.Size(40, 16)
        Me.Label34.TabIndex = 279
        Me.Label34.Text = "From"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdBeginClock
        '
        Me.cmdBeginClock.Enabled = False
        Me.cmdBeginClock.Image = CType(resources.GetObject("cmdBeginClock.Image"), System.Drawing.Image)
        Me.cmdBeginClock.Location = New System.Drawing.Point(316, 135)
        Me.cmdBeginClock.Name = "cmdBeginClock"
        Me.cmdBeginClock.Size = New System.Drawing.Size(24, 24)
        Me.cmdBeginClock.TabIndex = 278
        '
        'Label33
        '
        Me.Label33.Enabled = False
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(8, 139)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(168, 16)
        Me.Label33.TabIndex = 272
        Me.Label33.Text = "Message Effective Times:"
        '
        'txtCheckinMessage
        '
        Me.txtCheckinMessage.Location = New System.Drawing.Point(184, 18)
        Me.txtCheckinMessage.Multiline = True
        Me.txtCheckinMessage.Name = "txtCheckinMessage"
        Me.txtCheckinMessage.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtCheckinMessage.Size = New System.Drawing.Size(488, 72)
        Me.txtCheckinMessage.TabIndex = 271
        Me.txtCheckinMessage.Text = ""
        '
        'dteStart
        '
        Me.dteStart.EditValue = Nothing
        Me.dteStart.Location = New System.Drawing.Point(224, 104)
        Me.dteStart.Name = "dteStart"
        Me.dteStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteStart.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.dteStart.Size = New System.Drawing.Size(89, 24)
        Me.dteStart.StyleController = Me.styleController
        Me.dteStart.TabIndex = 270
        '
        'styleController
        '
        Me.styleController.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.styleController.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.styleController.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Style3D
        Me.styleController.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", CType(1023, DevExpress.Utils.StyleOptions), True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        '
        'dteEnd
        '
        Me.dteEnd.EditValue = Nothing
        Me.dteEnd.Location = New System.Drawing.Point(347, 104)
        Me.dteEnd.Name = "dteEnd"
        Me.dteEnd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteEnd.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.dteEnd.Size = New System.Drawing.Size(89, 24)
        Me.dteEnd.StyleController = Me.styleController
        Me.dteEnd.TabIndex = 269
        '
        'Label79
        '
        Me.Label79.BackColor = System.Drawing.SystemColors.Control
        Me.Label79.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label79.Location = New System.Drawing.Point(318, 104)
        Me.Label79.Name = "Label79"
        Me.Label79.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label79.Size = New System.Drawing.Size(24, 24)
        Me.Label79.TabIndex = 268
        Me.Label79.Text = " To  "
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(8, 18)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(176, 16)
        Me.Label32.TabIndex = 12
        Me.Label32.Text = "Message for All Employees:"
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(8, 108)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(160, 16)
        Me.Label31.TabIndex = 11
        Me.Label31.Text = "Message Effective Dates:"
        '
        'cmdClear2
        '
        Me.cmdClear2.Location = New System.Drawing.Point(592, 152)
        Me.cmdClear2.Name = "cmdClear2"
        Me.cmdClear2.Size = New System.Drawing.Size(56, 24)
        Me.cmdClear2.TabIndex = 168
        Me.cmdClear2.Text = "Clear"
        '
        'cmdBrowse2
        '
        Me.cmdBrowse2.Location = New System.Drawing.Point(536, 152)
        Me.cmdBrowse2.Name = "cmdBrowse2"
        Me.cmdBrowse2.Size = New System.Drawing.Size(56, 24)
        Me.cmdBrowse2.TabIndex = 167
        Me.cmdBrowse2.Text = "Browse"
        '
        'cmdClear1
        '
        Me.cmdClear1.Location = New System.Drawing.Point(592, 120)
        Me.cmdClear1.Name = "cmdClear1"
        Me.cmdClear1.Size = New System.Drawing.Size(56, 24)
        Me.cmdClear1.TabIndex = 166
        Me.cmdClear1.Text = "Clear"
        '
        'cmdBrowse1
        '
        Me.cmdBrowse1.Location = New System.Drawing.Point(536, 120)
        Me.cmdBrowse1.Name = "cmdBrowse1"
        Me.cmdBrowse1.Size = New System.Drawing.Size(56, 24)
        Me.cmdBrowse1.TabIndex = 165
        Me.cmdBrowse1.Text = "Browse"
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(64, 120)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(136, 24)
        Me.Label37.TabIndex = 164
        Me.Label37.Text = "Late Warning Sound: "
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCriticalWarningSound
        '
        Me.txtCriticalWarningSound.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCriticalWarningSound.Location = New System.Drawing.Point(200, 152)
        Me.txtCriticalWarningSound.MaxLength = 100
        Me.txtCriticalWarningSound.Name = "txtCriticalWarningSound"
        Me.txtCriticalWarningSound.Size = New System.Drawing.Size(328, 22)
        Me.txtCriticalWarningSound.TabIndex = 139
        Me.txtCriticalWarningSound.Text = ""
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(512, 8)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(136, 32)
        Me.Label36.TabIndex = 11
        Me.Label36.Text = "Last Batch ID used for Check-IN Archive:"
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(16, 155)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(192, 16)
        Me.Label29.TabIndex = 4
        Me.Label29.Text = "Critically Late Warning Sound:"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'speCriticalLate
        '
        Me.speCriticalLate.EditValue = 0
        Me.speCriticalLate.Location = New System.Drawing.Point(440, 72)
        Me.speCriticalLate.Name = "speCriticalLate"
        Me.speCriticalLate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.speCriticalLate.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.speCriticalLate.Properties.UseCtrlIncrement = False
        Me.speCriticalLate.Size = New System.Drawing.Size(40, 24)
        Me.speCriticalLate.StyleController = Me.styleController
        Me.speCriticalLate.TabIndex = 3
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(16, 76)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(424, 16)
        Me.Label28.TabIndex = 2
        Me.Label28.Text = "Number of Minutes Late When Employee is Considered Critically Late:"
        '
        'spePrepTime
        '
        Me.spePrepTime.EditValue = 0
        Me.spePrepTime.Location = New System.Drawing.Point(440, 40)
        Me.spePrepTime.Name = "spePrepTime"
        Me.spePrepTime.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.spePrepTime.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.spePrepTime.Properties.UseCtrlIncrement = False
        Me.spePrepTime.Size = New System.Drawing.Size(40, 24)
        Me.spePrepTime.StyleController = Me.styleController
        Me.spePrepTime.TabIndex = 1
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(80, 44)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(368, 16)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "Number of Minutes to Subtract from a Bus Run's Start Time:"
        '
        'cmdEXIT
        '
        Me.cmdEXIT.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEXIT.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEXIT.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdEXIT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEXIT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEXIT.Location = New System.Drawing.Point(584, 496)
        Me.cmdEXIT.Name = "cmdEXIT"
        Me.cmdEXIT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEXIT.Size = New System.Drawing.Size(81, 25)
        Me.cmdEXIT.TabIndex = 171
        Me.cmdEXIT.Text = "Exit"
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(8, 496)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(81, 25)
        Me.cmdOK.TabIndex = 170
        Me.cmdOK.Text = "OK"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label8.Location = New System.Drawing.Point(8, 488)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(740, 1)
        Me.Label8.TabIndex = 172
        '
        'frmEmployeeManagementOptions
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(752, 526)
        Me.Controls.Add(Me.cmdEXIT)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label8)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximumSize = New System.Drawing.Size(760, 560)
        Me.Name = "frmEmployeeManagementOptions"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Employee Management Options"
        Me.TabControl1.ResumeLayout(False)
        Me.EmployeeUser.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.AccidentUser.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.CheckIN.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.dteStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.styleController, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteEnd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.speCriticalLate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spePrepTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents CheckIN As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents txtDISTNAME As System.Windows.Forms.TextBox
    Public WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Public WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents cmdBeginClock As System.Windows.Forms.Button
    Public WithEvents Label34 As System.Windows.Forms.Label
    Public WithEvents Label35 As System.Windows.Forms.Label
    Public WithEvents Label30 As System.Windows.Forms.Label
    Public WithEvents txtUSERCAPT10 As System.Windows.Forms.TextBox
    Public WithEvents txtUSERCAPT9 As System.Windows.Forms.TextBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents lblUSERCAPT1 As System.Windows.Forms.Label
    Public WithEvents txtUSERCAPT1 As System.Windows.Forms.TextBox
    Public WithEvents txtUSERCAPT2 As System.Windows.Forms.TextBox
    Public WithEvents txtUSERCAPT3 As System.Windows.Forms.TextBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents txtUSERCAPT4 As System.Windows.Forms.TextBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents txtUSERCAPT5 As System.Windows.Forms.TextBox
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents txtUSERCAPT8 As System.Windows.Forms.TextBox
    Public WithEvents txtUSERCAPT7 As System.Windows.Forms.TextBox
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents txtUSERCAPT6 As System.Windows.Forms.TextBox
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label25 As System.Windows.Forms.Label
    Public WithEvents Label24 As System.Windows.Forms.Label
    Public WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents Label22 As System.Windows.Forms.Label
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents AccidentUser As System.Windows.Forms.TabPage
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdEXIT As System.Windows.Forms.Button
    Friend WithEvents EmployeeUser As System.Windows.Forms.TabPage
    Public WithEvents txtUSERDATECAPT1 As System.Windows.Forms.TextBox
    Public WithEvents txtUSERDATECAPT5 As System.Windows.Forms.TextBox
    Public WithEvents txtUSERDATECAPT4 As System.Windows.Forms.TextBox
    Public WithEvents txtUSERDATECAPT3 As System.Windows.Forms.TextBox
    Public WithEvents txtUSERDATECAPT2 As System.Windows.Forms.TextBox
    Public WithEvents txtACCUSERCAPT3 As System.Windows.Forms.TextBox
    Public WithEvents txtACCUSERCAPT7 As System.Windows.Forms.TextBox
    Public WithEvents txtACCUSERCAPT6 As System.Windows.Forms.TextBox
    Public WithEvents txtACCUSERCAPT5 As System.Windows.Forms.TextBox
    Public WithEvents txtACCUSERCAPT2 As System.Windows.Forms.TextBox
    Public WithEvents txtACCUSERCAPT1 As System.Windows.Forms.TextBox
    Public WithEvents txtACCUSERCAPT4 As System.Windows.Forms.TextBox
    Public WithEvents txtACCUSERDATECAPT2 As System.Windows.Forms.TextBox
    Public WithEvents txtACCUSERDATECAPT1 As System.Windows.Forms.TextBox
    Friend WithEvents lblLastBatchID As System.Windows.Forms.Label
    Friend WithEvents styleController As DevExpress.XtraEditors.StyleController
    Friend WithEvents spePrepTime As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents speCriticalLate As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtLateWarningSound As System.Windows.Forms.TextBox
    Friend WithEvents txtCriticalWarningSound As System.Windows.Forms.TextBox
    Friend WithEvents txtCheckinMessage As System.Windows.Forms.TextBox
    Friend WithEvents cmdClear2 As System.Windows.Forms.Button
    Friend WithEvents cmdClear1 As System.Windows.Forms.Button
    Friend WithEvents cmdBrowse2 As System.Windows.Forms.Button
    Friend WithEvents cmdBrowse1 As System.Windows.Forms.Button
    Friend WithEvents txtEndTime As System.Windows.Forms.TextBox
    Friend WithEvents cmdEndClock As System.Windows.Forms.Button
    Friend WithEvents txtBeginTime As System.Windows.Forms.TextBox
    Friend WithEvents dteStart As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dteEnd As DevExpress.XtraEditors.DateEdit
End Class
