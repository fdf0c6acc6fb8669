Partial Class frmAccidentDetails
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAccidentDetails))
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Line1 = New System.Windows.Forms.Label
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.dteAccidentDate = New DevExpress.XtraEditors.DateEdit
        Me.styleController = New DevExpress.XtraEditors.StyleController(Me.components)
        Me.lueVehicle = New DevExpress.XtraEditors.LookUpEdit
        Me.lblEmployeeName = New System.Windows.Forms.Label
        Me.txtCity = New System.Windows.Forms.TextBox
        Me.txtState = New System.Windows.Forms.TextBox
        Me.txtZip = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.cmdSearchEmployees = New System.Windows.Forms.Button
        Me.lueEmployees = New DevExpress.XtraEditors.LookUpEdit
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmdTime = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtAccidentNum = New System.Windows.Forms.TextBox
        Me.txtADDR1 = New System.Windows.Forms.TextBox
        Me.txtADDR2 = New System.Windows.Forms.TextBox
        Me.lblADDRESS = New System.Windows.Forms.Label
        Me._lblEthnicity_1 = New System.Windows.Forms.Label
        Me.txtTime = New System.Windows.Forms.TextBox
        Me.lblDayOfWeek = New System.Windows.Forms.Label
        Me.cmdShowAcc = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdExit = New System.Windows.Forms.Button
        Me.grbContributingFactors = New System.Windows.Forms.GroupBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.lstApplicableFactors = New System.Windows.Forms.ListView
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.cmdRemove = New System.Windows.Forms.Button
        Me.cmdAdd = New System.Windows.Forms.Button
        Me.lstPotentialFactors = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.txtComments = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtRecommendations = New System.Windows.Forms.TextBox
        Me.chkPreventable = New System.Windows.Forms.CheckBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.nudPassengers = New System.Windows.Forms.NumericUpDown
        Me.lueDamage = New DevExpress.XtraEditors.LookUpEdit
        Me.lueInjury = New DevExpress.XtraEditors.LookUpEdit
        Me.lueAccidentType = New DevExpress.XtraEditors.LookUpEdit
        Me.lueInUseFor = New DevExpress.XtraEditors.LookUpEdit
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtRUN = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.chkFirstAid = New System.Windows.Forms.CheckBox
        Me.chkFireExt = New System.Windows.Forms.CheckBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtCitComment = New System.Windows.Forms.TextBox
        Me.rdCITNO = New System.Windows.Forms.RadioButton
        Me.rdCITYES = New System.Windows.Forms.RadioButton
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.imgPHOTO3 = New System.Windows.Forms.PictureBox
        Me.imgPHOTO2 = New System.Windows.Forms.PictureBox
        Me.imgPHOTO1 = New System.Windows.Forms.PictureBox
        Me.imagetext = New System.Windows.Forms.TextBox
        Me.cmdNext = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.llbAttachment3 = New System.Windows.Forms.LinkLabel
        Me.cmdBrowse3 = New System.Windows.Forms.Button
        Me.cmdClear3 = New System.Windows.Forms.Button
        Me.llbAttachment2 = New System.Windows.Forms.LinkLabel
        Me.cmdBrowse2 = New System.Windows.Forms.Button
        Me.cmdClear2 = New System.Windows.Forms.Button
        Me.llbAttachment1 = New System.Windows.Forms.LinkLabel
        Me.cmdBrowse1 = New System.Windows.Forms.Button
        Me.cmdClear1 = New System.Windows.Forms.Button
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.txtUSER7 = New System.Windows.Forms.TextBox
        Me.txtUSER6 = New System.Windows.Forms.TextBox
        Me.txtUSER5 = New System.Windows.Forms.TextBox
        Me.txtUSER4 = New System.Windows.Forms.TextBox
        Me.txtUSER3 = New System.Windows.Forms.TextBox
        Me.txtUSER2 = New System.Windows.Forms.TextBox
        Me.dtpUSERDT2 = New DevExpress.XtraEditors.DateEdit
        Me.dtpUSERDT1 = New DevExpress.XtraEditors.DateEdit
        Me.txtUSER1 = New System.Windows.Forms.TextBox
        Me.lblAccidentUser9 = New System.Windows.Forms.Label
        Me.lblAccidentUser8 = New System.Windows.Forms.Label
        Me.lblAccidentUser7 = New System.Windows.Forms.Label
        Me.lblAccidentUser3 = New System.Windows.Forms.Label
        Me.lblAccidentUser6 = New System.Windows.Forms.Label
        Me.lblAccidentUser5 = New System.Windows.Forms.Label
        Me.lblAccidentUser4 = New System.Windows.Forms.Label
        Me.lblAccidentUser2 = New System.Windows.Forms.Label
        Me.lblAccidentUser1 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.RichTextBox3 = New System.Windows.Forms.RichTextBox
        Me.RichTextBox4 = New System.Windows.Forms.RichTextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.ComboBox17 = New System.Windows.Forms.ComboBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.ComboBox18 = New System.Windows.Forms.ComboBox
        Me.DateTimePicker5 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker6 = New System.Windows.Forms.DateTimePicker
        Me.Label30 = New System.Windows.Forms.Label
        Me.ComboBox19 = New System.Windows.Forms.ComboBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.ComboBox20 = New System.Windows.Forms.ComboBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.ComboBox21 = New System.Windows.Forms.ComboBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.ComboBox22 = New System.Windows.Forms.ComboBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.ComboBox23 = New System.Windows.Forms.ComboBox
        Me.ComboBox24 = New System.Windows.Forms.ComboBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Frame1.SuspendLayout()
        CType(Me.dteAccidentDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.styleController, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueVehicle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueEmployees.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbContributingFactors.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.nudPassengers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueDamage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueInjury.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueAccidentType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueInUseFor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.dtpUSERDT2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpUSERDT1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'Label6
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(96, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(288, 41)
        Me.Label6.TabIndex = 151
        Me.Label6.Text = "Accident / Incident"
        'Label1
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(120, 207)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(144, 21)
        Me.Label1.TabIndex = 237
        Me.Label1.Text = "Recommendations:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'TextBox1
        Me.TextBox1.AcceptsReturn = True
        Me.TextBox1.AutoSize = False
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox1.Location = New System.Drawing.Point(136, 231)
        Me.TextBox1.MaxLength = 30
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(472, 24)
        Me.TextBox1.TabIndex = 236
        Me.TextBox1.Text = ""
        'Line1
        Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line1.Location = New System.Drawing.Point(0, 56)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(440, 1)
        Me.Line1.TabIndex = 152
        'Frame1
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.dteAccidentDate)
        Me.Frame1.Controls.Add(Me.lueVehicle)
        Me.Frame1.Controls.Add(Me.lblEmployeeName)
        Me.Frame1.Controls.Add(Me.txtCity)
        Me.Frame1.Controls.Add(Me.txtState)
        Me.Frame1.Controls.Add(Me.txtZip)
        Me.Frame1.Controls.Add(Me.Label8)
        Me.Frame1.Controls.Add(Me.cmdSearchEmployees)
        Me.Frame1.Controls.Add(Me.lueEmployees)
        Me.Frame1.Controls.Add(Me.Label4)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.cmdTime)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.txtAccidentNum)
        Me.Frame1.Controls.Add(Me.txtADDR1)
        Me.Frame1.Controls.Add(Me.txtADDR2)
        Me.Frame1.Controls.Add(Me.lblADDRESS)
        Me.Frame1.Controls.Add(Me._lblEthnicity_1)
        Me.Frame1.Controls.Add(Me.txtTime)
        Me.Frame1.Controls.Add(Me.lblDayOfWeek)
        Me.Frame1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 64)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(480, 192)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "General"
        'dteAccidentDate
        Me.dteAccidentDate.EditValue = Nothing
        Me.dteAccidentDate.Location = New System.Drawing.Point(112, 80)
        Me.dteAccidentDate.Name = "dteAccidentDate"
        Me.dteAccidentDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteAccidentDate.Properties.ShowClear = False
        Me.dteAccidentDate.Size = New System.Drawing.Size(112, 24)
        Me.dteAccidentDate.StyleController = Me.styleController
        Me.dteAccidentDate.TabIndex = 4
        'styleController
        Me.styleController.BorderStyle = CType(5, DevExpress.XtraEditors.Controls.BorderStyles)
        Me.styleController.ButtonsStyle = CType(5, DevExpress.XtraEditors.Controls.BorderStyles)
        Me.styleController.PopupBorderStyle = CType(3, DevExpress.XtraEditors.Controls.PopupBorderStyles)
        Me.styleController.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", CType(1023, DevExpress.Utils.StyleOptions), True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        'lueVehicle
        Me.lueVehicle.Location = New System.Drawing.Point(112, 48)
        Me.lueVehicle.Name = "lueVehicle"
        Me.lueVehicle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueVehicle.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default)})
        Me.lueVehicle.Properties.DisplayMember = "Code"
        Me.lueVehicle.Properties.NullText = ""
        Me.lueVehicle.Properties.ShowFooter = False
        Me.lueVehicle.Properties.ShowHeader = False
        Me.lueVehicle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.lueVehicle.Properties.ValueMember = "Code"
        Me.lueVehicle.Size = New System.Drawing.Size(72, 24)
        Me.lueVehicle.StyleController = Me.styleController
        Me.lueVehicle.TabIndex = 3
        'lblEmployeeName
        Me.lblEmployeeName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmployeeName.Location = New System.Drawing.Point(248, 48)
        Me.lblEmployeeName.Name = "lblEmployeeName"
        Me.lblEmployeeName.Size = New System.Drawing.Size(216, 23)
        Me.lblEmployeeName.TabIndex = 187
        Me.lblEmployeeName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'txtCity
        Me.txtCity.AcceptsReturn = True
        Me.txtCity.AutoSize = False
        Me.txtCity.BackColor = System.Drawing.SystemColors.Window
        Me.txtCity.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCity.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCity.Location = New System.Drawing.Point(112, 160)
        Me.txtCity.MaxLength = 20
        Me.txtCity.Name = "txtCity"
        Me.txtCity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCity.Size = New System.Drawing.Size(177, 24)
        Me.txtCity.TabIndex = 8
        Me.txtCity.Text = ""
        'txtState
        Me.txtState.AcceptsReturn = True
        Me.txtState.AutoSize = False
        Me.txtState.BackColor = System.Drawing.SystemColors.Window
        Me.txtState.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtState.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtState.Location = New System.Drawing.Point(296, 160)
        Me.txtState.MaxLength = 2
        Me.txtState.Name = "txtState"
        Me.txtState.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtState.Size = New System.Drawing.Size(56, 24)
        Me.txtState.TabIndex = 9
        Me.txtState.Text = ""
        'txtZip
        Me.txtZip.AcceptsReturn = True
        Me.txtZip.AutoSize = False
        Me.txtZip.BackColor = System.Drawing.SystemColors.Window
        Me.txtZip.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZip.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtZip.Location = New System.Drawing.Point(360, 160)
        Me.txtZip.MaxLength = 10
        Me.txtZip.Name = "txtZip"
        Me.txtZip.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtZip.Size = New System.Drawing.Size(81, 24)
        Me.txtZip.TabIndex = 10
        Me.txtZip.Text = ""
        'Label8
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(32, 56)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(72, 16)
        Me.Label8.TabIndex = 170
        Me.Label8.Text = "Vehicle #: "
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'cmdSearchEmployees
        Me.cmdSearchEmployees.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSearchEmployees.Location = New System.Drawing.Point(256, 16)
        Me.cmdSearchEmployees.Name = "cmdSearchEmployees"
        Me.cmdSearchEmployees.Size = New System.Drawing.Size(80, 24)
        Me.cmdSearchEmployees.TabIndex = 1
        Me.cmdSearchEmployees.Text = "Employee:"
        'lueEmployees
        Me.lueEmployees.Location = New System.Drawing.Point(344, 16)
        Me.lueEmployees.Name = "lueEmployees"
        Me.lueEmployees.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueEmployees.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default)})
        Me.lueEmployees.Properties.DisplayMember = "Code"
        Me.lueEmployees.Properties.NullText = ""
        Me.lueEmployees.Properties.ShowFooter = False
        Me.lueEmployees.Properties.ShowHeader = False
        Me.lueEmployees.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.lueEmployees.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.lueEmployees.Properties.ValueMember = "Code"
        Me.lueEmployees.Size = New System.Drawing.Size(88, 24)
        Me.lueEmployees.StyleController = Me.styleController
        Me.lueEmployees.TabIndex = 2
        'Label4
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(8, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(96, 17)
        Me.Label4.TabIndex = 157
        Me.Label4.Text = "Accident Date:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label3
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(312, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(40, 17)
        Me.Label3.TabIndex = 156
        Me.Label3.Text = "Time:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'cmdTime
        Me.cmdTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTime.Image = CType(resources.GetObject("cmdTime.Image"), System.Drawing.Image)
        Me.cmdTime.Location = New System.Drawing.Point(448, 80)
        Me.cmdTime.Name = "cmdTime"
        Me.cmdTime.Size = New System.Drawing.Size(24, 24)
        Me.cmdTime.TabIndex = 5
        'Label2
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(32, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(72, 17)
        Me.Label2.TabIndex = 148
        Me.Label2.Text = "Accident #:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'txtAccidentNum
        Me.txtAccidentNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccidentNum.Location = New System.Drawing.Point(112, 16)
        Me.txtAccidentNum.MaxLength = 20
        Me.txtAccidentNum.Name = "txtAccidentNum"
        Me.txtAccidentNum.Size = New System.Drawing.Size(136, 22)
        Me.txtAccidentNum.TabIndex = 0
        Me.txtAccidentNum.Text = ""
        'txtADDR1
        Me.txtADDR1.AcceptsReturn = True
        Me.txtADDR1.AutoSize = False
        Me.txtADDR1.BackColor = System.Drawing.SystemColors.Window
        Me.txtADDR1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtADDR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtADDR1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtADDR1.Location = New System.Drawing.Point(112, 112)
        Me.txtADDR1.MaxLength = 100
        Me.txtADDR1.Name = "txtADDR1"
        Me.txtADDR1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtADDR1.Size = New System.Drawing.Size(241, 25)
        Me.txtADDR1.TabIndex = 6
        Me.txtADDR1.Text = ""
        'txtADDR2
        Me.txtADDR2.AcceptsReturn = True
        Me.txtADDR2.AutoSize = False
        Me.txtADDR2.BackColor = System.Drawing.SystemColors.Window
        Me.txtADDR2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtADDR2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtADDR2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtADDR2.Location = New System.Drawing.Point(112, 136)
        Me.txtADDR2.MaxLength = 50
        Me.txtADDR2.Name = "txtADDR2"
        Me.txtADDR2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtADDR2.Size = New System.Drawing.Size(241, 25)
        Me.txtADDR2.TabIndex = 7
        Me.txtADDR2.Text = ""
        'lblADDRESS
        Me.lblADDRESS.BackColor = System.Drawing.SystemColors.Control
        Me.lblADDRESS.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblADDRESS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADDRESS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblADDRESS.Location = New System.Drawing.Point(8, 112)
        Me.lblADDRESS.Name = "lblADDRESS"
        Me.lblADDRESS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblADDRESS.Size = New System.Drawing.Size(96, 25)
        Me.lblADDRESS.TabIndex = 32
        Me.lblADDRESS.Text = "Addr/Location:"
        Me.lblADDRESS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '_lblEthnicity_1
        Me._lblEthnicity_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblEthnicity_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblEthnicity_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblEthnicity_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblEthnicity_1.Location = New System.Drawing.Point(272, 160)
        Me._lblEthnicity_1.Name = "_lblEthnicity_1"
        Me._lblEthnicity_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblEthnicity_1.Size = New System.Drawing.Size(25, 25)
        Me._lblEthnicity_1.TabIndex = 31
        Me._lblEthnicity_1.Text = ","
        Me._lblEthnicity_1.TextAlign = System.Drawing.ContentAlignment.BottomRight
        'txtTime
        Me.txtTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTime.Location = New System.Drawing.Point(352, 80)
        Me.txtTime.Name = "txtTime"
        Me.txtTime.Size = New System.Drawing.Size(96, 22)
        Me.txtTime.TabIndex = 5
        Me.txtTime.Text = ""
        'lblDayOfWeek
        Me.lblDayOfWeek.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDayOfWeek.Location = New System.Drawing.Point(232, 80)
        Me.lblDayOfWeek.Name = "lblDayOfWeek"
        Me.lblDayOfWeek.Size = New System.Drawing.Size(80, 23)
        Me.lblDayOfWeek.TabIndex = 164
        Me.lblDayOfWeek.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'cmdShowAcc
        Me.cmdShowAcc.BackColor = System.Drawing.SystemColors.Control
        Me.cmdShowAcc.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdShowAcc.Enabled = False
        Me.cmdShowAcc.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdShowAcc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdShowAcc.Location = New System.Drawing.Point(304, 552)
        Me.cmdShowAcc.Name = "cmdShowAcc"
        Me.cmdShowAcc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdShowAcc.Size = New System.Drawing.Size(104, 25)
        Me.cmdShowAcc.TabIndex = 153
        Me.cmdShowAcc.Text = "Show on Map"
        'cmdOK
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(24, 552)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(88, 25)
        Me.cmdOK.TabIndex = 154
        Me.cmdOK.Text = "OK"
        'cmdExit
        Me.cmdExit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.Location = New System.Drawing.Point(632, 552)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExit.Size = New System.Drawing.Size(104, 25)
        Me.cmdExit.TabIndex = 155
        Me.cmdExit.Text = "Exit"
        'grbContributingFactors
        Me.grbContributingFactors.Controls.Add(Me.Label9)
        Me.grbContributingFactors.Controls.Add(Me.lstApplicableFactors)
        Me.grbContributingFactors.Controls.Add(Me.cmdRemove)
        Me.grbContributingFactors.Controls.Add(Me.cmdAdd)
        Me.grbContributingFactors.Controls.Add(Me.lstPotentialFactors)
        Me.grbContributingFactors.Location = New System.Drawing.Point(8, 256)
        Me.grbContributingFactors.Name = "grbContributingFactors"
        Me.grbContributingFactors.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grbContributingFactors.Size = New System.Drawing.Size(504, 160)
        Me.grbContributingFactors.TabIndex = 156
        Me.grbContributingFactors.TabStop = False
        Me.grbContributingFactors.Text = "Contributing Factors"
        'Label9
        Me.Label9.Location = New System.Drawing.Point(288, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 16)
        Me.Label9.TabIndex = 165
        Me.Label9.Text = "Applicable"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lstApplicableFactors
        Me.lstApplicableFactors.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4})
        Me.lstApplicableFactors.Location = New System.Drawing.Point(288, 16)
        Me.lstApplicableFactors.Name = "lstApplicableFactors"
        Me.lstApplicableFactors.Size = New System.Drawing.Size(208, 136)
        Me.lstApplicableFactors.TabIndex = 164
        Me.lstApplicableFactors.View = System.Windows.Forms.View.Details
        'ColumnHeader3
        Me.ColumnHeader3.Text = "Code"
        Me.ColumnHeader3.Width = 120
        'ColumnHeader4
        Me.ColumnHeader4.Text = "Description"
        Me.ColumnHeader4.Width = 200
        'cmdRemove
        Me.cmdRemove.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRemove.ForeColor = System.Drawing.Color.Red
        Me.cmdRemove.Location = New System.Drawing.Point(216, 80)
        Me.cmdRemove.Name = "cmdRemove"
        Me.cmdRemove.Size = New System.Drawing.Size(72, 24)
        Me.cmdRemove.TabIndex = 3
        Me.cmdRemove.Text = "< Remove"
        Me.cmdRemove.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'cmdAdd
        Me.cmdAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdAdd.Location = New System.Drawing.Point(216, 48)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(72, 24)
        Me.cmdAdd.TabIndex = 2
        Me.cmdAdd.Text = "Add >"
        'lstPotentialFactors
        Me.lstPotentialFactors.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lstPotentialFactors.Location = New System.Drawing.Point(8, 16)
        Me.lstPotentialFactors.Name = "lstPotentialFactors"
        Me.lstPotentialFactors.Size = New System.Drawing.Size(208, 136)
        Me.lstPotentialFactors.TabIndex = 163
        Me.lstPotentialFactors.View = System.Windows.Forms.View.Details
        'ColumnHeader1
        Me.ColumnHeader1.Text = "Code"
        Me.ColumnHeader1.Width = 120
        'ColumnHeader2
        Me.ColumnHeader2.Text = "Description"
        Me.ColumnHeader2.Width = 200
        'txtComments
        Me.txtComments.AutoSize = False
        Me.txtComments.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComments.Location = New System.Drawing.Point(32, 472)
        Me.txtComments.Multiline = True
        Me.txtComments.Name = "txtComments"
        Me.txtComments.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtComments.Size = New System.Drawing.Size(312, 72)
        Me.txtComments.TabIndex = 157
        Me.txtComments.Text = ""
        'Label5
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(16, 448)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(144, 16)
        Me.Label5.TabIndex = 158
        Me.Label5.Text = "Comments/Description:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label7
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(344, 448)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(160, 16)
        Me.Label7.TabIndex = 160
        Me.Label7.Text = "Driver Recommendations:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'txtRecommendations
        Me.txtRecommendations.AutoSize = False
        Me.txtRecommendations.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecommendations.Location = New System.Drawing.Point(352, 472)
        Me.txtRecommendations.Multiline = True
        Me.txtRecommendations.Name = "txtRecommendations"
        Me.txtRecommendations.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtRecommendations.Size = New System.Drawing.Size(328, 72)
        Me.txtRecommendations.TabIndex = 159
        Me.txtRecommendations.Text = ""
        'chkPreventable
        Me.chkPreventable.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPreventable.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPreventable.Location = New System.Drawing.Point(16, 416)
        Me.chkPreventable.Name = "chkPreventable"
        Me.chkPreventable.Size = New System.Drawing.Size(440, 32)
        Me.chkPreventable.TabIndex = 162
        Me.chkPreventable.Text = "Could driver have prevented accident/incident by driving defensively?"
        'TabControl1
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(512, 48)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(240, 416)
        Me.TabControl1.TabIndex = 163
        'TabPage1
        Me.TabPage1.Controls.Add(Me.nudPassengers)
        Me.TabPage1.Controls.Add(Me.lueDamage)
        Me.TabPage1.Controls.Add(Me.lueInjury)
        Me.TabPage1.Controls.Add(Me.lueAccidentType)
        Me.TabPage1.Controls.Add(Me.lueInUseFor)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.txtRUN)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(232, 390)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Details"
        'nudPassengers
        Me.nudPassengers.Location = New System.Drawing.Point(152, 89)
        Me.nudPassengers.Name = "nudPassengers"
        Me.nudPassengers.Size = New System.Drawing.Size(64, 20)
        Me.nudPassengers.TabIndex = 175
        'lueDamage
        Me.lueDamage.Location = New System.Drawing.Point(80, 184)
        Me.lueDamage.Name = "lueDamage"
        Me.lueDamage.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueDamage.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default)})
        Me.lueDamage.Properties.DisplayMember = "Code"
        Me.lueDamage.Properties.NullText = ""
        Me.lueDamage.Properties.ShowFooter = False
        Me.lueDamage.Properties.ShowHeader = False
        Me.lueDamage.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.lueDamage.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.lueDamage.Properties.ValueMember = "Code"
        Me.lueDamage.Size = New System.Drawing.Size(136, 24)
        Me.lueDamage.StyleController = Me.styleController
        Me.lueDamage.TabIndex = 174
        'lueInjury
        Me.lueInjury.Location = New System.Drawing.Point(80, 152)
        Me.lueInjury.Name = "lueInjury"
        Me.lueInjury.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueInjury.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default)})
        Me.lueInjury.Properties.DisplayMember = "Code"
        Me.lueInjury.Properties.NullText = ""
        Me.lueInjury.Properties.ShowFooter = False
        Me.lueInjury.Properties.ShowHeader = False
        Me.lueInjury.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.lueInjury.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.lueInjury.Properties.ValueMember = "Code"
        Me.lueInjury.Size = New System.Drawing.Size(136, 24)
        Me.lueInjury.StyleController = Me.styleController
        Me.lueInjury.TabIndex = 173
        'lueAccidentType
        Me.lueAccidentType.Location = New System.Drawing.Point(80, 120)
        Me.lueAccidentType.Name = "lueAccidentType"
        Me.lueAccidentType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueAccidentType.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default)})
        Me.lueAccidentType.Properties.DisplayMember = "Code"
        Me.lueAccidentType.Properties.NullText = ""
        Me.lueAccidentType.Properties.ShowFooter = False
        Me.lueAccidentType.Properties.ShowHeader = False
        Me.lueAccidentType.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.lueAccidentType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.lueAccidentType.Properties.ValueMember = "Code"
        Me.lueAccidentType.Size = New System.Drawing.Size(136, 24)
        Me.lueAccidentType.StyleController = Me.styleController
        Me.lueAccidentType.TabIndex = 172
        'lueInUseFor
        Me.lueInUseFor.Location = New System.Drawing.Point(80, 24)
        Me.lueInUseFor.Name = "lueInUseFor"
        Me.lueInUseFor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueInUseFor.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default)})
        Me.lueInUseFor.Properties.DisplayMember = "Code"
        Me.lueInUseFor.Properties.NullText = ""
        Me.lueInUseFor.Properties.ShowFooter = False
        Me.lueInUseFor.Properties.ShowHeader = False
        Me.lueInUseFor.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.lueInUseFor.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.lueInUseFor.Properties.ValueMember = "Code"
        Me.lueInUseFor.Size = New System.Drawing.Size(136, 24)
        Me.lueInUseFor.StyleController = Me.styleController
        Me.lueInUseFor.TabIndex = 171
        'Label12
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(8, 28)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(72, 17)
        Me.Label12.TabIndex = 170
        Me.Label12.Text = "In Use For:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'txtRUN
        Me.txtRUN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRUN.Location = New System.Drawing.Point(80, 56)
        Me.txtRUN.MaxLength = 20
        Me.txtRUN.Name = "txtRUN"
        Me.txtRUN.Size = New System.Drawing.Size(136, 22)
        Me.txtRUN.TabIndex = 168
        Me.txtRUN.Text = ""
        'GroupBox2
        Me.GroupBox2.Controls.Add(Me.chkFirstAid)
        Me.GroupBox2.Controls.Add(Me.chkFireExt)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 216)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(200, 72)
        Me.GroupBox2.TabIndex = 166
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Used?"
        'chkFirstAid
        Me.chkFirstAid.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFirstAid.Location = New System.Drawing.Point(16, 40)
        Me.chkFirstAid.Name = "chkFirstAid"
        Me.chkFirstAid.Size = New System.Drawing.Size(176, 24)
        Me.chkFirstAid.TabIndex = 1
        Me.chkFirstAid.Text = "First Aid Kit"
        'chkFireExt
        Me.chkFireExt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFireExt.Location = New System.Drawing.Point(16, 16)
        Me.chkFireExt.Name = "chkFireExt"
        Me.chkFireExt.Size = New System.Drawing.Size(176, 24)
        Me.chkFireExt.TabIndex = 0
        Me.chkFireExt.Text = "Fire Extinguisher"
        'Label17
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(8, 188)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(72, 17)
        Me.Label17.TabIndex = 165
        Me.Label17.Text = "Damage:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label14
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(8, 156)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(72, 17)
        Me.Label14.TabIndex = 164
        Me.Label14.Text = "Injury:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label16
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(8, 124)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(72, 17)
        Me.Label16.TabIndex = 162
        Me.Label16.Text = "Type:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label13
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(8, 91)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(144, 17)
        Me.Label13.TabIndex = 160
        Me.Label13.Text = "Number of Passengers:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label11
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(8, 59)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(72, 17)
        Me.Label11.TabIndex = 157
        Me.Label11.Text = "Run:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'TabPage2
        Me.TabPage2.Controls.Add(Me.Label19)
        Me.TabPage2.Controls.Add(Me.Label18)
        Me.TabPage2.Controls.Add(Me.txtCitComment)
        Me.TabPage2.Controls.Add(Me.rdCITNO)
        Me.TabPage2.Controls.Add(Me.rdCITYES)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(232, 390)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Citation Issued"
        'Label19
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(8, 64)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(80, 17)
        Me.Label19.TabIndex = 162
        Me.Label19.Text = "Comments:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label18
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(8, 8)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(104, 17)
        Me.Label18.TabIndex = 161
        Me.Label18.Text = "Citation Issued:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'txtCitComment
        Me.txtCitComment.AutoSize = False
        Me.txtCitComment.Location = New System.Drawing.Point(16, 88)
        Me.txtCitComment.Multiline = True
        Me.txtCitComment.Name = "txtCitComment"
        Me.txtCitComment.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtCitComment.Size = New System.Drawing.Size(200, 72)
        Me.txtCitComment.TabIndex = 160
        Me.txtCitComment.Text = ""
        'rdCITNO
        Me.rdCITNO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdCITNO.Location = New System.Drawing.Point(88, 24)
        Me.rdCITNO.Name = "rdCITNO"
        Me.rdCITNO.Size = New System.Drawing.Size(64, 32)
        Me.rdCITNO.TabIndex = 1
        Me.rdCITNO.Text = "No"
        'rdCITYES
        Me.rdCITYES.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdCITYES.Location = New System.Drawing.Point(24, 24)
        Me.rdCITYES.Name = "rdCITYES"
        Me.rdCITYES.Size = New System.Drawing.Size(64, 32)
        Me.rdCITYES.TabIndex = 0
        Me.rdCITYES.Text = "Yes"
        'TabPage4
        Me.TabPage4.Controls.Add(Me.GroupBox1)
        Me.TabPage4.Controls.Add(Me.imgPHOTO3)
        Me.TabPage4.Controls.Add(Me.imgPHOTO2)
        Me.TabPage4.Controls.Add(Me.imgPHOTO1)
        Me.TabPage4.Controls.Add(Me.imagetext)
        Me.TabPage4.Controls.Add(Me.cmdNext)
        Me.TabPage4.Controls.Add(Me.GroupBox3)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(232, 390)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Photos"
        'GroupBox1
        Me.GroupBox1.Controls.Add(Me.LinkLabel1)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.LinkLabel2)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.Button5)
        Me.GroupBox1.Controls.Add(Me.LinkLabel3)
        Me.GroupBox1.Controls.Add(Me.Button6)
        Me.GroupBox1.Controls.Add(Me.Button7)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 336)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(208, 96)
        Me.GroupBox1.TabIndex = 198
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Attachments"
        Me.GroupBox1.Visible = False
        'LinkLabel1
        Me.LinkLabel1.BackColor = System.Drawing.SystemColors.Window
        Me.LinkLabel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LinkLabel1.Location = New System.Drawing.Point(8, 64)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(80, 23)
        Me.LinkLabel1.TabIndex = 177
        Me.LinkLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Button2
        Me.Button2.Location = New System.Drawing.Point(96, 64)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(56, 23)
        Me.Button2.TabIndex = 175
        Me.Button2.Text = "Browse"
        'Button3
        Me.Button3.Location = New System.Drawing.Point(160, 64)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(40, 23)
        Me.Button3.TabIndex = 176
        Me.Button3.Text = "Clear"
        'LinkLabel2
        Me.LinkLabel2.BackColor = System.Drawing.SystemColors.Window
        Me.LinkLabel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LinkLabel2.Location = New System.Drawing.Point(8, 40)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(80, 23)
        Me.LinkLabel2.TabIndex = 174
        Me.LinkLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Button4
        Me.Button4.Location = New System.Drawing.Point(96, 40)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(56, 23)
        Me.Button4.TabIndex = 172
        Me.Button4.Text = "Browse"
        'Button5
        Me.Button5.Location = New System.Drawing.Point(160, 40)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(40, 23)
        Me.Button5.TabIndex = 173
        Me.Button5.Text = "Clear"
        'LinkLabel3
        Me.LinkLabel3.BackColor = System.Drawing.SystemColors.Window
        Me.LinkLabel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LinkLabel3.Location = New System.Drawing.Point(8, 16)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(80, 23)
        Me.LinkLabel3.TabIndex = 171
        Me.LinkLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Button6
        Me.Button6.Location = New System.Drawing.Point(96, 16)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(56, 23)
        Me.Button6.TabIndex = 167
        Me.Button6.Text = "Browse"
        'Button7
        Me.Button7.Location = New System.Drawing.Point(160, 16)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(40, 23)
        Me.Button7.TabIndex = 170
        Me.Button7.Text = "Clear"
        'imgPHOTO3
        Me.imgPHOTO3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgPHOTO3.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgPHOTO3.Location = New System.Drawing.Point(8, 8)
        Me.imgPHOTO3.Name = "imgPHOTO3"
        Me.imgPHOTO3.Size = New System.Drawing.Size(190, 190)
        Me.imgPHOTO3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPHOTO3.TabIndex = 197
        Me.imgPHOTO3.TabStop = False
        Me.imgPHOTO3.Visible = False
        'imgPHOTO2
        Me.imgPHOTO2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgPHOTO2.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgPHOTO2.Location = New System.Drawing.Point(8, 8)
        Me.imgPHOTO2.Name = "imgPHOTO2"
        Me.imgPHOTO2.Size = New System.Drawing.Size(185, 185)
        Me.imgPHOTO2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPHOTO2.TabIndex = 196
        Me.imgPHOTO2.TabStop = False
        Me.imgPHOTO2.Visible = False
        'imgPHOTO1
        Me.imgPHOTO1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgPHOTO1.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgPHOTO1.Location = New System.Drawing.Point(8, 8)
        Me.imgPHOTO1.Name = "imgPHOTO1"
        Me.imgPHOTO1.Size = New System.Drawing.Size(185, 185)
        Me.imgPHOTO1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPHOTO1.TabIndex = 195
        Me.imgPHOTO1.TabStop = False
        'imagetext
        Me.imagetext.Location = New System.Drawing.Point(16, 200)
        Me.imagetext.Name = "imagetext"
        Me.imagetext.Size = New System.Drawing.Size(152, 20)
        Me.imagetext.TabIndex = 194
        Me.imagetext.Text = ""
        Me.imagetext.Visible = False
        'cmdNext
        Me.cmdNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNext.Location = New System.Drawing.Point(168, 200)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(56, 24)
        Me.cmdNext.TabIndex = 191
        Me.cmdNext.Text = "Next"
        'GroupBox3
        Me.GroupBox3.Controls.Add(Me.llbAttachment3)
        Me.GroupBox3.Controls.Add(Me.cmdBrowse3)
        Me.GroupBox3.Controls.Add(Me.cmdClear3)
        Me.GroupBox3.Controls.Add(Me.llbAttachment2)
        Me.GroupBox3.Controls.Add(Me.cmdBrowse2)
        Me.GroupBox3.Controls.Add(Me.cmdClear2)
        Me.GroupBox3.Controls.Add(Me.llbAttachment1)
        Me.GroupBox3.Controls.Add(Me.cmdBrowse1)
        Me.GroupBox3.Controls.Add(Me.cmdClear1)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 240)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(216, 96)
        Me.GroupBox3.TabIndex = 188
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Embedded"
        'llbAttachment3
        Me.llbAttachment3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.llbAttachment3.Location = New System.Drawing.Point(8, 64)
        Me.llbAttachment3.Name = "llbAttachment3"
        Me.llbAttachment3.Size = New System.Drawing.Size(96, 23)
        Me.llbAttachment3.TabIndex = 177
        Me.llbAttachment3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'cmdBrowse3
        Me.cmdBrowse3.Location = New System.Drawing.Point(104, 64)
        Me.cmdBrowse3.Name = "cmdBrowse3"
        Me.cmdBrowse3.Size = New System.Drawing.Size(56, 23)
        Me.cmdBrowse3.TabIndex = 175
        Me.cmdBrowse3.Text = "Browse"
        'cmdClear3
        Me.cmdClear3.Location = New System.Drawing.Point(168, 64)
        Me.cmdClear3.Name = "cmdClear3"
        Me.cmdClear3.Size = New System.Drawing.Size(40, 23)
        Me.cmdClear3.TabIndex = 176
        Me.cmdClear3.Text = "Clear"
        'llbAttachment2
        Me.llbAttachment2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.llbAttachment2.Location = New System.Drawing.Point(8, 40)
        Me.llbAttachment2.Name = "llbAttachment2"
        Me.llbAttachment2.Size = New System.Drawing.Size(96, 23)
        Me.llbAttachment2.TabIndex = 174
        Me.llbAttachment2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'cmdBrowse2
        Me.cmdBrowse2.Location = New System.Drawing.Point(104, 40)
        Me.cmdBrowse2.Name = "cmdBrowse2"
        Me.cmdBrowse2.Size = New System.Drawing.Size(56, 23)
        Me.cmdBrowse2.TabIndex = 172
        Me.cmdBrowse2.Text = "Browse"
        'cmdClear2
        Me.cmdClear2.Location = New System.Drawing.Point(168, 40)
        Me.cmdClear2.Name = "cmdClear2"
        Me.cmdClear2.Size = New System.Drawing.Size(40, 23)
        Me.cmdClear2.TabIndex = 173
        Me.cmdClear2.Text = "Clear"
        'llbAttachment1
        Me.llbAttachment1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.llbAttachment1.Location = New System.Drawing.Point(8, 16)
        Me.llbAttachment1.Name = "llbAttachment1"
        Me.llbAttachment1.Size = New System.Drawing.Size(96, 23)
        Me.llbAttachment1.TabIndex = 171
        Me.llbAttachment1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'cmdBrowse1
        Me.cmdBrowse1.Location = New System.Drawing.Point(104, 16)
        Me.cmdBrowse1.Name = "cmdBrowse1"
        Me.cmdBrowse1.Size = New System.Drawing.Size(56, 23)
        Me.cmdBrowse1.TabIndex = 167
        Me.cmdBrowse1.Text = "Browse"
        'cmdClear1
        Me.cmdClear1.Location = New System.Drawing.Point(168, 16)
        Me.cmdClear1.Name = "cmdClear1"
        Me.cmdClear1.Size = New System.Drawing.Size(40, 23)
        Me.cmdClear1.TabIndex = 170
        Me.cmdClear1.Text = "Clear"
        'TabPage3
        Me.TabPage3.Controls.Add(Me.txtUSER7)
        Me.TabPage3.Controls.Add(Me.txtUSER6)
        Me.TabPage3.Controls.Add(Me.txtUSER5)
        Me.TabPage3.Controls.Add(Me.txtUSER4)
        Me.TabPage3.Controls.Add(Me.txtUSER3)
        Me.TabPage3.Controls.Add(Me.txtUSER2)
        Me.TabPage3.Controls.Add(Me.dtpUSERDT2)
        Me.TabPage3.Controls.Add(Me.dtpUSERDT1)
        Me.TabPage3.Controls.Add(Me.txtUSER1)
        Me.TabPage3.Controls.Add(Me.lblAccidentUser9)
        Me.TabPage3.Controls.Add(Me.lblAccidentUser8)
        Me.TabPage3.Controls.Add(Me.lblAccidentUser7)
        Me.TabPage3.Controls.Add(Me.lblAccidentUser3)
        Me.TabPage3.Controls.Add(Me.lblAccidentUser6)
        Me.TabPage3.Controls.Add(Me.lblAccidentUser5)
        Me.TabPage3.Controls.Add(Me.lblAccidentUser4)
        Me.TabPage3.Controls.Add(Me.lblAccidentUser2)
        Me.TabPage3.Controls.Add(Me.lblAccidentUser1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(232, 390)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "User Fields"
        'txtUSER7
        Me.txtUSER7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUSER7.Location = New System.Drawing.Point(80, 152)
        Me.txtUSER7.MaxLength = 30
        Me.txtUSER7.Name = "txtUSER7"
        Me.txtUSER7.Size = New System.Drawing.Size(136, 22)
        Me.txtUSER7.TabIndex = 200
        Me.txtUSER7.Text = ""
        'txtUSER6
        Me.txtUSER6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUSER6.Location = New System.Drawing.Point(80, 128)
        Me.txtUSER6.MaxLength = 30
        Me.txtUSER6.Name = "txtUSER6"
        Me.txtUSER6.Size = New System.Drawing.Size(136, 22)
        Me.txtUSER6.TabIndex = 199
        Me.txtUSER6.Text = ""
        'txtUSER5
        Me.txtUSER5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUSER5.Location = New System.Drawing.Point(80, 104)
        Me.txtUSER5.MaxLength = 30
        Me.txtUSER5.Name = "txtUSER5"
        Me.txtUSER5.Size = New System.Drawing.Size(136, 22)
        Me.txtUSER5.TabIndex = 198
        Me.txtUSER5.Text = ""
        'txtUSER4
        Me.txtUSER4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUSER4.Location = New System.Drawing.Point(80, 80)
        Me.txtUSER4.MaxLength = 30
        Me.txtUSER4.Name = "txtUSER4"
        Me.txtUSER4.Size = New System.Drawing.Size(136, 22)
        Me.txtUSER4.TabIndex = 197
        Me.txtUSER4.Text = ""
        'txtUSER3
        Me.txtUSER3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUSER3.Location = New System.Drawing.Point(80, 56)
        Me.txtUSER3.MaxLength = 30
        Me.txtUSER3.Name = "txtUSER3"
        Me.txtUSER3.Size = New System.Drawing.Size(136, 22)
        Me.txtUSER3.TabIndex = 196
        Me.txtUSER3.Text = ""
        'txtUSER2
        Me.txtUSER2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUSER2.Location = New System.Drawing.Point(80, 32)
        Me.txtUSER2.MaxLength = 30
        Me.txtUSER2.Name = "txtUSER2"
        Me.txtUSER2.Size = New System.Drawing.Size(136, 22)
        Me.txtUSER2.TabIndex = 195
        Me.txtUSER2.Text = ""
        'dtpUSERDT2
        Me.dtpUSERDT2.EditValue = Nothing
        Me.dtpUSERDT2.Location = New System.Drawing.Point(80, 208)
        Me.dtpUSERDT2.Name = "dtpUSERDT2"
        Me.dtpUSERDT2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpUSERDT2.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.dtpUSERDT2.Size = New System.Drawing.Size(136, 24)
        Me.dtpUSERDT2.StyleController = Me.styleController
        Me.dtpUSERDT2.TabIndex = 194
        'dtpUSERDT1
        Me.dtpUSERDT1.EditValue = Nothing
        Me.dtpUSERDT1.Location = New System.Drawing.Point(80, 184)
        Me.dtpUSERDT1.Name = "dtpUSERDT1"
        Me.dtpUSERDT1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpUSERDT1.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.dtpUSERDT1.Size = New System.Drawing.Size(136, 24)
        Me.dtpUSERDT1.StyleController = Me.styleController
        Me.dtpUSERDT1.TabIndex = 193
        'txtUSER1
        Me.txtUSER1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUSER1.Location = New System.Drawing.Point(80, 8)
        Me.txtUSER1.MaxLength = 30
        Me.txtUSER1.Name = "txtUSER1"
        Me.txtUSER1.Size = New System.Drawing.Size(136, 22)
        Me.txtUSER1.TabIndex = 192
        Me.txtUSER1.Text = ""
        'lblAccidentUser9
        Me.lblAccidentUser9.BackColor = System.Drawing.SystemColors.Control
        Me.lblAccidentUser9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAccidentUser9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAccidentUser9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAccidentUser9.Location = New System.Drawing.Point(8, 211)
        Me.lblAccidentUser9.Name = "lblAccidentUser9"
        Me.lblAccidentUser9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAccidentUser9.Size = New System.Drawing.Size(72, 17)
        Me.lblAccidentUser9.TabIndex = 191
        Me.lblAccidentUser9.Text = "User Dt2:"
        Me.lblAccidentUser9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lblAccidentUser8
        Me.lblAccidentUser8.BackColor = System.Drawing.SystemColors.Control
        Me.lblAccidentUser8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAccidentUser8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAccidentUser8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAccidentUser8.Location = New System.Drawing.Point(8, 187)
        Me.lblAccidentUser8.Name = "lblAccidentUser8"
        Me.lblAccidentUser8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAccidentUser8.Size = New System.Drawing.Size(72, 17)
        Me.lblAccidentUser8.TabIndex = 190
        Me.lblAccidentUser8.Text = "User Dt1:"
        Me.lblAccidentUser8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lblAccidentUser7
        Me.lblAccidentUser7.BackColor = System.Drawing.SystemColors.Control
        Me.lblAccidentUser7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAccidentUser7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAccidentUser7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAccidentUser7.Location = New System.Drawing.Point(8, 155)
        Me.lblAccidentUser7.Name = "lblAccidentUser7"
        Me.lblAccidentUser7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAccidentUser7.Size = New System.Drawing.Size(72, 17)
        Me.lblAccidentUser7.TabIndex = 182
        Me.lblAccidentUser7.Text = "User7:"
        Me.lblAccidentUser7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lblAccidentUser3
        Me.lblAccidentUser3.BackColor = System.Drawing.SystemColors.Control
        Me.lblAccidentUser3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAccidentUser3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAccidentUser3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAccidentUser3.Location = New System.Drawing.Point(8, 59)
        Me.lblAccidentUser3.Name = "lblAccidentUser3"
        Me.lblAccidentUser3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAccidentUser3.Size = New System.Drawing.Size(72, 17)
        Me.lblAccidentUser3.TabIndex = 177
        Me.lblAccidentUser3.Text = "User3:"
        Me.lblAccidentUser3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lblAccidentUser6
        Me.lblAccidentUser6.BackColor = System.Drawing.SystemColors.Control
        Me.lblAccidentUser6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAccidentUser6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAccidentUser6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAccidentUser6.Location = New System.Drawing.Point(8, 131)
        Me.lblAccidentUser6.Name = "lblAccidentUser6"
        Me.lblAccidentUser6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAccidentUser6.Size = New System.Drawing.Size(72, 17)
        Me.lblAccidentUser6.TabIndex = 175
        Me.lblAccidentUser6.Text = "User6:"
        Me.lblAccidentUser6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lblAccidentUser5
        Me.lblAccidentUser5.BackColor = System.Drawing.SystemColors.Control
        Me.lblAccidentUser5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAccidentUser5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAccidentUser5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAccidentUser5.Location = New System.Drawing.Point(8, 107)
        Me.lblAccidentUser5.Name = "lblAccidentUser5"
        Me.lblAccidentUser5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAccidentUser5.Size = New System.Drawing.Size(72, 17)
        Me.lblAccidentUser5.TabIndex = 174
        Me.lblAccidentUser5.Text = "User5:"
        Me.lblAccidentUser5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lblAccidentUser4
        Me.lblAccidentUser4.BackColor = System.Drawing.SystemColors.Control
        Me.lblAccidentUser4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAccidentUser4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAccidentUser4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAccidentUser4.Location = New System.Drawing.Point(8, 83)
        Me.lblAccidentUser4.Name = "lblAccidentUser4"
        Me.lblAccidentUser4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAccidentUser4.Size = New System.Drawing.Size(72, 17)
        Me.lblAccidentUser4.TabIndex = 172
        Me.lblAccidentUser4.Text = "User4:"
        Me.lblAccidentUser4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lblAccidentUser2
        Me.lblAccidentUser2.BackColor = System.Drawing.SystemColors.Control
        Me.lblAccidentUser2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAccidentUser2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAccidentUser2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAccidentUser2.Location = New System.Drawing.Point(8, 35)
        Me.lblAccidentUser2.Name = "lblAccidentUser2"
        Me.lblAccidentUser2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAccidentUser2.Size = New System.Drawing.Size(72, 17)
        Me.lblAccidentUser2.TabIndex = 170
        Me.lblAccidentUser2.Text = "User2:"
        Me.lblAccidentUser2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lblAccidentUser1
        Me.lblAccidentUser1.BackColor = System.Drawing.SystemColors.Control
        Me.lblAccidentUser1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAccidentUser1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAccidentUser1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAccidentUser1.Location = New System.Drawing.Point(8, 11)
        Me.lblAccidentUser1.Name = "lblAccidentUser1"
        Me.lblAccidentUser1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAccidentUser1.Size = New System.Drawing.Size(72, 17)
        Me.lblAccidentUser1.TabIndex = 168
        Me.lblAccidentUser1.Text = "User1:"
        Me.lblAccidentUser1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'GroupBox4
        Me.GroupBox4.Location = New System.Drawing.Point(24, 232)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(192, 56)
        Me.GroupBox4.TabIndex = 187
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Attacments"
        'RichTextBox3
        Me.RichTextBox3.Location = New System.Drawing.Point(152, 216)
        Me.RichTextBox3.Name = "RichTextBox3"
        Me.RichTextBox3.Size = New System.Drawing.Size(48, 24)
        Me.RichTextBox3.TabIndex = 186
        Me.RichTextBox3.Text = "RichTextBox2"
        'RichTextBox4
        Me.RichTextBox4.Location = New System.Drawing.Point(80, 216)
        Me.RichTextBox4.Name = "RichTextBox4"
        Me.RichTextBox4.Size = New System.Drawing.Size(48, 24)
        Me.RichTextBox4.TabIndex = 185
        Me.RichTextBox4.Text = "RichTextBox1"
        'Label26
        Me.Label26.BackColor = System.Drawing.SystemColors.Control
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(8, 176)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label26.Size = New System.Drawing.Size(72, 17)
        Me.Label26.TabIndex = 184
        Me.Label26.Text = "User8:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'ComboBox17
        Me.ComboBox17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox17.Location = New System.Drawing.Point(80, 176)
        Me.ComboBox17.Name = "ComboBox17"
        Me.ComboBox17.Size = New System.Drawing.Size(136, 24)
        Me.ComboBox17.TabIndex = 183
        'Label29
        Me.Label29.BackColor = System.Drawing.SystemColors.Control
        Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(8, 152)
        Me.Label29.Name = "Label29"
        Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label29.Size = New System.Drawing.Size(72, 17)
        Me.Label29.TabIndex = 182
        Me.Label29.Text = "User7:"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'ComboBox18
        Me.ComboBox18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox18.Location = New System.Drawing.Point(80, 152)
        Me.ComboBox18.Name = "ComboBox18"
        Me.ComboBox18.Size = New System.Drawing.Size(136, 24)
        Me.ComboBox18.TabIndex = 181
        'DateTimePicker5
        Me.DateTimePicker5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker5.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker5.Location = New System.Drawing.Point(112, 288)
        Me.DateTimePicker5.Name = "DateTimePicker5"
        Me.DateTimePicker5.Size = New System.Drawing.Size(104, 22)
        Me.DateTimePicker5.TabIndex = 179
        'DateTimePicker6
        Me.DateTimePicker6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker6.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker6.Location = New System.Drawing.Point(112, 256)
        Me.DateTimePicker6.Name = "DateTimePicker6"
        Me.DateTimePicker6.Size = New System.Drawing.Size(104, 22)
        Me.DateTimePicker6.TabIndex = 178
        'Label30
        Me.Label30.BackColor = System.Drawing.SystemColors.Control
        Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(8, 56)
        Me.Label30.Name = "Label30"
        Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label30.Size = New System.Drawing.Size(72, 17)
        Me.Label30.TabIndex = 177
        Me.Label30.Text = "User3:"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'ComboBox19
        Me.ComboBox19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox19.Location = New System.Drawing.Point(80, 56)
        Me.ComboBox19.Name = "ComboBox19"
        Me.ComboBox19.Size = New System.Drawing.Size(136, 24)
        Me.ComboBox19.TabIndex = 176
        'Label31
        Me.Label31.BackColor = System.Drawing.SystemColors.Control
        Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(8, 128)
        Me.Label31.Name = "Label31"
        Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label31.Size = New System.Drawing.Size(72, 17)
        Me.Label31.TabIndex = 175
        Me.Label31.Text = "User6:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label32
        Me.Label32.BackColor = System.Drawing.SystemColors.Control
        Me.Label32.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(8, 104)
        Me.Label32.Name = "Label32"
        Me.Label32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label32.Size = New System.Drawing.Size(72, 17)
        Me.Label32.TabIndex = 174
        Me.Label32.Text = "User5:"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'ComboBox20
        Me.ComboBox20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox20.Location = New System.Drawing.Point(80, 104)
        Me.ComboBox20.Name = "ComboBox20"
        Me.ComboBox20.Size = New System.Drawing.Size(136, 24)
        Me.ComboBox20.TabIndex = 173
        'Label33
        Me.Label33.BackColor = System.Drawing.SystemColors.Control
        Me.Label33.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(8, 80)
        Me.Label33.Name = "Label33"
        Me.Label33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label33.Size = New System.Drawing.Size(72, 17)
        Me.Label33.TabIndex = 172
        Me.Label33.Text = "User4:"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'ComboBox21
        Me.ComboBox21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox21.Location = New System.Drawing.Point(80, 80)
        Me.ComboBox21.Name = "ComboBox21"
        Me.ComboBox21.Size = New System.Drawing.Size(136, 24)
        Me.ComboBox21.TabIndex = 171
        'Label34
        Me.Label34.BackColor = System.Drawing.SystemColors.Control
        Me.Label34.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label34.Location = New System.Drawing.Point(8, 32)
        Me.Label34.Name = "Label34"
        Me.Label34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label34.Size = New System.Drawing.Size(72, 17)
        Me.Label34.TabIndex = 170
        Me.Label34.Text = "User2:"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'ComboBox22
        Me.ComboBox22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox22.Location = New System.Drawing.Point(80, 32)
        Me.ComboBox22.Name = "ComboBox22"
        Me.ComboBox22.Size = New System.Drawing.Size(136, 24)
        Me.ComboBox22.TabIndex = 169
        'Label35
        Me.Label35.BackColor = System.Drawing.SystemColors.Control
        Me.Label35.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label35.Location = New System.Drawing.Point(8, 8)
        Me.Label35.Name = "Label35"
        Me.Label35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label35.Size = New System.Drawing.Size(72, 17)
        Me.Label35.TabIndex = 168
        Me.Label35.Text = "User1:"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'ComboBox23
        Me.ComboBox23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox23.Location = New System.Drawing.Point(80, 128)
        Me.ComboBox23.Name = "ComboBox23"
        Me.ComboBox23.Size = New System.Drawing.Size(136, 24)
        Me.ComboBox23.TabIndex = 167
        'ComboBox24
        Me.ComboBox24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox24.Location = New System.Drawing.Point(80, 8)
        Me.ComboBox24.Name = "ComboBox24"
        Me.ComboBox24.Size = New System.Drawing.Size(136, 24)
        Me.ComboBox24.TabIndex = 166
        'PictureBox1
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(72, 56)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 164
        Me.PictureBox1.TabStop = False
        'frmAccidentDetails
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(752, 584)
        Me.ControlBox = False
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.chkPreventable)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtRecommendations)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtComments)
        Me.Controls.Add(Me.grbContributingFactors)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdShowAcc)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Frame1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximumSize = New System.Drawing.Size(758, 616)
        Me.Name = "frmAccidentDetails"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Accident / Incident"
        Me.Frame1.ResumeLayout(False)
        CType(Me.dteAccidentDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.styleController, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueVehicle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueEmployees.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbContributingFactors.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.nudPassengers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueDamage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueInjury.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueAccidentType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueInUseFor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        CType(Me.dtpUSERDT2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpUSERDT1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
