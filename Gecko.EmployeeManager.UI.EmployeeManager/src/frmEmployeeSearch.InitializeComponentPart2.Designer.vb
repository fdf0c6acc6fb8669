Partial Class frmEmployeeSearch
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.genderFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.genderFrame.Location = New System.Drawing.Point(360, 88)
        Me.genderFrame.Name = "genderFrame"
        Me.genderFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.genderFrame.Size = New System.Drawing.Size(152, 40)
        Me.genderFrame.TabIndex = 224
        Me.genderFrame.TabStop = False
        '
        'optMale
        '
        Me.optMale.BackColor = System.Drawing.SystemColors.Control
        Me.optMale.Cursor = System.Windows.Forms.Cursors.Default
        Me.optMale.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optMale.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optMale.Location = New System.Drawing.Point(8, 16)
        Me.optMale.Name = "optMale"
        Me.optMale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optMale.Size = New System.Drawing.Size(57, 16)
        Me.optMale.TabIndex = 1
        Me.optMale.Text = "Male"
        '
        'optFemale
        '
        Me.optFemale.BackColor = System.Drawing.SystemColors.Control
        Me.optFemale.Cursor = System.Windows.Forms.Cursors.Default
        Me.optFemale.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFemale.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optFemale.Location = New System.Drawing.Point(72, 16)
        Me.optFemale.Name = "optFemale"
        Me.optFemale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optFemale.Size = New System.Drawing.Size(67, 16)
        Me.optFemale.TabIndex = 0
        Me.optFemale.Text = "Female"
        '
        'lblSSN
        '
        Me.lblSSN.BackColor = System.Drawing.SystemColors.Control
        Me.lblSSN.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSSN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSSN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSSN.Location = New System.Drawing.Point(312, 15)
        Me.lblSSN.Name = "lblSSN"
        Me.lblSSN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSSN.Size = New System.Drawing.Size(48, 17)
        Me.lblSSN.TabIndex = 223
        Me.lblSSN.Text = "SSN: "
        Me.lblSSN.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLastName
        '
        Me.txtLastName.AcceptsReturn = True
        Me.txtLastName.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtLastName.AutoSize = False
        Me.txtLastName.BackColor = System.Drawing.SystemColors.Window
        Me.txtLastName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLastName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLastName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLastName.Location = New System.Drawing.Point(88, 41)
        Me.txtLastName.MaxLength = 0
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLastName.Size = New System.Drawing.Size(200, 23)
        Me.txtLastName.TabIndex = 219
        Me.txtLastName.Text = ""
        '
        'txtFirstName
        '
        Me.txtFirstName.AcceptsReturn = True
        Me.txtFirstName.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtFirstName.AutoSize = False
        Me.txtFirstName.BackColor = System.Drawing.SystemColors.Window
        Me.txtFirstName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFirstName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFirstName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFirstName.Location = New System.Drawing.Point(360, 41)
        Me.txtFirstName.MaxLength = 0
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFirstName.Size = New System.Drawing.Size(144, 23)
        Me.txtFirstName.TabIndex = 220
        Me.txtFirstName.Text = ""
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(16, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(72, 24)
        Me.Label5.TabIndex = 221
        Me.Label5.Text = "Last Name:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkSearchEntire
        '
        Me.chkSearchEntire.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.chkSearchEntire.BackColor = System.Drawing.SystemColors.Control
        Me.chkSearchEntire.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSearchEntire.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSearchEntire.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSearchEntire.Location = New System.Drawing.Point(288, 69)
        Me.chkSearchEntire.Name = "chkSearchEntire"
        Me.chkSearchEntire.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSearchEntire.Size = New System.Drawing.Size(112, 25)
        Me.chkSearchEntire.TabIndex = 216
        Me.chkSearchEntire.Text = "Search Entire"
        '
        'txtEmpNum_District
        '
        Me.txtEmpNum_District.AcceptsReturn = True
        Me.txtEmpNum_District.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtEmpNum_District.AutoSize = False
        Me.txtEmpNum_District.BackColor = System.Drawing.SystemColors.Window
        Me.txtEmpNum_District.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEmpNum_District.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmpNum_District.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEmpNum_District.Location = New System.Drawing.Point(88, 12)
        Me.txtEmpNum_District.MaxLength = 0
        Me.txtEmpNum_District.Name = "txtEmpNum_District"
        Me.txtEmpNum_District.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEmpNum_District.Size = New System.Drawing.Size(112, 23)
        Me.txtEmpNum_District.TabIndex = 214
        Me.txtEmpNum_District.Text = ""
        '
        'txtAddress
        '
        Me.txtAddress.AcceptsReturn = True
        Me.txtAddress.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtAddress.AutoSize = False
        Me.txtAddress.BackColor = System.Drawing.SystemColors.Window
        Me.txtAddress.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAddress.Location = New System.Drawing.Point(88, 70)
        Me.txtAddress.MaxLength = 0
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAddress.Size = New System.Drawing.Size(200, 23)
        Me.txtAddress.TabIndex = 215
        Me.txtAddress.Text = ""
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(8, 11)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(80, 25)
        Me.Label8.TabIndex = 218
        Me.Label8.Text = "Employee ID:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblADDR
        '
        Me.lblADDR.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblADDR.BackColor = System.Drawing.SystemColors.Control
        Me.lblADDR.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblADDR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADDR.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblADDR.Location = New System.Drawing.Point(32, 69)
        Me.lblADDR.Name = "lblADDR"
        Me.lblADDR.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblADDR.Size = New System.Drawing.Size(56, 25)
        Me.lblADDR.TabIndex = 217
        Me.lblADDR.Text = "Address:"
        Me.lblADDR.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox9)
        Me.TabPage4.Controls.Add(Me.lueVehicleType)
        Me.TabPage4.Controls.Add(Me.lueVehicle)
        Me.TabPage4.Controls.Add(Me.Label11)
        Me.TabPage4.Controls.Add(Me.txtLicState)
        Me.TabPage4.Controls.Add(Me.Label10)
        Me.TabPage4.Controls.Add(Me.lueDepartment)
        Me.TabPage4.Controls.Add(Me.lueDivision)
        Me.TabPage4.Controls.Add(Me.Label13)
        Me.TabPage4.Controls.Add(Me.Label14)
        Me.TabPage4.Controls.Add(Me.Label15)
        Me.TabPage4.Controls.Add(Me.Label16)
        Me.TabPage4.Controls.Add(Me.txtSeniority)
        Me.TabPage4.Controls.Add(Me.employeeLookupControl)
        Me.TabPage4.Location = New System.Drawing.Point(4, 4)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(720, 134)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "Employment"
        Me.TabPage4.Visible = False
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.lueStatus)
        Me.GroupBox9.Controls.Add(Me.rdbBoth)
        Me.GroupBox9.Controls.Add(Me.rdbInactive)
        Me.GroupBox9.Controls.Add(Me.rdbActive)
        Me.GroupBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(468, 64)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(232, 64)
        Me.GroupBox9.TabIndex = 262
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Status"
        '
        'lueStatus
        '
        Me.lueStatus.Location = New System.Drawing.Point(32, 16)
        Me.lueStatus.Name = "lueStatus"
        Me.lueStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueStatus.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default)})
        Me.lueStatus.Properties.DisplayMember = "Code"
        Me.lueStatus.Properties.NullText = ""
        Me.lueStatus.Properties.ShowFooter = False
        Me.lueStatus.Properties.ShowHeader = False
        Me.lueStatus.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.lueStatus.Properties.ValueMember = "Code"
        Me.lueStatus.Size = New System.Drawing.Size(160, 24)
        Me.lueStatus.StyleController = Me.styleController
        Me.lueStatus.TabIndex = 191
        '
        'rdbBoth
        '
        Me.rdbBoth.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbBoth.Location = New System.Drawing.Point(168, 43)
        Me.rdbBoth.Name = "rdbBoth"
        Me.rdbBoth.Size = New System.Drawing.Size(48, 16)
        Me.rdbBoth.TabIndex = 2
        Me.rdbBoth.Text = "Both"
        '
        'rdbInactive
        '
        Me.rdbInactive.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbInactive.Location = New System.Drawing.Point(96, 43)
        Me.rdbInactive.Name = "rdbInactive"
        Me.rdbInactive.Size = New System.Drawing.Size(72, 16)
        Me.rdbInactive.TabIndex = 1
        Me.rdbInactive.Text = "Inactive"
        '
        'rdbActive
        '
        Me.rdbActive.Checked = True
        Me.rdbActive.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbActive.Location = New System.Drawing.Point(32, 43)
        Me.rdbActive.Name = "rdbActive"
        Me.rdbActive.Size = New System.Drawing.Size(56, 16)
        Me.rdbActive.TabIndex = 0
        Me.rdbActive.TabStop = True
        Me.rdbActive.Text = "Active"
        '
        'lueVehicleType
        '
        Me.lueVehicleType.Location = New System.Drawing.Point(348, 11)
        Me.lueVehicleType.Name = "lueVehicleType"
        Me.lueVehicleType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueVehicleType.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 40), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description", 40)})
        Me.lueVehicleType.Properties.DisplayMember = "Code"
        Me.lueVehicleType.Properties.NullText = ""
        Me.lueVehicleType.Properties.ShowFooter = False
        Me.lueVehicleType.Properties.ShowHeader = False
        Me.lueVehicleType.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.lueVehicleType.Properties.ValueMember = "Code"
        Me.lueVehicleType.Size = New System.Drawing.Size(88, 24)
        Me.lueVehicleType.StyleController = Me.styleController
        Me.lueVehicleType.TabIndex = 268
        '
        'lueVehicle
        '
        Me.lueVehicle.Location = New System.Drawing.Point(108, 11)
        Me.lueVehicle.Name = "lueVehicle"
        Me.lueVehicle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueVehicle.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default)})
        Me.lueVehicle.Properties.DisplayMember = "Code"
        Me.lueVehicle.Properties.NullText = ""
        Me.lueVehicle.Properties.ShowFooter = False
        Me.lueVehicle.Properties.ShowHeader = False
        Me.lueVehicle.Properties.ValueMember = "Code"
        Me.lueVehicle.Size = New System.Drawing.Size(80, 24)
        Me.lueVehicle.StyleController = Me.styleController
        Me.lueVehicle.TabIndex = 266
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(444, 13)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(88, 16)
        Me.Label11.TabIndex = 264
        Me.Label11.Text = "License St:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLicState
        '
        Me.txtLicState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLicState.Location = New System.Drawing.Point(532, 11)
        Me.txtLicState.MaxLength = 2
        Me.txtLicState.Name = "txtLicState"
        Me.txtLicState.Size = New System.Drawing.Size(56, 21)
        Me.txtLicState.TabIndex = 263
        Me.txtLicState.Text = ""
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(252, 14)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(88, 16)
        Me.Label10.TabIndex = 261
        Me.Label10.Text = "Vehicle Type: "
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lueDepartment
        '
        Me.lueDepartment.Location = New System.Drawing.Point(108, 75)
        Me.lueDepartment.Name = "lueDepartment"
        Me.lueDepartment.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueDepartment.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default)})
        Me.lueDepartment.Properties.DisplayMember = "Code"
        Me.lueDepartment.Properties.NullText = ""
        Me.lueDepartment.Properties.ShowFooter = False
        Me.lueDepartment.Properties.ShowHeader = False
        Me.lueDepartment.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.lueDepartment.Properties.ValueMember = "Code"
        Me.lueDepartment.Size = New System.Drawing.Size(128, 24)
        Me.lueDepartment.StyleController = Me.styleController
        Me.lueDepartment.TabIndex = 258
        '
        'lueDivision
        '
        Me.lueDivision.Location = New System.Drawing.Point(108, 43)
        Me.lueDivision.Name = "lueDivision"
        Me.lueDivision.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueDivision.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 40), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description", 40)})
        Me.lueDivision.Properties.DisplayMember = "Code"
        Me.lueDivision.Properties.NullText = ""
        Me.lueDivision.Properties.ShowFooter = False
        Me.lueDivision.Properties.ShowHeader = False
        Me.lueDivision.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.lueDivision.Properties.ValueMember = "Code"
        Me.lueDivision.Size = New System.Drawing.Size(128, 24)
        Me.lueDivision.StyleController = Me.styleController
        Me.lueDivision.TabIndex = 257
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(44, 15)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(64, 16)
        Me.Label13.TabIndex = 256
        Me.Label13.Text = "Vehicle #: "
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(12, 79)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(96, 17)
        Me.Label14.TabIndex = 255
        Me.Label14.Text = "Depart/Section:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(12, 47)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(96, 17)
        Me.Label15.TabIndex = 254
        Me.Label15.Text = "Division/Garage:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(588, 13)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(64, 17)
        Me.Label16.TabIndex = 253
        Me.Label16.Text = "Seniority:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSeniority
        '
        Me.txtSeniority.AcceptsReturn = True
        Me.txtSeniority.AutoSize = False
        Me.txtSeniority.BackColor = System.Drawing.SystemColors.Window
        Me.txtSeniority.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSeniority.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSeniority.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSeniority.Location = New System.Drawing.Point(660, 11)
        Me.txtSeniority.MaxLength = 1
        Me.txtSeniority.Name = "txtSeniority"
        Me.txtSeniority.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSeniority.Size = New System.Drawing.Size(48, 21)
        Me.txtSeniority.TabIndex = 250
        Me.txtSeniority.Text = ""
        '
        'employeeLookupControl
        '
        Me.employeeLookupControl.ButtonColor = System.Drawing.SystemColors.ControlText
        Me.employeeLookupControl.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.employeeLookupControl.ButtonText = "Supervisor:"
        Me.employeeLookupControl.LabelLocation = New System.Drawing.Point(216, 9)
        Me.employeeLookupControl.LabelVisibility = False
        Me.employeeLookupControl.Location = New System.Drawing.Point(244, 35)
        Me.employeeLookupControl.LookupSize = New System.Drawing.Size(108, 24)
        Me.employeeLookupControl.Name = "employeeLookupControl"
        Me.employeeLookupControl.NameLabelSize = New System.Drawing.Size(264, 23)
        Me.employeeLookupControl.Size = New System.Drawing.Size(216, 40)
        Me.employeeLookupControl.TabIndex = 269
        '
        'TabPage14
        '
        Me.TabPage14.Controls.Add(Me.lueBirthday)
        Me.TabPage14.Controls.Add(Me.Label17)
        Me.TabPage14.Controls.Add(Me.dteInactiveStart)
        Me.TabPage14.Controls.Add(Me.dteInactiveEnd)
        Me.TabPage14.Controls.Add(Me.Label21)
        Me.TabPage14.Controls.Add(Me.Label49)
        Me.TabPage14.Controls.Add(Me.dteCertStart)
        Me.TabPage14.Controls.Add(Me.dteCertEnd)
        Me.TabPage14.Controls.Add(Me.Label50)
        Me.TabPage14.Controls.Add(Me.Label76)
        Me.TabPage14.Controls.Add(Me.dteLicStart)
        Me.TabPage14.Controls.Add(Me.dteLicEnd)
        Me.TabPage14.Controls.Add(Me.Label77)
        Me.TabPage14.Controls.Add(Me.Label78)
        Me.TabPage14.Controls.Add(Me.dteHireStart)
        Me.TabPage14.Controls.Add(Me.dteHireEnd)
        Me.TabPage14.Controls.Add(Me.Label79)
        Me.TabPage14.Controls.Add(Me.Label80)
        Me.TabPage14.Controls.Add(Me.dteBirthdayStart)
        Me.TabPage14.Controls.Add(Me.dteBirthdayEnd)
        Me.TabPage14.Controls.Add(Me.Label81)
        Me.TabPage14.Controls.Add(Me.Label82)
        Me.TabPage14.Location = New System.Drawing.Point(4, 4)
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.Size = New System.Drawing.Size(720, 134)
        Me.TabPage14.TabIndex = 14
        Me.TabPage14.Text = "Dates"
        Me.TabPage14.Visible = False
        '
        'lueBirthday
        '
        Me.lueBirthday.Location = New System.Drawing.Point(112, 83)
        Me.lueBirthday.Name = "lueBirthday"
        Me.lueBirthday.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueBirthday.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 40), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description", 40)})
        Me.lueBirthday.Properties.DisplayMember = "Code"
        Me.lueBirthday.Properties.NullText = ""
        Me.lueBirthday.Properties.ShowFooter = False
        Me.lueBirthday.Properties.ShowHeader = False
        Me.lueBirthday.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.lueBirthday.Properties.ValueMember = "Code"
        Me.lueBirthday.Size = New System.Drawing.Size(128, 24)
        Me.lueBirthday.StyleController = Me.styleController
        Me.lueBirthday.TabIndex = 281
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(8, 87)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(96, 17)
        Me.Label17.TabIndex = 280
        Me.Label17.Text = "Birthday Month:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dteInactiveStart
        '
        Me.dteInactiveStart.EditValue = Nothing
        Me.dteInactiveStart.Location = New System.Drawing.Point(448, 75)
        Me.dteInactiveStart.Name = "dteInactiveStart"
        Me.dteInactiveStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteInactiveStart.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.dteInactiveStart.Size = New System.Drawing.Size(89, 24)
        Me.dteInactiveStart.StyleController = Me.styleController
        Me.dteInactiveStart.TabIndex = 279
        '
        'dteInactiveEnd
        '
        Me.dteInactiveEnd.EditValue = Nothing
        Me.dteInactiveEnd.Location = New System.Drawing.Point(560, 75)
        Me.dteInactiveEnd.Name = "dteInactiveEnd"
        Me.dteInactiveEnd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteInactiveEnd.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.dteInactiveEnd.Size = New System.Drawing.Size(89, 24)
        Me.dteInactiveEnd.StyleController = Me.styleController
        Me.dteInactiveEnd.TabIndex = 278
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(536, 75)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(24, 24)
        Me.Label21.TabIndex = 277
        Me.Label21.Text = " - "
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.SystemColors.Control
        Me.Label49.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label49.Location = New System.Drawing.Point(328, 75)
        Me.Label49.Name = "Label49"
        Me.Label49.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label49.Size = New System.Drawing.Size(112, 24)
        Me.Label49.TabIndex = 276
        Me.Label49.Text = "Inactive Date:"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dteCertStart
        '
        Me.dteCertStart.EditValue = Nothing
        Me.dteCertStart.Location = New System.Drawing.Point(448, 51)
        Me.dteCertStart.Name = "dteCertStart"
        Me.dteCertStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteCertStart.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.dteCertStart.Size = New System.Drawing.Size(89, 24)
        Me.dteCertStart.StyleController = Me.styleController
        Me.dteCertStart.TabIndex = 275
        '
        'dteCertEnd
        '
        Me.dteCertEnd.EditValue = Nothing
        Me.dteCertEnd.Location = New System.Drawing.Point(560, 51)
        Me.dteCertEnd.Name = "dteCertEnd"
        Me.dteCertEnd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteCertEnd.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.dteCertEnd.Size = New System.Drawing.Size(89, 24)
        Me.dteCertEnd.StyleController = Me.styleController
        Me.dteCertEnd.TabIndex = 274
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.SystemColors.Control
        Me.Label50.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label50.Location = New System.Drawing.Point(536, 51)
        Me.Label50.Name = "Label50"
        Me.Label50.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label50.Size = New System.Drawing.Size(24, 24)
        Me.Label50.TabIndex = 273
        Me.Label50.Text = " - "
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label76
        '
        Me.Label76.BackColor = System.Drawing.SystemColors.Control
        Me.Label76.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label76.Location = New System.Drawing.Point(328, 51)
        Me.Label76.Name = "Label76"
        Me.Label76.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label76.Size = New System.Drawing.Size(112, 24)
        Me.Label76.TabIndex = 272
        Me.Label76.Text = "Certification Date:"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dteLicStart
        '
        Me.dteLicStart.EditValue = Nothing
        Me.dteLicStart.Location = New System.Drawing.Point(448, 27)
        Me.dteLicStart.Name = "dteLicStart"
        Me.dteLicStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteLicStart.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.dteLicStart.Size = New System.Drawing.Size(89, 24)
        Me.dteLicStart.StyleController = Me.styleController
        Me.dteLicStart.TabIndex = 271
        '
        'dteLicEnd
        '
        Me.dteLicEnd.EditValue = Nothing
        Me.dteLicEnd.Location = New System.Drawing.Point(560, 27)
        Me.dteLicEnd.Name = "dteLicEnd"
        Me.dteLicEnd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteLicEnd.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.dteLicEnd.Size = New System.Drawing.Size(89, 24)
        Me.dteLicEnd.StyleController = Me.styleController
        Me.dteLicEnd.TabIndex = 270
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.SystemColors.Control
        Me.Label77.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label77.Location = New System.Drawing.Point(536, 27)
        Me.Label77.Name = "Label77"
        Me.Label77.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label77.Size = New System.Drawing.Size(24, 24)
        Me.Label77.TabIndex = 269
        Me.Label77.Text = " - "
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label78
        '
        Me.Label78.BackColor = System.Drawing.SystemColors.Control
        Me.Label78.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label78.Location = New System.Drawing.Point(328, 27)
        Me.Label78.Name = "Label78"
        Me.Label78.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label78.Size = New System.Drawing.Size(112, 24)
        Me.Label78.TabIndex = 268
        Me.Label78.Text = "License Expiration:"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dteHireStart
        '
        Me.dteHireStart.EditValue = Nothing
        Me.dteHireStart.Location = New System.Drawing.Point(112, 27)
        Me.dteHireStart.Name = "dteHireStart"
        Me.dteHireStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteHireStart.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.dteHireStart.Size = New System.Drawing.Size(89, 24)
        Me.dteHireStart.StyleController = Me.styleController
        Me.dteHireStart.TabIndex = 267
        '
        'dteHireEnd
        '
        Me.dteHireEnd.EditValue = Nothing
        Me.dteHireEnd.Location = New System.Drawing.Point(224, 27)
        Me.dteHireEnd.Name = "dteHireEnd"
        Me.dteHireEnd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteHireEnd.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.dteHireEnd.Size = New System.Drawing.Size(89, 24)
        Me.dteHireEnd.StyleController = Me.styleController
        Me.dteHireEnd.TabIndex = 266
        '
        'Label79
        '
        Me.Label79.BackColor = System.Drawing.SystemColors.Control
        Me.Label79.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label79.Location = New System.Drawing.Point(200, 27)
        Me.Label79.Name = "Label79"
        Me.Label79.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label79.Size = New System.Drawing.Size(24, 24)
        Me.Label79.TabIndex = 265
        Me.Label79.Text = " - "
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label80
        '
        Me.Label80.BackColor = System.Drawing.SystemColors.Control
        Me.Label80.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label80.Location = New System.Drawing.Point(8, 24)
        Me.Label80.Name = "Label80"
        Me.Label80.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label80.Size = New System.Drawing.Size(96, 24)
        Me.Label80.TabIndex = 264
        Me.Label80.Text = "Hire Date:"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dteBirthdayStart
        '
        Me.dteBirthdayStart.EditValue = Nothing
        Me.dteBirthdayStart.Location = New System.Drawing.Point(112, 51)
        Me.dteBirthdayStart.Name = "dteBirthdayStart"
        Me.dteBirthdayStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteBirthdayStart.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.dteBirthdayStart.Size = New System.Drawing.Size(89, 24)
        Me.dteBirthdayStart.StyleController = Me.styleController
        Me.dteBirthdayStart.TabIndex = 263
        '
        'dteBirthdayEnd
        '
        Me.dteBirthdayEnd.EditValue = Nothing
        Me.dteBirthdayEnd.Location = New System.Drawing.Point(224, 51)
        Me.dteBirthdayEnd.Name = "dteBirthdayEnd"
        Me.dteBirthdayEnd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteBirthdayEnd.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.dteBirthdayEnd.Size = New System.Drawing.Size(89, 24)
        Me.dteBirthdayEnd.StyleController = Me.styleController
        Me.dteBirthdayEnd.TabIndex = 262
        '
        'Label81
        '
        Me.Label81.BackColor = System.Drawing.SystemColors.Control
        Me.Label81.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label81.Location = New System.Drawing.Point(200, 51)
        Me.Label81.Name = "Label81"
        Me.Label81.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label81.Size = New System.Drawing.Size(24, 24)
        Me.Label81.TabIndex = 261
        Me.Label81.Text = " - "
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label82
        '
        Me.Label82.BackColor = System.Drawing.SystemColors.Control
        Me.Label82.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label82.Location = New System.Drawing.Point(8, 51)
        Me.Label82.Name = "Label82"
        Me.Label82.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label82.Size = New System.Drawing.Size(96, 24)
        Me.Label82.TabIndex = 260
        Me.Label82.Text = "Birthday:"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tabUser
        '
        Me.tabUser.Controls.Add(Me.dteUserDT5)
        Me.tabUser.Controls.Add(Me.dteUserDT4)
        Me.tabUser.Controls.Add(Me.dteUserDT3)
        Me.tabUser.Controls.Add(Me.dteUserDT2)
        Me.tabUser.Controls.Add(Me.dteUserDT1)
        Me.tabUser.Controls.Add(Me.lblUser15)
        Me.tabUser.Controls.Add(Me.lblUser14)
        Me.tabUser.Controls.Add(Me.lblUser13)
        Me.tabUser.Controls.Add(Me.lblUser12)
        Me.tabUser.Controls.Add(Me.lblUser11)
        Me.tabUser.Controls.Add(Me.lueUser10)
        Me.tabUser.Controls.Add(Me.lblUser10)
        Me.tabUser.Controls.Add(Me.lueUser9)
        Me.tabUser.Controls.Add(Me.lblUser9)
        Me.tabUser.Controls.Add(Me.lueUser8)
        Me.tabUser.Controls.Add(Me.lblUser8)
        Me.tabUser.Controls.Add(Me.lueUser7)
        Me.tabUser.Controls.Add(Me.lblUser7)
        Me.tabUser.Controls.Add(Me.lueUser6)
        Me.tabUser.Controls.Add(Me.lblUser6)
        Me.tabUser.Controls.Add(Me.lueUser5)
        Me.tabUser.Controls.Add(Me.lblUser5)
        Me.tabUser.Controls.Add(Me.lueUser4)
        Me.tabUser.Controls.Add(Me.lblUser4)
        Me.tabUser.Controls.Add(Me.lueUser3)
        Me.tabUser.Controls.Add(Me.lblUser3)
        Me.tabUser.Controls.Add(Me.lueUser2)
        Me.tabUser.Controls.Add(Me.lblUser2)
        Me.tabUser.Controls.Add(Me.lueUser1)
        Me.tabUser.Controls.Add(Me.lblUser1)
        Me.tabUser.Location = New System.Drawing.Point(4, 4)
        Me.tabUser.Name = "tabUser"
        Me.tabUser.Size = New System.Drawing.Size(720, 134)
        Me.tabUser.TabIndex = 13
        Me.tabUser.Text = "User Defined"
        Me.tabUser.Visible = False
        '
        'dteUserDT5
        '
        Me.dteUserDT5.EditValue = Nothing
        Me.dteUserDT5.Location = New System.Drawing.Point(600, 104)
        Me.dteUserDT5.Name = "dteUserDT5"
        Me.dteUserDT5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteUserDT5.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.dteUserDT5.Size = New System.Drawing.Size(112, 24)
        Me.dteUserDT5.StyleController = Me.styleController
        Me.dteUserDT5.TabIndex = 311
        '
        'dteUserDT4
        '
        Me.dteUserDT4.EditValue = Nothing
        Me.dteUserDT4.Location = New System.Drawing.Point(600, 80)
        Me.dteUserDT4.Name = "dteUserDT4"
        Me.dteUserDT4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteUserDT4.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.dteUserDT4.Size = New System.Drawing.Size(112, 24)
        Me.dteUserDT4.StyleController = Me.styleController
        Me.dteUserDT4.TabIndex = 310
        '
        'dteUserDT3
        '
        Me.dteUserDT3.EditValue = Nothing
        Me.dteUserDT3.Location = New System.Drawing.Point(600, 56)
        Me.dteUserDT3.Name = "dteUserDT3"
        Me.dteUserDT3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteUserDT3.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.dteUserDT3.Size = New System.Drawing.Size(112, 24)
        Me.dteUserDT3.StyleController = Me.styleController
        Me.dteUserDT3.TabIndex = 309
        '
        'dteUserDT2
        '
        Me.dteUserDT2.EditValue = Nothing
        Me.dteUserDT2.Location = New System.Drawing.Point(600, 32)
        Me.dteUserDT2.Name = "dteUserDT2"
        Me.dteUserDT2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteUserDT2.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.dteUserDT2.Size = New System.Drawing.Size(112, 24)
        Me.dteUserDT2.StyleController = Me.styleController
        Me.dteUserDT2.TabIndex = 308
        '
        'dteUserDT1
        '
        Me.dteUserDT1.EditValue = Nothing
        Me.dteUserDT1.Location = New System.Drawing.Point(600, 8)
        Me.dteUserDT1.Name = "dteUserDT1"
        Me.dteUserDT1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    End Sub

End Class
