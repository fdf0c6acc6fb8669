<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUserProdPermDetailsBase
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Line1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents Panel1 As System.Windows.Forms.Panel
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents lblUSER_DESC As System.Windows.Forms.Label
	Public WithEvents lblGroupCaption As System.Windows.Forms.Label
	Public WithEvents lblUserCaption As System.Windows.Forms.Label
	Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdAdd As System.Windows.Forms.Button
    Public WithEvents cmdRemove As System.Windows.Forms.Button
	Friend WithEvents dagNoteView As DevExpress.XtraGrid.Views.Grid.GridView
	Friend WithEvents CategoryColumn As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents DescColumn As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents AuthorityColumn As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents chkAuthority As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
	Friend WithEvents styleController As DevExpress.XtraEditors.StyleController
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents dagPermissions As DevExpress.XtraGrid.GridControl
    Public WithEvents lstSelectedProducts As System.Windows.Forms.ListBox
    Public WithEvents lstAvailableProducts As System.Windows.Forms.ListBox
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.lstSelectedProducts = New System.Windows.Forms.ListBox
        Me.cmdOK = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Line1 = New System.Windows.Forms.Label
        Me.lstAvailableProducts = New System.Windows.Forms.ListBox
        Me.cmdAdd = New System.Windows.Forms.Button
        Me.cmdRemove = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblUSER_DESC = New System.Windows.Forms.Label
        Me.lblGroupCaption = New System.Windows.Forms.Label
        Me.lblUserCaption = New System.Windows.Forms.Label
        Me.dagPermissions = New DevExpress.XtraGrid.GridControl
        Me.dagNoteView = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.CategoryColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.DescColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.AuthorityColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.chkAuthority = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.styleController = New DevExpress.XtraEditors.StyleController(Me.components)
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        CType(Me.dagPermissions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dagNoteView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAuthority, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.styleController, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lstSelectedProducts
        '
        Me.lstSelectedProducts.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSelectedProducts.ItemHeight = 16
        Me.lstSelectedProducts.Location = New System.Drawing.Point(24, 144)
        Me.lstSelectedProducts.Name = "lstSelectedProducts"
        Me.lstSelectedProducts.Size = New System.Drawing.Size(168, 84)
        Me.lstSelectedProducts.TabIndex = 220
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(376, 464)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(80, 33)
        Me.cmdOK.TabIndex = 217
        Me.cmdOK.Text = "OK"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label1.Location = New System.Drawing.Point(8, 448)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(450, 1)
        Me.Label1.TabIndex = 215
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(8, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(392, 33)
        Me.Label6.TabIndex = 213
        Me.Label6.Text = "User Product Permissions"
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line1.Location = New System.Drawing.Point(8, 48)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(450, 1)
        Me.Line1.TabIndex = 214
        '
        'lstAvailableProducts
        '
        Me.lstAvailableProducts.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstAvailableProducts.ItemHeight = 16
        Me.lstAvailableProducts.Location = New System.Drawing.Point(296, 144)
        Me.lstAvailableProducts.Name = "lstAvailableProducts"
        Me.lstAvailableProducts.Size = New System.Drawing.Size(168, 84)
        Me.lstAvailableProducts.TabIndex = 221
        '
        'cmdAdd
        '
        Me.cmdAdd.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAdd.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAdd.Location = New System.Drawing.Point(200, 160)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAdd.Size = New System.Drawing.Size(80, 24)
        Me.cmdAdd.TabIndex = 222
        Me.cmdAdd.Text = "< Add"
        '
        'cmdRemove
        '
        Me.cmdRemove.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRemove.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdRemove.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRemove.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRemove.Location = New System.Drawing.Point(200, 192)
        Me.cmdRemove.Name = "cmdRemove"
        Me.cmdRemove.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRemove.Size = New System.Drawing.Size(80, 24)
        Me.cmdRemove.TabIndex = 223
        Me.cmdRemove.Text = "Remove >"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(288, 120)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(120, 17)
        Me.Label2.TabIndex = 225
        Me.Label2.Text = "Available Products:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 120)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(104, 17)
        Me.Label3.TabIndex = 226
        Me.Label3.Text = "User's Products:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(8, 232)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(80, 17)
        Me.Label4.TabIndex = 227
        Me.Label4.Text = "Permissions:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.lblUSER_DESC)
        Me.Panel1.Controls.Add(Me.lblGroupCaption)
        Me.Panel1.Controls.Add(Me.lblUserCaption)
        Me.Panel1.Location = New System.Drawing.Point(8, 56)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(456, 56)
        Me.Panel1.TabIndex = 239
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(120, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(240, 17)
        Me.Label5.TabIndex = 241
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUSER_DESC
        '
        Me.lblUSER_DESC.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.lblUSER_DESC.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUSER_DESC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUSER_DESC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblUSER_DESC.Location = New System.Drawing.Point(120, 8)
        Me.lblUSER_DESC.Name = "lblUSER_DESC"
        Me.lblUSER_DESC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUSER_DESC.Size = New System.Drawing.Size(240, 17)
        Me.lblUSER_DESC.TabIndex = 240
        Me.lblUSER_DESC.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGroupCaption
        '
        Me.lblGroupCaption.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.lblGroupCaption.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblGroupCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroupCaption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGroupCaption.Location = New System.Drawing.Point(32, 32)
        Me.lblGroupCaption.Name = "lblGroupCaption"
        Me.lblGroupCaption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblGroupCaption.Size = New System.Drawing.Size(88, 17)
        Me.lblGroupCaption.TabIndex = 239
        Me.lblGroupCaption.Text = "User's Group:"
        Me.lblGroupCaption.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUserCaption
        '
        Me.lblUserCaption.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.lblUserCaption.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUserCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserCaption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUserCaption.Location = New System.Drawing.Point(8, 8)
        Me.lblUserCaption.Name = "lblUserCaption"
        Me.lblUserCaption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUserCaption.Size = New System.Drawing.Size(104, 17)
        Me.lblUserCaption.TabIndex = 238
        Me.lblUserCaption.Text = "User:"
        Me.lblUserCaption.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dagPermissions
        '
        '
        'dagPermissions.EmbeddedNavigator
        '
        Me.dagPermissions.EmbeddedNavigator.Name = ""
        Me.dagPermissions.Location = New System.Drawing.Point(24, 256)
        Me.dagPermissions.MainView = Me.dagNoteView
        Me.dagPermissions.Name = "dagPermissions"
        Me.dagPermissions.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.chkAuthority})
        Me.dagPermissions.Size = New System.Drawing.Size(440, 184)
        Me.dagPermissions.Styles.AddReplace("Style1", New DevExpress.Utils.ViewStyleEx("Style1", "", System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText, System.Drawing.Color.Empty, System.Drawing.Drawing2D.LinearGradientMode.Horizontal))
        Me.dagPermissions.Styles.AddReplace("Row", New DevExpress.Utils.ViewStyleEx("Row", "Grid", "", DevExpress.Utils.StyleOptions.StyleEnabled, True, True, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText, System.Drawing.Color.Empty, System.Drawing.Drawing2D.LinearGradientMode.Horizontal))
        Me.dagPermissions.TabIndex = 240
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
        Me.AuthorityColumn.ColumnEdit = Me.chkAuthority
        Me.AuthorityColumn.FieldName = "AUTHORITY"
        Me.AuthorityColumn.ImageAlignment = System.Drawing.StringAlignment.Center
        Me.AuthorityColumn.Name = "AuthorityColumn"
        Me.AuthorityColumn.VisibleIndex = 1
        Me.AuthorityColumn.Width = 65
        '
        'chkAuthority
        '
        Me.chkAuthority.AutoHeight = False
        Me.chkAuthority.Name = "chkAuthority"
        Me.chkAuthority.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'styleController
        '
        Me.styleController.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.DataGrid
        Me.styleController.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.DataGrid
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
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(40, 464)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(80, 33)
        Me.cmdCancel.TabIndex = 261
        Me.cmdCancel.Text = "Cancel"
        '
        'frmUserProdPermDetailsBase
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(480, 512)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.dagPermissions)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmdRemove)
        Me.Controls.Add(Me.cmdAdd)
        Me.Controls.Add(Me.lstAvailableProducts)
        Me.Controls.Add(Me.lstSelectedProducts)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Line1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximumSize = New System.Drawing.Size(486, 544)
        Me.Name = "frmUserProdPermDetailsBase"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "User Permissions"
        Me.Panel1.ResumeLayout(False)
        CType(Me.dagPermissions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dagNoteView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAuthority, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.styleController, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
