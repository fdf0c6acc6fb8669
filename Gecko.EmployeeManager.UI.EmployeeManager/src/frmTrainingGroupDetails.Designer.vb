<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTrainingGroupDetails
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

    Public WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblGroupID As System.Windows.Forms.Label
    Public WithEvents Line1 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dteTRAININGDT As DevExpress.XtraEditors.DateEdit
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents nudHRS As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lueTRAININGCODE As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblHoursApplied As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lueInstructor As DevExpress.XtraEditors.LookUpEdit
    Public WithEvents cmdSearchInstructor As System.Windows.Forms.Button
    Friend WithEvents lblInstructorName As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtLOCATION As System.Windows.Forms.TextBox
    Friend WithEvents employeeControl As Gecko.BLL.EmployeeAssignControl
    Public WithEvents Line2 As System.Windows.Forms.Label
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdApplyHours As System.Windows.Forms.Button
    Public WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents styleController As DevExpress.XtraEditors.StyleController

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblGroupID = New System.Windows.Forms.Label()
        Me.Line1 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dteTRAININGDT = New DevExpress.XtraEditors.DateEdit()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.nudHRS = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lueTRAININGCODE = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblHoursApplied = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lueInstructor = New DevExpress.XtraEditors.LookUpEdit()
        Me.cmdSearchInstructor = New System.Windows.Forms.Button()
        Me.lblInstructorName = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtLOCATION = New System.Windows.Forms.TextBox()
        Me.employeeControl = New Gecko.BLL.EmployeeAssignControl()
        Me.Line2 = New System.Windows.Forms.Label()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdApplyHours = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.styleController = New DevExpress.XtraEditors.StyleController(Me.components)
        CType(Me.dteTRAININGDT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueTRAININGCODE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueInstructor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.styleController, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudHRS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(192, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(336, 40)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Training Class"
        '
        'lblGroupID
        '
        Me.lblGroupID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroupID.Location = New System.Drawing.Point(552, 16)
        Me.lblGroupID.Name = "lblGroupID"
        Me.lblGroupID.Size = New System.Drawing.Size(168, 22)
        Me.lblGroupID.TabIndex = 2
        Me.lblGroupID.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line1.Location = New System.Drawing.Point(16, 48)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(704, 1)
        Me.Line1.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 24)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Training Date:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dteTRAININGDT
        '
        Me.dteTRAININGDT.EditValue = Nothing
        Me.dteTRAININGDT.Location = New System.Drawing.Point(112, 64)
        Me.dteTRAININGDT.Name = "dteTRAININGDT"
        Me.dteTRAININGDT.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.dteTRAININGDT.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", CType(1, DevExpress.Utils.StyleOptions), True, False, False, CType(0, DevExpress.Utils.HorzAlignment), CType(2, DevExpress.Utils.VertAlignment), Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.dteTRAININGDT.Size = New System.Drawing.Size(120, 24)
        Me.dteTRAININGDT.StyleController = Me.styleController
        Me.dteTRAININGDT.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(264, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 24)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Hours:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudHRS
        '
        Me.nudHRS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudHRS.Location = New System.Drawing.Point(344, 65)
        Me.nudHRS.DecimalPlaces = 2
        Me.nudHRS.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.nudHRS.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nudHRS.Name = "nudHRS"
        Me.nudHRS.Size = New System.Drawing.Size(80, 22)
        Me.nudHRS.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 24)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Training Code:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lueTRAININGCODE
        '
        Me.lueTRAININGCODE.Location = New System.Drawing.Point(112, 96)
        Me.lueTRAININGCODE.Name = "lueTRAININGCODE"
        Me.lueTRAININGCODE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.lueTRAININGCODE.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 40), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description", 40)})
        Me.lueTRAININGCODE.Properties.DisplayMember = "Code"
        Me.lueTRAININGCODE.Properties.NullText = ""
        Me.lueTRAININGCODE.Properties.ShowFooter = False
        Me.lueTRAININGCODE.Properties.ShowHeader = False
        Me.lueTRAININGCODE.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", CType(1, DevExpress.Utils.StyleOptions), True, False, False, CType(0, DevExpress.Utils.HorzAlignment), CType(2, DevExpress.Utils.VertAlignment), Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.lueTRAININGCODE.Properties.ValueMember = "Code"
        Me.lueTRAININGCODE.Size = New System.Drawing.Size(200, 24)
        Me.lueTRAININGCODE.StyleController = Me.styleController
        Me.lueTRAININGCODE.TabIndex = 9
        '
        'lblHoursApplied
        '
        Me.lblHoursApplied.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHoursApplied.Location = New System.Drawing.Point(344, 96)
        Me.lblHoursApplied.Name = "lblHoursApplied"
        Me.lblHoursApplied.Size = New System.Drawing.Size(376, 24)
        Me.lblHoursApplied.TabIndex = 10
        Me.lblHoursApplied.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(16, 128)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 24)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Instructor:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lueInstructor
        '
        Me.lueInstructor.Location = New System.Drawing.Point(112, 128)
        Me.lueInstructor.Name = "lueInstructor"
        Me.lueInstructor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.lueInstructor.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 40), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description", 40)})
        Me.lueInstructor.Properties.DisplayMember = "Code"
        Me.lueInstructor.Properties.NullText = ""
        Me.lueInstructor.Properties.ShowFooter = False
        Me.lueInstructor.Properties.ShowHeader = False
        Me.lueInstructor.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", CType(1, DevExpress.Utils.StyleOptions), True, False, False, CType(0, DevExpress.Utils.HorzAlignment), CType(2, DevExpress.Utils.VertAlignment), Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.lueInstructor.Properties.ValueMember = "Code"
        Me.lueInstructor.Size = New System.Drawing.Size(88, 24)
        Me.lueInstructor.StyleController = Me.styleController
        Me.lueInstructor.TabIndex = 12
        '
        'cmdSearchInstructor
        '
        Me.cmdSearchInstructor.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSearchInstructor.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSearchInstructor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSearchInstructor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSearchInstructor.Location = New System.Drawing.Point(204, 128)
        Me.cmdSearchInstructor.Name = "cmdSearchInstructor"
        Me.cmdSearchInstructor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSearchInstructor.Size = New System.Drawing.Size(76, 24)
        Me.cmdSearchInstructor.TabIndex = 13
        Me.cmdSearchInstructor.Text = "Search"
        '
        'lblInstructorName
        '
        Me.lblInstructorName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInstructorName.Location = New System.Drawing.Point(288, 128)
        Me.lblInstructorName.Name = "lblInstructorName"
        Me.lblInstructorName.Size = New System.Drawing.Size(272, 24)
        Me.lblInstructorName.TabIndex = 14
        Me.lblInstructorName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(16, 160)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 24)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Location:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLOCATION
        '
        Me.txtLOCATION.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLOCATION.Location = New System.Drawing.Point(112, 161)
        Me.txtLOCATION.MaxLength = 50
        Me.txtLOCATION.Name = "txtLOCATION"
        Me.txtLOCATION.Size = New System.Drawing.Size(440, 22)
        Me.txtLOCATION.TabIndex = 16
        '
        'employeeControl
        '
        Me.employeeControl.Location = New System.Drawing.Point(0, 192)
        Me.employeeControl.Name = "employeeControl"
        Me.employeeControl.Size = New System.Drawing.Size(736, 192)
        Me.employeeControl.TabIndex = 17
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line2.Location = New System.Drawing.Point(16, 392)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(704, 1)
        Me.Line2.TabIndex = 18
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(96, 400)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(89, 33)
        Me.cmdOK.TabIndex = 19
        Me.cmdOK.Text = "OK"
        '
        'cmdApplyHours
        '
        Me.cmdApplyHours.BackColor = System.Drawing.SystemColors.Control
        Me.cmdApplyHours.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdApplyHours.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdApplyHours.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdApplyHours.Location = New System.Drawing.Point(280, 400)
        Me.cmdApplyHours.Name = "cmdApplyHours"
        Me.cmdApplyHours.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdApplyHours.Size = New System.Drawing.Size(168, 33)
        Me.cmdApplyHours.TabIndex = 20
        Me.cmdApplyHours.Text = "Apply Training Hours"
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.Location = New System.Drawing.Point(560, 400)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExit.Size = New System.Drawing.Size(89, 33)
        Me.cmdExit.TabIndex = 21
        Me.cmdExit.Text = "Exit"
        '
        'styleController
        '
        Me.styleController.BorderStyle = CType(5, DevExpress.XtraEditors.Controls.BorderStyles)
        Me.styleController.ButtonsStyle = CType(5, DevExpress.XtraEditors.Controls.BorderStyles)
        Me.styleController.PopupBorderStyle = CType(3, DevExpress.XtraEditors.Controls.PopupBorderStyles)
        Me.styleController.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", CType(1023, DevExpress.Utils.StyleOptions), True, False, False, CType(0, DevExpress.Utils.HorzAlignment), CType(2, DevExpress.Utils.VertAlignment), Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        '
        'frmTrainingGroupDetails
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(736, 444)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdApplyHours)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.employeeControl)
        Me.Controls.Add(Me.txtLOCATION)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lblInstructorName)
        Me.Controls.Add(Me.cmdSearchInstructor)
        Me.Controls.Add(Me.lueInstructor)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblHoursApplied)
        Me.Controls.Add(Me.lueTRAININGCODE)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.nudHRS)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dteTRAININGDT)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.lblGroupID)
        Me.Controls.Add(Me.Label6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmTrainingGroupDetails"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Training Class Details"
        CType(Me.dteTRAININGDT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueTRAININGCODE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueInstructor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.styleController, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudHRS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
