<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDistrictOptions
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

    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Public WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txeDISTFAX As DevExpress.XtraEditors.TextEdit
    Public WithEvents imgDISTLOGO As System.Windows.Forms.PictureBox
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents txtTRANSTITLE As System.Windows.Forms.TextBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents txtDISTADDR1 As System.Windows.Forms.TextBox
    Public WithEvents txtDISTNAME As System.Windows.Forms.TextBox
    Public WithEvents txtEMail As System.Windows.Forms.TextBox
    Public WithEvents txtDISTADDR2 As System.Windows.Forms.TextBox
    Public WithEvents lblADDR1 As System.Windows.Forms.Label
    Public WithEvents txtDISTCITY As System.Windows.Forms.TextBox
    Public WithEvents _lblLabels_3 As System.Windows.Forms.Label
    Public WithEvents txtDISTSTATE As System.Windows.Forms.TextBox
    Public WithEvents txtDISTZIP As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents _lblEMAIL_1 As System.Windows.Forms.Label
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents styleController As DevExpress.XtraEditors.StyleController
    Public WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents txeDISTPHONE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmdEmployeeManagement As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmDistrictOptions))
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txeDISTFAX = New DevExpress.XtraEditors.TextEdit
        Me.styleController = New DevExpress.XtraEditors.StyleController(Me.components)
        Me.imgDISTLOGO = New System.Windows.Forms.PictureBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtTRANSTITLE = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtDISTADDR1 = New System.Windows.Forms.TextBox
        Me.txtDISTNAME = New System.Windows.Forms.TextBox
        Me.txtEMail = New System.Windows.Forms.TextBox
        Me.txtDISTADDR2 = New System.Windows.Forms.TextBox
        Me.lblADDR1 = New System.Windows.Forms.Label
        Me.txtDISTCITY = New System.Windows.Forms.TextBox
        Me._lblLabels_3 = New System.Windows.Forms.Label
        Me.txeDISTPHONE = New DevExpress.XtraEditors.TextEdit
        Me.txtDISTSTATE = New System.Windows.Forms.TextBox
        Me.txtDISTZIP = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me._lblEMAIL_1 = New System.Windows.Forms.Label
        Me.cmdExit = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.cmdEmployeeManagement = New System.Windows.Forms.Button
        CType(Me.txeDISTFAX.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.styleController, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txeDISTPHONE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label13.Location = New System.Drawing.Point(8, 88)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(670, 1)
        Me.Label13.TabIndex = 147
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label12.Location = New System.Drawing.Point(128, 32)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(648, 48)
        Me.Label12.TabIndex = 146
        Me.Label12.Text = "T.O.M. District Options"
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(112, 72)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 145
        Me.PictureBox1.TabStop = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(324, 267)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(48, 17)
        Me.Label6.TabIndex = 167
        Me.Label6.Text = "Fax:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txeDISTFAX
        '
        Me.txeDISTFAX.EditValue = ""
        Me.txeDISTFAX.Location = New System.Drawing.Point(380, 263)
        Me.txeDISTFAX.Name = "txeDISTFAX"
        Me.txeDISTFAX.Properties.MaskData.EditMask = "(###)###-####"
        Me.txeDISTFAX.Properties.MaskData.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.txeDISTFAX.Properties.MaskData.SaveLiteral = False
        Me.txeDISTFAX.Properties.MaxLength = 10
        Me.txeDISTFAX.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.txeDISTFAX.Size = New System.Drawing.Size(112, 24)
        Me.txeDISTFAX.StyleController = Me.styleController
        Me.txeDISTFAX.TabIndex = 166
        '
        'styleController
        '
        Me.styleController.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.styleController.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.styleController.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Style3D
        Me.styleController.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled Or DevExpress.Utils.StyleOptions.UseBackColor Or DevExpress.Utils.StyleOptions.UseDrawEndEllipsis Or DevExpress.Utils.StyleOptions.UseDrawFocusRect Or DevExpress.Utils.StyleOptions.UseFont Or DevExpress.Utils.StyleOptions.UseForeColor Or DevExpress.Utils.StyleOptions.UseHorzAlignment Or DevExpress.Utils.StyleOptions.UseImage Or DevExpress.Utils.StyleOptions.UseWordWrap Or DevExpress.Utils.StyleOptions.UseVertAlignment, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        '
        'imgDISTLOGO
        '
        Me.imgDISTLOGO.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgDISTLOGO.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgDISTLOGO.Location = New System.Drawing.Point(520, 136)
        Me.imgDISTLOGO.Name = "imgDISTLOGO"
        Me.imgDISTLOGO.Size = New System.Drawing.Size(145, 185)
        Me.imgDISTLOGO.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.imgDISTLOGO.TabIndex = 165
        Me.imgDISTLOGO.TabStop = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(404, 203)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(32, 17)
        Me.Label5.TabIndex = 164
        Me.Label5.Text = "Zip: "
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(68, 223)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(88, 25)
        Me.Label4.TabIndex = 163
        Me.Label4.Text = "City / State: "
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(68, 199)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(88, 25)
        Me.Label3.TabIndex = 162
        Me.Label3.Text = "Address #2:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTRANSTITLE
        '
        Me.txtTRANSTITLE.AcceptsReturn = True
        Me.txtTRANSTITLE.AutoSize = False
        Me.txtTRANSTITLE.BackColor = System.Drawing.SystemColors.Window
        Me.txtTRANSTITLE.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTRANSTITLE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTRANSTITLE.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTRANSTITLE.Location = New System.Drawing.Point(164, 135)
        Me.txtTRANSTITLE.MaxLength = 50
        Me.txtTRANSTITLE.Name = "txtTRANSTITLE"
        Me.txtTRANSTITLE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTRANSTITLE.Size = New System.Drawing.Size(328, 25)
        Me.txtTRANSTITLE.TabIndex = 160
        Me.txtTRANSTITLE.Text = ""
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(28, 137)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(128, 20)
        Me.Label2.TabIndex = 161
        Me.Label2.Text = "Transportation Title:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDISTADDR1
        '
        Me.txtDISTADDR1.AcceptsReturn = True
        Me.txtDISTADDR1.AutoSize = False
        Me.txtDISTADDR1.BackColor = System.Drawing.SystemColors.Window
        Me.txtDISTADDR1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDISTADDR1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDISTADDR1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDISTADDR1.Location = New System.Drawing.Point(164, 175)
        Me.txtDISTADDR1.MaxLength = 30
        Me.txtDISTADDR1.Name = "txtDISTADDR1"
        Me.txtDISTADDR1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDISTADDR1.Size = New System.Drawing.Size(241, 25)
        Me.txtDISTADDR1.TabIndex = 148
        Me.txtDISTADDR1.Text = ""
        '
        'txtDISTNAME
        '
        Me.txtDISTNAME.AcceptsReturn = True
        Me.txtDISTNAME.AutoSize = False
        Me.txtDISTNAME.BackColor = System.Drawing.SystemColors.Window
        Me.txtDISTNAME.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDISTNAME.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDISTNAME.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDISTNAME.Location = New System.Drawing.Point(164, 103)
        Me.txtDISTNAME.MaxLength = 50
        Me.txtDISTNAME.Name = "txtDISTNAME"
        Me.txtDISTNAME.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDISTNAME.Size = New System.Drawing.Size(328, 25)
        Me.txtDISTNAME.TabIndex = 150
        Me.txtDISTNAME.Text = ""
        '
        'txtEMail
        '
        Me.txtEMail.AcceptsReturn = True
        Me.txtEMail.AutoSize = False
        Me.txtEMail.BackColor = System.Drawing.SystemColors.Window
        Me.txtEMail.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEMail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEMail.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEMail.Location = New System.Drawing.Point(164, 295)
        Me.txtEMail.MaxLength = 100
        Me.txtEMail.Name = "txtEMail"
        Me.txtEMail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEMail.Size = New System.Drawing.Size(328, 25)
        Me.txtEMail.TabIndex = 154
        Me.txtEMail.Text = ""
        '
        'txtDISTADDR2
        '
        Me.txtDISTADDR2.AcceptsReturn = True
        Me.txtDISTADDR2.AutoSize = False
        Me.txtDISTADDR2.BackColor = System.Drawing.SystemColors.Window
        Me.txtDISTADDR2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDISTADDR2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDISTADDR2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDISTADDR2.Location = New System.Drawing.Point(164, 199)
        Me.txtDISTADDR2.MaxLength = 30
        Me.txtDISTADDR2.Name = "txtDISTADDR2"
        Me.txtDISTADDR2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDISTADDR2.Size = New System.Drawing.Size(241, 25)
        Me.txtDISTADDR2.TabIndex = 149
        Me.txtDISTADDR2.Text = ""
        '
        'lblADDR1
        '
        Me.lblADDR1.BackColor = System.Drawing.SystemColors.Control
        Me.lblADDR1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblADDR1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADDR1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblADDR1.Location = New System.Drawing.Point(68, 175)
        Me.lblADDR1.Name = "lblADDR1"
        Me.lblADDR1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblADDR1.Size = New System.Drawing.Size(88, 25)
        Me.lblADDR1.TabIndex = 156
        Me.lblADDR1.Text = "Address #1:"
        Me.lblADDR1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDISTCITY
        '
        Me.txtDISTCITY.AcceptsReturn = True
        Me.txtDISTCITY.AutoSize = False
        Me.txtDISTCITY.BackColor = System.Drawing.SystemColors.Window
        Me.txtDISTCITY.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDISTCITY.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDISTCITY.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDISTCITY.Location = New System.Drawing.Point(164, 223)
        Me.txtDISTCITY.MaxLength = 15
        Me.txtDISTCITY.Name = "txtDISTCITY"
        Me.txtDISTCITY.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDISTCITY.Size = New System.Drawing.Size(177, 24)
        Me.txtDISTCITY.TabIndex = 151
        Me.txtDISTCITY.Text = ""
        '
        '_lblLabels_3
        '
        Me._lblLabels_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblLabels_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblLabels_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_3.Location = New System.Drawing.Point(108, 267)
        Me._lblLabels_3.Name = "_lblLabels_3"
        Me._lblLabels_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblLabels_3.Size = New System.Drawing.Size(48, 17)
        Me._lblLabels_3.TabIndex = 159
        Me._lblLabels_3.Text = "Phone:"
        Me._lblLabels_3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txeDISTPHONE
        '
        Me.txeDISTPHONE.EditValue = ""
        Me.txeDISTPHONE.Location = New System.Drawing.Point(164, 263)
        Me.txeDISTPHONE.Name = "txeDISTPHONE"
        Me.txeDISTPHONE.Properties.MaskData.EditMask = "(###)###-####"
        Me.txeDISTPHONE.Properties.MaskData.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.txeDISTPHONE.Properties.MaskData.SaveLiteral = False
        Me.txeDISTPHONE.Properties.MaxLength = 10
        Me.txeDISTPHONE.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.txeDISTPHONE.Size = New System.Drawing.Size(112, 24)
        Me.txeDISTPHONE.StyleController = Me.styleController
        Me.txeDISTPHONE.TabIndex = 155
        '
        'txtDISTSTATE
        '
        Me.txtDISTSTATE.AcceptsReturn = True
        Me.txtDISTSTATE.AutoSize = False
        Me.txtDISTSTATE.BackColor = System.Drawing.SystemColors.Window
        Me.txtDISTSTATE.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDISTSTATE.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDISTSTATE.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDISTSTATE.Location = New System.Drawing.Point(348, 223)
        Me.txtDISTSTATE.MaxLength = 2
        Me.txtDISTSTATE.Name = "txtDISTSTATE"
        Me.txtDISTSTATE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDISTSTATE.Size = New System.Drawing.Size(56, 24)
        Me.txtDISTSTATE.TabIndex = 152
        Me.txtDISTSTATE.Text = ""
        '
        'txtDISTZIP
        '
        Me.txtDISTZIP.AcceptsReturn = True
        Me.txtDISTZIP.AutoSize = False
        Me.txtDISTZIP.BackColor = System.Drawing.SystemColors.Window
        Me.txtDISTZIP.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDISTZIP.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDISTZIP.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDISTZIP.Location = New System.Drawing.Point(412, 223)
        Me.txtDISTZIP.MaxLength = 10
        Me.txtDISTZIP.Name = "txtDISTZIP"
        Me.txtDISTZIP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDISTZIP.Size = New System.Drawing.Size(81, 24)
        Me.txtDISTZIP.TabIndex = 153
        Me.txtDISTZIP.Text = ""
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(28, 105)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(128, 20)
        Me.Label1.TabIndex = 158
        Me.Label1.Text = "Organization Name:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_lblEMAIL_1
        '
        Me._lblEMAIL_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblEMAIL_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblEMAIL_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblEMAIL_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblEMAIL_1.Location = New System.Drawing.Point(108, 299)
        Me._lblEMAIL_1.Name = "_lblEMAIL_1"
        Me._lblEMAIL_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblEMAIL_1.Size = New System.Drawing.Size(48, 16)
        Me._lblEMAIL_1.TabIndex = 157
        Me._lblEMAIL_1.Text = "Email:"
        Me._lblEMAIL_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.Location = New System.Drawing.Point(592, 400)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExit.Size = New System.Drawing.Size(81, 25)
        Me.cmdExit.TabIndex = 169
        Me.cmdExit.Text = "Exit"
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(16, 400)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(81, 25)
        Me.cmdOK.TabIndex = 168
        Me.cmdOK.Text = "OK"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label7.Location = New System.Drawing.Point(8, 336)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(670, 1)
        Me.Label7.TabIndex = 170
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.MediumBlue
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(280, 344)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(128, 40)
        Me.Button2.TabIndex = 172
        Me.Button2.Text = "        Student Conduct       "
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.MediumBlue
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(416, 344)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(128, 40)
        Me.Button3.TabIndex = 173
        Me.Button3.Text = "    Employee Payroll    "
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.MediumBlue
        Me.Button4.Location = New System.Drawing.Point(8, 344)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(128, 40)
        Me.Button4.TabIndex = 174
        Me.Button4.Text = "GIS Routing"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.MediumBlue
        Me.Button5.Location = New System.Drawing.Point(552, 344)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(128, 40)
        Me.Button5.TabIndex = 175
        Me.Button5.Text = "       Field Trips / WebTrips"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdEmployeeManagement
        '
        Me.cmdEmployeeManagement.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEmployeeManagement.ForeColor = System.Drawing.Color.MediumBlue
        Me.cmdEmployeeManagement.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdEmployeeManagement.Location = New System.Drawing.Point(144, 344)
        Me.cmdEmployeeManagement.Name = "cmdEmployeeManagement"
        Me.cmdEmployeeManagement.Size = New System.Drawing.Size(128, 40)
        Me.cmdEmployeeManagement.TabIndex = 171
        Me.cmdEmployeeManagement.Text = "Employee Management"
        Me.cmdEmployeeManagement.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmDistrictOptions
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 15)
        Me.ClientSize = New System.Drawing.Size(696, 438)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txeDISTFAX)
        Me.Controls.Add(Me.imgDISTLOGO)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtTRANSTITLE)
        Me.Controls.Add(Me.txtDISTADDR1)
        Me.Controls.Add(Me.txtDISTNAME)
        Me.Controls.Add(Me.txtEMail)
        Me.Controls.Add(Me.txtDISTADDR2)
        Me.Controls.Add(Me.txtDISTCITY)
        Me.Controls.Add(Me.txtDISTSTATE)
        Me.Controls.Add(Me.txtDISTZIP)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblADDR1)
        Me.Controls.Add(Me._lblLabels_3)
        Me.Controls.Add(Me.txeDISTPHONE)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me._lblEMAIL_1)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.cmdEmployeeManagement)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaximumSize = New System.Drawing.Size(704, 472)
        Me.Name = "frmDistrictOptions"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "T.O.M. District Options"
        CType(Me.txeDISTFAX.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.styleController, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txeDISTPHONE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
