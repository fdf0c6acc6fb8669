Partial Public Class ReminderControl
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lueCAT As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lueType As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblCategoryDesc As System.Windows.Forms.Label
    Friend WithEvents lblTypeDesc As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents styleController As DevExpress.XtraEditors.StyleController
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lueCAT = New DevExpress.XtraEditors.LookUpEdit
        Me.styleController = New DevExpress.XtraEditors.StyleController
        Me.Label5 = New System.Windows.Forms.Label
        Me.lueType = New DevExpress.XtraEditors.LookUpEdit
        Me.lblCategoryDesc = New System.Windows.Forms.Label
        Me.lblTypeDesc = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        CType(Me.lueCAT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.styleController, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lueCAT
        '
        Me.lueCAT.Location = New System.Drawing.Point(76, 12)
        Me.lueCAT.Name = "lueCAT"
        Me.lueCAT.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueCAT.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 40), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description", 40)})
        Me.lueCAT.Properties.DisplayMember = "Code"
        Me.lueCAT.Properties.NullText = ""
        Me.lueCAT.Properties.ShowFooter = False
        Me.lueCAT.Properties.ShowHeader = False
        Me.lueCAT.Properties.ValueMember = "Code"
        Me.lueCAT.Size = New System.Drawing.Size(160, 24)
        Me.lueCAT.StyleController = Me.styleController
        Me.lueCAT.TabIndex = 231
        '
        'styleController
        '
        Me.styleController.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.styleController.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.styleController.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.HotFlat
        Me.styleController.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled Or DevExpress.Utils.StyleOptions.UseBackColor Or DevExpress.Utils.StyleOptions.UseDrawEndEllipsis Or DevExpress.Utils.StyleOptions.UseDrawFocusRect Or DevExpress.Utils.StyleOptions.UseFont Or DevExpress.Utils.StyleOptions.UseForeColor Or DevExpress.Utils.StyleOptions.UseHorzAlignment Or DevExpress.Utils.StyleOptions.UseImage Or DevExpress.Utils.StyleOptions.UseWordWrap Or DevExpress.Utils.StyleOptions.UseVertAlignment, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(4, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 24)
        Me.Label5.TabIndex = 230
        Me.Label5.Text = "Category:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lueType
        '
        Me.lueType.Location = New System.Drawing.Point(76, 52)
        Me.lueType.Name = "lueType"
        Me.lueType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueType.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 40), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description", 40)})
        Me.lueType.Properties.DisplayMember = "Code"
        Me.lueType.Properties.Enabled = False
        Me.lueType.Properties.NullText = ""
        Me.lueType.Properties.ShowFooter = False
        Me.lueType.Properties.ShowHeader = False
        Me.lueType.Properties.ValueMember = "Code"
        Me.lueType.Size = New System.Drawing.Size(160, 24)
        Me.lueType.StyleController = Me.styleController
        Me.lueType.TabIndex = 229
        '
        'lblCategoryDesc
        '
        Me.lblCategoryDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCategoryDesc.Location = New System.Drawing.Point(252, 12)
        Me.lblCategoryDesc.Name = "lblCategoryDesc"
        Me.lblCategoryDesc.Size = New System.Drawing.Size(280, 25)
        Me.lblCategoryDesc.TabIndex = 228
        Me.lblCategoryDesc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTypeDesc
        '
        Me.lblTypeDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTypeDesc.Location = New System.Drawing.Point(252, 52)
        Me.lblTypeDesc.Name = "lblTypeDesc"
        Me.lblTypeDesc.Size = New System.Drawing.Size(280, 25)
        Me.lblTypeDesc.TabIndex = 227
        Me.lblTypeDesc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(28, 52)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(40, 24)
        Me.Label13.TabIndex = 226
        Me.Label13.Text = "Type:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ReminderControl
        '
        Me.Controls.Add(Me.lueCAT)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lueType)
        Me.Controls.Add(Me.lblCategoryDesc)
        Me.Controls.Add(Me.lblTypeDesc)
        Me.Controls.Add(Me.Label13)
        Me.Name = "ReminderControl"
        Me.Size = New System.Drawing.Size(536, 88)
        CType(Me.lueCAT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.styleController, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
