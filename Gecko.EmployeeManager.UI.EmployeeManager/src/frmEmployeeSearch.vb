Partial Friend Class frmEmployeeSearch
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmEmployeeSearch))
        Me.ColumnHeader19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader19.Width = 70
        Me.ColumnHeader20.Text = "Achieved"
        Me.ColumnHeader20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader20.Width = 70
        Me.ColumnHeader21.Text = "Complete Dt"
        Me.ColumnHeader21.Width = 90
        Me.ColumnHeader32.Text = "Comments"
        Me.ColumnHeader32.Width = 200
        Me.trainingTab.Controls.Add(Me.cmdDeleteTraining)
        Me.trainingTab.Controls.Add(Me.TabControl4)
        Me.trainingTab.Controls.Add(Me.lstTraining)
        Me.trainingTab.ForeColor = System.Drawing.SystemColors.ControlText
        Me.trainingTab.ImageIndex = 2
        Me.trainingTab.Location = New System.Drawing.Point(4, 29)
        Me.trainingTab.Name = "trainingTab"
        Me.trainingTab.Size = New System.Drawing.Size(744, 415)
        Me.trainingTab.TabIndex = 3
        Me.trainingTab.Text = "Training"
        Me.trainingTab.Visible = False
        '
        'cmdDeleteTraining
        '
        Me.cmdDeleteTraining.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdDeleteTraining.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDeleteTraining.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDeleteTraining.Enabled = False
        Me.cmdDeleteTraining.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDeleteTraining.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDeleteTraining.Location = New System.Drawing.Point(672, 384)
        Me.cmdDeleteTraining.Name = "cmdDeleteTraining"
        Me.cmdDeleteTraining.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDeleteTraining.Size = New System.Drawing.Size(64, 24)
        Me.cmdDeleteTraining.TabIndex = 282
        Me.cmdDeleteTraining.Text = "Delete"
        '
        'TabControl4
        '
        Me.TabControl4.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabControl4.Controls.Add(Me.TabPage1)
        Me.TabControl4.Controls.Add(Me.TabPage13)
        Me.TabControl4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl4.Location = New System.Drawing.Point(8, 8)
        Me.TabControl4.Multiline = True
        Me.TabControl4.Name = "TabControl4"
        Me.TabControl4.SelectedIndex = 0
        Me.TabControl4.Size = New System.Drawing.Size(728, 168)
        Me.TabControl4.TabIndex = 273
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.lueGroup)
        Me.TabPage1.Controls.Add(Me.cmdGroup)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.GroupBox8)
        Me.TabPage1.Controls.Add(Me.GroupBox7)
        Me.TabPage1.Controls.Add(Me.Label74)
        Me.TabPage1.Controls.Add(Me.txtLocation)
        Me.TabPage1.Controls.Add(Me.lueTRAININGCODE)
        Me.TabPage1.Controls.Add(Me.chkTrainingSearchEntire)
        Me.TabPage1.Controls.Add(Me.trainingEmployeeLookupControl)
        Me.TabPage1.Location = New System.Drawing.Point(4, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(720, 142)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "General"
        '
        'lueGroup
        '
        Me.lueGroup.Location = New System.Drawing.Point(120, 104)
        Me.lueGroup.Name = "lueGroup"
        Me.lueGroup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueGroup.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 40), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description", 40)})
        Me.lueGroup.Properties.DisplayMember = "Code"
        Me.lueGroup.Properties.NullText = ""
        Me.lueGroup.Properties.ShowFooter = False
        Me.lueGroup.Properties.ShowHeader = False
        Me.lueGroup.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.lueGroup.Properties.ValueMember = "Code"
        Me.lueGroup.Size = New System.Drawing.Size(72, 24)
        Me.lueGroup.StyleController = Me.styleController
        Me.lueGroup.TabIndex = 275
        '
        'cmdGroup
        '
        Me.cmdGroup.Location = New System.Drawing.Point(32, 104)
        Me.cmdGroup.Name = "cmdGroup"
        Me.cmdGroup.Size = New System.Drawing.Size(80, 24)
        Me.cmdGroup.TabIndex = 274
        Me.cmdGroup.Text = "Group:"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Green
        Me.Label7.Location = New System.Drawing.Point(16, 9)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 23)
        Me.Label7.TabIndex = 271
        Me.Label7.Text = "Training Type:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.dteTrainingEnd)
        Me.GroupBox8.Controls.Add(Me.dteTrainingStart)
        Me.GroupBox8.Controls.Add(Me.Label73)
        Me.GroupBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(432, 72)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(280, 56)
        Me.GroupBox8.TabIndex = 263
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Training Date falls between:"
        '
        'dteTrainingEnd
        '
        Me.dteTrainingEnd.EditValue = Nothing
        Me.dteTrainingEnd.Location = New System.Drawing.Point(160, 24)
        Me.dteTrainingEnd.Name = "dteTrainingEnd"
        Me.dteTrainingEnd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteTrainingEnd.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.dteTrainingEnd.Size = New System.Drawing.Size(112, 24)
        Me.dteTrainingEnd.StyleController = Me.styleController
        Me.dteTrainingEnd.TabIndex = 229
        '
        'dteTrainingStart
        '
        Me.dteTrainingStart.EditValue = Nothing
        Me.dteTrainingStart.Location = New System.Drawing.Point(8, 24)
        Me.dteTrainingStart.Name = "dteTrainingStart"
        Me.dteTrainingStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteTrainingStart.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.dteTrainingStart.Size = New System.Drawing.Size(112, 24)
        Me.dteTrainingStart.StyleController = Me.styleController
        Me.dteTrainingStart.TabIndex = 228
        '
        'Label73
        '
        Me.Label73.BackColor = System.Drawing.SystemColors.Control
        Me.Label73.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label73.Location = New System.Drawing.Point(120, 28)
        Me.Label73.Name = "Label73"
        Me.Label73.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label73.Size = New System.Drawing.Size(32, 17)
        Me.Label73.TabIndex = 180
        Me.Label73.Text = "and"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label72)
        Me.GroupBox7.Controls.Add(Me.txtMaxHrs)
        Me.GroupBox7.Controls.Add(Me.txtMinHrs)
        Me.GroupBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(432, 8)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(280, 56)
        Me.GroupBox7.TabIndex = 265
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Number of Training Hours between:"
        '
        'Label72
        '
        Me.Label72.BackColor = System.Drawing.SystemColors.Control
        Me.Label72.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label72.Location = New System.Drawing.Point(84, 27)
        Me.Label72.Name = "Label72"
        Me.Label72.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label72.Size = New System.Drawing.Size(32, 17)
        Me.Label72.TabIndex = 222
        Me.Label72.Text = "and"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMaxHrs
        '
        Me.txtMaxHrs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMaxHrs.Location = New System.Drawing.Point(120, 24)
        Me.txtMaxHrs.Name = "txtMaxHrs"
        Me.txtMaxHrs.Size = New System.Drawing.Size(72, 22)
        Me.txtMaxHrs.TabIndex = 221
        Me.txtMaxHrs.Text = ""
        '
        'txtMinHrs
        '
        Me.txtMinHrs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMinHrs.Location = New System.Drawing.Point(8, 24)
        Me.txtMinHrs.Name = "txtMinHrs"
        Me.txtMinHrs.Size = New System.Drawing.Size(72, 22)
        Me.txtMinHrs.TabIndex = 220
        Me.txtMinHrs.Text = ""
        '
        'Label74
        '
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(48, 73)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(64, 18)
        Me.Label74.TabIndex = 259
        Me.Label74.Text = "Location:"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLocation
        '
        Me.txtLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLocation.Location = New System.Drawing.Point(120, 72)
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.Size = New System.Drawing.Size(168, 20)
        Me.txtLocation.TabIndex = 258
        Me.txtLocation.Text = ""
        '
        'lueTRAININGCODE
        '
        Me.lueTRAININGCODE.Location = New System.Drawing.Point(120, 8)
        Me.lueTRAININGCODE.Name = "lueTRAININGCODE"
        Me.lueTRAININGCODE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueTRAININGCODE.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 40), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description", 40)})
        Me.lueTRAININGCODE.Properties.DisplayMember = "Code"
        Me.lueTRAININGCODE.Properties.NullText = ""
        Me.lueTRAININGCODE.Properties.ShowFooter = False
        Me.lueTRAININGCODE.Properties.ShowHeader = False
        Me.lueTRAININGCODE.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.lueTRAININGCODE.Properties.ValueMember = "Code"
        Me.lueTRAININGCODE.Size = New System.Drawing.Size(200, 24)
        Me.lueTRAININGCODE.StyleController = Me.styleController
        Me.lueTRAININGCODE.TabIndex = 257
        '
        'chkTrainingSearchEntire
        '
        Me.chkTrainingSearchEntire.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.chkTrainingSearchEntire.BackColor = System.Drawing.SystemColors.Control
        Me.chkTrainingSearchEntire.Checked = True
        Me.chkTrainingSearchEntire.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTrainingSearchEntire.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkTrainingSearchEntire.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTrainingSearchEntire.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkTrainingSearchEntire.Location = New System.Drawing.Point(296, 73)
        Me.chkTrainingSearchEntire.Name = "chkTrainingSearchEntire"
        Me.chkTrainingSearchEntire.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkTrainingSearchEntire.Size = New System.Drawing.Size(112, 18)
        Me.chkTrainingSearchEntire.TabIndex = 264
        Me.chkTrainingSearchEntire.Text = "Search Entire"
        '
        'trainingEmployeeLookupControl
        '
        Me.trainingEmployeeLookupControl.ButtonColor = System.Drawing.SystemColors.ControlText
        Me.trainingEmployeeLookupControl.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.trainingEmployeeLookupControl.ButtonText = "Instructor:"
        Me.trainingEmployeeLookupControl.LabelLocation = New System.Drawing.Point(216, 9)
        Me.trainingEmployeeLookupControl.LabelVisibility = True
        Me.trainingEmployeeLookupControl.Location = New System.Drawing.Point(24, 32)
        Me.trainingEmployeeLookupControl.LookupSize = New System.Drawing.Size(108, 24)
        Me.trainingEmployeeLookupControl.Name = "trainingEmployeeLookupControl"
        Me.trainingEmployeeLookupControl.NameLabelSize = New System.Drawing.Size(176, 23)
        Me.trainingEmployeeLookupControl.Size = New System.Drawing.Size(400, 40)
        Me.trainingEmployeeLookupControl.TabIndex = 276
        '
        'TabPage13
        '
        Me.TabPage13.Controls.Add(Me.cmbTrainingSortOrder3)
        Me.TabPage13.Controls.Add(Me.cmbTrainingSortOrder2)
        Me.TabPage13.Controls.Add(Me.cmbTrainingSortOrder1)
        Me.TabPage13.Controls.Add(Me.Label111)
        Me.TabPage13.Controls.Add(Me.Label112)
        Me.TabPage13.Controls.Add(Me.cmbTrainingSort3)
        Me.TabPage13.Controls.Add(Me.Label113)
        Me.TabPage13.Controls.Add(Me.cmbTrainingSort2)
        Me.TabPage13.Controls.Add(Me.Label114)
        Me.TabPage13.Controls.Add(Me.cmbTrainingSort1)
        Me.TabPage13.Location = New System.Drawing.Point(4, 4)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Size = New System.Drawing.Size(720, 142)
        Me.TabPage13.TabIndex = 15
        Me.TabPage13.Text = "Sorting"
        Me.TabPage13.Visible = False
        '
        'cmbTrainingSortOrder3
        '
        Me.cmbTrainingSortOrder3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTrainingSortOrder3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTrainingSortOrder3.Items.AddRange(New Object() {"Ascending", "Descending"})
        Me.cmbTrainingSortOrder3.Location = New System.Drawing.Point(312, 87)
        Me.cmbTrainingSortOrder3.Name = "cmbTrainingSortOrder3"
        Me.cmbTrainingSortOrder3.Size = New System.Drawing.Size(104, 24)
        Me.cmbTrainingSortOrder3.TabIndex = 49
        '
        'cmbTrainingSortOrder2
        '
        Me.cmbTrainingSortOrder2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTrainingSortOrder2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTrainingSortOrder2.Items.AddRange(New Object() {"Ascending", "Descending"})
        Me.cmbTrainingSortOrder2.Location = New System.Drawing.Point(312, 55)
        Me.cmbTrainingSortOrder2.Name = "cmbTrainingSortOrder2"
        Me.cmbTrainingSortOrder2.Size = New System.Drawing.Size(104, 24)
        Me.cmbTrainingSortOrder2.TabIndex = 48
        '
        'cmbTrainingSortOrder1
        '
        Me.cmbTrainingSortOrder1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTrainingSortOrder1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTrainingSortOrder1.Items.AddRange(New Object() {"Ascending", "Descending"})
        Me.cmbTrainingSortOrder1.Location = New System.Drawing.Point(312, 23)
        Me.cmbTrainingSortOrder1.Name = "cmbTrainingSortOrder1"
        Me.cmbTrainingSortOrder1.Size = New System.Drawing.Size(104, 24)
        Me.cmbTrainingSortOrder1.TabIndex = 47
        '
        'Label111
        '
        Me.Label111.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.Location = New System.Drawing.Point(264, 27)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(48, 16)
        Me.Label111.TabIndex = 50
        Me.Label111.Text = "Order:"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label112
        '
        Me.Label112.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.Location = New System.Drawing.Point(16, 87)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(72, 24)
        Me.Label112.TabIndex = 46
        Me.Label112.Text = "and then..."
        Me.Label112.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbTrainingSort3
        '
        Me.cmbTrainingSort3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTrainingSort3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTrainingSort3.Items.AddRange(New Object() {"Category", "Type", "Due Date", "Complete Date"})
        Me.cmbTrainingSort3.Location = New System.Drawing.Point(88, 87)
        Me.cmbTrainingSort3.Name = "cmbTrainingSort3"
        Me.cmbTrainingSort3.Size = New System.Drawing.Size(168, 24)
        Me.cmbTrainingSort3.TabIndex = 45
        '
        'Label113
        '
        Me.Label113.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.Location = New System.Drawing.Point(24, 55)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(64, 24)
        Me.Label113.TabIndex = 44
        Me.Label113.Text = "then by..."
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbTrainingSort2
        '
        Me.cmbTrainingSort2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTrainingSort2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTrainingSort2.Items.AddRange(New Object() {"Category", "Type", "Due Date", "Complete Date"})
        Me.cmbTrainingSort2.Location = New System.Drawing.Point(88, 55)
        Me.cmbTrainingSort2.Name = "cmbTrainingSort2"
        Me.cmbTrainingSort2.Size = New System.Drawing.Size(168, 24)
        Me.cmbTrainingSort2.TabIndex = 43
        '
        'Label114
        '
        Me.Label114.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.Location = New System.Drawing.Point(16, 23)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(72, 24)
        Me.Label114.TabIndex = 42
        Me.Label114.Text = "Sort by..."
        Me.Label114.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbTrainingSort1
        '
        Me.cmbTrainingSort1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTrainingSort1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTrainingSort1.ItemHeight = 16
        Me.cmbTrainingSort1.Items.AddRange(New Object() {"Category", "Type", "Due Date", "Complete Date"})
        Me.cmbTrainingSort1.Location = New System.Drawing.Point(88, 23)
        Me.cmbTrainingSort1.Name = "cmbTrainingSort1"
        Me.cmbTrainingSort1.Size = New System.Drawing.Size(168, 24)
        Me.cmbTrainingSort1.TabIndex = 41
        '
        'lstTraining
        '
        Me.lstTraining.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstTraining.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader76, Me.ColumnHeader77, Me.ColumnHeader78, Me.ColumnHeader79, Me.ColumnHeader80, Me.ColumnHeader82, Me.ColumnHeader81, Me.ColumnHeader83, Me.ColumnHeader84, Me.ColumnHeader85, Me.ColumnHeader86, Me.ColumnHeader87, Me.ColumnHeader88, Me.ColumnHeader89, Me.ColumnHeader90, Me.ColumnHeader91})
        Me.lstTraining.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstTraining.FullRowSelect = True
        Me.lstTraining.HideSelection = False
        Me.lstTraining.Location = New System.Drawing.Point(8, 184)
        Me.lstTraining.Name = "lstTraining"
        Me.lstTraining.Size = New System.Drawing.Size(728, 192)
        Me.lstTraining.TabIndex = 269
        Me.lstTraining.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader76
        '
        Me.ColumnHeader76.Text = "Emp #"
        '
        'ColumnHeader77
        '
        Me.ColumnHeader77.Text = "Name"
        Me.ColumnHeader77.Width = 200
        '
        'ColumnHeader78
        '
        Me.ColumnHeader78.Text = "Date"
        Me.ColumnHeader78.Width = 70
        '
        'ColumnHeader79
        '
        Me.ColumnHeader79.Text = "Instructor"
        Me.ColumnHeader79.Width = 200
        '
        'ColumnHeader80
        '
        Me.ColumnHeader80.Text = "Time(Hrs)"
        Me.ColumnHeader80.Width = 72
        '
        'ColumnHeader82
        '
        Me.ColumnHeader82.Text = "Type"
        Me.ColumnHeader82.Width = 150
        '
        'ColumnHeader81
        '
        Me.ColumnHeader81.Text = "Location"
        Me.ColumnHeader81.Width = 150
        '
        'ColumnHeader83
        '
        Me.ColumnHeader83.Text = "Units"
        '
        'ColumnHeader84
        '
        Me.ColumnHeader84.Text = "Inservice"
        Me.ColumnHeader84.Width = 66
        '
        'ColumnHeader85
        '
        Me.ColumnHeader85.Text = "Vehicle"
        '
        'ColumnHeader86
        '
        Me.ColumnHeader86.Text = "TCC"
        '
        'ColumnHeader87
        '
        Me.ColumnHeader87.Text = "BTW"
        '
        'ColumnHeader88
        '
        Me.ColumnHeader88.Text = "Brake"
        '
        'ColumnHeader89
        '
        Me.ColumnHeader89.Text = "Equip."
        '
        'ColumnHeader90
        '
        Me.ColumnHeader90.Text = "Proficient"
        Me.ColumnHeader90.Width = 67
        '
        'ColumnHeader91
        '
        Me.ColumnHeader91.Text = "Comment"
        Me.ColumnHeader91.Width = 250
        '
        'absencesTab
        '
        Me.absencesTab.Controls.Add(Me.cmdDeleteAbsences)
        Me.absencesTab.Controls.Add(Me.Label2)
        Me.absencesTab.Controls.Add(Me.lstDayOfWeek)
        Me.absencesTab.Controls.Add(Me.chkHrsUsedGTMxHrs)
        Me.absencesTab.Controls.Add(Me.Label1)
        Me.absencesTab.Controls.Add(Me.dteAbsenceEnd)
        Me.absencesTab.Controls.Add(Me.dteAbsenceStart)
        Me.absencesTab.Controls.Add(Me.lstAbsences)
        Me.absencesTab.Controls.Add(Me.Label19)
        Me.absencesTab.Controls.Add(Me.Label23)
        Me.absencesTab.Controls.Add(Me.lueAbsenceCodes)
        Me.absencesTab.Controls.Add(Me.Label43)
        Me.absencesTab.ImageIndex = 3
        Me.absencesTab.Location = New System.Drawing.Point(4, 29)
        Me.absencesTab.Name = "absencesTab"
        Me.absencesTab.Size = New System.Drawing.Size(744, 415)
        Me.absencesTab.TabIndex = 4
        Me.absencesTab.Text = "Absences"
        Me.absencesTab.Visible = False
        '
        'cmdDeleteAbsences
        '
        Me.cmdDeleteAbsences.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdDeleteAbsences.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDeleteAbsences.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDeleteAbsences.Enabled = False
        Me.cmdDeleteAbsences.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDeleteAbsences.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDeleteAbsences.Location = New System.Drawing.Point(664, 384)
        Me.cmdDeleteAbsences.Name = "cmdDeleteAbsences"
        Me.cmdDeleteAbsences.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDeleteAbsences.Size = New System.Drawing.Size(64, 24)
        Me.cmdDeleteAbsences.TabIndex = 283
        Me.cmdDeleteAbsences.Text = "Delete"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(480, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(232, 23)
        Me.Label2.TabIndex = 279
        Me.Label2.Text = "(Nothing Selected Will Show All Days)"
        '
        'lstDayOfWeek
        '
        Me.lstDayOfWeek.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstDayOfWeek.ItemHeight = 16
        Me.lstDayOfWeek.Location = New System.Drawing.Point(528, 32)
        Me.lstDayOfWeek.Name = "lstDayOfWeek"
        Me.lstDayOfWeek.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lstDayOfWeek.Size = New System.Drawing.Size(136, 84)
        Me.lstDayOfWeek.TabIndex = 278
        '
        'chkHrsUsedGTMxHrs
        '
        Me.chkHrsUsedGTMxHrs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkHrsUsedGTMxHrs.Location = New System.Drawing.Point(152, 96)
        Me.chkHrsUsedGTMxHrs.Name = "chkHrsUsedGTMxHrs"
        Me.chkHrsUsedGTMxHrs.Size = New System.Drawing.Size(240, 24)
        Me.chkHrsUsedGTMxHrs.TabIndex = 277
        Me.chkHrsUsedGTMxHrs.Text = "Hours Used is > Maximum Hours "
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(408, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 16)
        Me.Label1.TabIndex = 274
        Me.Label1.Text = "Show Absence On:"
        '
        'dteAbsenceEnd
        '
        Me.dteAbsenceEnd.EditValue = Nothing
        Me.dteAbsenceEnd.Location = New System.Drawing.Point(304, 64)
        Me.dteAbsenceEnd.Name = "dteAbsenceEnd"
        Me.dteAbsenceEnd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteAbsenceEnd.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.dteAbsenceEnd.Size = New System.Drawing.Size(112, 24)
        Me.dteAbsenceEnd.StyleController = Me.styleController
        Me.dteAbsenceEnd.TabIndex = 273
        '
        'dteAbsenceStart
        '
        Me.dteAbsenceStart.EditValue = Nothing
        Me.dteAbsenceStart.Location = New System.Drawing.Point(152, 64)
        Me.dteAbsenceStart.Name = "dteAbsenceStart"
        Me.dteAbsenceStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteAbsenceStart.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.dteAbsenceStart.Size = New System.Drawing.Size(112, 24)
        Me.dteAbsenceStart.StyleController = Me.styleController
        Me.dteAbsenceStart.TabIndex = 272
        '
        'lstAbsences
        '
        Me.lstAbsences.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstAbsences.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader93, Me.ColumnHeader92, Me.ColumnHeader3, Me.ColumnHeader94, Me.ColumnHeader95, Me.ColumnHeader4, Me.ColumnHeader5})
        Me.lstAbsences.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstAbsences.FullRowSelect = True
        Me.lstAbsences.HideSelection = False
        Me.lstAbsences.Location = New System.Drawing.Point(8, 128)
        Me.lstAbsences.MultiSelect = False
        Me.lstAbsences.Name = "lstAbsences"
        Me.lstAbsences.Size = New System.Drawing.Size(720, 248)
        Me.lstAbsences.TabIndex = 271
        Me.lstAbsences.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Emp #"
        Me.ColumnHeader1.Width = 64
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Name"
        Me.ColumnHeader2.Width = 162
        '
        'ColumnHeader93
        '
        Me.ColumnHeader93.Text = "Code"
        Me.ColumnHeader93.Width = 100
        '
        'ColumnHeader92
        '
        Me.ColumnHeader92.Text = "Date"
        Me.ColumnHeader92.Width = 80
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Day of Week"
        Me.ColumnHeader3.Width = 96
        '
        'ColumnHeader94
        '
        Me.ColumnHeader94.Text = "Hrs"
        Me.ColumnHeader94.Width = 50
        '
        'ColumnHeader95
        '
        Me.ColumnHeader95.Text = "Hrs Used"
        Me.ColumnHeader95.Width = 69
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Max Hrs"
        Me.ColumnHeader4.Width = 72
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Payroll ID"
        Me.ColumnHeader5.Width = 70
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(272, 64)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(28, 24)
        Me.Label19.TabIndex = 171
        Me.Label19.Text = "and"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.SystemColors.Control
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(16, 64)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(128, 17)
        Me.Label23.TabIndex = 169
        Me.Label23.Text = "Absences between:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lueAbsenceCodes
        '
        Me.lueAbsenceCodes.Location = New System.Drawing.Point(152, 32)
        Me.lueAbsenceCodes.Name = "lueAbsenceCodes"
        Me.lueAbsenceCodes.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueAbsenceCodes.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 40), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description", 40)})
        Me.lueAbsenceCodes.Properties.DisplayMember = "Code"
        Me.lueAbsenceCodes.Properties.NullText = ""
        Me.lueAbsenceCodes.Properties.ShowFooter = False
        Me.lueAbsenceCodes.Properties.ShowHeader = False
        Me.lueAbsenceCodes.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.lueAbsenceCodes.Properties.ValueMember = "Code"
        Me.lueAbsenceCodes.Size = New System.Drawing.Size(192, 24)
        Me.lueAbsenceCodes.StyleController = Me.styleController
        Me.lueAbsenceCodes.TabIndex = 168
        '
        'Label43
        '
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(48, 32)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(96, 24)
        Me.Label43.TabIndex = 167
        Me.Label43.Text = "Absence Code:"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'accidentsTab
        '
        Me.accidentsTab.Controls.Add(Me.cmdDeleteAccident)
        Me.accidentsTab.Controls.Add(Me.cmdAccidentsShowMap)
        Me.accidentsTab.Controls.Add(Me.lstAccidents)
        Me.accidentsTab.Controls.Add(Me.TabControl1)
        Me.accidentsTab.ImageIndex = 4
        Me.accidentsTab.Location = New System.Drawing.Point(4, 29)
        Me.accidentsTab.Name = "accidentsTab"
        Me.accidentsTab.Size = New System.Drawing.Size(744, 415)
        Me.accidentsTab.TabIndex = 2
        Me.accidentsTab.Text = "Accidents"
        Me.accidentsTab.Visible = False
        '
        'cmdDeleteAccident
        '
        Me.cmdDeleteAccident.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdDeleteAccident.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDeleteAccident.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDeleteAccident.Enabled = False
        Me.cmdDeleteAccident.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDeleteAccident.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDeleteAccident.Location = New System.Drawing.Point(672, 384)
        Me.cmdDeleteAccident.Name = "cmdDeleteAccident"
        Me.cmdDeleteAccident.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDeleteAccident.Size = New System.Drawing.Size(64, 24)
        Me.cmdDeleteAccident.TabIndex = 281
        Me.cmdDeleteAccident.Text = "Delete"
        '
        'cmdAccidentsShowMap
        '
        Me.cmdAccidentsShowMap.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdAccidentsShowMap.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAccidentsShowMap.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAccidentsShowMap.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAccidentsShowMap.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAccidentsShowMap.Location = New System.Drawing.Point(8, 384)
        Me.cmdAccidentsShowMap.Name = "cmdAccidentsShowMap"
        Me.cmdAccidentsShowMap.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAccidentsShowMap.Size = New System.Drawing.Size(95, 24)
        Me.cmdAccidentsShowMap.TabIndex = 279
        Me.cmdAccidentsShowMap.Text = "Show on Map"
        '
        'lstAccidents
        '
        Me.lstAccidents.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstAccidents.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader22, Me.ColumnHeader23, Me.ColumnHeader24, Me.ColumnHeader44, Me.ColumnHeader45, Me.ColumnHeader46, Me.ColumnHeader47})
        Me.lstAccidents.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstAccidents.FullRowSelect = True
        Me.lstAccidents.HideSelection = False
        Me.lstAccidents.Location = New System.Drawing.Point(8, 176)
        Me.lstAccidents.Name = "lstAccidents"
        Me.lstAccidents.Size = New System.Drawing.Size(728, 192)
        Me.lstAccidents.TabIndex = 270
        Me.lstAccidents.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "Date"
        Me.ColumnHeader22.Width = 69
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "Time"
        Me.ColumnHeader23.Width = 75
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "Type"
        Me.ColumnHeader24.Width = 150
        '
        'ColumnHeader44
        '
        Me.ColumnHeader44.Text = "Location"
        Me.ColumnHeader44.Width = 250
        '
        'ColumnHeader45
        '
        Me.ColumnHeader45.Text = "Vehicle"
        Me.ColumnHeader45.Width = 69
        '
        'ColumnHeader46
        '
        Me.ColumnHeader46.Text = "Emp #"
        '
        'ColumnHeader47
        '
        Me.ColumnHeader47.Text = "Name"
        Me.ColumnHeader47.Width = 200
        '
        'TabControl1
        '
        Me.TabControl1.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabControl1.Controls.Add(Me.TabPage9)
        Me.TabControl1.Controls.Add(Me.TabPage10)
        Me.TabControl1.Controls.Add(Me.TabPage11)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(8, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(728, 160)
        Me.TabControl1.TabIndex = 196
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.txtEndTime)
        Me.TabPage9.Controls.Add(Me.txtBeginTime)
        Me.TabPage9.Controls.Add(Me.cmdEndClock)
        Me.TabPage9.Controls.Add(Me.cmdBeginClock)
        Me.TabPage9.Controls.Add(Me.dteAccidentEnd)
        Me.TabPage9.Controls.Add(Me.dteAccidentStart)
        Me.TabPage9.Controls.Add(Me.chkAccidentSearchEntire)
        Me.TabPage9.Controls.Add(Me.Label24)
        Me.TabPage9.Controls.Add(Me.rdCITNO)
        Me.TabPage9.Controls.Add(Me.rdCITYES)
        Me.TabPage9.Controls.Add(Me.lueAccidentVehicle)
        Me.TabPage9.Controls.Add(Me.lueAccidentType)
        Me.TabPage9.Controls.Add(Me.Label42)
        Me.TabPage9.Controls.Add(Me.Label44)
        Me.TabPage9.Controls.Add(Me.Label45)
        Me.TabPage9.Controls.Add(Me.Label46)
        Me.TabPage9.Controls.Add(Me.Label47)
        Me.TabPage9.Controls.Add(Me.txtAccidentNum)
        Me.TabPage9.Controls.Add(Me.txtAccidentLocation)
        Me.TabPage9.Controls.Add(Me.lblACCADDR)
        Me.TabPage9.Controls.Add(Me.Label48)
        Me.TabPage9.Controls.Add(Me.Label52)
        Me.TabPage9.Location = New System.Drawing.Point(4, 4)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(720, 134)
        Me.TabPage9.TabIndex = 0
        Me.TabPage9.Text = "General"
        '
        'txtEndTime
        '
        Me.txtEndTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndTime.Location = New System.Drawing.Point(624, 80)
        Me.txtEndTime.Name = "txtEndTime"
        Me.txtEndTime.Size = New System.Drawing.Size(64, 22)
        Me.txtEndTime.TabIndex = 279
        Me.txtEndTime.Text = ""
        '
        'txtBeginTime
        '
        Me.txtBeginTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBeginTime.Location = New System.Drawing.Point(496, 80)
        Me.txtBeginTime.Name = "txtBeginTime"
        Me.txtBeginTime.Size = New System.Drawing.Size(64, 22)
        Me.txtBeginTime.TabIndex = 278
        Me.txtBeginTime.Text = ""
        '
        'cmdEndClock
        '
        Me.cmdEndClock.Image = CType(resources.GetObject("cmdEndClock.Image"), System.Drawing.Image)
        Me.cmdEndClock.Location = New System.Drawing.Point(688, 79)
        Me.cmdEndClock.Name = "cmdEndClock"
        Me.cmdEndClock.Size = New System.Drawing.Size(24, 24)
        Me.cmdEndClock.TabIndex = 277
        '
        'cmdBeginClock
        '
        Me.cmdBeginClock.Image = CType(resources.GetObject("cmdBeginClock.Image"), System.Drawing.Image)
        Me.cmdBeginClock.Location = New System.Drawing.Point(560, 79)
        Me.cmdBeginClock.Name = "cmdBeginClock"
        Me.cmdBeginClock.Size = New System.Drawing.Size(24, 24)
        Me.cmdBeginClock.TabIndex = 276
        '
        'dteAccidentEnd
        '
        Me.dteAccidentEnd.EditValue = Nothing
        Me.dteAccidentEnd.Location = New System.Drawing.Point(272, 80)
        Me.dteAccidentEnd.Name = "dteAccidentEnd"
        Me.dteAccidentEnd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteAccidentEnd.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.dteAccidentEnd.Size = New System.Drawing.Size(96, 24)
        Me.dteAccidentEnd.StyleController = Me.styleController
        Me.dteAccidentEnd.TabIndex = 275
        '
        'dteAccidentStart
        '
        Me.dteAccidentStart.EditValue = Nothing
        Me.dteAccidentStart.Location = New System.Drawing.Point(144, 80)
        Me.dteAccidentStart.Name = "dteAccidentStart"
        Me.dteAccidentStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteAccidentStart.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.dteAccidentStart.Size = New System.Drawing.Size(96, 24)
        Me.dteAccidentStart.StyleController = Me.styleController
        Me.dteAccidentStart.TabIndex = 274
        '
        'chkAccidentSearchEntire
        '
        Me.chkAccidentSearchEntire.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.chkAccidentSearchEntire.BackColor = System.Drawing.SystemColors.Control
        Me.chkAccidentSearchEntire.Checked = True
        Me.chkAccidentSearchEntire.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAccidentSearchEntire.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkAccidentSearchEntire.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAccidentSearchEntire.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAccidentSearchEntire.Location = New System.Drawing.Point(336, 48)
        Me.chkAccidentSearchEntire.Name = "chkAccidentSearchEntire"
        Me.chkAccidentSearchEntire.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkAccidentSearchEntire.Size = New System.Drawing.Size(112, 25)
        Me.chkAccidentSearchEntire.TabIndex = 220
        Me.chkAccidentSearchEntire.Text = "Search Entire"
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.SystemColors.Control
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(288, 135)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(104, 17)
        Me.Label24.TabIndex = 219
        Me.Label24.Text = "Citation Issued:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdCITNO
        '
        Me.rdCITNO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdCITNO.Location = New System.Drawing.Point(368, 151)
        Me.rdCITNO.Name = "rdCITNO"
        Me.rdCITNO.Size = New System.Drawing.Size(64, 32)
        Me.rdCITNO.TabIndex = 218
        Me.rdCITNO.Text = "No"
        '
        'rdCITYES
        '
        Me.rdCITYES.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdCITYES.Location = New System.Drawing.Point(304, 151)
        Me.rdCITYES.Name = "rdCITYES"
        Me.rdCITYES.Size = New System.Drawing.Size(64, 32)
        Me.rdCITYES.TabIndex = 217
        Me.rdCITYES.Text = "Yes"
        '
        'lueAccidentVehicle
        '
        Me.lueAccidentVehicle.Location = New System.Drawing.Point(576, 16)
        Me.lueAccidentVehicle.Name = "lueAccidentVehicle"
        Me.lueAccidentVehicle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueAccidentVehicle.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default])})
        Me.lueAccidentVehicle.Properties.DisplayMember = "Code"
        Me.lueAccidentVehicle.Properties.NullText = ""
        Me.lueAccidentVehicle.Properties.ShowFooter = False
        Me.lueAccidentVehicle.Properties.ShowHeader = False
        Me.lueAccidentVehicle.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.lueAccidentVehicle.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.lueAccidentVehicle.Properties.ValueMember = "Code"
        Me.lueAccidentVehicle.Size = New System.Drawing.Size(136, 24)
        Me.lueAccidentVehicle.StyleController = Me.styleController
        Me.lueAccidentVehicle.TabIndex = 216
        '
        'lueAccidentType
        '
        Me.lueAccidentType.Location = New System.Drawing.Point(576, 48)
        Me.lueAccidentType.Name = "lueAccidentType"
        Me.lueAccidentType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueAccidentType.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default])})
        Me.lueAccidentType.Properties.DisplayMember = "Code"
        Me.lueAccidentType.Properties.NullText = ""
        Me.lueAccidentType.Properties.ShowFooter = False
        Me.lueAccidentType.Properties.ShowHeader = False
        Me.lueAccidentType.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.lueAccidentType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.lueAccidentType.Properties.ValueMember = "Code"
        Me.lueAccidentType.Size = New System.Drawing.Size(136, 24)
        Me.lueAccidentType.StyleController = Me.styleController
        Me.lueAccidentType.TabIndex = 215
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.SystemColors.Control
        Me.Label42.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label42.Location = New System.Drawing.Point(472, 52)
        Me.Label42.Name = "Label42"
        Me.Label42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label42.Size = New System.Drawing.Size(104, 17)
        Me.Label42.TabIndex = 214
        Me.Label42.Text = "Accident Type:"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.SystemColors.Control
        Me.Label44.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label44.Location = New System.Drawing.Point(592, 79)
        Me.Label44.Name = "Label44"
        Me.Label44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label44.Size = New System.Drawing.Size(28, 24)
        Me.Label44.TabIndex = 212
        Me.Label44.Text = "and"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.SystemColors.Control
        Me.Label45.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label45.Location = New System.Drawing.Point(504, 20)
        Me.Label45.Name = "Label45"
        Me.Label45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label45.Size = New System.Drawing.Size(72, 16)
        Me.Label45.TabIndex = 211
        Me.Label45.Text = "Vehicle #: "
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.SystemColors.Control
        Me.Label46.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label46.Location = New System.Drawing.Point(400, 83)
        Me.Label46.Name = "Label46"
        Me.Label46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label46.Size = New System.Drawing.Size(96, 17)
        Me.Label46.TabIndex = 205
        Me.Label46.Text = "Time between:"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.SystemColors.Control
        Me.Label47.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label47.Location = New System.Drawing.Point(32, 19)
        Me.Label47.Name = "Label47"
        Me.Label47.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label47.Size = New System.Drawing.Size(72, 17)
        Me.Label47.TabIndex = 202
        Me.Label47.Text = "Accident #:"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAccidentNum
        '
        Me.txtAccidentNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccidentNum.Location = New System.Drawing.Point(112, 16)
        Me.txtAccidentNum.MaxLength = 14
        Me.txtAccidentNum.Name = "txtAccidentNum"
        Me.txtAccidentNum.Size = New System.Drawing.Size(136, 22)
        Me.txtAccidentNum.TabIndex = 201
        Me.txtAccidentNum.Text = ""
        '
        'txtAccidentLocation
        '
        Me.txtAccidentLocation.AcceptsReturn = True
        Me.txtAccidentLocation.AutoSize = False
        Me.txtAccidentLocation.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccidentLocation.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccidentLocation.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccidentLocation.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccidentLocation.Location = New System.Drawing.Point(112, 48)
        Me.txtAccidentLocation.MaxLength = 0
        Me.txtAccidentLocation.Name = "txtAccidentLocation"
        Me.txtAccidentLocation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccidentLocation.Size = New System.Drawing.Size(216, 25)
        Me.txtAccidentLocation.TabIndex = 199
        Me.txtAccidentLocation.Text = ""
        '
        'lblACCADDR
        '
        Me.lblACCADDR.BackColor = System.Drawing.SystemColors.Control
        Me.lblACCADDR.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblACCADDR.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblACCADDR.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblACCADDR.Location = New System.Drawing.Point(8, 48)
        Me.lblACCADDR.Name = "lblACCADDR"
        Me.lblACCADDR.RightToLeft = System.Windows.Forms.RightToLeft.No
    End Sub

End Class
