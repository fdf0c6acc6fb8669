Partial Friend Class frmEmployeeDetails
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmEmployeeDetails))
        Me.imgMain = New System.Windows.Forms.PictureBox
        Me.Line1 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.lblStatus = New System.Windows.Forms.Label
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtLastName = New System.Windows.Forms.TextBox
        Me.txtFirstName = New System.Windows.Forms.TextBox
        Me.txtMiddleName = New System.Windows.Forms.TextBox
        Me.txtSTUID = New System.Windows.Forms.TextBox
        Me.txtBirthPlace = New System.Windows.Forms.TextBox
        Me.txtAddr1 = New System.Windows.Forms.TextBox
        Me.txtAddr2 = New System.Windows.Forms.TextBox
        Me.txtCity = New System.Windows.Forms.TextBox
        Me.txtState = New System.Windows.Forms.TextBox
        Me.txtZip = New System.Windows.Forms.TextBox
        Me.txtEMail = New System.Windows.Forms.TextBox
        Me.txtAdditPhoneDesc = New System.Windows.Forms.TextBox
        Me.Frame5 = New System.Windows.Forms.GroupBox
        Me.optMale = New System.Windows.Forms.RadioButton
        Me.optFemale = New System.Windows.Forms.RadioButton
        Me.txtLICCLASS = New System.Windows.Forms.TextBox
        Me.txtLICSTATE = New System.Windows.Forms.TextBox
        Me.tabControl = New System.Windows.Forms.TabControl
        Me.tabGeneral = New System.Windows.Forms.TabPage
        Me.dteDOB = New DevExpress.XtraEditors.DateEdit
        Me.styleController = New DevExpress.XtraEditors.StyleController(Me.components)
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.cmdCopyAddress = New System.Windows.Forms.Button
        Me.txtMAILSTATE = New System.Windows.Forms.TextBox
        Me.txtMAILADDR1 = New System.Windows.Forms.TextBox
        Me.txtMAILADDR2 = New System.Windows.Forms.TextBox
        Me.txtMAILCITY = New System.Windows.Forms.TextBox
        Me.txtMAILZIP = New System.Windows.Forms.TextBox
        Me.cmdShowAddrRes = New System.Windows.Forms.Button
        Me._lblADDRESS_3 = New System.Windows.Forms.Label
        Me._lblEthnicity_0 = New System.Windows.Forms.Label
        Me.lblADDRESS = New System.Windows.Forms.Label
        Me._lblEthnicity_1 = New System.Windows.Forms.Label
        Me.Frame4 = New System.Windows.Forms.GroupBox
        Me._lblEMAIL_0 = New System.Windows.Forms.Label
        Me.txeAdditPhone = New DevExpress.XtraEditors.TextEdit
        Me._lblLabels_3 = New System.Windows.Forms.Label
        Me.lblEmployeeID = New System.Windows.Forms.Label
        Me._lblLabels_11 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me._lblLabels_0 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me._lblEMAIL_1 = New System.Windows.Forms.Label
        Me.imgPHOTO = New System.Windows.Forms.PictureBox
        Me.txePhone = New DevExpress.XtraEditors.TextEdit
        Me.txeSSN = New DevExpress.XtraEditors.TextEdit
        Me.lueETHNICITY = New DevExpress.XtraEditors.LookUpEdit
        Me.tabEmployment = New System.Windows.Forms.TabPage
        Me.AdditFrame = New System.Windows.Forms.GroupBox
        Me.lstPhoneAddr = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.cmdEditAddress = New System.Windows.Forms.Button
        Me.cmdDeleteAddress = New System.Windows.Forms.Button
        Me.cmdAddAddress = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtPIN = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.lueVehicle = New DevExpress.XtraEditors.LookUpEdit
        Me.dteHIREDATE = New DevExpress.XtraEditors.DateEdit
        Me.lueEMPTYPE = New DevExpress.XtraEditors.LookUpEdit
        Me.lueDivision = New DevExpress.XtraEditors.LookUpEdit
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtSENIORITY = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.employeeLookupControl = New Gecko.BLL.EmployeeLookupControl
        Me.lueDEPARTMENT = New DevExpress.XtraEditors.LookUpEdit
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.dteINACTDATE = New DevExpress.XtraEditors.DateEdit
        Me.Label4 = New System.Windows.Forms.Label
        Me.chkActive = New System.Windows.Forms.CheckBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.lueEMPSTATUS = New DevExpress.XtraEditors.LookUpEdit
        Me.dteEMPSTATUSDATE = New DevExpress.XtraEditors.DateEdit
        Me.License = New System.Windows.Forms.GroupBox
        Me.dteLICEXPDATE = New DevExpress.XtraEditors.DateEdit
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtLICNUM = New System.Windows.Forms.TextBox
        Me.Certification = New System.Windows.Forms.GroupBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtCERTNUM = New System.Windows.Forms.TextBox
        Me.dteCERTDATE = New DevExpress.XtraEditors.DateEdit
        Me.tabNotes = New System.Windows.Forms.TabPage
        Me.dagNoteGrid = New DevExpress.XtraGrid.GridControl
        Me.dagNoteView = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.IDColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.DateColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.TimeColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.NoteColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemMemoEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
        Me.EnteredByColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.EnterDateColumn = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.notesPanel = New System.Windows.Forms.Panel
        Me.cmdDeleteNote = New System.Windows.Forms.Button
        Me.cmdInsertNote = New System.Windows.Forms.Button
        Me.tabReminders = New System.Windows.Forms.TabPage
        Me.lueCATEGORY = New DevExpress.XtraEditors.LookUpEdit
        Me.lueType = New DevExpress.XtraEditors.LookUpEdit
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.cmbSortOrder3 = New System.Windows.Forms.ComboBox
        Me.cmbSortOrder2 = New System.Windows.Forms.ComboBox
        Me.cmbSortOrder1 = New System.Windows.Forms.ComboBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.cmbSort3 = New System.Windows.Forms.ComboBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.cmbSort2 = New System.Windows.Forms.ComboBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.cmbSort1 = New System.Windows.Forms.ComboBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.radOverdue = New System.Windows.Forms.RadioButton
        Me.radPending = New System.Windows.Forms.RadioButton
        Me.Label22 = New System.Windows.Forms.Label
        Me.radCustom = New System.Windows.Forms.RadioButton
        Me.radAll = New System.Windows.Forms.RadioButton
        Me.radWarning = New System.Windows.Forms.RadioButton
        Me.nudDueWithin = New System.Windows.Forms.NumericUpDown
        Me.lstTransactions = New System.Windows.Forms.ListView
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader
        Me.reminderPanel = New System.Windows.Forms.Panel
        Me.cmdEditTransaction = New System.Windows.Forms.Button
        Me.cmdDeleteTransaction = New System.Windows.Forms.Button
        Me.cmdAddTransaction = New System.Windows.Forms.Button
        Me.tabAbsences = New System.Windows.Forms.TabPage
        Me.lblMaxHrs = New System.Windows.Forms.Label
        Me.lblConsumed = New System.Windows.Forms.Label
        Me.lblRemaining = New System.Windows.Forms.Label
        Me.cmdEMPABSENCE = New System.Windows.Forms.Button
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.lueABSENCECD = New DevExpress.XtraEditors.LookUpEdit
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.lstAbsences = New System.Windows.Forms.ListView
        Me.ColumnHeader25 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader30 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader26 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader27 = New System.Windows.Forms.ColumnHeader
        Me.absencePanel = New System.Windows.Forms.Panel
        Me.cmdAddAbsenceTrans = New System.Windows.Forms.Button
        Me.cmdEditAbsenceTrans = New System.Windows.Forms.Button
        Me.cmdDelAbsenceTrans = New System.Windows.Forms.Button
        Me.tabTraining = New System.Windows.Forms.TabPage
        Me.Label47 = New System.Windows.Forms.Label
        Me.lstTraining = New System.Windows.Forms.ListView
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader29 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader35 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader36 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader37 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader15 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader38 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader40 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader41 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader42 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader43 = New System.Windows.Forms.ColumnHeader
        Me.trainingPanel = New System.Windows.Forms.Panel
        Me.cmdAddTrain = New System.Windows.Forms.Button
        Me.cmdEditTrain = New System.Windows.Forms.Button
        Me.cmdDelTrain = New System.Windows.Forms.Button
        Me.tabAccidents = New System.Windows.Forms.TabPage
        Me.lstAccidents = New System.Windows.Forms.ListView
        Me.ColumnHeader28 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader31 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader34 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader33 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader39 = New System.Windows.Forms.ColumnHeader
        Me.Label12 = New System.Windows.Forms.Label
        Me.accidentsPanel = New System.Windows.Forms.Panel
        Me.cmdAddAccident = New System.Windows.Forms.Button
        Me.cmdEditAccident = New System.Windows.Forms.Button
        Me.cmdDeleteAccident = New System.Windows.Forms.Button
        Me.tabUserDefined = New System.Windows.Forms.TabPage
        Me.txtUser10 = New System.Windows.Forms.TextBox
        Me.txtUser9 = New System.Windows.Forms.TextBox
        Me.txtUser8 = New System.Windows.Forms.TextBox
        Me.txtUser7 = New System.Windows.Forms.TextBox
        Me.txtUser6 = New System.Windows.Forms.TextBox
        Me.txtUser5 = New System.Windows.Forms.TextBox
        Me.txtUser4 = New System.Windows.Forms.TextBox
        Me.txtUser3 = New System.Windows.Forms.TextBox
        Me.txtUser2 = New System.Windows.Forms.TextBox
        Me.txtUser1 = New System.Windows.Forms.TextBox
        Me.dteUserDT5 = New DevExpress.XtraEditors.DateEdit
        Me.dteUserDT4 = New DevExpress.XtraEditors.DateEdit
        Me.dteUserDT3 = New DevExpress.XtraEditors.DateEdit
        Me.dteUserDT2 = New DevExpress.XtraEditors.DateEdit
        Me.dteUserDT1 = New DevExpress.XtraEditors.DateEdit
        Me.lblUser15 = New System.Windows.Forms.Label
        Me.lblUser14 = New System.Windows.Forms.Label
        Me.lblUser13 = New System.Windows.Forms.Label
        Me.lblUser12 = New System.Windows.Forms.Label
        Me.lblUser11 = New System.Windows.Forms.Label
        Me.lblUser10 = New System.Windows.Forms.Label
        Me.lblUser9 = New System.Windows.Forms.Label
        Me.lblUser8 = New System.Windows.Forms.Label
        Me.lblUser7 = New System.Windows.Forms.Label
        Me.lblUser6 = New System.Windows.Forms.Label
        Me.lblUser5 = New System.Windows.Forms.Label
        Me.lblUser4 = New System.Windows.Forms.Label
        Me.lblUser3 = New System.Windows.Forms.Label
        Me.lblUser2 = New System.Windows.Forms.Label
        Me.lblUser1 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.cmdRoutes = New System.Windows.Forms.Button
        Me.cmdEXIT = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.Frame5.SuspendLayout()
        Me.tabControl.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.dteDOB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.styleController, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame1.SuspendLayout()
        Me.Frame4.SuspendLayout()
        CType(Me.txeAdditPhone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txePhone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txeSSN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueETHNICITY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabEmployment.SuspendLayout()
        Me.AdditFrame.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.lueVehicle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteHIREDATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueEMPTYPE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueDivision.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueDEPARTMENT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.dteINACTDATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueEMPSTATUS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteEMPSTATUSDATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.License.SuspendLayout()
        CType(Me.dteLICEXPDATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Certification.SuspendLayout()
        CType(Me.dteCERTDATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabNotes.SuspendLayout()
        CType(Me.dagNoteGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dagNoteView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.notesPanel.SuspendLayout()
        Me.tabReminders.SuspendLayout()
        CType(Me.lueCATEGORY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.nudDueWithin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.reminderPanel.SuspendLayout()
        Me.tabAbsences.SuspendLayout()
        CType(Me.lueABSENCECD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.absencePanel.SuspendLayout()
        Me.tabTraining.SuspendLayout()
        Me.trainingPanel.SuspendLayout()
        Me.tabAccidents.SuspendLayout()
        Me.accidentsPanel.SuspendLayout()
        Me.tabUserDefined.SuspendLayout()
        CType(Me.dteUserDT5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteUserDT4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteUserDT3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteUserDT2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteUserDT1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'imgMain
        '
        Me.imgMain.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgMain.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgMain.Image = CType(resources.GetObject("imgMain.Image"), System.Drawing.Image)
        Me.imgMain.Location = New System.Drawing.Point(0, 0)
        Me.imgMain.Name = "imgMain"
        Me.imgMain.Size = New System.Drawing.Size(73, 69)
        Me.imgMain.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgMain.TabIndex = 51
        Me.imgMain.TabStop = False
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line1.Location = New System.Drawing.Point(8, 72)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(752, 1)
        Me.Line1.TabIndex = 52
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Times New Roman", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(80, 6)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(224, 57)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "Employee"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.SystemColors.Control
        Me.lblStatus.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatus.Location = New System.Drawing.Point(448, 48)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatus.Size = New System.Drawing.Size(312, 22)
        Me.lblStatus.TabIndex = 2
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLastName
        '
        Me.txtLastName.AcceptsReturn = True
        Me.txtLastName.AutoSize = False
        Me.txtLastName.BackColor = System.Drawing.SystemColors.Window
        Me.txtLastName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLastName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLastName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLastName.Location = New System.Drawing.Point(359, 66)
        Me.txtLastName.MaxLength = 30
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLastName.Size = New System.Drawing.Size(166, 25)
        Me.txtLastName.TabIndex = 5
        Me.txtLastName.Text = ""
        Me.ToolTip.SetToolTip(Me.txtLastName, "Last Name")
        '
        'txtFirstName
        '
        Me.txtFirstName.AcceptsReturn = True
        Me.txtFirstName.AutoSize = False
        Me.txtFirstName.BackColor = System.Drawing.SystemColors.Window
        Me.txtFirstName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFirstName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFirstName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFirstName.Location = New System.Drawing.Point(111, 66)
        Me.txtFirstName.MaxLength = 15
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFirstName.Size = New System.Drawing.Size(118, 25)
        Me.txtFirstName.TabIndex = 3
        Me.txtFirstName.Text = ""
        Me.ToolTip.SetToolTip(Me.txtFirstName, "First Name")
        '
        'txtMiddleName
        '
        Me.txtMiddleName.AcceptsReturn = True
        Me.txtMiddleName.AutoSize = False
        Me.txtMiddleName.BackColor = System.Drawing.SystemColors.Window
        Me.txtMiddleName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMiddleName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMiddleName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMiddleName.Location = New System.Drawing.Point(231, 66)
        Me.txtMiddleName.MaxLength = 30
        Me.txtMiddleName.Name = "txtMiddleName"
        Me.txtMiddleName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMiddleName.Size = New System.Drawing.Size(128, 25)
        Me.txtMiddleName.TabIndex = 4
        Me.txtMiddleName.Text = ""
        Me.ToolTip.SetToolTip(Me.txtMiddleName, "Middle Name")
        '
        'txtSTUID
        '
        Me.txtSTUID.AcceptsReturn = True
        Me.txtSTUID.AutoSize = False
        Me.txtSTUID.BackColor = System.Drawing.SystemColors.Window
        Me.txtSTUID.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSTUID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSTUID.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSTUID.Location = New System.Drawing.Point(111, 28)
        Me.txtSTUID.MaxLength = 50
        Me.txtSTUID.Name = "txtSTUID"
        Me.txtSTUID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSTUID.Size = New System.Drawing.Size(118, 25)
        Me.txtSTUID.TabIndex = 0
        Me.txtSTUID.Text = ""
        Me.ToolTip.SetToolTip(Me.txtSTUID, "Employee ID")
        '
        'txtBirthPlace
        '
        Me.txtBirthPlace.AcceptsReturn = True
        Me.txtBirthPlace.AutoSize = False
        Me.txtBirthPlace.BackColor = System.Drawing.SystemColors.Window
        Me.txtBirthPlace.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBirthPlace.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBirthPlace.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBirthPlace.Location = New System.Drawing.Point(311, 103)
        Me.txtBirthPlace.MaxLength = 50
        Me.txtBirthPlace.Name = "txtBirthPlace"
        Me.txtBirthPlace.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBirthPlace.Size = New System.Drawing.Size(152, 25)
        Me.txtBirthPlace.TabIndex = 8
        Me.txtBirthPlace.Text = ""
        Me.ToolTip.SetToolTip(Me.txtBirthPlace, "Birth Place")
        '
        'txtAddr1
        '
        Me.txtAddr1.AcceptsReturn = True
        Me.txtAddr1.AutoSize = False
        Me.txtAddr1.BackColor = System.Drawing.SystemColors.Window
        Me.txtAddr1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAddr1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddr1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAddr1.Location = New System.Drawing.Point(88, 16)
        Me.txtAddr1.MaxLength = 30
        Me.txtAddr1.Name = "txtAddr1"
        Me.txtAddr1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAddr1.Size = New System.Drawing.Size(241, 25)
        Me.txtAddr1.TabIndex = 1
        Me.txtAddr1.Text = ""
        Me.ToolTip.SetToolTip(Me.txtAddr1, "Residence Address Line 1")
        '
        'txtAddr2
        '
        Me.txtAddr2.AcceptsReturn = True
        Me.txtAddr2.AutoSize = False
        Me.txtAddr2.BackColor = System.Drawing.SystemColors.Window
        Me.txtAddr2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAddr2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddr2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAddr2.Location = New System.Drawing.Point(88, 40)
        Me.txtAddr2.MaxLength = 30
        Me.txtAddr2.Name = "txtAddr2"
        Me.txtAddr2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAddr2.Size = New System.Drawing.Size(241, 25)
        Me.txtAddr2.TabIndex = 3
        Me.txtAddr2.Text = ""
        Me.ToolTip.SetToolTip(Me.txtAddr2, "Residence Address Line 2")
        '
        'txtCity
        '
        Me.txtCity.AcceptsReturn = True
        Me.txtCity.AutoSize = False
        Me.txtCity.BackColor = System.Drawing.SystemColors.Window
        Me.txtCity.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCity.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCity.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCity.Location = New System.Drawing.Point(88, 64)
        Me.txtCity.MaxLength = 15
        Me.txtCity.Name = "txtCity"
        Me.txtCity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCity.Size = New System.Drawing.Size(177, 24)
        Me.txtCity.TabIndex = 4
        Me.txtCity.Text = ""
        Me.ToolTip.SetToolTip(Me.txtCity, "Residence City")
        '
        'txtState
        '
        Me.txtState.AcceptsReturn = True
        Me.txtState.AutoSize = False
        Me.txtState.BackColor = System.Drawing.SystemColors.Window
        Me.txtState.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtState.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtState.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtState.Location = New System.Drawing.Point(272, 65)
        Me.txtState.MaxLength = 2
        Me.txtState.Name = "txtState"
        Me.txtState.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtState.Size = New System.Drawing.Size(56, 24)
        Me.txtState.TabIndex = 5
        Me.txtState.Text = ""
        Me.ToolTip.SetToolTip(Me.txtState, "Residence State")
        '
        'txtZip
        '
        Me.txtZip.AcceptsReturn = True
        Me.txtZip.AutoSize = False
        Me.txtZip.BackColor = System.Drawing.SystemColors.Window
        Me.txtZip.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtZip.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZip.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtZip.Location = New System.Drawing.Point(336, 64)
        Me.txtZip.MaxLength = 10
        Me.txtZip.Name = "txtZip"
        Me.txtZip.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtZip.Size = New System.Drawing.Size(81, 24)
        Me.txtZip.TabIndex = 6
        Me.txtZip.Text = ""
        Me.ToolTip.SetToolTip(Me.txtZip, "Residence Area Code")
        '
        'txtEMail
        '
        Me.txtEMail.AcceptsReturn = True
        Me.txtEMail.AutoSize = False
        Me.txtEMail.BackColor = System.Drawing.SystemColors.Window
        Me.txtEMail.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEMail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEMail.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEMail.Location = New System.Drawing.Point(535, 104)
        Me.txtEMail.MaxLength = 100
        Me.txtEMail.Name = "txtEMail"
        Me.txtEMail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEMail.Size = New System.Drawing.Size(209, 25)
        Me.txtEMail.TabIndex = 9
        Me.txtEMail.Text = ""
        Me.ToolTip.SetToolTip(Me.txtEMail, "Email Address")
        '
        'txtAdditPhoneDesc
        '
        Me.txtAdditPhoneDesc.AcceptsReturn = True
        Me.txtAdditPhoneDesc.AutoSize = False
        Me.txtAdditPhoneDesc.BackColor = System.Drawing.SystemColors.Window
        Me.txtAdditPhoneDesc.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAdditPhoneDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAdditPhoneDesc.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAdditPhoneDesc.Location = New System.Drawing.Point(312, 11)
        Me.txtAdditPhoneDesc.MaxLength = 50
        Me.txtAdditPhoneDesc.Name = "txtAdditPhoneDesc"
        Me.txtAdditPhoneDesc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAdditPhoneDesc.Size = New System.Drawing.Size(192, 25)
        Me.txtAdditPhoneDesc.TabIndex = 1
        Me.txtAdditPhoneDesc.Text = ""
        Me.ToolTip.SetToolTip(Me.txtAdditPhoneDesc, "Addit Phone Number Description")
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.SystemColors.Control
        Me.Frame5.Controls.Add(Me.optMale)
        Me.Frame5.Controls.Add(Me.optFemale)
        Me.Frame5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame5.Location = New System.Drawing.Point(559, 24)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame5.Size = New System.Drawing.Size(185, 33)
        Me.Frame5.TabIndex = 2
        Me.Frame5.TabStop = False
        Me.ToolTip.SetToolTip(Me.Frame5, "Gender")
        '
        'optMale
        '
        Me.optMale.BackColor = System.Drawing.SystemColors.Control
        Me.optMale.Cursor = System.Windows.Forms.Cursors.Default
        Me.optMale.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optMale.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optMale.Location = New System.Drawing.Point(28, 11)
        Me.optMale.Name = "optMale"
        Me.optMale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optMale.Size = New System.Drawing.Size(57, 16)
        Me.optMale.TabIndex = 0
        Me.optMale.TabStop = True
        Me.optMale.Text = "Male"
        Me.ToolTip.SetToolTip(Me.optMale, "Male")
        '
        'optFemale
        '
        Me.optFemale.BackColor = System.Drawing.SystemColors.Control
        Me.optFemale.Cursor = System.Windows.Forms.Cursors.Default
        Me.optFemale.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optFemale.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optFemale.Location = New System.Drawing.Point(84, 11)
        Me.optFemale.Name = "optFemale"
        Me.optFemale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optFemale.Size = New System.Drawing.Size(73, 16)
        Me.optFemale.TabIndex = 1
        Me.optFemale.TabStop = True
        Me.optFemale.Text = "Female"
        Me.ToolTip.SetToolTip(Me.optFemale, "Female")
        '
        'txtLICCLASS
        '
        Me.txtLICCLASS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLICCLASS.Location = New System.Drawing.Point(320, 24)
        Me.txtLICCLASS.MaxLength = 30
        Me.txtLICCLASS.Name = "txtLICCLASS"
        Me.txtLICCLASS.Size = New System.Drawing.Size(144, 22)
        Me.txtLICCLASS.TabIndex = 143
        Me.txtLICCLASS.Text = ""
        Me.ToolTip.SetToolTip(Me.txtLICCLASS, "Phone Number")
        '
        'txtLICSTATE
        '
        Me.txtLICSTATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLICSTATE.Location = New System.Drawing.Point(320, 56)
        Me.txtLICSTATE.MaxLength = 2
        Me.txtLICSTATE.Name = "txtLICSTATE"
        Me.txtLICSTATE.Size = New System.Drawing.Size(136, 22)
        Me.txtLICSTATE.TabIndex = 140
        Me.txtLICSTATE.Text = ""
        Me.ToolTip.SetToolTip(Me.txtLICSTATE, "Phone Number")
        '
        'tabControl
        '
        Me.tabControl.Controls.Add(Me.tabGeneral)
        Me.tabControl.Controls.Add(Me.tabEmployment)
        Me.tabControl.Controls.Add(Me.tabNotes)
        Me.tabControl.Controls.Add(Me.tabReminders)
        Me.tabControl.Controls.Add(Me.tabAbsences)
        Me.tabControl.Controls.Add(Me.tabTraining)
        Me.tabControl.Controls.Add(Me.tabAccidents)
        Me.tabControl.Controls.Add(Me.tabUserDefined)
        Me.tabControl.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tabControl.Location = New System.Drawing.Point(0, 73)
        Me.tabControl.Name = "tabControl"
        Me.tabControl.SelectedIndex = 0
        Me.tabControl.Size = New System.Drawing.Size(766, 448)
        Me.tabControl.TabIndex = 53
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.dteDOB)
        Me.tabGeneral.Controls.Add(Me.txtLastName)
        Me.tabGeneral.Controls.Add(Me.txtFirstName)
        Me.tabGeneral.Controls.Add(Me.txtMiddleName)
        Me.tabGeneral.Controls.Add(Me.txtSTUID)
        Me.tabGeneral.Controls.Add(Me.txtBirthPlace)
        Me.tabGeneral.Controls.Add(Me.Frame1)
        Me.tabGeneral.Controls.Add(Me.txtEMail)
        Me.tabGeneral.Controls.Add(Me.Frame4)
        Me.tabGeneral.Controls.Add(Me.Frame5)
        Me.tabGeneral.Controls.Add(Me._lblLabels_3)
        Me.tabGeneral.Controls.Add(Me.lblEmployeeID)
        Me.tabGeneral.Controls.Add(Me._lblLabels_11)
        Me.tabGeneral.Controls.Add(Me.Label1)
        Me.tabGeneral.Controls.Add(Me.Label2)
        Me.tabGeneral.Controls.Add(Me._lblLabels_0)
        Me.tabGeneral.Controls.Add(Me.Label3)
        Me.tabGeneral.Controls.Add(Me._lblEMAIL_1)
        Me.tabGeneral.Controls.Add(Me.imgPHOTO)
        Me.tabGeneral.Controls.Add(Me.txePhone)
        Me.tabGeneral.Controls.Add(Me.txeSSN)
        Me.tabGeneral.Controls.Add(Me.lueETHNICITY)
        Me.tabGeneral.Location = New System.Drawing.Point(4, 23)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Size = New System.Drawing.Size(758, 421)
        Me.tabGeneral.TabIndex = 0
        Me.tabGeneral.Text = "General"
        '
        'dteDOB
        '
        Me.dteDOB.EditValue = Nothing
        Me.dteDOB.Location = New System.Drawing.Point(111, 104)
        Me.dteDOB.Name = "dteDOB"
        Me.dteDOB.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteDOB.Size = New System.Drawing.Size(112, 24)
        Me.dteDOB.StyleController = Me.styleController
        Me.dteDOB.TabIndex = 7
        '
        'styleController
        '
        Me.styleController.BorderStyle = CType(5, DevExpress.XtraEditors.Controls.BorderStyles)
        Me.styleController.ButtonsStyle = CType(5, DevExpress.XtraEditors.Controls.BorderStyles)
        Me.styleController.PopupBorderStyle = CType(3, DevExpress.XtraEditors.Controls.PopupBorderStyles)
        Me.styleController.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled Or DevExpress.Utils.StyleOptions.UseBackColor Or DevExpress.Utils.StyleOptions.UseDrawEndEllipsis Or DevExpress.Utils.StyleOptions.UseDrawFocusRect Or DevExpress.Utils.StyleOptions.UseFont Or DevExpress.Utils.StyleOptions.UseForeColor Or DevExpress.Utils.StyleOptions.UseHorzAlignment Or DevExpress.Utils.StyleOptions.UseImage Or DevExpress.Utils.StyleOptions.UseWordWrap Or DevExpress.Utils.StyleOptions.UseVertAlignment, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.cmdCopyAddress)
        Me.Frame1.Controls.Add(Me.txtMAILSTATE)
        Me.Frame1.Controls.Add(Me.txtAddr1)
        Me.Frame1.Controls.Add(Me.txtAddr2)
        Me.Frame1.Controls.Add(Me.txtCity)
        Me.Frame1.Controls.Add(Me.txtState)
        Me.Frame1.Controls.Add(Me.txtZip)
        Me.Frame1.Controls.Add(Me.txtMAILADDR1)
        Me.Frame1.Controls.Add(Me.txtMAILADDR2)
        Me.Frame1.Controls.Add(Me.txtMAILCITY)
        Me.Frame1.Controls.Add(Me.txtMAILZIP)
        Me.Frame1.Controls.Add(Me.cmdShowAddrRes)
        Me.Frame1.Controls.Add(Me._lblADDRESS_3)
        Me.Frame1.Controls.Add(Me._lblEthnicity_0)
        Me.Frame1.Controls.Add(Me.lblADDRESS)
        Me.Frame1.Controls.Add(Me._lblEthnicity_1)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(27, 180)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(545, 192)
        Me.Frame1.TabIndex = 12
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Address"
        '
        'cmdCopyAddress
        '
        Me.cmdCopyAddress.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCopyAddress.Location = New System.Drawing.Point(336, 112)
        Me.cmdCopyAddress.Name = "cmdCopyAddress"
        Me.cmdCopyAddress.Size = New System.Drawing.Size(72, 32)
        Me.cmdCopyAddress.TabIndex = 36
        Me.cmdCopyAddress.Text = "Copy Residence"
        '
        'txtMAILSTATE
        '
        Me.txtMAILSTATE.AcceptsReturn = True
        Me.txtMAILSTATE.AutoSize = False
        Me.txtMAILSTATE.BackColor = System.Drawing.SystemColors.Window
        Me.txtMAILSTATE.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMAILSTATE.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMAILSTATE.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMAILSTATE.Location = New System.Drawing.Point(272, 160)
        Me.txtMAILSTATE.MaxLength = 2
        Me.txtMAILSTATE.Name = "txtMAILSTATE"
        Me.txtMAILSTATE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMAILSTATE.Size = New System.Drawing.Size(56, 24)
        Me.txtMAILSTATE.TabIndex = 11
        Me.txtMAILSTATE.Text = ""
        '
        'txtMAILADDR1
        '
        Me.txtMAILADDR1.AcceptsReturn = True
        Me.txtMAILADDR1.AutoSize = False
        Me.txtMAILADDR1.BackColor = System.Drawing.SystemColors.Window
        Me.txtMAILADDR1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMAILADDR1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMAILADDR1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMAILADDR1.Location = New System.Drawing.Point(88, 112)
        Me.txtMAILADDR1.MaxLength = 30
        Me.txtMAILADDR1.Name = "txtMAILADDR1"
        Me.txtMAILADDR1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMAILADDR1.Size = New System.Drawing.Size(241, 25)
        Me.txtMAILADDR1.TabIndex = 7
        Me.txtMAILADDR1.Text = ""
        '
        'txtMAILADDR2
        '
        Me.txtMAILADDR2.AcceptsReturn = True
        Me.txtMAILADDR2.AutoSize = False
        Me.txtMAILADDR2.BackColor = System.Drawing.SystemColors.Window
        Me.txtMAILADDR2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMAILADDR2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMAILADDR2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMAILADDR2.Location = New System.Drawing.Point(88, 136)
        Me.txtMAILADDR2.MaxLength = 30
        Me.txtMAILADDR2.Name = "txtMAILADDR2"
        Me.txtMAILADDR2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMAILADDR2.Size = New System.Drawing.Size(241, 25)
        Me.txtMAILADDR2.TabIndex = 9
        Me.txtMAILADDR2.Text = ""
        '
        'txtMAILCITY
        '
        Me.txtMAILCITY.AcceptsReturn = True
        Me.txtMAILCITY.AutoSize = False
        Me.txtMAILCITY.BackColor = System.Drawing.SystemColors.Window
        Me.txtMAILCITY.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMAILCITY.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMAILCITY.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMAILCITY.Location = New System.Drawing.Point(88, 160)
        Me.txtMAILCITY.MaxLength = 15
        Me.txtMAILCITY.Name = "txtMAILCITY"
        Me.txtMAILCITY.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMAILCITY.Size = New System.Drawing.Size(177, 24)
        Me.txtMAILCITY.TabIndex = 10
        Me.txtMAILCITY.Text = ""
        '
        'txtMAILZIP
        '
        Me.txtMAILZIP.AcceptsReturn = True
        Me.txtMAILZIP.AutoSize = False
        Me.txtMAILZIP.BackColor = System.Drawing.SystemColors.Window
        Me.txtMAILZIP.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMAILZIP.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMAILZIP.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMAILZIP.Location = New System.Drawing.Point(336, 160)
        Me.txtMAILZIP.MaxLength = 10
        Me.txtMAILZIP.Name = "txtMAILZIP"
        Me.txtMAILZIP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMAILZIP.Size = New System.Drawing.Size(81, 24)
        Me.txtMAILZIP.TabIndex = 12
        Me.txtMAILZIP.Text = ""
        '
        'cmdShowAddrRes
        '
        Me.cmdShowAddrRes.BackColor = System.Drawing.SystemColors.Control
        Me.cmdShowAddrRes.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdShowAddrRes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdShowAddrRes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdShowAddrRes.Location = New System.Drawing.Point(432, 64)
        Me.cmdShowAddrRes.Name = "cmdShowAddrRes"
        Me.cmdShowAddrRes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdShowAddrRes.Size = New System.Drawing.Size(97, 25)
        Me.cmdShowAddrRes.TabIndex = 6
        Me.cmdShowAddrRes.Text = "Show on Map"
        '
        '_lblADDRESS_3
        '
        Me._lblADDRESS_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblADDRESS_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblADDRESS_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblADDRESS_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblADDRESS_3.Location = New System.Drawing.Point(8, 16)
        Me._lblADDRESS_3.Name = "_lblADDRESS_3"
        Me._lblADDRESS_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblADDRESS_3.Size = New System.Drawing.Size(73, 25)
        Me._lblADDRESS_3.TabIndex = 34
        Me._lblADDRESS_3.Text = "Residence:"
        Me._lblADDRESS_3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_lblEthnicity_0
        '
        Me._lblEthnicity_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblEthnicity_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblEthnicity_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblEthnicity_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblEthnicity_0.Location = New System.Drawing.Point(248, 72)
        Me._lblEthnicity_0.Name = "_lblEthnicity_0"
        Me._lblEthnicity_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblEthnicity_0.Size = New System.Drawing.Size(25, 17)
        Me._lblEthnicity_0.TabIndex = 33
        Me._lblEthnicity_0.Text = ","
        Me._lblEthnicity_0.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblADDRESS
        '
        Me.lblADDRESS.BackColor = System.Drawing.SystemColors.Control
        Me.lblADDRESS.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblADDRESS.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADDRESS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblADDRESS.Location = New System.Drawing.Point(8, 112)
        Me.lblADDRESS.Name = "lblADDRESS"
        Me.lblADDRESS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblADDRESS.Size = New System.Drawing.Size(73, 25)
        Me.lblADDRESS.TabIndex = 32
        Me.lblADDRESS.Text = "Mailing:"
        Me.lblADDRESS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_lblEthnicity_1
        '
        Me._lblEthnicity_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblEthnicity_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblEthnicity_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblEthnicity_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblEthnicity_1.Location = New System.Drawing.Point(248, 160)
        Me._lblEthnicity_1.Name = "_lblEthnicity_1"
        Me._lblEthnicity_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblEthnicity_1.Size = New System.Drawing.Size(25, 25)
        Me._lblEthnicity_1.TabIndex = 31
        Me._lblEthnicity_1.Text = ","
        Me._lblEthnicity_1.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Controls.Add(Me.txtAdditPhoneDesc)
        Me.Frame4.Controls.Add(Me._lblEMAIL_0)
        Me.Frame4.Controls.Add(Me.txeAdditPhone)
        Me.Frame4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(223, 130)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(521, 41)
        Me.Frame4.TabIndex = 11
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "Addit Phone"
        '
        '_lblEMAIL_0
        '
        Me._lblEMAIL_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblEMAIL_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblEMAIL_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblEMAIL_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblEMAIL_0.Location = New System.Drawing.Point(264, 13)
        Me._lblEMAIL_0.Name = "_lblEMAIL_0"
        Me._lblEMAIL_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblEMAIL_0.Size = New System.Drawing.Size(41, 21)
        Me._lblEMAIL_0.TabIndex = 10
        Me._lblEMAIL_0.Text = "Desc:"
        Me._lblEMAIL_0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txeAdditPhone
        '
        Me.txeAdditPhone.EditValue = ""
        Me.txeAdditPhone.Location = New System.Drawing.Point(88, 12)
        Me.txeAdditPhone.Name = "txeAdditPhone"
        Me.txeAdditPhone.Properties.MaskData.EditMask = "(###)###-####"
        Me.txeAdditPhone.Properties.MaskData.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.txeAdditPhone.Properties.MaskData.SaveLiteral = False
        Me.txeAdditPhone.Properties.MaxLength = 10
        Me.txeAdditPhone.Size = New System.Drawing.Size(152, 24)
        Me.txeAdditPhone.StyleController = Me.styleController
        Me.txeAdditPhone.TabIndex = 0
        '
        '_lblLabels_3
        '
        Me._lblLabels_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblLabels_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblLabels_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_3.Location = New System.Drawing.Point(55, 143)
        Me._lblLabels_3.Name = "_lblLabels_3"
        Me._lblLabels_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblLabels_3.Size = New System.Drawing.Size(48, 17)
        Me._lblLabels_3.TabIndex = 73
        Me._lblLabels_3.Text = "Phone:"
        Me._lblLabels_3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblEmployeeID
        '
        Me.lblEmployeeID.BackColor = System.Drawing.SystemColors.Control
        Me.lblEmployeeID.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEmployeeID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmployeeID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEmployeeID.Location = New System.Drawing.Point(15, 32)
        Me.lblEmployeeID.Name = "lblEmployeeID"
        Me.lblEmployeeID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEmployeeID.Size = New System.Drawing.Size(88, 17)
        Me.lblEmployeeID.TabIndex = 72
        Me.lblEmployeeID.Text = "Employee ID:"
        Me.lblEmployeeID.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_lblLabels_11
        '
        Me._lblLabels_11.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblLabels_11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblLabels_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_11.Location = New System.Drawing.Point(63, 108)
        Me._lblLabels_11.Name = "_lblLabels_11"
        Me._lblLabels_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblLabels_11.Size = New System.Drawing.Size(40, 17)
        Me._lblLabels_11.TabIndex = 71
        Me._lblLabels_11.Text = "DOB:"
        Me._lblLabels_11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(47, 68)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(57, 20)
        Me.Label1.TabIndex = 70
        Me.Label1.Text = "Name:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(231, 106)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(73, 18)
        Me.Label2.TabIndex = 69
        Me.Label2.Text = "Birth Place:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_lblLabels_0
        '
        Me._lblLabels_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblLabels_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblLabels_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_0.Location = New System.Drawing.Point(311, 32)
        Me._lblLabels_0.Name = "_lblLabels_0"
        Me._lblLabels_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblLabels_0.Size = New System.Drawing.Size(40, 17)
        Me._lblLabels_0.TabIndex = 68
        Me._lblLabels_0.Text = "SSN:"
        Me._lblLabels_0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(543, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(64, 19)
        Me.Label3.TabIndex = 67
        Me.Label3.Text = "Ethnicity:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '_lblEMAIL_1
        '
        Me._lblEMAIL_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblEMAIL_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblEMAIL_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblEMAIL_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblEMAIL_1.Location = New System.Drawing.Point(479, 108)
        Me._lblEMAIL_1.Name = "_lblEMAIL_1"
        Me._lblEMAIL_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblEMAIL_1.Size = New System.Drawing.Size(48, 16)
        Me._lblEMAIL_1.TabIndex = 66
        Me._lblEMAIL_1.Text = "Email:"
        Me._lblEMAIL_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'imgPHOTO
        '
        Me.imgPHOTO.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgPHOTO.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgPHOTO.Location = New System.Drawing.Point(587, 180)
        Me.imgPHOTO.Name = "imgPHOTO"
        Me.imgPHOTO.Size = New System.Drawing.Size(145, 185)
        Me.imgPHOTO.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPHOTO.TabIndex = 74
        Me.imgPHOTO.TabStop = False
        '
        'txePhone
        '
        Me.txePhone.EditValue = ""
        Me.txePhone.Location = New System.Drawing.Point(111, 139)
        Me.txePhone.Name = "txePhone"
        Me.txePhone.Properties.MaskData.EditMask = "(###)###-####"
        Me.txePhone.Properties.MaskData.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.txePhone.Properties.MaskData.SaveLiteral = False
        Me.txePhone.Properties.MaxLength = 10
        Me.txePhone.Size = New System.Drawing.Size(100, 24)
        Me.txePhone.StyleController = Me.styleController
        Me.txePhone.TabIndex = 10
        '
        'txeSSN
        '
        Me.txeSSN.EditValue = ""
        Me.txeSSN.Location = New System.Drawing.Point(359, 28)
        Me.txeSSN.Name = "txeSSN"
        Me.txeSSN.Properties.MaskData.EditMask = "###-##-####"
        Me.txeSSN.Properties.MaskData.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.txeSSN.Properties.MaskData.SaveLiteral = False
        Me.txeSSN.Size = New System.Drawing.Size(166, 24)
        Me.txeSSN.StyleController = Me.styleController
        Me.txeSSN.TabIndex = 1
        '
        'lueETHNICITY
        '
        Me.lueETHNICITY.Location = New System.Drawing.Point(615, 66)
        Me.lueETHNICITY.Name = "lueETHNICITY"
        Me.lueETHNICITY.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueETHNICITY.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default)})
        Me.lueETHNICITY.Properties.DisplayMember = "Code"
        Me.lueETHNICITY.Properties.NullText = ""
        Me.lueETHNICITY.Properties.ShowFooter = False
        Me.lueETHNICITY.Properties.ShowHeader = False
        Me.lueETHNICITY.Properties.ValueMember = "Code"
        Me.lueETHNICITY.Size = New System.Drawing.Size(129, 24)
        Me.lueETHNICITY.StyleController = Me.styleController
        Me.lueETHNICITY.TabIndex = 159
        '
        'tabEmployment
        '
        Me.tabEmployment.Controls.Add(Me.AdditFrame)
        Me.tabEmployment.Controls.Add(Me.GroupBox1)
        Me.tabEmployment.Controls.Add(Me.GroupBox5)
        Me.tabEmployment.Controls.Add(Me.License)
        Me.tabEmployment.Controls.Add(Me.Certification)
        Me.tabEmployment.Location = New System.Drawing.Point(4, 22)
        Me.tabEmployment.Name = "tabEmployment"
        Me.tabEmployment.Size = New System.Drawing.Size(758, 422)
        Me.tabEmployment.TabIndex = 1
        Me.tabEmployment.Text = "Employment & License"
        '
        'AdditFrame
        '
        Me.AdditFrame.BackColor = System.Drawing.SystemColors.Control
        Me.AdditFrame.Controls.Add(Me.lstPhoneAddr)
        Me.AdditFrame.Controls.Add(Me.cmdEditAddress)
        Me.AdditFrame.Controls.Add(Me.cmdDeleteAddress)
        Me.AdditFrame.Controls.Add(Me.cmdAddAddress)
        Me.AdditFrame.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AdditFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AdditFrame.Location = New System.Drawing.Point(23, 262)
        Me.AdditFrame.Name = "AdditFrame"
        Me.AdditFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AdditFrame.Size = New System.Drawing.Size(409, 152)
        Me.AdditFrame.TabIndex = 65
        Me.AdditFrame.TabStop = False
        Me.AdditFrame.Text = "Addit Phone/Addr"
        '
        'lstPhoneAddr
        '
        Me.lstPhoneAddr.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.lstPhoneAddr.FullRowSelect = True
        Me.lstPhoneAddr.HideSelection = False
        Me.lstPhoneAddr.Location = New System.Drawing.Point(16, 16)
        Me.lstPhoneAddr.MultiSelect = False
        Me.lstPhoneAddr.Name = "lstPhoneAddr"
        Me.lstPhoneAddr.Size = New System.Drawing.Size(384, 104)
        Me.lstPhoneAddr.TabIndex = 15
        Me.lstPhoneAddr.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Description"
        Me.ColumnHeader1.Width = 94
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Phone"
        Me.ColumnHeader2.Width = 90
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Address"
        Me.ColumnHeader3.Width = 268
        '
        'cmdEditAddress
        '
        Me.cmdEditAddress.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEditAddress.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEditAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEditAddress.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEditAddress.Location = New System.Drawing.Point(160, 122)
        Me.cmdEditAddress.Name = "cmdEditAddress"
        Me.cmdEditAddress.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEditAddress.Size = New System.Drawing.Size(89, 24)
        Me.cmdEditAddress.TabIndex = 1
        Me.cmdEditAddress.Text = "Edit"
        '
        'cmdDeleteAddress
        '
        Me.cmdDeleteAddress.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDeleteAddress.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDeleteAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDeleteAddress.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDeleteAddress.Location = New System.Drawing.Point(248, 122)
        Me.cmdDeleteAddress.Name = "cmdDeleteAddress"
        Me.cmdDeleteAddress.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDeleteAddress.Size = New System.Drawing.Size(89, 24)
        Me.cmdDeleteAddress.TabIndex = 2
        Me.cmdDeleteAddress.Text = "Delete"
        '
        'cmdAddAddress
        '
        Me.cmdAddAddress.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAddAddress.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAddAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAddAddress.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAddAddress.Location = New System.Drawing.Point(72, 122)
        Me.cmdAddAddress.Name = "cmdAddAddress"
        Me.cmdAddAddress.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAddAddress.Size = New System.Drawing.Size(89, 24)
        Me.cmdAddAddress.TabIndex = 0
        Me.cmdAddAddress.Text = "Add"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtPIN)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.lueVehicle)
        Me.GroupBox1.Controls.Add(Me.dteHIREDATE)
        Me.GroupBox1.Controls.Add(Me.lueEMPTYPE)
        Me.GroupBox1.Controls.Add(Me.lueDivision)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.txtSENIORITY)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.employeeLookupControl)
        Me.GroupBox1.Controls.Add(Me.lueDEPARTMENT)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(23, 114)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(712, 128)
        Me.GroupBox1.TabIndex = 163
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Employment"
        '
        'txtPIN
        '
        Me.txtPIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPIN.Location = New System.Drawing.Point(584, 95)
        Me.txtPIN.MaxLength = 10
        Me.txtPIN.Name = "txtPIN"
        Me.txtPIN.Size = New System.Drawing.Size(48, 22)
        Me.txtPIN.TabIndex = 166
        Me.txtPIN.Text = ""
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(480, 95)
        Me.Label27.Name = "Label27"
        Me.Label27.TabIndex = 165
        Me.Label27.Text = "Check-IN PIN:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lueVehicle
        '
        Me.lueVehicle.Location = New System.Drawing.Point(624, 24)
        Me.lueVehicle.Name = "lueVehicle"
        Me.lueVehicle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueVehicle.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default)})
        Me.lueVehicle.Properties.DisplayMember = "Code"
        Me.lueVehicle.Properties.NullText = ""
        Me.lueVehicle.Properties.ShowFooter = False
        Me.lueVehicle.Properties.ShowHeader = False
        Me.lueVehicle.Properties.ValueMember = "Code"
        Me.lueVehicle.Size = New System.Drawing.Size(72, 24)
        Me.lueVehicle.StyleController = Me.styleController
        Me.lueVehicle.TabIndex = 163
        '
        'dteHIREDATE
        '
        Me.dteHIREDATE.EditValue = Nothing
        Me.dteHIREDATE.Location = New System.Drawing.Point(136, 94)
        Me.dteHIREDATE.Name = "dteHIREDATE"
        Me.dteHIREDATE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteHIREDATE.Size = New System.Drawing.Size(112, 24)
        Me.dteHIREDATE.StyleController = Me.styleController
        Me.dteHIREDATE.TabIndex = 162
        '
        'lueEMPTYPE
        '
        Me.lueEMPTYPE.Location = New System.Drawing.Point(376, 24)
        Me.lueEMPTYPE.Name = "lueEMPTYPE"
        Me.lueEMPTYPE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueEMPTYPE.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default)})
        Me.lueEMPTYPE.Properties.DisplayMember = "Code"
        Me.lueEMPTYPE.Properties.NullText = ""
        Me.lueEMPTYPE.Properties.ShowFooter = False
        Me.lueEMPTYPE.Properties.ShowHeader = False
        Me.lueEMPTYPE.Properties.ValueMember = "Code"
        Me.lueEMPTYPE.Size = New System.Drawing.Size(160, 24)
        Me.lueEMPTYPE.StyleController = Me.styleController
        Me.lueEMPTYPE.TabIndex = 158
        '
        'lueDivision
        '
        Me.lueDivision.Location = New System.Drawing.Point(136, 24)
        Me.lueDivision.Name = "lueDivision"
        Me.lueDivision.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueDivision.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 40), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description", 40)})
        Me.lueDivision.Properties.DisplayMember = "Code"
        Me.lueDivision.Properties.NullText = ""
        Me.lueDivision.Properties.ShowFooter = False
        Me.lueDivision.Properties.ShowHeader = False
        Me.lueDivision.Properties.ValueMember = "Code"
        Me.lueDivision.Size = New System.Drawing.Size(128, 24)
        Me.lueDivision.StyleController = Me.styleController
        Me.lueDivision.TabIndex = 156
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(544, 28)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(72, 16)
        Me.Label16.TabIndex = 154
        Me.Label16.Text = "Vehicle #: "
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(272, 24)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(104, 24)
        Me.Label14.TabIndex = 144
        Me.Label14.Text = "Employee Type:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(8, 55)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(128, 32)
        Me.Label5.TabIndex = 139
        Me.Label5.Text = "Department/Section:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(24, 19)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(112, 32)
        Me.Label10.TabIndex = 137
        Me.Label10.Text = "Division/Garage:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(312, 96)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(64, 17)
        Me.Label19.TabIndex = 136
        Me.Label19.Text = "Seniority:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSENIORITY
        '
        Me.txtSENIORITY.AcceptsReturn = True
        Me.txtSENIORITY.AutoSize = False
        Me.txtSENIORITY.BackColor = System.Drawing.SystemColors.Window
        Me.txtSENIORITY.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSENIORITY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSENIORITY.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSENIORITY.Location = New System.Drawing.Point(376, 94)
        Me.txtSENIORITY.MaxLength = 12
        Me.txtSENIORITY.Name = "txtSENIORITY"
        Me.txtSENIORITY.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSENIORITY.Size = New System.Drawing.Size(48, 25)
        Me.txtSENIORITY.TabIndex = 82
        Me.txtSENIORITY.Text = ""
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(64, 97)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(72, 17)
        Me.Label7.TabIndex = 90
        Me.Label7.Text = "Hire Date:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'employeeLookupControl
        '
        Me.employeeLookupControl.ButtonColor = System.Drawing.SystemColors.ControlText
        Me.employeeLookupControl.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.employeeLookupControl.ButtonText = "Supervisor: "
        Me.employeeLookupControl.LabelLocation = New System.Drawing.Point(216, 9)
        Me.employeeLookupControl.LabelVisibility = False
        Me.employeeLookupControl.Location = New System.Drawing.Point(280, 48)
        Me.employeeLookupControl.LookupSize = New System.Drawing.Size(108, 24)
        Me.employeeLookupControl.Name = "employeeLookupControl"
        Me.employeeLookupControl.NameLabelSize = New System.Drawing.Size(264, 23)
        Me.employeeLookupControl.Size = New System.Drawing.Size(416, 40)
        Me.employeeLookupControl.TabIndex = 164
        '
        'lueDEPARTMENT
        '
        Me.lueDEPARTMENT.Location = New System.Drawing.Point(136, 59)
        Me.lueDEPARTMENT.Name = "lueDEPARTMENT"
        Me.lueDEPARTMENT.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueDEPARTMENT.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default)})
        Me.lueDEPARTMENT.Properties.DisplayMember = "Code"
        Me.lueDEPARTMENT.Properties.NullText = ""
        Me.lueDEPARTMENT.Properties.ShowFooter = False
        Me.lueDEPARTMENT.Properties.ShowHeader = False
        Me.lueDEPARTMENT.Properties.ValueMember = "Code"
        Me.lueDEPARTMENT.Size = New System.Drawing.Size(128, 24)
        Me.lueDEPARTMENT.StyleController = Me.styleController
        Me.lueDEPARTMENT.TabIndex = 157
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label28)
        Me.GroupBox5.Controls.Add(Me.dteINACTDATE)
        Me.GroupBox5.Controls.Add(Me.Label4)
        Me.GroupBox5.Controls.Add(Me.chkActive)
        Me.GroupBox5.Controls.Add(Me.Label15)
        Me.GroupBox5.Controls.Add(Me.lueEMPSTATUS)
        Me.GroupBox5.Controls.Add(Me.dteEMPSTATUSDATE)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(464, 264)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(272, 152)
        Me.GroupBox5.TabIndex = 162
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Status"
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.SystemColors.Control
        Me.Label28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(88, 120)
        Me.Label28.Name = "Label28"
        Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label28.Size = New System.Drawing.Size(72, 17)
        Me.Label28.TabIndex = 162
        Me.Label28.Text = "Inactive Dt:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dteINACTDATE
        '
        Me.dteINACTDATE.EditValue = Nothing
        Me.dteINACTDATE.Location = New System.Drawing.Point(168, 120)
        Me.dteINACTDATE.Name = "dteINACTDATE"
        Me.dteINACTDATE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteINACTDATE.Size = New System.Drawing.Size(96, 24)
        Me.dteINACTDATE.StyleController = Me.styleController
        Me.dteINACTDATE.TabIndex = 163
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(8, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(112, 17)
        Me.Label4.TabIndex = 154
        Me.Label4.Text = "Employee Status:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkActive
        '
        Me.chkActive.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkActive.Checked = True
        Me.chkActive.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkActive.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkActive.Location = New System.Drawing.Point(8, 120)
        Me.chkActive.Name = "chkActive"
        Me.chkActive.Size = New System.Drawing.Size(64, 16)
        Me.chkActive.TabIndex = 153
        Me.chkActive.Text = "Active"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(32, 80)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(128, 17)
        Me.Label15.TabIndex = 152
        Me.Label15.Text = "Status Changed Dt:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lueEMPSTATUS
        '
        Me.lueEMPSTATUS.Location = New System.Drawing.Point(8, 48)
        Me.lueEMPSTATUS.Name = "lueEMPSTATUS"
        Me.lueEMPSTATUS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueEMPSTATUS.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default)})
        Me.lueEMPSTATUS.Properties.DisplayMember = "Code"
        Me.lueEMPSTATUS.Properties.NullText = ""
        Me.lueEMPSTATUS.Properties.ShowFooter = False
        Me.lueEMPSTATUS.Properties.ShowHeader = False
        Me.lueEMPSTATUS.Properties.ValueMember = "Code"
        Me.lueEMPSTATUS.Size = New System.Drawing.Size(256, 24)
        Me.lueEMPSTATUS.StyleController = Me.styleController
        Me.lueEMPSTATUS.TabIndex = 159
        '
        'dteEMPSTATUSDATE
        '
        Me.dteEMPSTATUSDATE.EditValue = Nothing
        Me.dteEMPSTATUSDATE.Location = New System.Drawing.Point(168, 80)
        Me.dteEMPSTATUSDATE.Name = "dteEMPSTATUSDATE"
        Me.dteEMPSTATUSDATE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteEMPSTATUSDATE.Size = New System.Drawing.Size(96, 24)
        Me.dteEMPSTATUSDATE.StyleController = Me.styleController
        Me.dteEMPSTATUSDATE.TabIndex = 161
        '
        'License
        '
        Me.License.Controls.Add(Me.dteLICEXPDATE)
        Me.License.Controls.Add(Me.Label18)
        Me.License.Controls.Add(Me.txtLICCLASS)
        Me.License.Controls.Add(Me.Label11)
        Me.License.Controls.Add(Me.txtLICSTATE)
        Me.License.Controls.Add(Me.Label8)
        Me.License.Controls.Add(Me.Label6)
        Me.License.Controls.Add(Me.txtLICNUM)
        Me.License.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.License.Location = New System.Drawing.Point(23, 6)
        Me.License.Name = "License"
        Me.License.Size = New System.Drawing.Size(472, 88)
        Me.License.TabIndex = 160
        Me.License.TabStop = False
        Me.License.Text = "License"
        '
        'dteLICEXPDATE
        '
        Me.dteLICEXPDATE.EditValue = Nothing
        Me.dteLICEXPDATE.Location = New System.Drawing.Point(80, 56)
        Me.dteLICEXPDATE.Name = "dteLICEXPDATE"
        Me.dteLICEXPDATE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteLICEXPDATE.Size = New System.Drawing.Size(136, 24)
        Me.dteLICEXPDATE.StyleController = Me.styleController
        Me.dteLICEXPDATE.TabIndex = 163
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(224, 27)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(96, 17)
        Me.Label18.TabIndex = 144
        Me.Label18.Text = "License Class:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(280, 59)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(40, 17)
        Me.Label11.TabIndex = 141
        Me.Label11.Text = "State:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(8, 59)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(72, 17)
        Me.Label8.TabIndex = 139
        Me.Label8.Text = "Expiration:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(24, 27)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(56, 17)
        Me.Label6.TabIndex = 138
        Me.Label6.Text = "Number:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLICNUM
        '
        Me.txtLICNUM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLICNUM.Location = New System.Drawing.Point(80, 24)
        Me.txtLICNUM.MaxLength = 25
        Me.txtLICNUM.Name = "txtLICNUM"
        Me.txtLICNUM.Size = New System.Drawing.Size(136, 22)
        Me.txtLICNUM.TabIndex = 137
        Me.txtLICNUM.Text = ""
        '
        'Certification
        '
        Me.Certification.Controls.Add(Me.Label20)
        Me.Certification.Controls.Add(Me.Label21)
        Me.Certification.Controls.Add(Me.txtCERTNUM)
        Me.Certification.Controls.Add(Me.dteCERTDATE)
        Me.Certification.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Certification.Location = New System.Drawing.Point(503, 6)
        Me.Certification.Name = "Certification"
        Me.Certification.Size = New System.Drawing.Size(232, 88)
        Me.Certification.TabIndex = 161
        Me.Certification.TabStop = False
        Me.Certification.Text = "Certification"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(8, 59)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(112, 17)
        Me.Label20.TabIndex = 157
        Me.Label20.Text = "Certification Date:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(16, 27)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(56, 17)
        Me.Label21.TabIndex = 156
        Me.Label21.Text = "Number:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCERTNUM
        '
        Me.txtCERTNUM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCERTNUM.Location = New System.Drawing.Point(80, 24)
        Me.txtCERTNUM.MaxLength = 50
        Me.txtCERTNUM.Name = "txtCERTNUM"
        Me.txtCERTNUM.Size = New System.Drawing.Size(144, 22)
        Me.txtCERTNUM.TabIndex = 155
        Me.txtCERTNUM.Text = ""
        '
        'dteCERTDATE
        '
        Me.dteCERTDATE.EditValue = Nothing
        Me.dteCERTDATE.Location = New System.Drawing.Point(128, 56)
        Me.dteCERTDATE.Name = "dteCERTDATE"
        Me.dteCERTDATE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteCERTDATE.Size = New System.Drawing.Size(96, 24)
        Me.dteCERTDATE.StyleController = Me.styleController
        Me.dteCERTDATE.TabIndex = 160
        '
        'tabNotes
        '
        Me.tabNotes.Controls.Add(Me.dagNoteGrid)
        Me.tabNotes.Controls.Add(Me.notesPanel)
        Me.tabNotes.Location = New System.Drawing.Point(4, 22)
        Me.tabNotes.Name = "tabNotes"
        Me.tabNotes.Size = New System.Drawing.Size(758, 422)
        Me.tabNotes.TabIndex = 5
        Me.tabNotes.Text = "Notes"
        '
        'dagNoteGrid
        '
        Me.dagNoteGrid.EmbeddedNavigator.Name = ""
        Me.dagNoteGrid.Location = New System.Drawing.Point(35, 22)
        Me.dagNoteGrid.MainView = Me.dagNoteView
        Me.dagNoteGrid.Name = "dagNoteGrid"
        Me.dagNoteGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1, Me.RepositoryItemMemoEdit1, Me.RepositoryItemTextEdit2})
        Me.dagNoteGrid.Size = New System.Drawing.Size(688, 336)
        Me.dagNoteGrid.Styles.AddReplace("Row", New DevExpress.Utils.ViewStyleEx("Row", "Grid", "", DevExpress.Utils.StyleOptions.StyleEnabled, True, True, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText, System.Drawing.Color.Empty, System.Drawing.Drawing2D.LinearGradientMode.Horizontal))
        Me.dagNoteGrid.TabIndex = 85
        '
        'dagNoteView
        '
        Me.dagNoteView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.IDColumn, Me.DateColumn, Me.TimeColumn, Me.NoteColumn, Me.EnteredByColumn, Me.EnterDateColumn})
        Me.dagNoteView.GridControl = Me.dagNoteGrid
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
        'IDColumn
        '
        Me.IDColumn.Caption = "ID"
        Me.IDColumn.FieldName = "NOTEID"
        Me.IDColumn.Name = "IDColumn"
        Me.IDColumn.Options = CType(959, DevExpress.XtraGrid.Columns.ColumnOptions)
        Me.IDColumn.Width = 45
        '
        'DateColumn
        '
        Me.DateColumn.Caption = "Date"
        Me.DateColumn.DisplayFormat.FormatString = "d"
        Me.DateColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateColumn.FieldName = "NOTEDATE"
        Me.DateColumn.Name = "DateColumn"
        Me.DateColumn.VisibleIndex = 0
        Me.DateColumn.Width = 81
        '
        'TimeColumn
        '
        Me.TimeColumn.Caption = "Time"
        Me.TimeColumn.ColumnEdit = Me.RepositoryItemTextEdit2
        Me.TimeColumn.DisplayFormat.FormatString = "t"
        Me.TimeColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.TimeColumn.FieldName = "NOTETIME"
        Me.TimeColumn.Name = "TimeColumn"
        Me.TimeColumn.VisibleIndex = 1
        Me.TimeColumn.Width = 65
        '
        'RepositoryItemTextEdit2
        '
        Me.RepositoryItemTextEdit2.AutoHeight = False
        Me.RepositoryItemTextEdit2.DisplayFormat.FormatString = "t"
        Me.RepositoryItemTextEdit2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.RepositoryItemTextEdit2.EditFormat.FormatString = "t"
        Me.RepositoryItemTextEdit2.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.RepositoryItemTextEdit2.MaskData.EditMask = "\d?\d:\d\d"
        Me.RepositoryItemTextEdit2.MaskData.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.RepositoryItemTextEdit2.Name = "RepositoryItemTextEdit2"
        '
        'NoteColumn
        '
        Me.NoteColumn.Caption = "Note"
        Me.NoteColumn.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.NoteColumn.FieldName = "NOTEVALUE"
        Me.NoteColumn.Name = "NoteColumn"
        Me.NoteColumn.VisibleIndex = 2
        Me.NoteColumn.Width = 274
        '
        'RepositoryItemMemoEdit1
        '
        Me.RepositoryItemMemoEdit1.Name = "RepositoryItemMemoEdit1"
        '
        'EnteredByColumn
        '
        Me.EnteredByColumn.Caption = "Entered By"
        Me.EnteredByColumn.FieldName = "ENTEREDBY"
        Me.EnteredByColumn.Name = "EnteredByColumn"
        Me.EnteredByColumn.Options = CType(959, DevExpress.XtraGrid.Columns.ColumnOptions)
        Me.EnteredByColumn.VisibleIndex = 3
        Me.EnteredByColumn.Width = 83
        '
        'EnterDateColumn
        '
        Me.EnterDateColumn.Caption = "Enter Date"
        Me.EnterDateColumn.DisplayFormat.FormatString = "d"
        Me.EnterDateColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EnterDateColumn.FieldName = "ENTERDATE"
        Me.EnterDateColumn.Name = "EnterDateColumn"
        Me.EnterDateColumn.Options = CType(959, DevExpress.XtraGrid.Columns.ColumnOptions)
        Me.EnterDateColumn.VisibleIndex = 4
        Me.EnterDateColumn.Width = 118
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'notesPanel
        '
        Me.notesPanel.Controls.Add(Me.cmdDeleteNote)
        Me.notesPanel.Controls.Add(Me.cmdInsertNote)
        Me.notesPanel.Enabled = False
        Me.notesPanel.Location = New System.Drawing.Point(232, 352)
        Me.notesPanel.Name = "notesPanel"
        Me.notesPanel.Size = New System.Drawing.Size(280, 64)
        Me.notesPanel.TabIndex = 86
        '
        'cmdDeleteNote
        '
        Me.cmdDeleteNote.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDeleteNote.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDeleteNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDeleteNote.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDeleteNote.Location = New System.Drawing.Point(152, 20)
        Me.cmdDeleteNote.Name = "cmdDeleteNote"
        Me.cmdDeleteNote.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDeleteNote.Size = New System.Drawing.Size(89, 24)
        Me.cmdDeleteNote.TabIndex = 86
        Me.cmdDeleteNote.Text = "Delete"
        '
        'cmdInsertNote
        '
        Me.cmdInsertNote.BackColor = System.Drawing.SystemColors.Control
        Me.cmdInsertNote.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdInsertNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInsertNote.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdInsertNote.Location = New System.Drawing.Point(40, 20)
        Me.cmdInsertNote.Name = "cmdInsertNote"
        Me.cmdInsertNote.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdInsertNote.Size = New System.Drawing.Size(89, 24)
        Me.cmdInsertNote.TabIndex = 85
        Me.cmdInsertNote.Text = "Insert Note"
        '
        'tabReminders
        '
        Me.tabReminders.Controls.Add(Me.lueCATEGORY)
        Me.tabReminders.Controls.Add(Me.lueType)
        Me.tabReminders.Controls.Add(Me.Label26)
        Me.tabReminders.Controls.Add(Me.Label17)
        Me.tabReminders.Controls.Add(Me.GroupBox4)
        Me.tabReminders.Controls.Add(Me.GroupBox3)
        Me.tabReminders.Controls.Add(Me.lstTransactions)
        Me.tabReminders.Controls.Add(Me.reminderPanel)
        Me.tabReminders.Location = New System.Drawing.Point(4, 22)
        Me.tabReminders.Name = "tabReminders"
        Me.tabReminders.Size = New System.Drawing.Size(758, 422)
        Me.tabReminders.TabIndex = 2
        Me.tabReminders.Text = "Reminders"
        '
        'lueCATEGORY
        '
        Me.lueCATEGORY.Location = New System.Drawing.Point(439, 114)
        Me.lueCATEGORY.Name = "lueCATEGORY"
        Me.lueCATEGORY.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueCATEGORY.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 40), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description", 40)})
        Me.lueCATEGORY.Properties.DisplayMember = "Code"
        Me.lueCATEGORY.Properties.NullText = ""
        Me.lueCATEGORY.Properties.ShowFooter = False
        Me.lueCATEGORY.Properties.ShowHeader = False
        Me.lueCATEGORY.Properties.ValueMember = "Code"
        Me.lueCATEGORY.Size = New System.Drawing.Size(192, 24)
        Me.lueCATEGORY.StyleController = Me.styleController
        Me.lueCATEGORY.TabIndex = 158
        '
        'lueType
        '
        Me.lueType.Location = New System.Drawing.Point(127, 114)
        Me.lueType.Name = "lueType"
        Me.lueType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueType.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 40), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description", 40)})
        Me.lueType.Properties.DisplayMember = "Code"
        Me.lueType.Properties.NullText = ""
        Me.lueType.Properties.ShowFooter = False
        Me.lueType.Properties.ShowHeader = False
        Me.lueType.Properties.ValueMember = "Code"
        Me.lueType.Size = New System.Drawing.Size(192, 24)
        Me.lueType.StyleController = Me.styleController
        Me.lueType.TabIndex = 157
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(351, 114)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(88, 24)
        Me.Label26.TabIndex = 43
        Me.Label26.Text = "Category:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(55, 114)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(72, 24)
        Me.Label17.TabIndex = 41
        Me.Label17.Text = "Only Type:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cmbSortOrder3)
        Me.GroupBox4.Controls.Add(Me.cmbSortOrder2)
        Me.GroupBox4.Controls.Add(Me.cmbSortOrder1)
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Controls.Add(Me.cmbSort3)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.cmbSort2)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.cmbSort1)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(359, 10)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(368, 96)
        Me.GroupBox4.TabIndex = 39
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Sort / Order"
        '
        'cmbSortOrder3
        '
        Me.cmbSortOrder3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSortOrder3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSortOrder3.Items.AddRange(New Object() {"Ascending", "Descending"})
        Me.cmbSortOrder3.Location = New System.Drawing.Point(256, 64)
        Me.cmbSortOrder3.Name = "cmbSortOrder3"
        Me.cmbSortOrder3.Size = New System.Drawing.Size(104, 24)
        Me.cmbSortOrder3.TabIndex = 31
        '
        'cmbSortOrder2
        '
        Me.cmbSortOrder2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSortOrder2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSortOrder2.Items.AddRange(New Object() {"Ascending", "Descending"})
        Me.cmbSortOrder2.Location = New System.Drawing.Point(256, 40)
        Me.cmbSortOrder2.Name = "cmbSortOrder2"
        Me.cmbSortOrder2.Size = New System.Drawing.Size(104, 24)
        Me.cmbSortOrder2.TabIndex = 30
        '
        'cmbSortOrder1
        '
        Me.cmbSortOrder1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSortOrder1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSortOrder1.Items.AddRange(New Object() {"Ascending", "Descending"})
        Me.cmbSortOrder1.Location = New System.Drawing.Point(256, 16)
        Me.cmbSortOrder1.Name = "cmbSortOrder1"
        Me.cmbSortOrder1.Size = New System.Drawing.Size(104, 24)
        Me.cmbSortOrder1.TabIndex = 29
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(8, 64)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(72, 24)
        Me.Label25.TabIndex = 28
        Me.Label25.Text = "Sort by #3"
        '
        'cmbSort3
        '
        Me.cmbSort3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSort3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSort3.Items.AddRange(New Object() {"Category", "Type", "Due Date", "Complete Date"})
        Me.cmbSort3.Location = New System.Drawing.Point(80, 64)
        Me.cmbSort3.Name = "cmbSort3"
        Me.cmbSort3.Size = New System.Drawing.Size(168, 24)
        Me.cmbSort3.TabIndex = 27
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(8, 40)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(72, 24)
        Me.Label24.TabIndex = 26
        Me.Label24.Text = "Sort by #2"
        '
        'cmbSort2
        '
        Me.cmbSort2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSort2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSort2.Items.AddRange(New Object() {"Category", "Type", "Due Date", "Complete Date"})
        Me.cmbSort2.Location = New System.Drawing.Point(80, 40)
        Me.cmbSort2.Name = "cmbSort2"
        Me.cmbSort2.Size = New System.Drawing.Size(168, 24)
        Me.cmbSort2.TabIndex = 25
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(8, 16)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(72, 24)
        Me.Label23.TabIndex = 24
        Me.Label23.Text = "Sort by #1"
        '
        'cmbSort1
        '
        Me.cmbSort1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSort1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSort1.ItemHeight = 16
        Me.cmbSort1.Items.AddRange(New Object() {"Category", "Type", "Due Date", "Complete Date"})
        Me.cmbSort1.Location = New System.Drawing.Point(80, 16)
        Me.cmbSort1.Name = "cmbSort1"
        Me.cmbSort1.Size = New System.Drawing.Size(168, 24)
        Me.cmbSort1.TabIndex = 23
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.radOverdue)
        Me.GroupBox3.Controls.Add(Me.radPending)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.radCustom)
        Me.GroupBox3.Controls.Add(Me.radAll)
        Me.GroupBox3.Controls.Add(Me.radWarning)
        Me.GroupBox3.Controls.Add(Me.nudDueWithin)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(31, 10)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(320, 96)
        Me.GroupBox3.TabIndex = 38
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Show"
        '
        'radOverdue
        '
        Me.radOverdue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radOverdue.Location = New System.Drawing.Point(8, 16)
        Me.radOverdue.Name = "radOverdue"
        Me.radOverdue.Size = New System.Drawing.Size(168, 24)
        Me.radOverdue.TabIndex = 7
        Me.radOverdue.Text = "Overdue"
        '
        'radPending
        '
        Me.radPending.Checked = True
        Me.radPending.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radPending.Location = New System.Drawing.Point(208, 16)
        Me.radPending.Name = "radPending"
        Me.radPending.TabIndex = 6
        Me.radPending.TabStop = True
        Me.radPending.Text = "All Pending"
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(160, 64)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(48, 24)
        Me.Label22.TabIndex = 5
        Me.Label22.Text = "(days)"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'radCustom
        '
        Me.radCustom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radCustom.Location = New System.Drawing.Point(8, 64)
        Me.radCustom.Name = "radCustom"
        Me.radCustom.Size = New System.Drawing.Size(88, 24)
        Me.radCustom.TabIndex = 3
        Me.radCustom.Text = "Due within"
        '
        'radAll
        '
        Me.radAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radAll.Location = New System.Drawing.Point(208, 40)
        Me.radAll.Name = "radAll"
        Me.radAll.Size = New System.Drawing.Size(48, 24)
        Me.radAll.TabIndex = 0
        Me.radAll.Text = "All"
        '
        'radWarning
        '
        Me.radWarning.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radWarning.Location = New System.Drawing.Point(8, 40)
        Me.radWarning.Name = "radWarning"
        Me.radWarning.Size = New System.Drawing.Size(192, 24)
        Me.radWarning.TabIndex = 2
        Me.radWarning.Text = "Due within Warning Period"
        '
        'nudDueWithin
        '
        Me.nudDueWithin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudDueWithin.Location = New System.Drawing.Point(96, 65)
        Me.nudDueWithin.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudDueWithin.Name = "nudDueWithin"
        Me.nudDueWithin.Size = New System.Drawing.Size(56, 22)
        Me.nudDueWithin.TabIndex = 159
        '
        'lstTransactions
        '
        Me.lstTransactions.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader10, Me.ColumnHeader8, Me.ColumnHeader9})
        Me.lstTransactions.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstTransactions.FullRowSelect = True
        Me.lstTransactions.HideSelection = False
        Me.lstTransactions.Location = New System.Drawing.Point(23, 146)
        Me.lstTransactions.Name = "lstTransactions"
        Me.lstTransactions.Size = New System.Drawing.Size(713, 240)
        Me.lstTransactions.TabIndex = 37
        Me.lstTransactions.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Category"
        Me.ColumnHeader4.Width = 130
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Type"
        Me.ColumnHeader5.Width = 130
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Due Date"
        Me.ColumnHeader6.Width = 85
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Rqd Hours"
        Me.ColumnHeader7.Width = 77
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Achieved"
        Me.ColumnHeader10.Width = 69
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Complete Date"
        Me.ColumnHeader8.Width = 102
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Comments"
        Me.ColumnHeader9.Width = 300
        '
        'reminderPanel
        '
        Me.reminderPanel.Controls.Add(Me.cmdEditTransaction)
        Me.reminderPanel.Controls.Add(Me.cmdDeleteTransaction)
        Me.reminderPanel.Controls.Add(Me.cmdAddTransaction)
        Me.reminderPanel.Enabled = False
        Me.reminderPanel.Location = New System.Drawing.Point(232, 376)
        Me.reminderPanel.Name = "reminderPanel"
        Me.reminderPanel.Size = New System.Drawing.Size(312, 48)
        Me.reminderPanel.TabIndex = 159
        '
        'cmdEditTransaction
        '
        Me.cmdEditTransaction.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEditTransaction.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEditTransaction.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEditTransaction.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEditTransaction.Location = New System.Drawing.Point(112, 12)
        Me.cmdEditTransaction.Name = "cmdEditTransaction"
        Me.cmdEditTransaction.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEditTransaction.Size = New System.Drawing.Size(89, 24)
        Me.cmdEditTransaction.TabIndex = 38
        Me.cmdEditTransaction.Text = "Edit"
        '
        'cmdDeleteTransaction
        '
        Me.cmdDeleteTransaction.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDeleteTransaction.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDeleteTransaction.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDeleteTransaction.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDeleteTransaction.Location = New System.Drawing.Point(200, 12)
        Me.cmdDeleteTransaction.Name = "cmdDeleteTransaction"
        Me.cmdDeleteTransaction.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDeleteTransaction.Size = New System.Drawing.Size(89, 24)
        Me.cmdDeleteTransaction.TabIndex = 39
        Me.cmdDeleteTransaction.Text = "Delete"
        '
        'cmdAddTransaction
        '
        Me.cmdAddTransaction.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAddTransaction.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAddTransaction.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAddTransaction.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAddTransaction.Location = New System.Drawing.Point(24, 12)
        Me.cmdAddTransaction.Name = "cmdAddTransaction"
        Me.cmdAddTransaction.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAddTransaction.Size = New System.Drawing.Size(89, 24)
        Me.cmdAddTransaction.TabIndex = 37
        Me.cmdAddTransaction.Text = "Add"
        '
        'tabAbsences
        '
        Me.tabAbsences.BackColor = System.Drawing.SystemColors.Control
        Me.tabAbsences.Controls.Add(Me.lblMaxHrs)
        Me.tabAbsences.Controls.Add(Me.lblConsumed)
        Me.tabAbsences.Controls.Add(Me.lblRemaining)
        Me.tabAbsences.Controls.Add(Me.cmdEMPABSENCE)
        Me.tabAbsences.Controls.Add(Me.Label46)
        Me.tabAbsences.Controls.Add(Me.Label45)
        Me.tabAbsences.Controls.Add(Me.Label44)
        Me.tabAbsences.Controls.Add(Me.lueABSENCECD)
        Me.tabAbsences.Controls.Add(Me.Label43)
        Me.tabAbsences.Controls.Add(Me.Label13)
        Me.tabAbsences.Controls.Add(Me.lstAbsences)
        Me.tabAbsences.Controls.Add(Me.absencePanel)
        Me.tabAbsences.Location = New System.Drawing.Point(4, 22)
        Me.tabAbsences.Name = "tabAbsences"
        Me.tabAbsences.Size = New System.Drawing.Size(758, 422)
        Me.tabAbsences.TabIndex = 4
        Me.tabAbsences.Text = "Absences"
        '
        'lblMaxHrs
        '
        Me.lblMaxHrs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.lblMaxHrs.Location = New System.Drawing.Point(536, 42)
        Me.lblMaxHrs.Name = "lblMaxHrs"
        Me.lblMaxHrs.Size = New System.Drawing.Size(48, 25)
        Me.lblMaxHrs.TabIndex = 183
        Me.lblMaxHrs.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblConsumed
        '
        Me.lblConsumed.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.lblConsumed.Location = New System.Drawing.Point(416, 42)
        Me.lblConsumed.Name = "lblConsumed"
        Me.lblConsumed.Size = New System.Drawing.Size(48, 25)
        Me.lblConsumed.TabIndex = 182
        Me.lblConsumed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRemaining
        '
        Me.lblRemaining.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.lblRemaining.Location = New System.Drawing.Point(672, 42)
        Me.lblRemaining.Name = "lblRemaining"
        Me.lblRemaining.Size = New System.Drawing.Size(48, 25)
        Me.lblRemaining.TabIndex = 181
        Me.lblRemaining.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdEMPABSENCE
        '
        Me.cmdEMPABSENCE.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEMPABSENCE.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEMPABSENCE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEMPABSENCE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEMPABSENCE.Location = New System.Drawing.Point(471, 74)
        Me.cmdEMPABSENCE.Name = "cmdEMPABSENCE"
        Me.cmdEMPABSENCE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEMPABSENCE.Size = New System.Drawing.Size(168, 24)
        Me.cmdEMPABSENCE.TabIndex = 180
        Me.cmdEMPABSENCE.Text = "Modify Employee's Allowance"
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.SystemColors.Control
        Me.Label46.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label46.Location = New System.Drawing.Point(591, 42)
        Me.Label46.Name = "Label46"
        Me.Label46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label46.Size = New System.Drawing.Size(80, 24)
        Me.Label46.TabIndex = 179
        Me.Label46.Text = "Remaining:"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.SystemColors.Control
        Me.Label45.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label45.Location = New System.Drawing.Point(463, 42)
        Me.Label45.Name = "Label45"
        Me.Label45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label45.Size = New System.Drawing.Size(72, 24)
        Me.Label45.TabIndex = 177
        Me.Label45.Text = "Maximum:"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.SystemColors.Control
        Me.Label44.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label44.Location = New System.Drawing.Point(335, 42)
        Me.Label44.Name = "Label44"
        Me.Label44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label44.Size = New System.Drawing.Size(80, 24)
        Me.Label44.TabIndex = 175
        Me.Label44.Text = "Used:"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lueABSENCECD
        '
        Me.lueABSENCECD.Location = New System.Drawing.Point(135, 42)
        Me.lueABSENCECD.Name = "lueABSENCECD"
        Me.lueABSENCECD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueABSENCECD.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 40), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description", 40)})
        Me.lueABSENCECD.Properties.DisplayMember = "Code"
        Me.lueABSENCECD.Properties.NullText = ""
        Me.lueABSENCECD.Properties.ShowFooter = False
        Me.lueABSENCECD.Properties.ShowHeader = False
        Me.lueABSENCECD.Properties.ValueMember = "Code"
        Me.lueABSENCECD.Size = New System.Drawing.Size(192, 24)
        Me.lueABSENCECD.StyleController = Me.styleController
        Me.lueABSENCECD.TabIndex = 173
        '
        'Label43
        '
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(39, 42)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(96, 24)
        Me.Label43.TabIndex = 172
        Me.Label43.Text = "Absence Code:"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(39, 90)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(64, 17)
        Me.Label13.TabIndex = 168
        Me.Label13.Text = "Absences:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lstAbsences
        '
        Me.lstAbsences.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader25, Me.ColumnHeader30, Me.ColumnHeader26, Me.ColumnHeader27})
        Me.lstAbsences.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstAbsences.FullRowSelect = True
        Me.lstAbsences.HideSelection = False
        Me.lstAbsences.Location = New System.Drawing.Point(55, 114)
        Me.lstAbsences.MultiSelect = False
        Me.lstAbsences.Name = "lstAbsences"
        Me.lstAbsences.Size = New System.Drawing.Size(664, 240)
        Me.lstAbsences.TabIndex = 167
        Me.lstAbsences.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Text = "Date"
        Me.ColumnHeader25.Width = 75
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Text = "Code"
        Me.ColumnHeader30.Width = 100
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Text = "Hours"
        Me.ColumnHeader26.Width = 55
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Text = "Comments"
        Me.ColumnHeader27.Width = 430
        '
        'absencePanel
        '
        Me.absencePanel.Controls.Add(Me.cmdAddAbsenceTrans)
        Me.absencePanel.Controls.Add(Me.cmdEditAbsenceTrans)
        Me.absencePanel.Controls.Add(Me.cmdDelAbsenceTrans)
        Me.absencePanel.Enabled = False
        Me.absencePanel.Location = New System.Drawing.Point(280, 328)
        Me.absencePanel.Name = "absencePanel"
        Me.absencePanel.Size = New System.Drawing.Size(288, 64)
        Me.absencePanel.TabIndex = 184
        '
        'cmdAddAbsenceTrans
        '
        Me.cmdAddAbsenceTrans.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAddAbsenceTrans.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAddAbsenceTrans.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAddAbsenceTrans.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAddAbsenceTrans.Location = New System.Drawing.Point(12, 27)
        Me.cmdAddAbsenceTrans.Name = "cmdAddAbsenceTrans"
        Me.cmdAddAbsenceTrans.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAddAbsenceTrans.Size = New System.Drawing.Size(89, 24)
        Me.cmdAddAbsenceTrans.TabIndex = 174
        Me.cmdAddAbsenceTrans.Text = "Add"
        '
        'cmdEditAbsenceTrans
        '
        Me.cmdEditAbsenceTrans.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEditAbsenceTrans.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEditAbsenceTrans.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEditAbsenceTrans.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEditAbsenceTrans.Location = New System.Drawing.Point(100, 27)
        Me.cmdEditAbsenceTrans.Name = "cmdEditAbsenceTrans"
        Me.cmdEditAbsenceTrans.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEditAbsenceTrans.Size = New System.Drawing.Size(89, 24)
        Me.cmdEditAbsenceTrans.TabIndex = 172
        Me.cmdEditAbsenceTrans.Text = "Edit"
        '
        'cmdDelAbsenceTrans
        '
        Me.cmdDelAbsenceTrans.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDelAbsenceTrans.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDelAbsenceTrans.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelAbsenceTrans.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDelAbsenceTrans.Location = New System.Drawing.Point(188, 27)
        Me.cmdDelAbsenceTrans.Name = "cmdDelAbsenceTrans"
        Me.cmdDelAbsenceTrans.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDelAbsenceTrans.Size = New System.Drawing.Size(89, 24)
        Me.cmdDelAbsenceTrans.TabIndex = 173
        Me.cmdDelAbsenceTrans.Text = "Delete"
        '
        'tabTraining
        '
        Me.tabTraining.BackColor = System.Drawing.SystemColors.Control
        Me.tabTraining.Controls.Add(Me.Label47)
        Me.tabTraining.Controls.Add(Me.lstTraining)
        Me.tabTraining.Controls.Add(Me.trainingPanel)
        Me.tabTraining.Location = New System.Drawing.Point(4, 22)
        Me.tabTraining.Name = "tabTraining"
        Me.tabTraining.Size = New System.Drawing.Size(758, 422)
        Me.tabTraining.TabIndex = 7
        Me.tabTraining.Text = "Training"
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.SystemColors.Control
        Me.Label47.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label47.Location = New System.Drawing.Point(39, 34)
        Me.Label47.Name = "Label47"
        Me.Label47.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label47.Size = New System.Drawing.Size(56, 17)
        Me.Label47.TabIndex = 84
        Me.Label47.Text = "Training:"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lstTraining
        '
        Me.lstTraining.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader11, Me.ColumnHeader29, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader35, Me.ColumnHeader36, Me.ColumnHeader37, Me.ColumnHeader15, Me.ColumnHeader38, Me.ColumnHeader40, Me.ColumnHeader41, Me.ColumnHeader42, Me.ColumnHeader43})
        Me.lstTraining.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstTraining.FullRowSelect = True
        Me.lstTraining.HideSelection = False
        Me.lstTraining.Location = New System.Drawing.Point(55, 58)
        Me.lstTraining.Name = "lstTraining"
        Me.lstTraining.Size = New System.Drawing.Size(664, 304)
        Me.lstTraining.TabIndex = 83
        Me.lstTraining.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Date"
        Me.ColumnHeader11.Width = 80
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.Text = "Instructor"
        Me.ColumnHeader29.Width = 190
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Time(Hrs)"
        Me.ColumnHeader12.Width = 72
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Location"
        Me.ColumnHeader13.Width = 100
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "Type"
        Me.ColumnHeader14.Width = 100
        '
        'ColumnHeader35
        '
        Me.ColumnHeader35.Text = "Comment"
        Me.ColumnHeader35.Width = 200
        '
        'ColumnHeader36
        '
        Me.ColumnHeader36.Text = "Units"
        '
        'ColumnHeader37
        '
        Me.ColumnHeader37.Text = "Inservice"
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "Vehicle"
        '
        'ColumnHeader38
        '
        Me.ColumnHeader38.Text = "TCC"
        '
        'ColumnHeader40
        '
        Me.ColumnHeader40.Text = "BTW"
        '
        'ColumnHeader41
        '
        Me.ColumnHeader41.Text = "Brake"
        '
        'ColumnHeader42
        '
        Me.ColumnHeader42.Text = "Equip."
        '
        'ColumnHeader43
        '
        Me.ColumnHeader43.Text = "P"
        '
        'trainingPanel
        '
        Me.trainingPanel.Controls.Add(Me.cmdAddTrain)
        Me.trainingPanel.Controls.Add(Me.cmdEditTrain)
        Me.trainingPanel.Controls.Add(Me.cmdDelTrain)
        Me.trainingPanel.Location = New System.Drawing.Point(256, 344)
        Me.trainingPanel.Name = "trainingPanel"
        Me.trainingPanel.Size = New System.Drawing.Size(304, 56)
        Me.trainingPanel.TabIndex = 88
        '
        'cmdAddTrain
        '
        Me.cmdAddTrain.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAddTrain.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAddTrain.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAddTrain.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAddTrain.Location = New System.Drawing.Point(20, 19)
        Me.cmdAddTrain.Name = "cmdAddTrain"
        Me.cmdAddTrain.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAddTrain.Size = New System.Drawing.Size(89, 24)
        Me.cmdAddTrain.TabIndex = 90
        Me.cmdAddTrain.Text = "Add"
        '
        'cmdEditTrain
        '
        Me.cmdEditTrain.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEditTrain.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEditTrain.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEditTrain.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEditTrain.Location = New System.Drawing.Point(108, 19)
        Me.cmdEditTrain.Name = "cmdEditTrain"
        Me.cmdEditTrain.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEditTrain.Size = New System.Drawing.Size(89, 24)
        Me.cmdEditTrain.TabIndex = 88
        Me.cmdEditTrain.Text = "Edit"
        '
        'cmdDelTrain
        '
        Me.cmdDelTrain.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDelTrain.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDelTrain.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelTrain.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDelTrain.Location = New System.Drawing.Point(196, 19)
        Me.cmdDelTrain.Name = "cmdDelTrain"
        Me.cmdDelTrain.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDelTrain.Size = New System.Drawing.Size(89, 24)
        Me.cmdDelTrain.TabIndex = 89
        Me.cmdDelTrain.Text = "Delete"
        '
        'tabAccidents
        '
        Me.tabAccidents.BackColor = System.Drawing.SystemColors.Control
        Me.tabAccidents.Controls.Add(Me.lstAccidents)
        Me.tabAccidents.Controls.Add(Me.Label12)
        Me.tabAccidents.Controls.Add(Me.accidentsPanel)
        Me.tabAccidents.Location = New System.Drawing.Point(4, 22)
        Me.tabAccidents.Name = "tabAccidents"
        Me.tabAccidents.Size = New System.Drawing.Size(758, 422)
        Me.tabAccidents.TabIndex = 3
        Me.tabAccidents.Text = "Accidents"
        '
        'lstAccidents
        '
        Me.lstAccidents.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader28, Me.ColumnHeader31, Me.ColumnHeader34, Me.ColumnHeader33, Me.ColumnHeader39})
        Me.lstAccidents.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstAccidents.FullRowSelect = True
        Me.lstAccidents.HideSelection = False
        Me.lstAccidents.Location = New System.Drawing.Point(55, 58)
        Me.lstAccidents.MultiSelect = False
        Me.lstAccidents.Name = "lstAccidents"
        Me.lstAccidents.Size = New System.Drawing.Size(664, 304)
        Me.lstAccidents.TabIndex = 83
        Me.lstAccidents.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.Text = "Date"
        Me.ColumnHeader28.Width = 90
        '
        'ColumnHeader31
        '
        Me.ColumnHeader31.Text = "Time"
        Me.ColumnHeader31.Width = 90
        '
        'ColumnHeader34
        '
        Me.ColumnHeader34.Text = "Type"
        Me.ColumnHeader34.Width = 130
        '
        'ColumnHeader33
        '
        Me.ColumnHeader33.Text = "Location"
        Me.ColumnHeader33.Width = 250
        '
        'ColumnHeader39
        '
        Me.ColumnHeader39.Text = "Vehicle"
        Me.ColumnHeader39.Width = 80
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(39, 34)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(72, 17)
        Me.Label12.TabIndex = 79
        Me.Label12.Text = "Accidents:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'accidentsPanel
        '
        Me.accidentsPanel.Controls.Add(Me.cmdAddAccident)
        Me.accidentsPanel.Controls.Add(Me.cmdEditAccident)
        Me.accidentsPanel.Controls.Add(Me.cmdDeleteAccident)
        Me.accidentsPanel.Enabled = False
        Me.accidentsPanel.Location = New System.Drawing.Point(256, 336)
        Me.accidentsPanel.Name = "accidentsPanel"
        Me.accidentsPanel.Size = New System.Drawing.Size(296, 64)
        Me.accidentsPanel.TabIndex = 84
        '
        'cmdAddAccident
        '
        Me.cmdAddAccident.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAddAccident.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAddAccident.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAddAccident.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAddAccident.Location = New System.Drawing.Point(16, 27)
        Me.cmdAddAccident.Name = "cmdAddAccident"
        Me.cmdAddAccident.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAddAccident.Size = New System.Drawing.Size(89, 24)
        Me.cmdAddAccident.TabIndex = 85
        Me.cmdAddAccident.Text = "Add"
        '
        'cmdEditAccident
        '
        Me.cmdEditAccident.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEditAccident.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEditAccident.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEditAccident.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEditAccident.Location = New System.Drawing.Point(104, 27)
        Me.cmdEditAccident.Name = "cmdEditAccident"
        Me.cmdEditAccident.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEditAccident.Size = New System.Drawing.Size(89, 24)
        Me.cmdEditAccident.TabIndex = 83
        Me.cmdEditAccident.Text = "Edit"
        '
        'cmdDeleteAccident
        '
        Me.cmdDeleteAccident.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDeleteAccident.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDeleteAccident.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDeleteAccident.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDeleteAccident.Location = New System.Drawing.Point(192, 27)
        Me.cmdDeleteAccident.Name = "cmdDeleteAccident"
        Me.cmdDeleteAccident.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDeleteAccident.Size = New System.Drawing.Size(89, 24)
        Me.cmdDeleteAccident.TabIndex = 84
        Me.cmdDeleteAccident.Text = "Delete"
        '
        'tabUserDefined
        '
        Me.tabUserDefined.Controls.Add(Me.txtUser10)
        Me.tabUserDefined.Controls.Add(Me.txtUser9)
        Me.tabUserDefined.Controls.Add(Me.txtUser8)
        Me.tabUserDefined.Controls.Add(Me.txtUser7)
        Me.tabUserDefined.Controls.Add(Me.txtUser6)
        Me.tabUserDefined.Controls.Add(Me.txtUser5)
        Me.tabUserDefined.Controls.Add(Me.txtUser4)
        Me.tabUserDefined.Controls.Add(Me.txtUser3)
        Me.tabUserDefined.Controls.Add(Me.txtUser2)
        Me.tabUserDefined.Controls.Add(Me.txtUser1)
        Me.tabUserDefined.Controls.Add(Me.dteUserDT5)
        Me.tabUserDefined.Controls.Add(Me.dteUserDT4)
        Me.tabUserDefined.Controls.Add(Me.dteUserDT3)
        Me.tabUserDefined.Controls.Add(Me.dteUserDT2)
        Me.tabUserDefined.Controls.Add(Me.dteUserDT1)
        Me.tabUserDefined.Controls.Add(Me.lblUser15)
        Me.tabUserDefined.Controls.Add(Me.lblUser14)
        Me.tabUserDefined.Controls.Add(Me.lblUser13)
        Me.tabUserDefined.Controls.Add(Me.lblUser12)
        Me.tabUserDefined.Controls.Add(Me.lblUser11)
        Me.tabUserDefined.Controls.Add(Me.lblUser10)
        Me.tabUserDefined.Controls.Add(Me.lblUser9)
        Me.tabUserDefined.Controls.Add(Me.lblUser8)
        Me.tabUserDefined.Controls.Add(Me.lblUser7)
        Me.tabUserDefined.Controls.Add(Me.lblUser6)
        Me.tabUserDefined.Controls.Add(Me.lblUser5)
        Me.tabUserDefined.Controls.Add(Me.lblUser4)
        Me.tabUserDefined.Controls.Add(Me.lblUser3)
        Me.tabUserDefined.Controls.Add(Me.lblUser2)
        Me.tabUserDefined.Controls.Add(Me.lblUser1)
        Me.tabUserDefined.Location = New System.Drawing.Point(4, 22)
        Me.tabUserDefined.Name = "tabUserDefined"
        Me.tabUserDefined.Size = New System.Drawing.Size(758, 422)
        Me.tabUserDefined.TabIndex = 6
        Me.tabUserDefined.Text = "User Defined"
        '
        'txtUser10
        '
        Me.txtUser10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUser10.Location = New System.Drawing.Point(384, 295)
        Me.txtUser10.Name = "txtUser10"
        Me.txtUser10.Size = New System.Drawing.Size(112, 22)
        Me.txtUser10.TabIndex = 351
        Me.txtUser10.Text = ""
        '
        'txtUser9
        '
        Me.txtUser9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUser9.Location = New System.Drawing.Point(384, 247)
        Me.txtUser9.Name = "txtUser9"
        Me.txtUser9.Size = New System.Drawing.Size(112, 22)
        Me.txtUser9.TabIndex = 350
        Me.txtUser9.Text = ""
        '
        'txtUser8
        '
        Me.txtUser8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUser8.Location = New System.Drawing.Point(384, 199)
        Me.txtUser8.Name = "txtUser8"
        Me.txtUser8.Size = New System.Drawing.Size(112, 22)
        Me.txtUser8.TabIndex = 349
        Me.txtUser8.Text = ""
        '
        'txtUser7
        '
        Me.txtUser7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUser7.Location = New System.Drawing.Point(384, 151)
        Me.txtUser7.Name = "txtUser7"
        Me.txtUser7.Size = New System.Drawing.Size(112, 22)
        Me.txtUser7.TabIndex = 348
        Me.txtUser7.Text = ""
        '
        'txtUser6
        '
        Me.txtUser6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUser6.Location = New System.Drawing.Point(384, 103)
        Me.txtUser6.Name = "txtUser6"
        Me.txtUser6.Size = New System.Drawing.Size(112, 22)
        Me.txtUser6.TabIndex = 347
        Me.txtUser6.Text = ""
        '
        'txtUser5
        '
        Me.txtUser5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUser5.Location = New System.Drawing.Point(139, 295)
        Me.txtUser5.Name = "txtUser5"
        Me.txtUser5.Size = New System.Drawing.Size(112, 22)
        Me.txtUser5.TabIndex = 346
        Me.txtUser5.Text = ""
        '
        'txtUser4
        '
        Me.txtUser4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUser4.Location = New System.Drawing.Point(139, 247)
        Me.txtUser4.Name = "txtUser4"
        Me.txtUser4.Size = New System.Drawing.Size(112, 22)
        Me.txtUser4.TabIndex = 345
        Me.txtUser4.Text = ""
        '
        'txtUser3
        '
        Me.txtUser3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUser3.Location = New System.Drawing.Point(139, 199)
        Me.txtUser3.Name = "txtUser3"
        Me.txtUser3.Size = New System.Drawing.Size(112, 22)
        Me.txtUser3.TabIndex = 344
        Me.txtUser3.Text = ""
        '
        'txtUser2
        '
        Me.txtUser2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUser2.Location = New System.Drawing.Point(139, 151)
        Me.txtUser2.Name = "txtUser2"
        Me.txtUser2.Size = New System.Drawing.Size(112, 22)
        Me.txtUser2.TabIndex = 343
        Me.txtUser2.Text = ""
        '
        'txtUser1
        '
        Me.txtUser1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUser1.Location = New System.Drawing.Point(139, 103)
        Me.txtUser1.Name = "txtUser1"
        Me.txtUser1.Size = New System.Drawing.Size(112, 22)
        Me.txtUser1.TabIndex = 342
        Me.txtUser1.Text = ""
        '
        'dteUserDT5
        '
        Me.dteUserDT5.EditValue = Nothing
        Me.dteUserDT5.Location = New System.Drawing.Point(619, 294)
        Me.dteUserDT5.Name = "dteUserDT5"
        Me.dteUserDT5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteUserDT5.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.dteUserDT5.Size = New System.Drawing.Size(112, 24)
        Me.dteUserDT5.StyleController = Me.styleController
        Me.dteUserDT5.TabIndex = 341
        '
        'dteUserDT4
        '
        Me.dteUserDT4.EditValue = Nothing
        Me.dteUserDT4.Location = New System.Drawing.Point(619, 246)
        Me.dteUserDT4.Name = "dteUserDT4"
        Me.dteUserDT4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteUserDT4.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.dteUserDT4.Size = New System.Drawing.Size(112, 24)
        Me.dteUserDT4.StyleController = Me.styleController
        Me.dteUserDT4.TabIndex = 340
        '
        'dteUserDT3
        '
        Me.dteUserDT3.EditValue = Nothing
        Me.dteUserDT3.Location = New System.Drawing.Point(619, 198)
        Me.dteUserDT3.Name = "dteUserDT3"
        Me.dteUserDT3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteUserDT3.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.dteUserDT3.Size = New System.Drawing.Size(112, 24)
        Me.dteUserDT3.StyleController = Me.styleController
        Me.dteUserDT3.TabIndex = 339
        '
        'dteUserDT2
        '
        Me.dteUserDT2.EditValue = Nothing
        Me.dteUserDT2.Location = New System.Drawing.Point(619, 150)
        Me.dteUserDT2.Name = "dteUserDT2"
        Me.dteUserDT2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteUserDT2.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.dteUserDT2.Size = New System.Drawing.Size(112, 24)
        Me.dteUserDT2.StyleController = Me.styleController
        Me.dteUserDT2.TabIndex = 338
        '
        'dteUserDT1
        '
        Me.dteUserDT1.EditValue = Nothing
        Me.dteUserDT1.Location = New System.Drawing.Point(619, 102)
        Me.dteUserDT1.Name = "dteUserDT1"
        Me.dteUserDT1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteUserDT1.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte)), "", DevExpress.Utils.StyleOptions.StyleEnabled, True, False, False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.dteUserDT1.Size = New System.Drawing.Size(112, 24)
        Me.dteUserDT1.StyleController = Me.styleController
        Me.dteUserDT1.TabIndex = 337
        '
        'lblUser15
        '
        Me.lblUser15.BackColor = System.Drawing.SystemColors.Control
        Me.lblUser15.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUser15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUser15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUser15.Location = New System.Drawing.Point(507, 294)
        Me.lblUser15.Name = "lblUser15"
        Me.lblUser15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUser15.Size = New System.Drawing.Size(104, 24)
        Me.lblUser15.TabIndex = 336
        Me.lblUser15.Text = "UserDT5:"
        Me.lblUser15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUser14
        '
        Me.lblUser14.BackColor = System.Drawing.SystemColors.Control
        Me.lblUser14.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUser14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUser14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUser14.Location = New System.Drawing.Point(507, 246)
        Me.lblUser14.Name = "lblUser14"
        Me.lblUser14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUser14.Size = New System.Drawing.Size(104, 24)
        Me.lblUser14.TabIndex = 335
        Me.lblUser14.Text = "UserDT4:"
        Me.lblUser14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUser13
        '
        Me.lblUser13.BackColor = System.Drawing.SystemColors.Control
        Me.lblUser13.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUser13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUser13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUser13.Location = New System.Drawing.Point(507, 198)
        Me.lblUser13.Name = "lblUser13"
        Me.lblUser13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUser13.Size = New System.Drawing.Size(104, 24)
        Me.lblUser13.TabIndex = 334
        Me.lblUser13.Text = "UserDT3:"
        Me.lblUser13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUser12
        '
        Me.lblUser12.BackColor = System.Drawing.SystemColors.Control
        Me.lblUser12.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUser12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUser12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUser12.Location = New System.Drawing.Point(507, 150)
        Me.lblUser12.Name = "lblUser12"
        Me.lblUser12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUser12.Size = New System.Drawing.Size(104, 24)
        Me.lblUser12.TabIndex = 333
        Me.lblUser12.Text = "UserDT2:"
        Me.lblUser12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUser11
        '
        Me.lblUser11.BackColor = System.Drawing.SystemColors.Control
        Me.lblUser11.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUser11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUser11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUser11.Location = New System.Drawing.Point(507, 102)
        Me.lblUser11.Name = "lblUser11"
        Me.lblUser11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUser11.Size = New System.Drawing.Size(104, 24)
        Me.lblUser11.TabIndex = 332
        Me.lblUser11.Text = "UserDT1:"
        Me.lblUser11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUser10
        '
        Me.lblUser10.BackColor = System.Drawing.SystemColors.Control
        Me.lblUser10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUser10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUser10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUser10.Location = New System.Drawing.Point(267, 294)
        Me.lblUser10.Name = "lblUser10"
        Me.lblUser10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUser10.Size = New System.Drawing.Size(104, 24)
        Me.lblUser10.TabIndex = 330
        Me.lblUser10.Text = "User10:"
        Me.lblUser10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUser9
        '
        Me.lblUser9.BackColor = System.Drawing.SystemColors.Control
        Me.lblUser9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUser9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUser9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUser9.Location = New System.Drawing.Point(267, 246)
        Me.lblUser9.Name = "lblUser9"
        Me.lblUser9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUser9.Size = New System.Drawing.Size(104, 24)
        Me.lblUser9.TabIndex = 328
        Me.lblUser9.Text = "User9:"
        Me.lblUser9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUser8
        '
        Me.lblUser8.BackColor = System.Drawing.SystemColors.Control
        Me.lblUser8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUser8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUser8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUser8.Location = New System.Drawing.Point(267, 198)
        Me.lblUser8.Name = "lblUser8"
        Me.lblUser8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUser8.Size = New System.Drawing.Size(104, 24)
        Me.lblUser8.TabIndex = 326
        Me.lblUser8.Text = "User8:"
        Me.lblUser8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUser7
        '
        Me.lblUser7.BackColor = System.Drawing.SystemColors.Control
        Me.lblUser7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUser7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUser7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUser7.Location = New System.Drawing.Point(267, 150)
        Me.lblUser7.Name = "lblUser7"
        Me.lblUser7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUser7.Size = New System.Drawing.Size(104, 24)
        Me.lblUser7.TabIndex = 324
        Me.lblUser7.Text = "User7:"
        Me.lblUser7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUser6
        '
        Me.lblUser6.BackColor = System.Drawing.SystemColors.Control
        Me.lblUser6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUser6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUser6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUser6.Location = New System.Drawing.Point(267, 102)
        Me.lblUser6.Name = "lblUser6"
        Me.lblUser6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUser6.Size = New System.Drawing.Size(104, 24)
        Me.lblUser6.TabIndex = 322
        Me.lblUser6.Text = "User6:"
        Me.lblUser6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUser5
        '
        Me.lblUser5.BackColor = System.Drawing.SystemColors.Control
        Me.lblUser5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUser5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUser5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUser5.Location = New System.Drawing.Point(27, 294)
        Me.lblUser5.Name = "lblUser5"
        Me.lblUser5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUser5.Size = New System.Drawing.Size(104, 24)
        Me.lblUser5.TabIndex = 320
        Me.lblUser5.Text = "User5:"
        Me.lblUser5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUser4
        '
        Me.lblUser4.BackColor = System.Drawing.SystemColors.Control
        Me.lblUser4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUser4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUser4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUser4.Location = New System.Drawing.Point(27, 246)
        Me.lblUser4.Name = "lblUser4"
        Me.lblUser4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUser4.Size = New System.Drawing.Size(104, 24)
        Me.lblUser4.TabIndex = 318
        Me.lblUser4.Text = "User4:"
        Me.lblUser4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUser3
        '
        Me.lblUser3.BackColor = System.Drawing.SystemColors.Control
        Me.lblUser3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUser3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUser3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUser3.Location = New System.Drawing.Point(27, 198)
        Me.lblUser3.Name = "lblUser3"
        Me.lblUser3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUser3.Size = New System.Drawing.Size(104, 24)
        Me.lblUser3.TabIndex = 316
        Me.lblUser3.Text = "User3:"
        Me.lblUser3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUser2
        '
        Me.lblUser2.BackColor = System.Drawing.SystemColors.Control
        Me.lblUser2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUser2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUser2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUser2.Location = New System.Drawing.Point(27, 150)
        Me.lblUser2.Name = "lblUser2"
        Me.lblUser2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUser2.Size = New System.Drawing.Size(104, 24)
        Me.lblUser2.TabIndex = 314
        Me.lblUser2.Text = "User2:"
        Me.lblUser2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUser1
        '
        Me.lblUser1.BackColor = System.Drawing.SystemColors.Control
        Me.lblUser1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUser1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUser1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUser1.Location = New System.Drawing.Point(27, 102)
        Me.lblUser1.Name = "lblUser1"
        Me.lblUser1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUser1.Size = New System.Drawing.Size(104, 24)
        Me.lblUser1.TabIndex = 312
        Me.lblUser1.Text = "User1:"
        Me.lblUser1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cmdPrint)
        Me.Panel1.Controls.Add(Me.cmdRoutes)
        Me.Panel1.Controls.Add(Me.cmdEXIT)
        Me.Panel1.Controls.Add(Me.cmdOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 524)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(766, 40)
        Me.Panel1.TabIndex = 54
        '
        'cmdPrint
        '
        Me.cmdPrint.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPrint.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPrint.Enabled = False
        Me.cmdPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrint.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPrint.Location = New System.Drawing.Point(296, 8)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPrint.Size = New System.Drawing.Size(81, 25)
        Me.cmdPrint.TabIndex = 19
        Me.cmdPrint.Text = "Print"
        '
        'cmdRoutes
        '
        Me.cmdRoutes.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRoutes.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdRoutes.Enabled = False
        Me.cmdRoutes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRoutes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRoutes.Location = New System.Drawing.Point(384, 8)
        Me.cmdRoutes.Name = "cmdRoutes"
        Me.cmdRoutes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRoutes.Size = New System.Drawing.Size(81, 25)
        Me.cmdRoutes.TabIndex = 18
        Me.cmdRoutes.Text = "Routes"
        '
        'cmdEXIT
        '
        Me.cmdEXIT.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEXIT.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEXIT.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdEXIT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEXIT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEXIT.Location = New System.Drawing.Point(635, 8)
        Me.cmdEXIT.Name = "cmdEXIT"
        Me.cmdEXIT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEXIT.Size = New System.Drawing.Size(81, 25)
        Me.cmdEXIT.TabIndex = 17
        Me.cmdEXIT.Text = "Exit"
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Enabled = False
        Me.cmdOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(51, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(81, 25)
        Me.cmdOK.TabIndex = 16
        Me.cmdOK.Text = "OK"
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter1.Location = New System.Drawing.Point(0, 521)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(766, 3)
        Me.Splitter1.TabIndex = 55
        Me.Splitter1.TabStop = False
        '
        'frmEmployeeDetails
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdEXIT
        Me.ClientSize = New System.Drawing.Size(766, 564)
        Me.ControlBox = False
        Me.Controls.Add(Me.tabControl)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.imgMain)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lblStatus)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Location = New System.Drawing.Point(20, 38)
        Me.Name = "frmEmployeeDetails"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Employee Maintenance - "
        Me.Frame5.ResumeLayout(False)
        Me.tabControl.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        CType(Me.dteDOB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.styleController, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame1.ResumeLayout(False)
        Me.Frame4.ResumeLayout(False)
        CType(Me.txeAdditPhone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txePhone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txeSSN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueETHNICITY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabEmployment.ResumeLayout(False)
        Me.AdditFrame.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.lueVehicle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteHIREDATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueEMPTYPE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueDivision.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueDEPARTMENT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        CType(Me.dteINACTDATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueEMPSTATUS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteEMPSTATUSDATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.License.ResumeLayout(False)
        CType(Me.dteLICEXPDATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Certification.ResumeLayout(False)
        CType(Me.dteCERTDATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabNotes.ResumeLayout(False)
        CType(Me.dagNoteGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dagNoteView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.notesPanel.ResumeLayout(False)
        Me.tabReminders.ResumeLayout(False)
        CType(Me.lueCATEGORY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.nudDueWithin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.reminderPanel.ResumeLayout(False)
        Me.tabAbsences.ResumeLayout(False)
        CType(Me.lueABSENCECD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.absencePanel.ResumeLayout(False)
        Me.tabTraining.ResumeLayout(False)
        Me.trainingPanel.ResumeLayout(False)
        Me.tabAccidents.ResumeLayout(False)
        Me.accidentsPanel.ResumeLayout(False)
        Me.tabUserDefined.ResumeLayout(False)
        CType(Me.dteUserDT5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteUserDT4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteUserDT3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteUserDT2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteUserDT1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
