<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPurge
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
    Friend WithEvents styleController As DevExpress.XtraEditors.StyleController
    Public WithEvents cmdPurge As System.Windows.Forms.Button
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents lueType As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblType As System.Windows.Forms.Label
    Friend WithEvents EmployeeAssignControl As Gecko.BLL.EmployeeAssignControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ProgressBar As System.Windows.Forms.ProgressBar

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lueType = New DevExpress.XtraEditors.LookUpEdit()
        Me.styleController = New DevExpress.XtraEditors.StyleController(Me.components)
        Me.cmdPurge = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.EmployeeAssignControl = New Gecko.BLL.EmployeeAssignControl()
        Me.lblType = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ProgressBar = New System.Windows.Forms.ProgressBar()
        CType(Me.lueType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.styleController, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lueType
        '
        Me.lueType.Location = New System.Drawing.Point(152, 16)
        Me.lueType.Name = "lueType"
        Me.lueType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueType.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 40), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description", 40)})
        Me.lueType.Properties.DisplayMember = "Code"
        Me.lueType.Properties.NullText = ""
        Me.lueType.Properties.ShowFooter = False
        Me.lueType.Properties.ShowHeader = False
        Me.lueType.Properties.ValueMember = "Code"
        Me.lueType.Size = New System.Drawing.Size(264, 24)
        Me.lueType.StyleController = Me.styleController
        Me.lueType.TabIndex = 232
        '
        'styleController
        '
        Me.styleController.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.styleController.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.styleController.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Style3D
        Me.styleController.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", CType((((((((((DevExpress.Utils.StyleOptions.StyleEnabled Or DevExpress.Utils.StyleOptions.UseBackColor) Or DevExpress.Utils.StyleOptions.UseDrawEndEllipsis) Or DevExpress.Utils.StyleOptions.UseDrawFocusRect) Or DevExpress.Utils.StyleOptions.UseFont) Or DevExpress.Utils.StyleOptions.UseForeColor) Or DevExpress.Utils.StyleOptions.UseHorzAlignment) Or DevExpress.Utils.StyleOptions.UseImage) Or DevExpress.Utils.StyleOptions.UseWordWrap) Or DevExpress.Utils.StyleOptions.UseVertAlignment), DevExpress.Utils.StyleOptions), True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        '
        'cmdPurge
        '
        Me.cmdPurge.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPurge.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPurge.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPurge.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPurge.Location = New System.Drawing.Point(29, 264)
        Me.cmdPurge.Name = "cmdPurge"
        Me.cmdPurge.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPurge.Size = New System.Drawing.Size(89, 33)
        Me.cmdPurge.TabIndex = 234
        Me.cmdPurge.Text = "Purge"
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(676, 264)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(89, 33)
        Me.cmdCancel.TabIndex = 233
        Me.cmdCancel.Text = "Cancel"
        '
        'EmployeeAssignControl
        '
        Me.EmployeeAssignControl.Location = New System.Drawing.Point(29, 64)
        Me.EmployeeAssignControl.Name = "EmployeeAssignControl"
        Me.EmployeeAssignControl.Size = New System.Drawing.Size(736, 192)
        Me.EmployeeAssignControl.TabIndex = 235
        '
        'lblType
        '
        Me.lblType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblType.Location = New System.Drawing.Point(16, 16)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(131, 23)
        Me.lblType.TabIndex = 236
        Me.lblType.Text = "Status:"
        Me.lblType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lueType)
        Me.Panel1.Controls.Add(Me.lblType)
        Me.Panel1.Location = New System.Drawing.Point(16, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(424, 48)
        Me.Panel1.TabIndex = 237
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New System.Drawing.Point(128, 272)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Size = New System.Drawing.Size(536, 16)
        Me.ProgressBar.Step = 1
        Me.ProgressBar.TabIndex = 259
        Me.ProgressBar.Visible = False
        '
        'frmPurge
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(794, 312)
        Me.ControlBox = False
        Me.Controls.Add(Me.ProgressBar)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.EmployeeAssignControl)
        Me.Controls.Add(Me.cmdPurge)
        Me.Controls.Add(Me.cmdCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmPurge"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Purge"
        CType(Me.lueType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.styleController, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
