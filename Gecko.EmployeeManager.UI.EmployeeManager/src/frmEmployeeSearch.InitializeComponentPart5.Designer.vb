Partial Class frmEmployeeSearch
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.lblACCADDR.Size = New System.Drawing.Size(96, 25)
        Me.lblACCADDR.TabIndex = 200
        Me.lblACCADDR.Text = "Addr/Location:"
        Me.lblACCADDR.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label48.BackColor = System.Drawing.SystemColors.Control
        Me.Label48.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label48.Location = New System.Drawing.Point(8, 84)
        Me.Label48.Name = "Label48"
        Me.Label48.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label48.Size = New System.Drawing.Size(136, 17)
        Me.Label48.TabIndex = 198
        Me.Label48.Text = "Accident Dt between:"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label52.BackColor = System.Drawing.SystemColors.Control
        Me.Label52.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label52.Location = New System.Drawing.Point(240, 80)
        Me.Label52.Name = "Label52"
        Me.Label52.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label52.Size = New System.Drawing.Size(28, 24)
        Me.Label52.TabIndex = 194
        Me.Label52.Text = "and"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TabPage10.Controls.Add(Me.GroupBox2)
        Me.TabPage10.Controls.Add(Me.chkPreventable)
        Me.TabPage10.Controls.Add(Me.lueDamage)
        Me.TabPage10.Controls.Add(Me.lueInjury)
        Me.TabPage10.Controls.Add(Me.lueInUseFor)
        Me.TabPage10.Controls.Add(Me.Label53)
        Me.TabPage10.Controls.Add(Me.txtRUN)
        Me.TabPage10.Controls.Add(Me.txtNumPassengers)
        Me.TabPage10.Controls.Add(Me.GroupBox3)
        Me.TabPage10.Controls.Add(Me.Label54)
        Me.TabPage10.Controls.Add(Me.Label55)
        Me.TabPage10.Controls.Add(Me.Label56)
        Me.TabPage10.Controls.Add(Me.Label57)
        Me.TabPage10.Controls.Add(Me.Label58)
        Me.TabPage10.Controls.Add(Me.lstFactors)
        Me.TabPage10.Location = New System.Drawing.Point(4, 4)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(720, 134)
        Me.TabPage10.TabIndex = 1
        Me.TabPage10.Text = "Details & Contributing Factors"
        Me.TabPage10.Visible = False
        Me.GroupBox2.Controls.Add(Me.radCitation)
        Me.GroupBox2.Controls.Add(Me.radNoCitation)
        Me.GroupBox2.Location = New System.Drawing.Point(584, 72)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(128, 48)
        Me.GroupBox2.TabIndex = 202
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Citation Issued:"
        Me.radCitation.BackColor = System.Drawing.SystemColors.Control
        Me.radCitation.Cursor = System.Windows.Forms.Cursors.Default
        Me.radCitation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radCitation.ForeColor = System.Drawing.SystemColors.ControlText
        Me.radCitation.Location = New System.Drawing.Point(14, 16)
        Me.radCitation.Name = "radCitation"
        Me.radCitation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.radCitation.Size = New System.Drawing.Size(49, 16)
        Me.radCitation.TabIndex = 3
        Me.radCitation.Text = "Yes"
        Me.radNoCitation.BackColor = System.Drawing.SystemColors.Control
        Me.radNoCitation.Cursor = System.Windows.Forms.Cursors.Default
        Me.radNoCitation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radNoCitation.ForeColor = System.Drawing.SystemColors.ControlText
        Me.radNoCitation.Location = New System.Drawing.Point(69, 16)
        Me.radNoCitation.Name = "radNoCitation"
        Me.radNoCitation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.radNoCitation.Size = New System.Drawing.Size(46, 16)
        Me.radNoCitation.TabIndex = 2
        Me.radNoCitation.Text = "No"
        Me.chkPreventable.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPreventable.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPreventable.Location = New System.Drawing.Point(608, 32)
        Me.chkPreventable.Name = "chkPreventable"
        Me.chkPreventable.Size = New System.Drawing.Size(104, 32)
        Me.chkPreventable.TabIndex = 198
        Me.chkPreventable.Text = "Preventable?"
        Me.lueDamage.Location = New System.Drawing.Point(288, 95)
        Me.lueDamage.Name = "lueDamage"
        Me.lueDamage.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueDamage.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default])})
        Me.lueDamage.Properties.DisplayMember = "Code"
        Me.lueDamage.Properties.NullText = ""
        Me.lueDamage.Properties.ShowFooter = False
        Me.lueDamage.Properties.ShowHeader = False
        Me.lueDamage.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.lueDamage.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.lueDamage.Properties.ValueMember = "Code"
        Me.lueDamage.Size = New System.Drawing.Size(136, 24)
        Me.lueDamage.StyleController = Me.styleController
        Me.lueDamage.TabIndex = 187
        Me.lueInjury.Location = New System.Drawing.Point(288, 43)
        Me.lueInjury.Name = "lueInjury"
        Me.lueInjury.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueInjury.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default])})
        Me.lueInjury.Properties.DisplayMember = "Code"
        Me.lueInjury.Properties.NullText = ""
        Me.lueInjury.Properties.ShowFooter = False
        Me.lueInjury.Properties.ShowHeader = False
        Me.lueInjury.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.lueInjury.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.lueInjury.Properties.ValueMember = "Code"
        Me.lueInjury.Size = New System.Drawing.Size(136, 24)
        Me.lueInjury.StyleController = Me.styleController
        Me.lueInjury.TabIndex = 186
        Me.lueInUseFor.Location = New System.Drawing.Point(288, 16)
        Me.lueInUseFor.Name = "lueInUseFor"
        Me.lueInUseFor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueInUseFor.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default])})
        Me.lueInUseFor.Properties.DisplayMember = "Code"
        Me.lueInUseFor.Properties.NullText = ""
        Me.lueInUseFor.Properties.ShowFooter = False
        Me.lueInUseFor.Properties.ShowHeader = False
        Me.lueInUseFor.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.lueInUseFor.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.lueInUseFor.Properties.ValueMember = "Code"
        Me.lueInUseFor.Size = New System.Drawing.Size(136, 24)
        Me.lueInUseFor.StyleController = Me.styleController
        Me.lueInUseFor.TabIndex = 184
        Me.Label53.BackColor = System.Drawing.SystemColors.Control
        Me.Label53.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label53.Location = New System.Drawing.Point(216, 20)
        Me.Label53.Name = "Label53"
        Me.Label53.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label53.Size = New System.Drawing.Size(72, 17)
        Me.Label53.TabIndex = 183
        Me.Label53.Text = "In Use For:"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtRUN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRUN.Location = New System.Drawing.Point(288, 70)
        Me.txtRUN.MaxLength = 14
        Me.txtRUN.Name = "txtRUN"
        Me.txtRUN.Size = New System.Drawing.Size(136, 22)
        Me.txtRUN.TabIndex = 182
        Me.txtRUN.Text = ""
        Me.txtNumPassengers.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumPassengers.Location = New System.Drawing.Point(656, 8)
        Me.txtNumPassengers.MaxLength = 14
        Me.txtNumPassengers.Name = "txtNumPassengers"
        Me.txtNumPassengers.Size = New System.Drawing.Size(56, 22)
        Me.txtNumPassengers.TabIndex = 181
        Me.txtNumPassengers.Text = ""
        Me.GroupBox3.Controls.Add(Me.chkFIRSTAID)
        Me.GroupBox3.Controls.Add(Me.chkFIREEXT)
        Me.GroupBox3.Location = New System.Drawing.Point(440, 48)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(136, 72)
        Me.GroupBox3.TabIndex = 180
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Used?"
        Me.chkFIRSTAID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFIRSTAID.Location = New System.Drawing.Point(8, 40)
        Me.chkFIRSTAID.Name = "chkFIRSTAID"
        Me.chkFIRSTAID.Size = New System.Drawing.Size(96, 24)
        Me.chkFIRSTAID.TabIndex = 1
        Me.chkFIRSTAID.Text = "First Aid Kit"
        Me.chkFIREEXT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFIREEXT.Location = New System.Drawing.Point(8, 16)
        Me.chkFIREEXT.Name = "chkFIREEXT"
        Me.chkFIREEXT.Size = New System.Drawing.Size(124, 24)
        Me.chkFIREEXT.TabIndex = 0
        Me.chkFIREEXT.Text = "Fire Extinguisher"
        Me.Label54.BackColor = System.Drawing.SystemColors.Control
        Me.Label54.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label54.Location = New System.Drawing.Point(216, 99)
        Me.Label54.Name = "Label54"
        Me.Label54.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label54.Size = New System.Drawing.Size(72, 17)
        Me.Label54.TabIndex = 179
        Me.Label54.Text = "Damage:"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label55.BackColor = System.Drawing.SystemColors.Control
        Me.Label55.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label55.Location = New System.Drawing.Point(216, 47)
        Me.Label55.Name = "Label55"
        Me.Label55.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label55.Size = New System.Drawing.Size(72, 17)
        Me.Label55.TabIndex = 178
        Me.Label55.Text = "Injury:"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label56.BackColor = System.Drawing.SystemColors.Control
        Me.Label56.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label56.Location = New System.Drawing.Point(440, 11)
        Me.Label56.Name = "Label56"
        Me.Label56.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label56.Size = New System.Drawing.Size(216, 17)
        Me.Label56.TabIndex = 176
        Me.Label56.Text = "Number of Passengers Exceeding:"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label57.BackColor = System.Drawing.SystemColors.Control
        Me.Label57.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label57.Location = New System.Drawing.Point(216, 73)
        Me.Label57.Name = "Label57"
        Me.Label57.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label57.Size = New System.Drawing.Size(72, 17)
        Me.Label57.TabIndex = 175
        Me.Label57.Text = "Run:"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label58.BackColor = System.Drawing.SystemColors.Control
        Me.Label58.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label58.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label58.Location = New System.Drawing.Point(8, 8)
        Me.Label58.Name = "Label58"
        Me.Label58.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label58.Size = New System.Drawing.Size(184, 16)
        Me.Label58.TabIndex = 35
        Me.Label58.Text = "Contributing Factors"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lstFactors.Location = New System.Drawing.Point(16, 32)
        Me.lstFactors.Name = "lstFactors"
        Me.lstFactors.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lstFactors.Size = New System.Drawing.Size(184, 82)
        Me.lstFactors.TabIndex = 34
        Me.TabPage11.Controls.Add(Me.lueAccidentUser7)
        Me.TabPage11.Controls.Add(Me.lueAccidentUser6)
        Me.TabPage11.Controls.Add(Me.lueAccidentUser5)
        Me.TabPage11.Controls.Add(Me.lueAccidentUser4)
        Me.TabPage11.Controls.Add(Me.lueAccidentUser3)
        Me.TabPage11.Controls.Add(Me.lueAccidentUser2)
        Me.TabPage11.Controls.Add(Me.lueAccidentUser1)
        Me.TabPage11.Controls.Add(Me.dteAccidentUserDT2)
        Me.TabPage11.Controls.Add(Me.dteAccidentUserDT1)
        Me.TabPage11.Controls.Add(Me.lblAccidentUser9)
        Me.TabPage11.Controls.Add(Me.lblAccidentUser8)
        Me.TabPage11.Controls.Add(Me.lblAccidentUser7)
        Me.TabPage11.Controls.Add(Me.lblAccidentUser3)
        Me.TabPage11.Controls.Add(Me.lblAccidentUser6)
        Me.TabPage11.Controls.Add(Me.lblAccidentUser5)
        Me.TabPage11.Controls.Add(Me.lblAccidentUser4)
        Me.TabPage11.Controls.Add(Me.lblAccidentUser2)
        Me.TabPage11.Controls.Add(Me.lblAccidentUser1)
        Me.TabPage11.Location = New System.Drawing.Point(4, 4)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Size = New System.Drawing.Size(720, 134)
        Me.TabPage11.TabIndex = 2
        Me.TabPage11.Text = "User/Custom"
        Me.TabPage11.Visible = False
        Me.lueAccidentUser7.Location = New System.Drawing.Point(600, 24)
        Me.lueAccidentUser7.Name = "lueAccidentUser7"
        Me.lueAccidentUser7.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueAccidentUser7.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default])})
        Me.lueAccidentUser7.Properties.DisplayMember = "Code"
        Me.lueAccidentUser7.Properties.NullText = ""
        Me.lueAccidentUser7.Properties.ShowFooter = False
        Me.lueAccidentUser7.Properties.ShowHeader = False
        Me.lueAccidentUser7.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.lueAccidentUser7.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.lueAccidentUser7.Properties.ValueMember = "Code"
        Me.lueAccidentUser7.Size = New System.Drawing.Size(112, 24)
        Me.lueAccidentUser7.StyleController = Me.styleController
        Me.lueAccidentUser7.TabIndex = 225
        Me.lueAccidentUser6.Location = New System.Drawing.Point(368, 88)
        Me.lueAccidentUser6.Name = "lueAccidentUser6"
        Me.lueAccidentUser6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueAccidentUser6.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default])})
        Me.lueAccidentUser6.Properties.DisplayMember = "Code"
        Me.lueAccidentUser6.Properties.NullText = ""
        Me.lueAccidentUser6.Properties.ShowFooter = False
        Me.lueAccidentUser6.Properties.ShowHeader = False
        Me.lueAccidentUser6.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.lueAccidentUser6.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.lueAccidentUser6.Properties.ValueMember = "Code"
        Me.lueAccidentUser6.Size = New System.Drawing.Size(112, 24)
        Me.lueAccidentUser6.StyleController = Me.styleController
        Me.lueAccidentUser6.TabIndex = 224
        Me.lueAccidentUser5.Location = New System.Drawing.Point(368, 56)
        Me.lueAccidentUser5.Name = "lueAccidentUser5"
        Me.lueAccidentUser5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueAccidentUser5.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default])})
        Me.lueAccidentUser5.Properties.DisplayMember = "Code"
        Me.lueAccidentUser5.Properties.NullText = ""
        Me.lueAccidentUser5.Properties.ShowFooter = False
        Me.lueAccidentUser5.Properties.ShowHeader = False
        Me.lueAccidentUser5.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.lueAccidentUser5.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.lueAccidentUser5.Properties.ValueMember = "Code"
        Me.lueAccidentUser5.Size = New System.Drawing.Size(112, 24)
        Me.lueAccidentUser5.StyleController = Me.styleController
        Me.lueAccidentUser5.TabIndex = 223
        Me.lueAccidentUser4.Location = New System.Drawing.Point(368, 24)
        Me.lueAccidentUser4.Name = "lueAccidentUser4"
        Me.lueAccidentUser4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueAccidentUser4.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default])})
        Me.lueAccidentUser4.Properties.DisplayMember = "Code"
        Me.lueAccidentUser4.Properties.NullText = ""
        Me.lueAccidentUser4.Properties.ShowFooter = False
        Me.lueAccidentUser4.Properties.ShowHeader = False
        Me.lueAccidentUser4.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.lueAccidentUser4.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.lueAccidentUser4.Properties.ValueMember = "Code"
        Me.lueAccidentUser4.Size = New System.Drawing.Size(112, 24)
        Me.lueAccidentUser4.StyleController = Me.styleController
        Me.lueAccidentUser4.TabIndex = 222
        Me.lueAccidentUser3.Location = New System.Drawing.Point(128, 88)
        Me.lueAccidentUser3.Name = "lueAccidentUser3"
        Me.lueAccidentUser3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueAccidentUser3.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default])})
        Me.lueAccidentUser3.Properties.DisplayMember = "Code"
        Me.lueAccidentUser3.Properties.NullText = ""
        Me.lueAccidentUser3.Properties.ShowFooter = False
        Me.lueAccidentUser3.Properties.ShowHeader = False
        Me.lueAccidentUser3.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.lueAccidentUser3.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.lueAccidentUser3.Properties.ValueMember = "Code"
        Me.lueAccidentUser3.Size = New System.Drawing.Size(112, 24)
        Me.lueAccidentUser3.StyleController = Me.styleController
        Me.lueAccidentUser3.TabIndex = 221
        Me.lueAccidentUser2.Location = New System.Drawing.Point(128, 56)
        Me.lueAccidentUser2.Name = "lueAccidentUser2"
        Me.lueAccidentUser2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueAccidentUser2.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default])})
        Me.lueAccidentUser2.Properties.DisplayMember = "Code"
        Me.lueAccidentUser2.Properties.NullText = ""
        Me.lueAccidentUser2.Properties.ShowFooter = False
        Me.lueAccidentUser2.Properties.ShowHeader = False
        Me.lueAccidentUser2.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.lueAccidentUser2.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.lueAccidentUser2.Properties.ValueMember = "Code"
        Me.lueAccidentUser2.Size = New System.Drawing.Size(112, 24)
        Me.lueAccidentUser2.StyleController = Me.styleController
        Me.lueAccidentUser2.TabIndex = 220
        Me.lueAccidentUser1.Location = New System.Drawing.Point(128, 24)
        Me.lueAccidentUser1.Name = "lueAccidentUser1"
        Me.lueAccidentUser1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueAccidentUser1.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default])})
        Me.lueAccidentUser1.Properties.DisplayMember = "Code"
        Me.lueAccidentUser1.Properties.NullText = ""
        Me.lueAccidentUser1.Properties.ShowFooter = False
        Me.lueAccidentUser1.Properties.ShowHeader = False
        Me.lueAccidentUser1.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.lueAccidentUser1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.lueAccidentUser1.Properties.ValueMember = "Code"
        Me.lueAccidentUser1.Size = New System.Drawing.Size(112, 24)
        Me.lueAccidentUser1.StyleController = Me.styleController
        Me.lueAccidentUser1.TabIndex = 219
        Me.dteAccidentUserDT2.EditValue = Nothing
        Me.dteAccidentUserDT2.Location = New System.Drawing.Point(600, 88)
        Me.dteAccidentUserDT2.Name = "dteAccidentUserDT2"
        Me.dteAccidentUserDT2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteAccidentUserDT2.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.dteAccidentUserDT2.Size = New System.Drawing.Size(112, 24)
        Me.dteAccidentUserDT2.StyleController = Me.styleController
        Me.dteAccidentUserDT2.TabIndex = 212
        Me.dteAccidentUserDT1.EditValue = Nothing
        Me.dteAccidentUserDT1.Location = New System.Drawing.Point(600, 56)
        Me.dteAccidentUserDT1.Name = "dteAccidentUserDT1"
        Me.dteAccidentUserDT1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteAccidentUserDT1.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.dteAccidentUserDT1.Size = New System.Drawing.Size(112, 24)
        Me.dteAccidentUserDT1.StyleController = Me.styleController
        Me.dteAccidentUserDT1.TabIndex = 211
        Me.lblAccidentUser9.BackColor = System.Drawing.SystemColors.Control
        Me.lblAccidentUser9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAccidentUser9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAccidentUser9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAccidentUser9.Location = New System.Drawing.Point(488, 88)
        Me.lblAccidentUser9.Name = "lblAccidentUser9"
        Me.lblAccidentUser9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAccidentUser9.Size = New System.Drawing.Size(104, 29)
        Me.lblAccidentUser9.TabIndex = 209
        Me.lblAccidentUser9.Text = "User Dt2:"
        Me.lblAccidentUser9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblAccidentUser8.BackColor = System.Drawing.SystemColors.Control
        Me.lblAccidentUser8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAccidentUser8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAccidentUser8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAccidentUser8.Location = New System.Drawing.Point(488, 56)
        Me.lblAccidentUser8.Name = "lblAccidentUser8"
        Me.lblAccidentUser8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAccidentUser8.Size = New System.Drawing.Size(104, 29)
        Me.lblAccidentUser8.TabIndex = 208
        Me.lblAccidentUser8.Text = "User Dt1:"
        Me.lblAccidentUser8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblAccidentUser7.BackColor = System.Drawing.SystemColors.Control
        Me.lblAccidentUser7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAccidentUser7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAccidentUser7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAccidentUser7.Location = New System.Drawing.Point(488, 24)
        Me.lblAccidentUser7.Name = "lblAccidentUser7"
        Me.lblAccidentUser7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAccidentUser7.Size = New System.Drawing.Size(104, 29)
        Me.lblAccidentUser7.TabIndex = 207
        Me.lblAccidentUser7.Text = "User7:"
        Me.lblAccidentUser7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblAccidentUser3.BackColor = System.Drawing.SystemColors.Control
        Me.lblAccidentUser3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAccidentUser3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAccidentUser3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAccidentUser3.Location = New System.Drawing.Point(16, 86)
        Me.lblAccidentUser3.Name = "lblAccidentUser3"
        Me.lblAccidentUser3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAccidentUser3.Size = New System.Drawing.Size(104, 29)
        Me.lblAccidentUser3.TabIndex = 206
        Me.lblAccidentUser3.Text = "User3:"
        Me.lblAccidentUser3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblAccidentUser6.BackColor = System.Drawing.SystemColors.Control
        Me.lblAccidentUser6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAccidentUser6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAccidentUser6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAccidentUser6.Location = New System.Drawing.Point(256, 88)
        Me.lblAccidentUser6.Name = "lblAccidentUser6"
        Me.lblAccidentUser6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAccidentUser6.Size = New System.Drawing.Size(104, 29)
        Me.lblAccidentUser6.TabIndex = 205
        Me.lblAccidentUser6.Text = "User6:"
        Me.lblAccidentUser6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblAccidentUser5.BackColor = System.Drawing.SystemColors.Control
        Me.lblAccidentUser5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAccidentUser5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAccidentUser5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAccidentUser5.Location = New System.Drawing.Point(256, 56)
        Me.lblAccidentUser5.Name = "lblAccidentUser5"
        Me.lblAccidentUser5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAccidentUser5.Size = New System.Drawing.Size(104, 29)
        Me.lblAccidentUser5.TabIndex = 204
        Me.lblAccidentUser5.Text = "User5:"
        Me.lblAccidentUser5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblAccidentUser4.BackColor = System.Drawing.SystemColors.Control
        Me.lblAccidentUser4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAccidentUser4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAccidentUser4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAccidentUser4.Location = New System.Drawing.Point(256, 24)
        Me.lblAccidentUser4.Name = "lblAccidentUser4"
        Me.lblAccidentUser4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAccidentUser4.Size = New System.Drawing.Size(104, 29)
        Me.lblAccidentUser4.TabIndex = 203
        Me.lblAccidentUser4.Text = "User4:"
        Me.lblAccidentUser4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblAccidentUser2.BackColor = System.Drawing.SystemColors.Control
        Me.lblAccidentUser2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAccidentUser2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAccidentUser2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAccidentUser2.Location = New System.Drawing.Point(16, 54)
        Me.lblAccidentUser2.Name = "lblAccidentUser2"
        Me.lblAccidentUser2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAccidentUser2.Size = New System.Drawing.Size(104, 29)
        Me.lblAccidentUser2.TabIndex = 202
        Me.lblAccidentUser2.Text = "User2:"
        Me.lblAccidentUser2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblAccidentUser1.BackColor = System.Drawing.SystemColors.Control
        Me.lblAccidentUser1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAccidentUser1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAccidentUser1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAccidentUser1.Location = New System.Drawing.Point(16, 22)
        Me.lblAccidentUser1.Name = "lblAccidentUser1"
        Me.lblAccidentUser1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAccidentUser1.Size = New System.Drawing.Size(104, 29)
        Me.lblAccidentUser1.TabIndex = 201
        Me.lblAccidentUser1.Text = "User1:"
        Me.lblAccidentUser1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdSearch.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdSearch.Enabled = False
        Me.cmdSearch.Location = New System.Drawing.Point(8, 520)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(88, 32)
        Me.cmdSearch.TabIndex = 269
        Me.cmdSearch.Text = "Find Now"
        Me.cmdReset.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdReset.Location = New System.Drawing.Point(104, 520)
        Me.cmdReset.Name = "cmdReset"
        Me.cmdReset.Size = New System.Drawing.Size(88, 32)
        Me.cmdReset.TabIndex = 270
        Me.cmdReset.Text = "Reset"
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(672, 520)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(88, 32)
        Me.cmdExit.TabIndex = 271
        Me.cmdExit.Text = "Exit"
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.Enabled = False
        Me.cmdPrint.Location = New System.Drawing.Point(576, 520)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(88, 32)
        Me.cmdPrint.TabIndex = 272
        Me.cmdPrint.Text = "Print"
        Me.cmdGroupTraining.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdGroupTraining.Enabled = False
        Me.cmdGroupTraining.Location = New System.Drawing.Point(208, 520)
        Me.cmdGroupTraining.Name = "cmdGroupTraining"
        Me.cmdGroupTraining.Size = New System.Drawing.Size(112, 32)
        Me.cmdGroupTraining.TabIndex = 273
        Me.cmdGroupTraining.Text = "Group Training"
        Me.cmdGroupReminder.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdGroupReminder.Enabled = False
        Me.cmdGroupReminder.Location = New System.Drawing.Point(328, 520)
        Me.cmdGroupReminder.Name = "cmdGroupReminder"
        Me.cmdGroupReminder.Size = New System.Drawing.Size(112, 32)
        Me.cmdGroupReminder.TabIndex = 274
        Me.cmdGroupReminder.Text = "Group Reminder"
        Me.lblRecordsFound.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRecordsFound.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRecordsFound.Location = New System.Drawing.Point(560, 56)
        Me.lblRecordsFound.Name = "lblRecordsFound"
        Me.lblRecordsFound.Size = New System.Drawing.Size(192, 24)
        Me.lblRecordsFound.TabIndex = 275
        Me.lblRecordsFound.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdUpdateAbsenceHours.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdUpdateAbsenceHours.Enabled = False
        Me.cmdUpdateAbsenceHours.Location = New System.Drawing.Point(448, 520)
        Me.cmdUpdateAbsenceHours.Name = "cmdUpdateAbsenceHours"
        Me.cmdUpdateAbsenceHours.Size = New System.Drawing.Size(112, 32)
        Me.cmdUpdateAbsenceHours.TabIndex = 276
        Me.cmdUpdateAbsenceHours.Text = "Update Absence Hours"
        Me.AcceptButton = Me.cmdSearch
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(768, 561)
        Me.Controls.Add(Me.cmdUpdateAbsenceHours)
        Me.Controls.Add(Me.lblRecordsFound)
        Me.Controls.Add(Me.cmdGroupReminder)
        Me.Controls.Add(Me.cmdGroupTraining)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdReset)
        Me.Controls.Add(Me.cmdSearch)
        Me.Controls.Add(Me.imgMain)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lblDate)
        Me.Controls.Add(Me.tabMain)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Location = New System.Drawing.Point(4, 30)
        Me.Menu = Me.MainMenu1
        Me.Name = "frmEmployeeSearch"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Search Employees"
        Me.tabMain.ResumeLayout(False)
        Me.employeeTab.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        CType(Me.txeSSN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.styleController, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueEthnicity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.genderFrame.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        CType(Me.lueStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueVehicleType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueVehicle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueDepartment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueDivision.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage14.ResumeLayout(False)
        CType(Me.lueBirthday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteInactiveStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteInactiveEnd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteCertStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteCertEnd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteLicStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteLicEnd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteHireStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteHireEnd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteBirthdayStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteBirthdayEnd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabUser.ResumeLayout(False)
        CType(Me.dteUserDT5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteUserDT4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteUserDT3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteUserDT2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteUserDT1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueUser10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueUser9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueUser8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueUser7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueUser6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueUser5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueUser4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueUser3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueUser2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueUser1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage15.ResumeLayout(False)
        Me.remindersTab.ResumeLayout(False)
        Me.TabControl3.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dteDueStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteDueEnd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDueWithin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueCategory.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        Me.trainingTab.ResumeLayout(False)
        Me.TabControl4.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.lueGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        CType(Me.dteTrainingEnd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteTrainingStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        CType(Me.lueTRAININGCODE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage13.ResumeLayout(False)
        Me.absencesTab.ResumeLayout(False)
        CType(Me.dteAbsenceEnd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteAbsenceStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueAbsenceCodes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.accidentsTab.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage9.ResumeLayout(False)
        CType(Me.dteAccidentEnd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteAccidentStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueAccidentVehicle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueAccidentType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage10.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.lueDamage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueInjury.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueInUseFor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.TabPage11.ResumeLayout(False)
        CType(Me.lueAccidentUser7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueAccidentUser6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueAccidentUser5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueAccidentUser4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueAccidentUser3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueAccidentUser2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueAccidentUser1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteAccidentUserDT2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteAccidentUserDT1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub


End Class
