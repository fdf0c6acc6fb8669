Partial Public Class EmployeeLookupControl
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents lueEmployee As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents cmdButton As System.Windows.Forms.Button
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents styleController As DevExpress.XtraEditors.StyleController
    Private components As System.ComponentModel.IContainer

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lueEmployee = New DevExpress.XtraEditors.LookUpEdit
        Me.styleController = New DevExpress.XtraEditors.StyleController
        Me.cmdButton = New System.Windows.Forms.Button
        Me.lblName = New System.Windows.Forms.Label
        CType(Me.lueEmployee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.styleController, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lueEmployee
        '
        Me.lueEmployee.Location = New System.Drawing.Point(96, 8)
        Me.lueEmployee.Name = "lueEmployee"
        Me.lueEmployee.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.lueEmployee.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default)})
        Me.lueEmployee.Properties.DisplayMember = "Code"
        Me.lueEmployee.Properties.NullText = ""
        Me.lueEmployee.Properties.ShowFooter = False
        Me.lueEmployee.Properties.ShowHeader = False
        Me.lueEmployee.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.lueEmployee.Properties.ValueMember = "Code"
        Me.lueEmployee.Size = New System.Drawing.Size(108, 24)
        Me.lueEmployee.StyleController = Me.styleController
        Me.lueEmployee.TabIndex = 211
        '
        'styleController
        '
        Me.styleController.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.styleController.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.styleController.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.UltraFlat
        Me.styleController.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled Or DevExpress.Utils.StyleOptions.UseBackColor Or DevExpress.Utils.StyleOptions.UseDrawEndEllipsis Or DevExpress.Utils.StyleOptions.UseDrawFocusRect Or DevExpress.Utils.StyleOptions.UseFont Or DevExpress.Utils.StyleOptions.UseForeColor Or DevExpress.Utils.StyleOptions.UseHorzAlignment Or DevExpress.Utils.StyleOptions.UseImage Or DevExpress.Utils.StyleOptions.UseWordWrap Or DevExpress.Utils.StyleOptions.UseVertAlignment, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        '
        'cmdButton
        '
        Me.cmdButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdButton.Location = New System.Drawing.Point(8, 8)
        Me.cmdButton.Name = "cmdButton"
        Me.cmdButton.Size = New System.Drawing.Size(80, 24)
        Me.cmdButton.TabIndex = 209
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.SystemColors.Control
        Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(216, 9)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(264, 23)
        Me.lblName.TabIndex = 212
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EmployeeLookupControl
        '
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.lueEmployee)
        Me.Controls.Add(Me.cmdButton)
        Me.Name = "EmployeeLookupControl"
        Me.Size = New System.Drawing.Size(488, 40)
        CType(Me.lueEmployee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.styleController, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
