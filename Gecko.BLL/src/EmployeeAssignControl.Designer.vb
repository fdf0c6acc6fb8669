Partial Class EmployeeAssignControl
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
    Friend WithEvents cmdReset As System.Windows.Forms.Button
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmdRemoveAll As System.Windows.Forms.Button
    Friend WithEvents Sel_EmpNum As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdAddAll As System.Windows.Forms.Button
    Friend WithEvents Sel_EmpType As System.Windows.Forms.ColumnHeader
    Friend WithEvents EmpNum As System.Windows.Forms.ColumnHeader
    Friend WithEvents EmpName As System.Windows.Forms.ColumnHeader
    Friend WithEvents EmpType As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdAddEmp As System.Windows.Forms.Button
    Friend WithEvents lblCount As System.Windows.Forms.Label
    Friend WithEvents cmdRemoveEmp As System.Windows.Forms.Button
    Friend WithEvents lstAvailEmps As System.Windows.Forms.ListView
    Friend WithEvents lstSelEmps As System.Windows.Forms.ListView
    Friend WithEvents Sel_EmpName As System.Windows.Forms.ColumnHeader

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmdReset = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.cmdRemoveAll = New System.Windows.Forms.Button
        Me.cmdAddAll = New System.Windows.Forms.Button
        Me.cmdRemoveEmp = New System.Windows.Forms.Button
        Me.cmdAddEmp = New System.Windows.Forms.Button
        Me.lstSelEmps = New System.Windows.Forms.ListView
        Me.Sel_EmpNum = New System.Windows.Forms.ColumnHeader
        Me.Sel_EmpName = New System.Windows.Forms.ColumnHeader
        Me.Sel_EmpType = New System.Windows.Forms.ColumnHeader
        Me.lstAvailEmps = New System.Windows.Forms.ListView
        Me.EmpNum = New System.Windows.Forms.ColumnHeader
        Me.EmpName = New System.Windows.Forms.ColumnHeader
        Me.EmpType = New System.Windows.Forms.ColumnHeader
        Me.lblCount = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'cmdReset
        '
        Me.cmdReset.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdReset.Location = New System.Drawing.Point(240, 8)
        Me.cmdReset.Name = "cmdReset"
        Me.cmdReset.Size = New System.Drawing.Size(80, 21)
        Me.cmdReset.TabIndex = 187
        Me.cmdReset.Text = "Reset List"
        '
        'Label10
        '
        Me.Label10.Anchor = CType(0, System.Windows.Forms.AnchorStyles)
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(416, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(136, 24)
        Me.Label10.TabIndex = 186
        Me.Label10.Text = "Selected Employees:"
        '
        'Label9
        '
        Me.Label9.Anchor = CType(0, System.Windows.Forms.AnchorStyles)
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(8, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(192, 24)
        Me.Label9.TabIndex = 185
        Me.Label9.Text = "Available Employees:"
        '
        'cmdRemoveAll
        '
        Me.cmdRemoveAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRemoveAll.Location = New System.Drawing.Point(324, 144)
        Me.cmdRemoveAll.Name = "cmdRemoveAll"
        Me.cmdRemoveAll.Size = New System.Drawing.Size(88, 24)
        Me.cmdRemoveAll.TabIndex = 184
        Me.cmdRemoveAll.Text = "<< Remove All"
        '
        'cmdAddAll
        '
        Me.cmdAddAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAddAll.Location = New System.Drawing.Point(324, 120)
        Me.cmdAddAll.Name = "cmdAddAll"
        Me.cmdAddAll.Size = New System.Drawing.Size(88, 24)
        Me.cmdAddAll.TabIndex = 183
        Me.cmdAddAll.Text = "Add All >>"
        '
        'cmdRemoveEmp
        '
        Me.cmdRemoveEmp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRemoveEmp.Location = New System.Drawing.Point(324, 88)
        Me.cmdRemoveEmp.Name = "cmdRemoveEmp"
        Me.cmdRemoveEmp.Size = New System.Drawing.Size(88, 24)
        Me.cmdRemoveEmp.TabIndex = 182
        Me.cmdRemoveEmp.Text = "< Remove"
        '
        'cmdAddEmp
        '
        Me.cmdAddEmp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAddEmp.Location = New System.Drawing.Point(324, 64)
        Me.cmdAddEmp.Name = "cmdAddEmp"
        Me.cmdAddEmp.Size = New System.Drawing.Size(88, 24)
        Me.cmdAddEmp.TabIndex = 181
        Me.cmdAddEmp.Text = "Add >"
        '
        'lstSelEmps
        '
        Me.lstSelEmps.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Sel_EmpNum, Me.Sel_EmpName, Me.Sel_EmpType})
        Me.lstSelEmps.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSelEmps.FullRowSelect = True
        Me.lstSelEmps.Location = New System.Drawing.Point(416, 32)
        Me.lstSelEmps.Name = "lstSelEmps"
        Me.lstSelEmps.Size = New System.Drawing.Size(312, 152)
        Me.lstSelEmps.TabIndex = 180
        Me.lstSelEmps.View = System.Windows.Forms.View.Details
        '
        'Sel_EmpNum
        '
        Me.Sel_EmpNum.Text = "Emp#"
        '
        'Sel_EmpName
        '
        Me.Sel_EmpName.Text = "Employee"
        Me.Sel_EmpName.Width = 178
        '
        'Sel_EmpType
        '
        Me.Sel_EmpType.Text = "Type"
        Me.Sel_EmpType.Width = 70
        '
        'lstAvailEmps
        '
        Me.lstAvailEmps.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.EmpNum, Me.EmpName, Me.EmpType})
        Me.lstAvailEmps.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstAvailEmps.FullRowSelect = True
        Me.lstAvailEmps.Location = New System.Drawing.Point(8, 32)
        Me.lstAvailEmps.Name = "lstAvailEmps"
        Me.lstAvailEmps.Size = New System.Drawing.Size(312, 152)
        Me.lstAvailEmps.TabIndex = 179
        Me.lstAvailEmps.View = System.Windows.Forms.View.Details
        '
        'EmpNum
        '
        Me.EmpNum.Text = "Emp#"
        '
        'EmpName
        '
        Me.EmpName.Text = "Employee"
        Me.EmpName.Width = 178
        '
        'EmpType
        '
        Me.EmpType.Text = "Type"
        Me.EmpType.Width = 70
        '
        'lblCount
        '
        Me.lblCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCount.Location = New System.Drawing.Point(560, 8)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Size = New System.Drawing.Size(100, 16)
        Me.lblCount.TabIndex = 188
        Me.lblCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EmployeeAssignControl
        '
        Me.Controls.Add(Me.lblCount)
        Me.Controls.Add(Me.cmdReset)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.cmdRemoveAll)
        Me.Controls.Add(Me.cmdAddAll)
        Me.Controls.Add(Me.cmdRemoveEmp)
        Me.Controls.Add(Me.cmdAddEmp)
        Me.Controls.Add(Me.lstSelEmps)
        Me.Controls.Add(Me.lstAvailEmps)
        Me.Name = "EmployeeAssignControl"
        Me.Size = New System.Drawing.Size(736, 192)
        Me.ResumeLayout(False)

    End Sub

End Class
