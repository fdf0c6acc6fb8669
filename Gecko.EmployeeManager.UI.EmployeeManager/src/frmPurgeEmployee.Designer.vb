<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPurgeEmployee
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
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents lueStatus As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents rdbBoth As System.Windows.Forms.RadioButton
    Friend WithEvents rdbInactive As System.Windows.Forms.RadioButton
    Friend WithEvents rdbActive As System.Windows.Forms.RadioButton
    Public WithEvents imgMain As System.Windows.Forms.PictureBox
    Public WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmdPurge As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents styleController As DevExpress.XtraEditors.StyleController

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPurgeEmployee))
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.lueStatus = New DevExpress.XtraEditors.LookUpEdit
        Me.styleController = New DevExpress.XtraEditors.StyleController(Me.components)
        Me.rdbBoth = New System.Windows.Forms.RadioButton
        Me.rdbInactive = New System.Windows.Forms.RadioButton
        Me.rdbActive = New System.Windows.Forms.RadioButton
        Me.imgMain = New System.Windows.Forms.PictureBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdPurge = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox9.SuspendLayout()
        CType(Me.lueStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.styleController, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.lueStatus)
        Me.GroupBox9.Controls.Add(Me.rdbBoth)
        Me.GroupBox9.Controls.Add(Me.rdbInactive)
        Me.GroupBox9.Controls.Add(Me.rdbActive)
        Me.GroupBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(240, 208)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(224, 80)
        Me.GroupBox9.TabIndex = 263
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Status"
        '
        'lueStatus
        '
        Me.lueStatus.Location = New System.Drawing.Point(32, 24)
        Me.lueStatus.Name = "lueStatus"
        Me.lueStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueStatus.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default)})
        Me.lueStatus.Properties.DisplayMember = "Code"
        Me.lueStatus.Properties.NullText = ""
        Me.lueStatus.Properties.ShowFooter = False
        Me.lueStatus.Properties.ShowHeader = False
        Me.lueStatus.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, CType(Nothing, System.Drawing.Image), System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.lueStatus.Properties.ValueMember = "Code"
        Me.lueStatus.Size = New System.Drawing.Size(160, 24)
        Me.lueStatus.StyleController = Me.styleController
        Me.lueStatus.TabIndex = 191
        '
        'styleController
        '
        Me.styleController.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.styleController.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.styleController.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Default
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
        'rdbBoth
        '
        Me.rdbBoth.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbBoth.Location = New System.Drawing.Point(168, 56)
        Me.rdbBoth.Name = "rdbBoth"
        Me.rdbBoth.Size = New System.Drawing.Size(48, 16)
        Me.rdbBoth.TabIndex = 2
        Me.rdbBoth.Text = "Both"
        '
        'rdbInactive
        '
        Me.rdbInactive.Checked = True
        Me.rdbInactive.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbInactive.Location = New System.Drawing.Point(96, 56)
        Me.rdbInactive.Name = "rdbInactive"
        Me.rdbInactive.Size = New System.Drawing.Size(72, 16)
        Me.rdbInactive.TabIndex = 1
        Me.rdbInactive.TabStop = True
        Me.rdbInactive.Text = "Inactive"
        '
        'rdbActive
        '
        Me.rdbActive.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbActive.Location = New System.Drawing.Point(32, 56)
        Me.rdbActive.Name = "rdbActive"
        Me.rdbActive.Size = New System.Drawing.Size(56, 16)
        Me.rdbActive.TabIndex = 0
        Me.rdbActive.Text = "Active"
        '
        'imgMain
        '
        Me.imgMain.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgMain.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgMain.Image = CType(resources.GetObject("imgMain.Image"), System.Drawing.Image)
        Me.imgMain.Location = New System.Drawing.Point(0, 8)
        Me.imgMain.Name = "imgMain"
        Me.imgMain.Size = New System.Drawing.Size(80, 64)
        Me.imgMain.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgMain.TabIndex = 265
        Me.imgMain.TabStop = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Yellow
        Me.Label6.Location = New System.Drawing.Point(16, 80)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(440, 112)
        Me.Label6.TabIndex = 264
        Me.Label6.Text = "This routine will delete Employees and all related Employee Mangement transactions" & _
            " (reminders, training, absences, accidents)."
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 208)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(232, 72)
        Me.Label1.TabIndex = 266
        Me.Label1.Text = "Choose an employee status (leave blank for ALL) and Select the appropriate Activi" & _
            "ty  level, then click the ""Purge Employees"" button to continue."
        '
        'cmdPurge
        '
        Me.cmdPurge.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdPurge.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPurge.Location = New System.Drawing.Point(112, 312)
        Me.cmdPurge.Name = "cmdPurge"
        Me.cmdPurge.Size = New System.Drawing.Size(168, 40)
        Me.cmdPurge.TabIndex = 267
        Me.cmdPurge.Text = "Purge Employees"
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(344, 312)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(104, 40)
        Me.cmdCancel.TabIndex = 268
        Me.cmdCancel.Text = "Cancel"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(96, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(360, 30)
        Me.Label2.TabIndex = 269
        Me.Label2.Text = "WARNING"
        '
        'frmPurgeEmployee
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(472, 357)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdPurge)
        Me.Controls.Add(Me.imgMain)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmPurgeEmployee"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Purge Employees"
        Me.GroupBox9.ResumeLayout(False)
        CType(Me.lueStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.styleController, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
