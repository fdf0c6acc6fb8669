<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> 
Partial Class frmGroupProdPermDetailsBase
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

    Friend WithEvents styleController As DevExpress.XtraEditors.StyleController
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Line1 As System.Windows.Forms.Label
    Public WithEvents txtDesc As System.Windows.Forms.TextBox
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents lblEmployeeID As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents cmdRemove As System.Windows.Forms.Button
    Public WithEvents cmdAdd As System.Windows.Forms.Button
    Friend WithEvents dagNoteView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CategoryColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DescColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents AuthorityColumn As DevExpress.XtraGrid.Columns.GridColumn
    Public WithEvents txtGroupID As System.Windows.Forms.TextBox
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents lstAvailableProducts As System.Windows.Forms.ListBox
    Public WithEvents lstSelectedProducts As System.Windows.Forms.ListBox
    Public WithEvents chkActive As System.Windows.Forms.CheckBox
    Public WithEvents dagPermissions As DevExpress.XtraGrid.GridControl

    'This call is required by the Windows Form Designer.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.styleController = New DevExpress.XtraEditors.StyleController(Me.components)
        Me.cmdOK = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Line1 = New System.Windows.Forms.Label
        Me.txtDesc = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtGroupID = New System.Windows.Forms.TextBox
        Me.lblEmployeeID = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.dagPermissions = New DevExpress.XtraGrid.GridControl
        Me.dagNoteView = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.CategoryColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.DescColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.AuthorityColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmdRemove = New System.Windows.Forms.Button
        Me.cmdAdd = New System.Windows.Forms.Button
        Me.lstAvailableProducts = New System.Windows.Forms.ListBox
        Me.lstSelectedProducts = New System.Windows.Forms.ListBox
        Me.chkActive = New System.Windows.Forms.CheckBox
        Me.cmdCancel = New System.Windows.Forms.Button
        CType(Me.styleController, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dagPermissions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dagNoteView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'styleController
        '
        Me.styleController.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.styleController.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.styleController.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Simple
        Me.styleController.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled Or DevExpress.Utils.StyleOptions.UseBackColor Or DevExpress.Utils.StyleOptions.UseDrawEndEllipsis Or DevExpress.Utils.StyleOptions.UseDrawFocusRect Or DevExpress.Utils.StyleOptions.UseFont Or DevExpress.Utils.StyleOptions.UseForeColor Or DevExpress.Utils.StyleOptions.UseHorzAlignment Or DevExpress.Utils.StyleOptions.UseImage Or DevExpress.Utils.StyleOptions.UseVertAlignment Or DevExpress.Utils.StyleOptions.UseWordWrap, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(376, 456)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(80, 33)
        Me.cmdOK.TabIndex = 244
        Me.cmdOK.Text = "OK"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label1.Location = New System.Drawing.Point(8, 440)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(450, 1)
        Me.Label1.TabIndex = 243
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(8, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(416, 33)
        Me.Label6.TabIndex = 241
        Me.Label6.Text = "Group Product Permissions"
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line1.Location = New System.Drawing.Point(8, 40)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(450, 1)
        Me.Line1.TabIndex = 242
        '
        'txtDesc
        '
        Me.txtDesc.AcceptsReturn = True
        Me.txtDesc.AutoSize = False
        Me.txtDesc.BackColor = System.Drawing.SystemColors.Window
        Me.txtDesc.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDesc.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDesc.Location = New System.Drawing.Point(88, 80)
        Me.txtDesc.MaxLength = 50
        Me.txtDesc.Name = "txtDesc"
        Me.txtDesc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDesc.Size = New System.Drawing.Size(336, 25)
        Me.txtDesc.TabIndex = 256
        Me.txtDesc.Text = ""
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(8, 84)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(80, 17)
        Me.Label5.TabIndex = 257
        Me.Label5.Text = "Description:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGroupID
        '
        Me.txtGroupID.AcceptsReturn = True
        Me.txtGroupID.AutoSize = False
        Me.txtGroupID.BackColor = System.Drawing.SystemColors.Window
        Me.txtGroupID.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtGroupID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGroupID.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtGroupID.Location = New System.Drawing.Point(88, 48)
        Me.txtGroupID.MaxLength = 20
        Me.txtGroupID.Name = "txtGroupID"
        Me.txtGroupID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtGroupID.Size = New System.Drawing.Size(118, 25)
        Me.txtGroupID.TabIndex = 254
        Me.txtGroupID.Text = ""
        '
        'lblEmployeeID
        '
        Me.lblEmployeeID.BackColor = System.Drawing.SystemColors.Control
        Me.lblEmployeeID.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEmployeeID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmployeeID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEmployeeID.Location = New System.Drawing.Point(32, 52)
        Me.lblEmployeeID.Name = "lblEmployeeID"
        Me.lblEmployeeID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEmployeeID.Size = New System.Drawing.Size(56, 17)
        Me.lblEmployeeID.TabIndex = 255
        Me.lblEmployeeID.Text = "Group:"
        Me.lblEmployeeID.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.dagPermissions)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.cmdRemove)
        Me.GroupBox1.Controls.Add(Me.cmdAdd)
        Me.GroupBox1.Controls.Add(Me.lstAvailableProducts)
        Me.GroupBox1.Controls.Add(Me.lstSelectedProducts)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 104)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(472, 336)
        Me.GroupBox1.TabIndex = 258
        Me.GroupBox1.TabStop = False
        '
        'dagPermissions
        '
        Me.dagPermissions.EmbeddedNavigator.Name = ""
        Me.dagPermissions.Location = New System.Drawing.Point(16, 144)
        Me.dagPermissions.MainView = Me.dagNoteView
        Me.dagPermissions.Name = "dagPermissions"
        Me.dagPermissions.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1})
        Me.dagPermissions.Size = New System.Drawing.Size(440, 184)
        Me.dagPermissions.Styles.AddReplace("Style1", New DevExpress.Utils.ViewStyleEx("Style1", "", System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText, System.Drawing.Color.Empty, System.Drawing.Drawing2D.LinearGradientMode.Horizontal))
        Me.dagPermissions.Styles.AddReplace("Row", New DevExpress.Utils.ViewStyleEx("Row", "Grid", "", DevExpress.Utils.StyleOptions.StyleEnabled, True, True, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText, System.Drawing.Color.Empty, System.Drawing.Drawing2D.LinearGradientMode.Horizontal))
        Me.dagPermissions.TabIndex = 261
        '
        'dagNoteView
        '
        Me.dagNoteView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.CategoryColumn, Me.DescColumn, Me.AuthorityColumn})
        Me.dagNoteView.GridControl = Me.dagPermissions
        Me.dagNoteView.IndicatorWidth = 20
        Me.dagNoteView.Name = "dagNoteView"
        Me.dagNoteView.OptionsBehavior.ShowAllTableValuesInFilterPopup = True
        Me.dagNoteView.OptionsCustomization.AllowFilter = False
        Me.dagNoteView.OptionsCustomization.AllowGroup = False
        Me.dagNoteView.OptionsMenu.EnableColumnMenu = False
        Me.dagNoteView.OptionsSelection.MultiSelect = True
        Me.dagNoteView.OptionsView.RowAutoHeight = True
        Me.dagNoteView.OptionsView.ShowFilterPanel = False
        Me.dagNoteView.OptionsView.ShowGroupPanel = False
        '
        'CategoryColumn
        '
        Me.CategoryColumn.Caption = "Category"
        Me.CategoryColumn.FieldName = "PERM_CATEGORY"
        Me.CategoryColumn.GroupIndex = 0
        Me.CategoryColumn.Name = "CategoryColumn"
        Me.CategoryColumn.Options = CType(959, DevExpress.XtraGrid.Columns.ColumnOptions)
        Me.CategoryColumn.SortIndex = 0
        Me.CategoryColumn.SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
        Me.CategoryColumn.Width = 45
        '
        'DescColumn
        '
        Me.DescColumn.Caption = "Description"
        Me.DescColumn.FieldName = "PERM_DESC"
        Me.DescColumn.Name = "DescColumn"
        Me.DescColumn.Options = CType(927, DevExpress.XtraGrid.Columns.ColumnOptions)
        Me.DescColumn.VisibleIndex = 0
        Me.DescColumn.Width = 81
        '
        'AuthorityColumn
        '
        Me.AuthorityColumn.Caption = "Authority"
        Me.AuthorityColumn.FieldName = "AUTHORITY"
        Me.AuthorityColumn.ImageAlignment = System.Drawing.StringAlignment.Center
        Me.AuthorityColumn.Name = "AuthorityColumn"
        Me.AuthorityColumn.VisibleIndex = 1
        Me.AuthorityColumn.Width = 65
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(8, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(80, 17)
        Me.Label4.TabIndex = 260
        Me.Label4.Text = "Permissions:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(112, 17)
        Me.Label3.TabIndex = 259
        Me.Label3.Text = "Group's Products:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(280, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(120, 17)
        Me.Label2.TabIndex = 258
        Me.Label2.Text = "Available Products:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdRemove
        '
        Me.cmdRemove.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRemove.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdRemove.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRemove.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRemove.Location = New System.Drawing.Point(200, 80)
        Me.cmdRemove.Name = "cmdRemove"
        Me.cmdRemove.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRemove.Size = New System.Drawing.Size(80, 24)
        Me.cmdRemove.TabIndex = 257
        Me.cmdRemove.Text = "Remove >"
        '
        'cmdAdd
        '
        Me.cmdAdd.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAdd.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAdd.Location = New System.Drawing.Point(200, 48)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAdd.Size = New System.Drawing.Size(80, 24)
        Me.cmdAdd.TabIndex = 256
        Me.cmdAdd.Text = "< Add"
        '
        'lstAvailableProducts
        '
        Me.lstAvailableProducts.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstAvailableProducts.ItemHeight = 16
        Me.lstAvailableProducts.Location = New System.Drawing.Point(288, 32)
        Me.lstAvailableProducts.Name = "lstAvailableProducts"
        Me.lstAvailableProducts.Size = New System.Drawing.Size(168, 84)
        Me.lstAvailableProducts.TabIndex = 255
        '
        'lstSelectedProducts
        '
        Me.lstSelectedProducts.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSelectedProducts.ItemHeight = 16
        Me.lstSelectedProducts.Location = New System.Drawing.Point(24, 32)
        Me.lstSelectedProducts.Name = "lstSelectedProducts"
        Me.lstSelectedProducts.Size = New System.Drawing.Size(168, 84)
        Me.lstSelectedProducts.TabIndex = 254
        '
        'chkActive
        '
        Me.chkActive.Checked = True
        Me.chkActive.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkActive.Location = New System.Drawing.Point(312, 48)
        Me.chkActive.Name = "chkActive"
        Me.chkActive.TabIndex = 259
        Me.chkActive.Text = "Active"
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(32, 456)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(80, 33)
        Me.cmdCancel.TabIndex = 260
        Me.cmdCancel.Text = "Cancel"
        '
        'frmGroupProdPermDetailsBase
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(488, 494)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.chkActive)
        Me.Controls.Add(Me.txtDesc)
        Me.Controls.Add(Me.txtGroupID)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lblEmployeeID)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximumSize = New System.Drawing.Size(494, 526)
        Me.Name = "frmGroupProdPermDetailsBase"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Group Permissions"
        CType(Me.styleController, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dagPermissions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dagNoteView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
