Partial Class frmEmployeeSearch
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
            Me.dteUserDT1.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
            Me.dteUserDT1.Size = New System.Drawing.Size(112, 24)
            Me.dteUserDT1.StyleController = Me.styleController
            Me.dteUserDT1.TabIndex = 307
            '
            'lblUser15
            '
            Me.lblUser15.BackColor = System.Drawing.SystemColors.Control
            Me.lblUser15.Cursor = System.Windows.Forms.Cursors.Default
            Me.lblUser15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblUser15.ForeColor = System.Drawing.SystemColors.ControlText
            Me.lblUser15.Location = New System.Drawing.Point(488, 104)
            Me.lblUser15.Name = "lblUser15"
            Me.lblUser15.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.lblUser15.Size = New System.Drawing.Size(104, 24)
            Me.lblUser15.TabIndex = 306
            Me.lblUser15.Text = "UserDT5:"
            Me.lblUser15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'lblUser14
            '
            Me.lblUser14.BackColor = System.Drawing.SystemColors.Control
            Me.lblUser14.Cursor = System.Windows.Forms.Cursors.Default
            Me.lblUser14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblUser14.ForeColor = System.Drawing.SystemColors.ControlText
            Me.lblUser14.Location = New System.Drawing.Point(488, 80)
            Me.lblUser14.Name = "lblUser14"
            Me.lblUser14.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.lblUser14.Size = New System.Drawing.Size(104, 24)
            Me.lblUser14.TabIndex = 305
            Me.lblUser14.Text = "UserDT4:"
            Me.lblUser14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'lblUser13
            '
            Me.lblUser13.BackColor = System.Drawing.SystemColors.Control
            Me.lblUser13.Cursor = System.Windows.Forms.Cursors.Default
            Me.lblUser13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblUser13.ForeColor = System.Drawing.SystemColors.ControlText
            Me.lblUser13.Location = New System.Drawing.Point(488, 56)
            Me.lblUser13.Name = "lblUser13"
            Me.lblUser13.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.lblUser13.Size = New System.Drawing.Size(104, 24)
            Me.lblUser13.TabIndex = 304
            Me.lblUser13.Text = "UserDT3:"
            Me.lblUser13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'lblUser12
            '
            Me.lblUser12.BackColor = System.Drawing.SystemColors.Control
            Me.lblUser12.Cursor = System.Windows.Forms.Cursors.Default
            Me.lblUser12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblUser12.ForeColor = System.Drawing.SystemColors.ControlText
            Me.lblUser12.Location = New System.Drawing.Point(488, 32)
            Me.lblUser12.Name = "lblUser12"
            Me.lblUser12.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.lblUser12.Size = New System.Drawing.Size(104, 24)
            Me.lblUser12.TabIndex = 303
            Me.lblUser12.Text = "UserDT2:"
            Me.lblUser12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'lblUser11
            '
            Me.lblUser11.BackColor = System.Drawing.SystemColors.Control
            Me.lblUser11.Cursor = System.Windows.Forms.Cursors.Default
            Me.lblUser11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblUser11.ForeColor = System.Drawing.SystemColors.ControlText
            Me.lblUser11.Location = New System.Drawing.Point(488, 8)
            Me.lblUser11.Name = "lblUser11"
            Me.lblUser11.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.lblUser11.Size = New System.Drawing.Size(104, 24)
            Me.lblUser11.TabIndex = 302
            Me.lblUser11.Text = "UserDT1:"
            Me.lblUser11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'lueUser10
            '
            Me.lueUser10.Location = New System.Drawing.Point(360, 104)
            Me.lueUser10.Name = "lueUser10"
            Me.lueUser10.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.lueUser10.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default)})
            Me.lueUser10.Properties.DisplayMember = "Code"
            Me.lueUser10.Properties.NullText = ""
            Me.lueUser10.Properties.ShowFooter = False
            Me.lueUser10.Properties.ShowHeader = False
            Me.lueUser10.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
            Me.lueUser10.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
            Me.lueUser10.Properties.ValueMember = "Code"
            Me.lueUser10.Size = New System.Drawing.Size(112, 24)
            Me.lueUser10.StyleController = Me.styleController
            Me.lueUser10.TabIndex = 301
            '
            'lblUser10
            '
            Me.lblUser10.BackColor = System.Drawing.SystemColors.Control
            Me.lblUser10.Cursor = System.Windows.Forms.Cursors.Default
            Me.lblUser10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblUser10.ForeColor = System.Drawing.SystemColors.ControlText
            Me.lblUser10.Location = New System.Drawing.Point(248, 104)
            Me.lblUser10.Name = "lblUser10"
            Me.lblUser10.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.lblUser10.Size = New System.Drawing.Size(104, 24)
            Me.lblUser10.TabIndex = 300
            Me.lblUser10.Text = "User10:"
            Me.lblUser10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'lueUser9
            '
            Me.lueUser9.Location = New System.Drawing.Point(360, 80)
            Me.lueUser9.Name = "lueUser9"
            Me.lueUser9.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.lueUser9.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default)})
            Me.lueUser9.Properties.DisplayMember = "Code"
            Me.lueUser9.Properties.NullText = ""
            Me.lueUser9.Properties.ShowFooter = False
            Me.lueUser9.Properties.ShowHeader = False
            Me.lueUser9.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
            Me.lueUser9.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
            Me.lueUser9.Properties.ValueMember = "Code"
            Me.lueUser9.Size = New System.Drawing.Size(112, 24)
            Me.lueUser9.StyleController = Me.styleController
            Me.lueUser9.TabIndex = 299
            '
            'lblUser9
            '
            Me.lblUser9.BackColor = System.Drawing.SystemColors.Control
            Me.lblUser9.Cursor = System.Windows.Forms.Cursors.Default
            Me.lblUser9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblUser9.ForeColor = System.Drawing.SystemColors.ControlText
            Me.lblUser9.Location = New System.Drawing.Point(248, 80)
            Me.lblUser9.Name = "lblUser9"
            Me.lblUser9.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.lblUser9.Size = New System.Drawing.Size(104, 24)
            Me.lblUser9.TabIndex = 298
            Me.lblUser9.Text = "User9:"
            Me.lblUser9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'lueUser8
            '
            Me.lueUser8.Location = New System.Drawing.Point(360, 56)
            Me.lueUser8.Name = "lueUser8"
            Me.lueUser8.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.lueUser8.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default)})
            Me.lueUser8.Properties.DisplayMember = "Code"
            Me.lueUser8.Properties.NullText = ""
            Me.lueUser8.Properties.ShowFooter = False
            Me.lueUser8.Properties.ShowHeader = False
            Me.lueUser8.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
            Me.lueUser8.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
            Me.lueUser8.Properties.ValueMember = "Code"
            Me.lueUser8.Size = New System.Drawing.Size(112, 24)
            Me.lueUser8.StyleController = Me.styleController
            Me.lueUser8.TabIndex = 297
            '
            'lblUser8
            '
            Me.lblUser8.BackColor = System.Drawing.SystemColors.Control
            Me.lblUser8.Cursor = System.Windows.Forms.Cursors.Default
            Me.lblUser8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblUser8.ForeColor = System.Drawing.SystemColors.ControlText
            Me.lblUser8.Location = New System.Drawing.Point(248, 56)
            Me.lblUser8.Name = "lblUser8"
            Me.lblUser8.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.lblUser8.Size = New System.Drawing.Size(104, 24)
            Me.lblUser8.TabIndex = 296
            Me.lblUser8.Text = "User8:"
            Me.lblUser8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'lueUser7
            '
            Me.lueUser7.Location = New System.Drawing.Point(360, 32)
            Me.lueUser7.Name = "lueUser7"
            Me.lueUser7.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.lueUser7.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default)})
            Me.lueUser7.Properties.DisplayMember = "Code"
            Me.lueUser7.Properties.NullText = ""
            Me.lueUser7.Properties.ShowFooter = False
            Me.lueUser7.Properties.ShowHeader = False
            Me.lueUser7.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
            Me.lueUser7.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
            Me.lueUser7.Properties.ValueMember = "Code"
            Me.lueUser7.Size = New System.Drawing.Size(112, 24)
            Me.lueUser7.StyleController = Me.styleController
            Me.lueUser7.TabIndex = 295
            '
            'lblUser7
            '
            Me.lblUser7.BackColor = System.Drawing.SystemColors.Control
            Me.lblUser7.Cursor = System.Windows.Forms.Cursors.Default
            Me.lblUser7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblUser7.ForeColor = System.Drawing.SystemColors.ControlText
            Me.lblUser7.Location = New System.Drawing.Point(248, 32)
            Me.lblUser7.Name = "lblUser7"
            Me.lblUser7.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.lblUser7.Size = New System.Drawing.Size(104, 24)
            Me.lblUser7.TabIndex = 294
            Me.lblUser7.Text = "User7:"
            Me.lblUser7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'lueUser6
            '
            Me.lueUser6.Location = New System.Drawing.Point(360, 8)
            Me.lueUser6.Name = "lueUser6"
            Me.lueUser6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.lueUser6.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default)})
            Me.lueUser6.Properties.DisplayMember = "Code"
            Me.lueUser6.Properties.NullText = ""
            Me.lueUser6.Properties.ShowFooter = False
            Me.lueUser6.Properties.ShowHeader = False
            Me.lueUser6.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
            Me.lueUser6.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
            Me.lueUser6.Properties.ValueMember = "Code"
            Me.lueUser6.Size = New System.Drawing.Size(112, 24)
            Me.lueUser6.StyleController = Me.styleController
            Me.lueUser6.TabIndex = 293
            '
            'lblUser6
            '
            Me.lblUser6.BackColor = System.Drawing.SystemColors.Control
            Me.lblUser6.Cursor = System.Windows.Forms.Cursors.Default
            Me.lblUser6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblUser6.ForeColor = System.Drawing.SystemColors.ControlText
            Me.lblUser6.Location = New System.Drawing.Point(248, 8)
            Me.lblUser6.Name = "lblUser6"
            Me.lblUser6.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.lblUser6.Size = New System.Drawing.Size(104, 24)
            Me.lblUser6.TabIndex = 292
            Me.lblUser6.Text = "User6:"
            Me.lblUser6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'lueUser5
            '
            Me.lueUser5.Location = New System.Drawing.Point(120, 104)
            Me.lueUser5.Name = "lueUser5"
            Me.lueUser5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.lueUser5.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default)})
            Me.lueUser5.Properties.DisplayMember = "Code"
            Me.lueUser5.Properties.NullText = ""
            Me.lueUser5.Properties.ShowFooter = False
            Me.lueUser5.Properties.ShowHeader = False
            Me.lueUser5.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
            Me.lueUser5.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
            Me.lueUser5.Properties.ValueMember = "Code"
            Me.lueUser5.Size = New System.Drawing.Size(112, 24)
            Me.lueUser5.StyleController = Me.styleController
            Me.lueUser5.TabIndex = 291
            '
            'lblUser5
            '
            Me.lblUser5.BackColor = System.Drawing.SystemColors.Control
            Me.lblUser5.Cursor = System.Windows.Forms.Cursors.Default
            Me.lblUser5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblUser5.ForeColor = System.Drawing.SystemColors.ControlText
            Me.lblUser5.Location = New System.Drawing.Point(8, 104)
            Me.lblUser5.Name = "lblUser5"
            Me.lblUser5.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.lblUser5.Size = New System.Drawing.Size(104, 24)
            Me.lblUser5.TabIndex = 290
            Me.lblUser5.Text = "User5:"
            Me.lblUser5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'lueUser4
            '
            Me.lueUser4.Location = New System.Drawing.Point(120, 80)
            Me.lueUser4.Name = "lueUser4"
            Me.lueUser4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.lueUser4.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default)})
            Me.lueUser4.Properties.DisplayMember = "Code"
            Me.lueUser4.Properties.NullText = ""
            Me.lueUser4.Properties.ShowFooter = False
            Me.lueUser4.Properties.ShowHeader = False
            Me.lueUser4.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
            Me.lueUser4.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
            Me.lueUser4.Properties.ValueMember = "Code"
            Me.lueUser4.Size = New System.Drawing.Size(112, 24)
            Me.lueUser4.StyleController = Me.styleController
            Me.lueUser4.TabIndex = 289
            '
            'lblUser4
            '
            Me.lblUser4.BackColor = System.Drawing.SystemColors.Control
            Me.lblUser4.Cursor = System.Windows.Forms.Cursors.Default
            Me.lblUser4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblUser4.ForeColor = System.Drawing.SystemColors.ControlText
            Me.lblUser4.Location = New System.Drawing.Point(8, 80)
            Me.lblUser4.Name = "lblUser4"
            Me.lblUser4.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.lblUser4.Size = New System.Drawing.Size(104, 24)
            Me.lblUser4.TabIndex = 288
            Me.lblUser4.Text = "User4:"
            Me.lblUser4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'lueUser3
            '
            Me.lueUser3.Location = New System.Drawing.Point(120, 56)
            Me.lueUser3.Name = "lueUser3"
            Me.lueUser3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.lueUser3.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default)})
            Me.lueUser3.Properties.DisplayMember = "Code"
            Me.lueUser3.Properties.NullText = ""
            Me.lueUser3.Properties.ShowFooter = False
            Me.lueUser3.Properties.ShowHeader = False
            Me.lueUser3.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
            Me.lueUser3.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
            Me.lueUser3.Properties.ValueMember = "Code"
            Me.lueUser3.Size = New System.Drawing.Size(112, 24)
            Me.lueUser3.StyleController = Me.styleController
            Me.lueUser3.TabIndex = 287
            '
            'lblUser3
            '
            Me.lblUser3.BackColor = System.Drawing.SystemColors.Control
            Me.lblUser3.Cursor = System.Windows.Forms.Cursors.Default
            Me.lblUser3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblUser3.ForeColor = System.Drawing.SystemColors.ControlText
            Me.lblUser3.Location = New System.Drawing.Point(8, 56)
            Me.lblUser3.Name = "lblUser3"
            Me.lblUser3.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.lblUser3.Size = New System.Drawing.Size(104, 24)
            Me.lblUser3.TabIndex = 286
            Me.lblUser3.Text = "User3:"
            Me.lblUser3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'lueUser2
            '
            Me.lueUser2.Location = New System.Drawing.Point(120, 32)
            Me.lueUser2.Name = "lueUser2"
            Me.lueUser2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.lueUser2.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default)})
            Me.lueUser2.Properties.DisplayMember = "Code"
            Me.lueUser2.Properties.NullText = ""
            Me.lueUser2.Properties.ShowFooter = False
            Me.lueUser2.Properties.ShowHeader = False
            Me.lueUser2.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
            Me.lueUser2.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
            Me.lueUser2.Properties.ValueMember = "Code"
            Me.lueUser2.Size = New System.Drawing.Size(112, 24)
            Me.lueUser2.StyleController = Me.styleController
            Me.lueUser2.TabIndex = 285
            '
            'lblUser2
            '
            Me.lblUser2.BackColor = System.Drawing.SystemColors.Control
            Me.lblUser2.Cursor = System.Windows.Forms.Cursors.Default
            Me.lblUser2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblUser2.ForeColor = System.Drawing.SystemColors.ControlText
            Me.lblUser2.Location = New System.Drawing.Point(8, 32)
            Me.lblUser2.Name = "lblUser2"
            Me.lblUser2.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.lblUser2.Size = New System.Drawing.Size(104, 24)
            Me.lblUser2.TabIndex = 284
            Me.lblUser2.Text = "User2:"
            Me.lblUser2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'lueUser1
            '
            Me.lueUser1.Location = New System.Drawing.Point(120, 8)
            Me.lueUser1.Name = "lueUser1"
            Me.lueUser1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.lueUser1.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default)})
            Me.lueUser1.Properties.DisplayMember = "Code"
            Me.lueUser1.Properties.NullText = ""
            Me.lueUser1.Properties.ShowFooter = False
            Me.lueUser1.Properties.ShowHeader = False
            Me.lueUser1.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
            Me.lueUser1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
            Me.lueUser1.Properties.ValueMember = "Code"
            Me.lueUser1.Size = New System.Drawing.Size(112, 24)
            Me.lueUser1.StyleController = Me.styleController
            Me.lueUser1.TabIndex = 283
            '
            'lblUser1
            '
            Me.lblUser1.BackColor = System.Drawing.SystemColors.Control
            Me.lblUser1.Cursor = System.Windows.Forms.Cursors.Default
            Me.lblUser1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblUser1.ForeColor = System.Drawing.SystemColors.ControlText
            Me.lblUser1.Location = New System.Drawing.Point(8, 8)
            Me.lblUser1.Name = "lblUser1"
            Me.lblUser1.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.lblUser1.Size = New System.Drawing.Size(104, 24)
            Me.lblUser1.TabIndex = 282
            Me.lblUser1.Text = "User1:"
            Me.lblUser1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'TabPage15
            '
            Me.TabPage15.Controls.Add(Me.cmbEmployeeSortOrder3)
            Me.TabPage15.Controls.Add(Me.cmbEmployeeSortOrder2)
            Me.TabPage15.Controls.Add(Me.cmbEmployeeSortOrder1)
            Me.TabPage15.Controls.Add(Me.Label86)
            Me.TabPage15.Controls.Add(Me.Label83)
            Me.TabPage15.Controls.Add(Me.cmbEmployeeSort3)
            Me.TabPage15.Controls.Add(Me.Label84)
            Me.TabPage15.Controls.Add(Me.cmbEmployeeSort2)
            Me.TabPage15.Controls.Add(Me.Label85)
            Me.TabPage15.Controls.Add(Me.cmbEmployeeSort1)
            Me.TabPage15.Location = New System.Drawing.Point(4, 4)
            Me.TabPage15.Name = "TabPage15"
            Me.TabPage15.Size = New System.Drawing.Size(720, 134)
            Me.TabPage15.TabIndex = 15
            Me.TabPage15.Text = "Sorting"
            Me.TabPage15.Visible = False
            '
            'cmbEmployeeSortOrder3
            '
            Me.cmbEmployeeSortOrder3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbEmployeeSortOrder3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.cmbEmployeeSortOrder3.Items.AddRange(New Object() {"Ascending", "Descending"})
            Me.cmbEmployeeSortOrder3.Location = New System.Drawing.Point(312, 87)
            Me.cmbEmployeeSortOrder3.Name = "cmbEmployeeSortOrder3"
            Me.cmbEmployeeSortOrder3.Size = New System.Drawing.Size(104, 24)
            Me.cmbEmployeeSortOrder3.TabIndex = 49
            '
            'cmbEmployeeSortOrder2
            '
            Me.cmbEmployeeSortOrder2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbEmployeeSortOrder2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.cmbEmployeeSortOrder2.Items.AddRange(New Object() {"Ascending", "Descending"})
            Me.cmbEmployeeSortOrder2.Location = New System.Drawing.Point(312, 55)
            Me.cmbEmployeeSortOrder2.Name = "cmbEmployeeSortOrder2"
            Me.cmbEmployeeSortOrder2.Size = New System.Drawing.Size(104, 24)
            Me.cmbEmployeeSortOrder2.TabIndex = 48
            '
            'cmbEmployeeSortOrder1
            '
            Me.cmbEmployeeSortOrder1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbEmployeeSortOrder1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.cmbEmployeeSortOrder1.Items.AddRange(New Object() {"Ascending", "Descending"})
            Me.cmbEmployeeSortOrder1.Location = New System.Drawing.Point(312, 23)
            Me.cmbEmployeeSortOrder1.Name = "cmbEmployeeSortOrder1"
            Me.cmbEmployeeSortOrder1.Size = New System.Drawing.Size(104, 24)
            Me.cmbEmployeeSortOrder1.TabIndex = 47
            '
            'Label86
            '
            Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label86.Location = New System.Drawing.Point(264, 27)
            Me.Label86.Name = "Label86"
            Me.Label86.Size = New System.Drawing.Size(48, 16)
            Me.Label86.TabIndex = 50
            Me.Label86.Text = "Order:"
            Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'Label83
            '
            Me.Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label83.Location = New System.Drawing.Point(16, 87)
            Me.Label83.Name = "Label83"
            Me.Label83.Size = New System.Drawing.Size(72, 24)
            Me.Label83.TabIndex = 46
            Me.Label83.Text = "and then..."
            Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'cmbEmployeeSort3
            '
            Me.cmbEmployeeSort3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbEmployeeSort3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.cmbEmployeeSort3.Items.AddRange(New Object() {"Category", "Type", "Due Date", "Complete Date"})
            Me.cmbEmployeeSort3.Location = New System.Drawing.Point(88, 87)
            Me.cmbEmployeeSort3.Name = "cmbEmployeeSort3"
            Me.cmbEmployeeSort3.Size = New System.Drawing.Size(168, 24)
            Me.cmbEmployeeSort3.TabIndex = 45
            '
            'Label84
            '
            Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label84.Location = New System.Drawing.Point(24, 55)
            Me.Label84.Name = "Label84"
            Me.Label84.Size = New System.Drawing.Size(64, 24)
            Me.Label84.TabIndex = 44
            Me.Label84.Text = "then by..."
            Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'cmbEmployeeSort2
            '
            Me.cmbEmployeeSort2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbEmployeeSort2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.cmbEmployeeSort2.Items.AddRange(New Object() {"Category", "Type", "Due Date", "Complete Date"})
            Me.cmbEmployeeSort2.Location = New System.Drawing.Point(88, 55)
            Me.cmbEmployeeSort2.Name = "cmbEmployeeSort2"
            Me.cmbEmployeeSort2.Size = New System.Drawing.Size(168, 24)
            Me.cmbEmployeeSort2.TabIndex = 43
            '
            'Label85
            '
            Me.Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label85.Location = New System.Drawing.Point(16, 23)
            Me.Label85.Name = "Label85"
            Me.Label85.Size = New System.Drawing.Size(72, 24)
            Me.Label85.TabIndex = 42
            Me.Label85.Text = "Sort by..."
            Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'cmbEmployeeSort1
            '
            Me.cmbEmployeeSort1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbEmployeeSort1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.cmbEmployeeSort1.ItemHeight = 16
            Me.cmbEmployeeSort1.Items.AddRange(New Object() {"Category", "Type", "Due Date", "Complete Date"})
            Me.cmbEmployeeSort1.Location = New System.Drawing.Point(88, 23)
            Me.cmbEmployeeSort1.Name = "cmbEmployeeSort1"
            Me.cmbEmployeeSort1.Size = New System.Drawing.Size(168, 24)
            Me.cmbEmployeeSort1.TabIndex = 41
            '
            'remindersTab
            '
            Me.remindersTab.BackColor = System.Drawing.SystemColors.Control
            Me.remindersTab.Controls.Add(Me.cmdDeleteReminders)
            Me.remindersTab.Controls.Add(Me.TabControl3)
            Me.remindersTab.Controls.Add(Me.lstTransactions)
            Me.remindersTab.ImageIndex = 1
            Me.remindersTab.Location = New System.Drawing.Point(4, 29)
            Me.remindersTab.Name = "remindersTab"
            Me.remindersTab.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.remindersTab.Size = New System.Drawing.Size(744, 415)
            Me.remindersTab.TabIndex = 0
            Me.remindersTab.Text = "Reminders"
            Me.remindersTab.Visible = False
            '
            'cmdDeleteReminders
            '
            Me.cmdDeleteReminders.Anchor = System.Windows.Forms.AnchorStyles.Bottom
            Me.cmdDeleteReminders.BackColor = System.Drawing.SystemColors.Control
            Me.cmdDeleteReminders.Cursor = System.Windows.Forms.Cursors.Default
            Me.cmdDeleteReminders.Enabled = False
            Me.cmdDeleteReminders.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.cmdDeleteReminders.ForeColor = System.Drawing.SystemColors.ControlText
            Me.cmdDeleteReminders.Location = New System.Drawing.Point(672, 384)
            Me.cmdDeleteReminders.Name = "cmdDeleteReminders"
            Me.cmdDeleteReminders.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.cmdDeleteReminders.Size = New System.Drawing.Size(64, 24)
            Me.cmdDeleteReminders.TabIndex = 283
            Me.cmdDeleteReminders.Text = "Delete"
            '
            'TabControl3
            '
            Me.TabControl3.Alignment = System.Windows.Forms.TabAlignment.Bottom
            Me.TabControl3.Controls.Add(Me.TabPage5)
            Me.TabControl3.Controls.Add(Me.TabPage7)
            Me.TabControl3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TabControl3.Location = New System.Drawing.Point(16, 8)
            Me.TabControl3.Name = "TabControl3"
            Me.TabControl3.SelectedIndex = 0
            Me.TabControl3.Size = New System.Drawing.Size(712, 144)
            Me.TabControl3.TabIndex = 168
            '
            'TabPage5
            '
            Me.TabPage5.Controls.Add(Me.GroupBox1)
            Me.TabPage5.Controls.Add(Me.Label18)
            Me.TabPage5.Controls.Add(Me.Label26)
            Me.TabPage5.Controls.Add(Me.lueCategory)
            Me.TabPage5.Controls.Add(Me.lueType)
            Me.TabPage5.Location = New System.Drawing.Point(4, 4)
            Me.TabPage5.Name = "TabPage5"
            Me.TabPage5.Size = New System.Drawing.Size(704, 118)
            Me.TabPage5.TabIndex = 0
            Me.TabPage5.Text = "Show Reminders"
            '
            'GroupBox1
            '
            Me.GroupBox1.Controls.Add(Me.dteDueStart)
            Me.GroupBox1.Controls.Add(Me.dteDueEnd)
            Me.GroupBox1.Controls.Add(Me.Label9)
            Me.GroupBox1.Controls.Add(Me.radDueDt)
            Me.GroupBox1.Controls.Add(Me.radAll)
            Me.GroupBox1.Controls.Add(Me.radPending)
            Me.GroupBox1.Controls.Add(Me.radCustom)
            Me.GroupBox1.Controls.Add(Me.radWarning)
            Me.GroupBox1.Controls.Add(Me.radOverdue)
            Me.GroupBox1.Controls.Add(Me.nudDueWithin)
            Me.GroupBox1.Controls.Add(Me.Label22)
            Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
            Me.GroupBox1.Name = "GroupBox1"
            Me.GroupBox1.Size = New System.Drawing.Size(376, 112)
            Me.GroupBox1.TabIndex = 162
            Me.GroupBox1.TabStop = False
            '
            'dteDueStart
            '
            Me.dteDueStart.EditValue = Nothing
            Me.dteDueStart.Location = New System.Drawing.Point(112, 82)
            Me.dteDueStart.Name = "dteDueStart"
            Me.dteDueStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.dteDueStart.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
            Me.dteDueStart.Size = New System.Drawing.Size(89, 24)
            Me.dteDueStart.StyleController = Me.styleController
            Me.dteDueStart.TabIndex = 287
            '
            'dteDueEnd
            '
            Me.dteDueEnd.EditValue = Nothing
            Me.dteDueEnd.Location = New System.Drawing.Point(224, 82)
            Me.dteDueEnd.Name = "dteDueEnd"
            Me.dteDueEnd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.dteDueEnd.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
            Me.dteDueEnd.Size = New System.Drawing.Size(89, 24)
            Me.dteDueEnd.StyleController = Me.styleController
            Me.dteDueEnd.TabIndex = 286
            '
            'Label9
            '
            Me.Label9.BackColor = System.Drawing.SystemColors.Control
            Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
            Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
            Me.Label9.Location = New System.Drawing.Point(200, 82)
            Me.Label9.Name = "Label9"
            Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.Label9.Size = New System.Drawing.Size(24, 24)
            Me.Label9.TabIndex = 285
            Me.Label9.Text = " - "
            Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'radDueDt
            '
            Me.radDueDt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.radDueDt.Location = New System.Drawing.Point(16, 88)
            Me.radDueDt.Name = "radDueDt"
            Me.radDueDt.Size = New System.Drawing.Size(112, 16)
            Me.radDueDt.TabIndex = 288
            Me.radDueDt.Text = "Due between:"
            '
            'radAll
            '
            Me.radAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.radAll.Location = New System.Drawing.Point(232, 40)
            Me.radAll.Name = "radAll"
            Me.radAll.Size = New System.Drawing.Size(48, 16)
            Me.radAll.TabIndex = 171
            Me.radAll.Text = "All"
            '
            'radPending
            '
            Me.radPending.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.radPending.Location = New System.Drawing.Point(232, 8)
            Me.radPending.Name = "radPending"
            Me.radPending.Size = New System.Drawing.Size(96, 24)
            Me.radPending.TabIndex = 174
            Me.radPending.Text = "All Pending"
            '
            'radCustom
            '
            Me.radCustom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.radCustom.Location = New System.Drawing.Point(16, 58)
            Me.radCustom.Name = "radCustom"
            Me.radCustom.Size = New System.Drawing.Size(88, 22)
            Me.radCustom.TabIndex = 172
            Me.radCustom.Text = "Due within"
            '
            'radWarning
            '
            Me.radWarning.Checked = True
            Me.radWarning.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.radWarning.Location = New System.Drawing.Point(16, 8)
            Me.radWarning.Name = "radWarning"
            Me.radWarning.Size = New System.Drawing.Size(192, 24)
            Me.radWarning.TabIndex = 161
            Me.radWarning.TabStop = True
            Me.radWarning.Text = "Due within Warning Period"
            '
            'radOverdue
            '
            Me.radOverdue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.radOverdue.Location = New System.Drawing.Point(16, 38)
            Me.radOverdue.Name = "radOverdue"
            Me.radOverdue.Size = New System.Drawing.Size(80, 16)
            Me.radOverdue.TabIndex = 175
            Me.radOverdue.Text = "Overdue"
            '
            'nudDueWithin
            '
            Me.nudDueWithin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.nudDueWithin.Location = New System.Drawing.Point(112, 56)
            Me.nudDueWithin.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
            Me.nudDueWithin.Name = "nudDueWithin"
            Me.nudDueWithin.Size = New System.Drawing.Size(56, 21)
            Me.nudDueWithin.TabIndex = 176
            '
            'Label22
            '
            Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label22.Location = New System.Drawing.Point(168, 56)
            Me.Label22.Name = "Label22"
            Me.Label22.Size = New System.Drawing.Size(40, 22)
            Me.Label22.TabIndex = 173
            Me.Label22.Text = "(days)"
            Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'Label18
            '
            Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label18.Location = New System.Drawing.Point(400, 68)
            Me.Label18.Name = "Label18"
            Me.Label18.Size = New System.Drawing.Size(104, 16)
            Me.Label18.TabIndex = 179
            Me.Label18.Text = "Reminder Type:"
            Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'Label26
            '
            Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label26.Location = New System.Drawing.Point(376, 32)
            Me.Label26.Name = "Label26"
            Me.Label26.Size = New System.Drawing.Size(128, 24)
            Me.Label26.TabIndex = 177
            Me.Label26.Text = "Reminder Category:"
            Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'lueCategory
            '
            Me.lueCategory.Location = New System.Drawing.Point(504, 32)
            Me.lueCategory.Name = "lueCategory"
            Me.lueCategory.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.lueCategory.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 40), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description", 40)})
            Me.lueCategory.Properties.DisplayMember = "Code"
            Me.lueCategory.Properties.NullText = ""
            Me.lueCategory.Properties.ShowFooter = False
            Me.lueCategory.Properties.ShowHeader = False
            Me.lueCategory.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
            Me.lueCategory.Properties.ValueMember = "Code"
            Me.lueCategory.Size = New System.Drawing.Size(192, 24)
            Me.lueCategory.StyleController = Me.styleController
            Me.lueCategory.TabIndex = 182
            '
            'lueType
            '
            Me.lueType.Location = New System.Drawing.Point(504, 64)
            Me.lueType.Name = "lueType"
            Me.lueType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.lueType.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 40), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description", 40)})
            Me.lueType.Properties.DisplayMember = "Code"
            Me.lueType.Properties.NullText = ""
            Me.lueType.Properties.ShowFooter = False
            Me.lueType.Properties.ShowHeader = False
            Me.lueType.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
            Me.lueType.Properties.ValueMember = "Code"
            Me.lueType.Size = New System.Drawing.Size(192, 24)
            Me.lueType.StyleController = Me.styleController
            Me.lueType.TabIndex = 181
            '
            'TabPage7
            '
            Me.TabPage7.Controls.Add(Me.Label88)
            Me.TabPage7.Controls.Add(Me.Label89)
            Me.TabPage7.Controls.Add(Me.Label90)
            Me.TabPage7.Controls.Add(Me.Label87)
            Me.TabPage7.Controls.Add(Me.cmbReminderSortOrder3)
            Me.TabPage7.Controls.Add(Me.cmbReminderSortOrder2)
            Me.TabPage7.Controls.Add(Me.cmbReminderSortOrder1)
            Me.TabPage7.Controls.Add(Me.cmbReminderSort3)
            Me.TabPage7.Controls.Add(Me.cmbReminderSort2)
            Me.TabPage7.Controls.Add(Me.cmbReminderSort1)
            Me.TabPage7.Location = New System.Drawing.Point(4, 4)
            Me.TabPage7.Name = "TabPage7"
            Me.TabPage7.Size = New System.Drawing.Size(704, 118)
            Me.TabPage7.TabIndex = 1
            Me.TabPage7.Text = "Sorting"
            Me.TabPage7.Visible = False
            '
            'Label88
            '
            Me.Label88.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label88.Location = New System.Drawing.Point(32, 72)
            Me.Label88.Name = "Label88"
            Me.Label88.Size = New System.Drawing.Size(72, 24)
            Me.Label88.TabIndex = 64
            Me.Label88.Text = "and then..."
            Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'Label89
            '
            Me.Label89.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label89.Location = New System.Drawing.Point(40, 40)
            Me.Label89.Name = "Label89"
            Me.Label89.Size = New System.Drawing.Size(64, 24)
            Me.Label89.TabIndex = 63
            Me.Label89.Text = "then by..."
            Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'Label90
            '
            Me.Label90.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label90.Location = New System.Drawing.Point(32, 8)
            Me.Label90.Name = "Label90"
            Me.Label90.Size = New System.Drawing.Size(72, 24)
            Me.Label90.TabIndex = 62
            Me.Label90.Text = "Sort by..."
            Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'Label87
            '
            Me.Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label87.Location = New System.Drawing.Point(280, 12)
            Me.Label87.Name = "Label87"
            Me.Label87.Size = New System.Drawing.Size(48, 16)
            Me.Label87.TabIndex = 61
            Me.Label87.Text = "Order:"
            Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'cmbReminderSortOrder3
            '
            Me.cmbReminderSortOrder3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbReminderSortOrder3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.cmbReminderSortOrder3.Location = New System.Drawing.Point(328, 72)
            Me.cmbReminderSortOrder3.Name = "cmbReminderSortOrder3"
            Me.cmbReminderSortOrder3.Size = New System.Drawing.Size(104, 23)
            Me.cmbReminderSortOrder3.TabIndex = 40
            '
            'cmbReminderSortOrder2
            '
            Me.cmbReminderSortOrder2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbReminderSortOrder2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.cmbReminderSortOrder2.Location = New System.Drawing.Point(328, 40)
            Me.cmbReminderSortOrder2.Name = "cmbReminderSortOrder2"
            Me.cmbReminderSortOrder2.Size = New System.Drawing.Size(104, 23)
            Me.cmbReminderSortOrder2.TabIndex = 39
            '
            'cmbReminderSortOrder1
            '
            Me.cmbReminderSortOrder1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbReminderSortOrder1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.cmbReminderSortOrder1.Location = New System.Drawing.Point(328, 8)
            Me.cmbReminderSortOrder1.Name = "cmbReminderSortOrder1"
            Me.cmbReminderSortOrder1.Size = New System.Drawing.Size(104, 23)
            Me.cmbReminderSortOrder1.TabIndex = 38
            '
            'cmbReminderSort3
            '
            Me.cmbReminderSort3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbReminderSort3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.cmbReminderSort3.Items.AddRange(New Object() {"", "Category", "Type", "Due Date", "Complete Date"})
            Me.cmbReminderSort3.Location = New System.Drawing.Point(104, 72)
            Me.cmbReminderSort3.Name = "cmbReminderSort3"
            Me.cmbReminderSort3.Size = New System.Drawing.Size(168, 23)
            Me.cmbReminderSort3.TabIndex = 36
            '
            'cmbReminderSort2
            '
            Me.cmbReminderSort2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbReminderSort2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.cmbReminderSort2.Items.AddRange(New Object() {"", "Category", "Type", "Due Date", "Complete Date"})
            Me.cmbReminderSort2.Location = New System.Drawing.Point(104, 40)
            Me.cmbReminderSort2.Name = "cmbReminderSort2"
            Me.cmbReminderSort2.Size = New System.Drawing.Size(168, 23)
            Me.cmbReminderSort2.TabIndex = 34
            '
            'cmbReminderSort1
            '
            Me.cmbReminderSort1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmbReminderSort1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.cmbReminderSort1.ItemHeight = 15
            Me.cmbReminderSort1.Items.AddRange(New Object() {"", "Category", "Type", "Due Date", "Complete Date"})
            Me.cmbReminderSort1.Location = New System.Drawing.Point(104, 8)
            Me.cmbReminderSort1.Name = "cmbReminderSort1"
            Me.cmbReminderSort1.Size = New System.Drawing.Size(168, 23)
            Me.cmbReminderSort1.TabIndex = 32
            '
            'lstTransactions
            '
            Me.lstTransactions.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                        Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
            Me.lstTransactions.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader14, Me.ColumnHeader15, Me.ColumnHeader16, Me.ColumnHeader17, Me.ColumnHeader18, Me.ColumnHeader19, Me.ColumnHeader20, Me.ColumnHeader21, Me.ColumnHeader32})
            Me.lstTransactions.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lstTransactions.FullRowSelect = True
            Me.lstTransactions.HideSelection = False
            Me.lstTransactions.Location = New System.Drawing.Point(8, 160)
            Me.lstTransactions.Name = "lstTransactions"
            Me.lstTransactions.Size = New System.Drawing.Size(728, 216)
            Me.lstTransactions.TabIndex = 169
            Me.lstTransactions.View = System.Windows.Forms.View.Details
            '
            'ColumnHeader14
            '
            Me.ColumnHeader14.Text = "Emp #"
            '
            'ColumnHeader15
            '
            Me.ColumnHeader15.Text = "Name"
            Me.ColumnHeader15.Width = 200
            '
            'ColumnHeader16
            '
            Me.ColumnHeader16.Text = "Reminder"
            Me.ColumnHeader16.Width = 120
            '
            'ColumnHeader17
            '
            Me.ColumnHeader17.Text = "Category"
            Me.ColumnHeader17.Width = 100
            '
            'ColumnHeader18
            '
            Me.ColumnHeader18.Text = "Due Dt"
            Me.ColumnHeader18.Width = 80
            '
            'ColumnHeader19
            '
            Me.ColumnHeader19.Text = "Rqd Hrs"
    End Sub

End Class
