Partial Class frmEmployeeSearch
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmEmployeeSearch))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu()
        Me.FileItem = New System.Windows.Forms.MenuItem()
        Me.FileCheckinItem = New System.Windows.Forms.MenuItem()
        Me.FileAbsenceCodesItem = New System.Windows.Forms.MenuItem()
        Me.FileAccidentItem = New System.Windows.Forms.MenuItem()
        Me.FileAccidentAccidentTypesItem = New System.Windows.Forms.MenuItem()
        Me.FileAccidentContributingFactorsItem = New System.Windows.Forms.MenuItem()
        Me.FileAccidentReasonsInUseFor = New System.Windows.Forms.MenuItem()
        Me.FileAccidentInjuryCodesItem = New System.Windows.Forms.MenuItem()
        Me.FileAccidentDamageCodesItem = New System.Windows.Forms.MenuItem()
        Me.FileRemindersItem = New System.Windows.Forms.MenuItem()
        Me.FileRemindersCategoryItem = New System.Windows.Forms.MenuItem()
        Me.FileRemindersTypeItem = New System.Windows.Forms.MenuItem()
        Me.FileTrainingCodesItem = New System.Windows.Forms.MenuItem()
        Me.FileVehiclesItem = New System.Windows.Forms.MenuItem()
        Me.FileOtherItem = New System.Windows.Forms.MenuItem()
        Me.FileOtherEmployeeTypes = New System.Windows.Forms.MenuItem()
        Me.FileOtherEmployeeStatuses = New System.Windows.Forms.MenuItem()
        Me.FileOtherEthnicityCodesItem = New System.Windows.Forms.MenuItem()
        Me.FileOtherVehicleTypesItem = New System.Windows.Forms.MenuItem()
        Me.FileOtherDivsionItem = New System.Windows.Forms.MenuItem()
        Me.FileOtherDepartmentItem = New System.Windows.Forms.MenuItem()
        Me.FileOtherDistrictOptionsItem = New System.Windows.Forms.MenuItem()
        Me.FileOtherReportsItem = New System.Windows.Forms.MenuItem()
        Me.FileShiftsItem = New System.Windows.Forms.MenuItem()
        Me.SecurityItem = New System.Windows.Forms.MenuItem()
        Me.SecurityUsersItem = New System.Windows.Forms.MenuItem()
        Me.SecurityGroupsItem = New System.Windows.Forms.MenuItem()
        Me.MaintainItem = New System.Windows.Forms.MenuItem()
        Me.MaintainConnectDBaseItem = New System.Windows.Forms.MenuItem()
        Me.MaintainRepairCompactItem = New System.Windows.Forms.MenuItem()
        Me.MaintainBackupItem = New System.Windows.Forms.MenuItem()
        Me.MaintainRestoreItem = New System.Windows.Forms.MenuItem()
        Me.MaintainTransactionPurge = New System.Windows.Forms.MenuItem()
        Me.MaintainEmployeePurge = New System.Windows.Forms.MenuItem()
        Me.MaintainRecalculateHours = New System.Windows.Forms.MenuItem()
        Me.MenuItem4 = New System.Windows.Forms.MenuItem()
        Me.HelpItem = New System.Windows.Forms.MenuItem()
        Me.MenuItem35 = New System.Windows.Forms.MenuItem()
        Me.MenuItem33 = New System.Windows.Forms.MenuItem()
        Me.HelpAboutItem = New System.Windows.Forms.MenuItem()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.ColumnHeader40 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader41 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader42 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader37 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader38 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader39 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader43 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader74 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader75 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader29 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader28 = New System.Windows.Forms.ColumnHeader()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ColumnHeader34 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader35 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader36 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader31 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader33 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader25 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader30 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader26 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader27 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader48 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader49 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader50 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader51 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader52 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader53 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader54 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader55 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader56 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader57 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader58 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader59 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader60 = New System.Windows.Forms.ColumnHeader()
        Me.imgMain = New System.Windows.Forms.PictureBox()
        Me.ColumnHeader61 = New System.Windows.Forms.ColumnHeader()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ColumnHeader62 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader72 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader73 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader69 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader70 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader71 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader68 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader63 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader64 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader65 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader66 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader67 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader96 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader97 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader98 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader99 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader100 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader101 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader102 = New System.Windows.Forms.ColumnHeader()
        Me.tabMain = New System.Windows.Forms.TabControl()
        Me.employeeTab = New System.Windows.Forms.TabPage()
        Me.cmdEmployeeShowMap = New System.Windows.Forms.Button()
        Me.cmdNew = New System.Windows.Forms.Button()
        Me.cmdEdit = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.lstEmployee = New System.Windows.Forms.ListView()
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.lstEmpType = New System.Windows.Forms.ListBox()
        Me.txeSSN = New DevExpress.XtraEditors.TextEdit()
        Me.styleController = New DevExpress.XtraEditors.StyleController(Me.components)
        Me.lueEthnicity = New DevExpress.XtraEditors.LookUpEdit()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.genderFrame = New System.Windows.Forms.GroupBox()
        Me.optMale = New System.Windows.Forms.RadioButton()
        Me.optFemale = New System.Windows.Forms.RadioButton()
        Me.lblSSN = New System.Windows.Forms.Label()
        Me.txtLastName = New System.Windows.Forms.TextBox()
        Me.txtFirstName = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.chkSearchEntire = New System.Windows.Forms.CheckBox()
        Me.txtEmpNum_District = New System.Windows.Forms.TextBox()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblADDR = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.lueStatus = New DevExpress.XtraEditors.LookUpEdit()
        Me.rdbBoth = New System.Windows.Forms.RadioButton()
        Me.rdbInactive = New System.Windows.Forms.RadioButton()
        Me.rdbActive = New System.Windows.Forms.RadioButton()
        Me.lueVehicleType = New DevExpress.XtraEditors.LookUpEdit()
        Me.lueVehicle = New DevExpress.XtraEditors.LookUpEdit()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtLicState = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lueDepartment = New DevExpress.XtraEditors.LookUpEdit()
        Me.lueDivision = New DevExpress.XtraEditors.LookUpEdit()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtSeniority = New System.Windows.Forms.TextBox()
        Me.employeeLookupControl = New Gecko.BLL.EmployeeLookupControl()
        Me.TabPage14 = New System.Windows.Forms.TabPage()
        Me.lueBirthday = New DevExpress.XtraEditors.LookUpEdit()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.dteInactiveStart = New DevExpress.XtraEditors.DateEdit()
        Me.dteInactiveEnd = New DevExpress.XtraEditors.DateEdit()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.dteCertStart = New DevExpress.XtraEditors.DateEdit()
        Me.dteCertEnd = New DevExpress.XtraEditors.DateEdit()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.dteLicStart = New DevExpress.XtraEditors.DateEdit()
        Me.dteLicEnd = New DevExpress.XtraEditors.DateEdit()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.dteHireStart = New DevExpress.XtraEditors.DateEdit()
        Me.dteHireEnd = New DevExpress.XtraEditors.DateEdit()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.dteBirthdayStart = New DevExpress.XtraEditors.DateEdit()
        Me.dteBirthdayEnd = New DevExpress.XtraEditors.DateEdit()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.tabUser = New System.Windows.Forms.TabPage()
        Me.dteUserDT5 = New DevExpress.XtraEditors.DateEdit()
        Me.dteUserDT4 = New DevExpress.XtraEditors.DateEdit()
        Me.dteUserDT3 = New DevExpress.XtraEditors.DateEdit()
        Me.dteUserDT2 = New DevExpress.XtraEditors.DateEdit()
        Me.dteUserDT1 = New DevExpress.XtraEditors.DateEdit()
        Me.lblUser15 = New System.Windows.Forms.Label()
        Me.lblUser14 = New System.Windows.Forms.Label()
        Me.lblUser13 = New System.Windows.Forms.Label()
        Me.lblUser12 = New System.Windows.Forms.Label()
        Me.lblUser11 = New System.Windows.Forms.Label()
        Me.lueUser10 = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblUser10 = New System.Windows.Forms.Label()
        Me.lueUser9 = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblUser9 = New System.Windows.Forms.Label()
        Me.lueUser8 = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblUser8 = New System.Windows.Forms.Label()
        Me.lueUser7 = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblUser7 = New System.Windows.Forms.Label()
        Me.lueUser6 = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblUser6 = New System.Windows.Forms.Label()
        Me.lueUser5 = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblUser5 = New System.Windows.Forms.Label()
        Me.lueUser4 = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblUser4 = New System.Windows.Forms.Label()
        Me.lueUser3 = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblUser3 = New System.Windows.Forms.Label()
        Me.lueUser2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblUser2 = New System.Windows.Forms.Label()
        Me.lueUser1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblUser1 = New System.Windows.Forms.Label()
        Me.TabPage15 = New System.Windows.Forms.TabPage()
        Me.cmbEmployeeSortOrder3 = New System.Windows.Forms.ComboBox()
        Me.cmbEmployeeSortOrder2 = New System.Windows.Forms.ComboBox()
        Me.cmbEmployeeSortOrder1 = New System.Windows.Forms.ComboBox()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.cmbEmployeeSort3 = New System.Windows.Forms.ComboBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.cmbEmployeeSort2 = New System.Windows.Forms.ComboBox()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.cmbEmployeeSort1 = New System.Windows.Forms.ComboBox()
        Me.remindersTab = New System.Windows.Forms.TabPage()
        Me.cmdDeleteReminders = New System.Windows.Forms.Button()
        Me.TabControl3 = New System.Windows.Forms.TabControl()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.dteDueStart = New DevExpress.XtraEditors.DateEdit()
        Me.dteDueEnd = New DevExpress.XtraEditors.DateEdit()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.radDueDt = New System.Windows.Forms.RadioButton()
        Me.radAll = New System.Windows.Forms.RadioButton()
        Me.radPending = New System.Windows.Forms.RadioButton()
        Me.radCustom = New System.Windows.Forms.RadioButton()
        Me.radWarning = New System.Windows.Forms.RadioButton()
        Me.radOverdue = New System.Windows.Forms.RadioButton()
        Me.nudDueWithin = New System.Windows.Forms.NumericUpDown()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lueCategory = New DevExpress.XtraEditors.LookUpEdit()
        Me.lueType = New DevExpress.XtraEditors.LookUpEdit()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.cmbReminderSortOrder3 = New System.Windows.Forms.ComboBox()
        Me.cmbReminderSortOrder2 = New System.Windows.Forms.ComboBox()
        Me.cmbReminderSortOrder1 = New System.Windows.Forms.ComboBox()
        Me.cmbReminderSort3 = New System.Windows.Forms.ComboBox()
        Me.cmbReminderSort2 = New System.Windows.Forms.ComboBox()
        Me.cmbReminderSort1 = New System.Windows.Forms.ComboBox()
        Me.lstTransactions = New System.Windows.Forms.ListView()
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader15 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader16 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader17 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader18 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader19 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader20 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader21 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader32 = New System.Windows.Forms.ColumnHeader()
        Me.trainingTab = New System.Windows.Forms.TabPage()
        Me.cmdDeleteTraining = New System.Windows.Forms.Button()
        Me.TabControl4 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.lueGroup = New DevExpress.XtraEditors.LookUpEdit()
        Me.cmdGroup = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.dteTrainingEnd = New DevExpress.XtraEditors.DateEdit()
        Me.dteTrainingStart = New DevExpress.XtraEditors.DateEdit()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.txtMaxHrs = New System.Windows.Forms.TextBox()
        Me.txtMinHrs = New System.Windows.Forms.TextBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.txtLocation = New System.Windows.Forms.TextBox()
        Me.lueTRAININGCODE = New DevExpress.XtraEditors.LookUpEdit()
        Me.chkTrainingSearchEntire = New System.Windows.Forms.CheckBox()
        Me.trainingEmployeeLookupControl = New Gecko.BLL.EmployeeLookupControl()
        Me.TabPage13 = New System.Windows.Forms.TabPage()
        Me.cmbTrainingSortOrder3 = New System.Windows.Forms.ComboBox()
        Me.cmbTrainingSortOrder2 = New System.Windows.Forms.ComboBox()
        Me.cmbTrainingSortOrder1 = New System.Windows.Forms.ComboBox()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.cmbTrainingSort3 = New System.Windows.Forms.ComboBox()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.cmbTrainingSort2 = New System.Windows.Forms.ComboBox()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.cmbTrainingSort1 = New System.Windows.Forms.ComboBox()
        Me.lstTraining = New System.Windows.Forms.ListView()
        Me.ColumnHeader76 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader77 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader78 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader79 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader80 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader82 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader81 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader83 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader84 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader85 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader86 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader87 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader88 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader89 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader90 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader91 = New System.Windows.Forms.ColumnHeader()
        Me.absencesTab = New System.Windows.Forms.TabPage()
        Me.cmdDeleteAbsences = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lstDayOfWeek = New System.Windows.Forms.ListBox()
        Me.chkHrsUsedGTMxHrs = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dteAbsenceEnd = New DevExpress.XtraEditors.DateEdit()
        Me.dteAbsenceStart = New DevExpress.XtraEditors.DateEdit()
        Me.lstAbsences = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader93 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader92 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader94 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader95 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lueAbsenceCodes = New DevExpress.XtraEditors.LookUpEdit()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.accidentsTab = New System.Windows.Forms.TabPage()
        Me.cmdDeleteAccident = New System.Windows.Forms.Button()
        Me.cmdAccidentsShowMap = New System.Windows.Forms.Button()
        Me.lstAccidents = New System.Windows.Forms.ListView()
        Me.ColumnHeader22 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader23 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader24 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader44 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader45 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader46 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader47 = New System.Windows.Forms.ColumnHeader()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.txtEndTime = New System.Windows.Forms.TextBox()
        Me.txtBeginTime = New System.Windows.Forms.TextBox()
        Me.cmdEndClock = New System.Windows.Forms.Button()
        Me.cmdBeginClock = New System.Windows.Forms.Button()
        Me.dteAccidentEnd = New DevExpress.XtraEditors.DateEdit()
        Me.dteAccidentStart = New DevExpress.XtraEditors.DateEdit()
        Me.chkAccidentSearchEntire = New System.Windows.Forms.CheckBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.rdCITNO = New System.Windows.Forms.RadioButton()
        Me.rdCITYES = New System.Windows.Forms.RadioButton()
        Me.lueAccidentVehicle = New DevExpress.XtraEditors.LookUpEdit()
        Me.lueAccidentType = New DevExpress.XtraEditors.LookUpEdit()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.txtAccidentNum = New System.Windows.Forms.TextBox()
        Me.txtAccidentLocation = New System.Windows.Forms.TextBox()
        Me.lblACCADDR = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.radCitation = New System.Windows.Forms.RadioButton()
        Me.radNoCitation = New System.Windows.Forms.RadioButton()
        Me.chkPreventable = New System.Windows.Forms.CheckBox()
        Me.lueDamage = New DevExpress.XtraEditors.LookUpEdit()
        Me.lueInjury = New DevExpress.XtraEditors.LookUpEdit()
        Me.lueInUseFor = New DevExpress.XtraEditors.LookUpEdit()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.txtRUN = New System.Windows.Forms.TextBox()
        Me.txtNumPassengers = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.chkFIRSTAID = New System.Windows.Forms.CheckBox()
        Me.chkFIREEXT = New System.Windows.Forms.CheckBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.lstFactors = New System.Windows.Forms.ListBox()
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.lueAccidentUser7 = New DevExpress.XtraEditors.LookUpEdit()
        Me.lueAccidentUser6 = New DevExpress.XtraEditors.LookUpEdit()
        Me.lueAccidentUser5 = New DevExpress.XtraEditors.LookUpEdit()
        Me.lueAccidentUser4 = New DevExpress.XtraEditors.LookUpEdit()
        Me.lueAccidentUser3 = New DevExpress.XtraEditors.LookUpEdit()
        Me.lueAccidentUser2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.lueAccidentUser1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.dteAccidentUserDT2 = New DevExpress.XtraEditors.DateEdit()
        Me.dteAccidentUserDT1 = New DevExpress.XtraEditors.DateEdit()
        Me.lblAccidentUser9 = New System.Windows.Forms.Label()
        Me.lblAccidentUser8 = New System.Windows.Forms.Label()
        Me.lblAccidentUser7 = New System.Windows.Forms.Label()
        Me.lblAccidentUser3 = New System.Windows.Forms.Label()
        Me.lblAccidentUser6 = New System.Windows.Forms.Label()
        Me.lblAccidentUser5 = New System.Windows.Forms.Label()
        Me.lblAccidentUser4 = New System.Windows.Forms.Label()
        Me.lblAccidentUser2 = New System.Windows.Forms.Label()
        Me.lblAccidentUser1 = New System.Windows.Forms.Label()
        Me.cmdSearch = New System.Windows.Forms.Button()
        Me.cmdReset = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdGroupTraining = New System.Windows.Forms.Button()
        Me.cmdGroupReminder = New System.Windows.Forms.Button()
        Me.lblRecordsFound = New System.Windows.Forms.Label()
        Me.cmdUpdateAbsenceHours = New System.Windows.Forms.Button()
        Me.tabMain.SuspendLayout
        Me.employeeTab.SuspendLayout
        Me.TabControl2.SuspendLayout
        Me.TabPage3.SuspendLayout
        CType(Me.txeSSN.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.styleController,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lueEthnicity.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        Me.genderFrame.SuspendLayout
        Me.TabPage4.SuspendLayout
        Me.GroupBox9.SuspendLayout
        CType(Me.lueStatus.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lueVehicleType.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lueVehicle.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lueDepartment.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lueDivision.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        Me.TabPage14.SuspendLayout
        CType(Me.lueBirthday.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dteInactiveStart.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dteInactiveEnd.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dteCertStart.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dteCertEnd.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dteLicStart.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dteLicEnd.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dteHireStart.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dteHireEnd.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dteBirthdayStart.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dteBirthdayEnd.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        Me.tabUser.SuspendLayout
        CType(Me.dteUserDT5.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dteUserDT4.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dteUserDT3.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dteUserDT2.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dteUserDT1.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lueUser10.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lueUser9.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lueUser8.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lueUser7.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lueUser6.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lueUser5.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lueUser4.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lueUser3.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lueUser2.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lueUser1.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        Me.TabPage15.SuspendLayout
        Me.remindersTab.SuspendLayout
        Me.TabControl3.SuspendLayout
        Me.TabPage5.SuspendLayout
        Me.GroupBox1.SuspendLayout
        CType(Me.dteDueStart.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dteDueEnd.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.nudDueWithin,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lueCategory.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lueType.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        Me.TabPage7.SuspendLayout
        Me.trainingTab.SuspendLayout
        Me.TabControl4.SuspendLayout
        Me.TabPage1.SuspendLayout
        CType(Me.lueGroup.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        Me.GroupBox8.SuspendLayout
        CType(Me.dteTrainingEnd.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dteTrainingStart.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        Me.GroupBox7.SuspendLayout
        CType(Me.lueTRAININGCODE.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        Me.TabPage13.SuspendLayout
        Me.absencesTab.SuspendLayout
        CType(Me.dteAbsenceEnd.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dteAbsenceStart.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lueAbsenceCodes.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        Me.accidentsTab.SuspendLayout
        Me.TabControl1.SuspendLayout
        Me.TabPage9.SuspendLayout
        CType(Me.dteAccidentEnd.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dteAccidentStart.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lueAccidentVehicle.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lueAccidentType.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        Me.TabPage10.SuspendLayout
        Me.GroupBox2.SuspendLayout
        CType(Me.lueDamage.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lueInjury.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lueInUseFor.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        Me.GroupBox3.SuspendLayout
        Me.TabPage11.SuspendLayout
        CType(Me.lueAccidentUser7.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lueAccidentUser6.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lueAccidentUser5.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lueAccidentUser4.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lueAccidentUser3.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lueAccidentUser2.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lueAccidentUser1.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dteAccidentUserDT2.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dteAccidentUserDT1.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.FileItem, Me.SecurityItem, Me.MaintainItem, Me.MenuItem4, Me.HelpItem})
        '
        'FileItem
        '
        Me.FileItem.Index = 0
        Me.FileItem.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.FileCheckinItem, Me.FileAbsenceCodesItem, Me.FileAccidentItem, Me.FileRemindersItem, Me.FileTrainingCodesItem, Me.FileVehiclesItem, Me.FileOtherItem, Me.FileShiftsItem})
        Me.FileItem.Text = "File"
        '
        'FileCheckinItem
        '
        Me.FileCheckinItem.Enabled = false
        Me.FileCheckinItem.Index = 0
        Me.FileCheckinItem.Text = "&Check-IN"
        '
        'FileAbsenceCodesItem
        '
        Me.FileAbsenceCodesItem.Enabled = false
        Me.FileAbsenceCodesItem.Index = 1
        Me.FileAbsenceCodesItem.Text = "&Absence Codes"
        '
        'FileAccidentItem
        '
        Me.FileAccidentItem.Enabled = false
        Me.FileAccidentItem.Index = 2
        Me.FileAccidentItem.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.FileAccidentAccidentTypesItem, Me.FileAccidentContributingFactorsItem, Me.FileAccidentReasonsInUseFor, Me.FileAccidentInjuryCodesItem, Me.FileAccidentDamageCodesItem})
        Me.FileAccidentItem.Text = "A&ccident"
        '
        'FileAccidentAccidentTypesItem
        '
        Me.FileAccidentAccidentTypesItem.Index = 0
        Me.FileAccidentAccidentTypesItem.Text = "Accident &Types"
        '
        'FileAccidentContributingFactorsItem
        '
        Me.FileAccidentContributingFactorsItem.Index = 1
        Me.FileAccidentContributingFactorsItem.Text = "&Contributing Factors"
        '
        'FileAccidentReasonsInUseFor
        '
        Me.FileAccidentReasonsInUseFor.Index = 2
        Me.FileAccidentReasonsInUseFor.Text = "&Reasons In-Use"
        '
        'FileAccidentInjuryCodesItem
        '
        Me.FileAccidentInjuryCodesItem.Index = 3
        Me.FileAccidentInjuryCodesItem.Text = "&Injury Codes"
        '
        'FileAccidentDamageCodesItem
        '
        Me.FileAccidentDamageCodesItem.Index = 4
        Me.FileAccidentDamageCodesItem.Text = "&Damage Codes"
        '
        'FileRemindersItem
        '
        Me.FileRemindersItem.Enabled = false
        Me.FileRemindersItem.Index = 3
        Me.FileRemindersItem.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.FileRemindersCategoryItem, Me.FileRemindersTypeItem})
        Me.FileRemindersItem.Text = "&Reminders"
        '
        'FileRemindersCategoryItem
        '
        Me.FileRemindersCategoryItem.Index = 0
        Me.FileRemindersCategoryItem.Text = "&Category"
        '
        'FileRemindersTypeItem
        '
        Me.FileRemindersTypeItem.Index = 1
        Me.FileRemindersTypeItem.Text = "Reminder &Type"
        '
        'FileTrainingCodesItem
        '
        Me.FileTrainingCodesItem.Enabled = false
        Me.FileTrainingCodesItem.Index = 4
        Me.FileTrainingCodesItem.Text = "&Training Codes"
        '
        'FileVehiclesItem
        '
        Me.FileVehiclesItem.Enabled = false
        Me.FileVehiclesItem.Index = 5
        Me.FileVehiclesItem.Text = "&Vehicles"
        '
        'FileOtherItem
        '
        Me.FileOtherItem.Enabled = false
        Me.FileOtherItem.Index = 6
        Me.FileOtherItem.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.FileOtherEmployeeTypes, Me.FileOtherEmployeeStatuses, Me.FileOtherEthnicityCodesItem, Me.FileOtherVehicleTypesItem, Me.FileOtherDivsionItem, Me.FileOtherDepartmentItem, Me.FileOtherDistrictOptionsItem, Me.FileOtherReportsItem})
        Me.FileOtherItem.Text = "&Other"
        '
        'FileOtherEmployeeTypes
        '
        Me.FileOtherEmployeeTypes.Index = 0
        Me.FileOtherEmployeeTypes.Text = "Employee &Types"
        '
        'FileOtherEmployeeStatuses
        '
        Me.FileOtherEmployeeStatuses.Index = 1
        Me.FileOtherEmployeeStatuses.Text = "Employee &Statuses"
        '
        'FileOtherEthnicityCodesItem
        '
        Me.FileOtherEthnicityCodesItem.Index = 2
        Me.FileOtherEthnicityCodesItem.Text = "&Ethnicity Codes"
        '
        'FileOtherVehicleTypesItem
        '
        Me.FileOtherVehicleTypesItem.Index = 3
        Me.FileOtherVehicleTypesItem.Text = "&Vehicle Types"
        '
        'FileOtherDivsionItem
        '
        Me.FileOtherDivsionItem.Index = 4
        Me.FileOtherDivsionItem.Text = "&Division/Garages"
        '
        'FileOtherDepartmentItem
        '
        Me.FileOtherDepartmentItem.Index = 5
        Me.FileOtherDepartmentItem.Text = "Department/&Sections"
        '
        'FileOtherDistrictOptionsItem
        '
        Me.FileOtherDistrictOptionsItem.Index = 6
        Me.FileOtherDistrictOptionsItem.Text = "District &Options"
        '
        'FileOtherReportsItem
        '
        Me.FileOtherReportsItem.Index = 7
        Me.FileOtherReportsItem.Text = "Reports"
        '
        'FileShiftsItem
        '
        Me.FileShiftsItem.Enabled = false
        Me.FileShiftsItem.Index = 7
        Me.FileShiftsItem.Text = "Shifts"
        '
        'SecurityItem
        '
        Me.SecurityItem.Enabled = false
        Me.SecurityItem.Index = 1
        Me.SecurityItem.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.SecurityUsersItem, Me.SecurityGroupsItem})
        Me.SecurityItem.Text = "Security"
        '
        'SecurityUsersItem
        '
        Me.SecurityUsersItem.Index = 0
        Me.SecurityUsersItem.Text = "&Users"
        '
        'SecurityGroupsItem
        '
        Me.SecurityGroupsItem.Index = 1
        Me.SecurityGroupsItem.Text = "&Groups"
        '
        'MaintainItem
        '
        Me.MaintainItem.Index = 2
        Me.MaintainItem.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MaintainConnectDBaseItem, Me.MaintainRepairCompactItem, Me.MaintainBackupItem, Me.MaintainRestoreItem, Me.MaintainTransactionPurge, Me.MaintainEmployeePurge, Me.MaintainRecalculateHours})
        Me.MaintainItem.Text = "Maintain"
        '
        'MaintainConnectDBaseItem
        '
        Me.MaintainConnectDBaseItem.Index = 0
        Me.MaintainConnectDBaseItem.Text = "&Connect to Databases"
        '
        'MaintainRepairCompactItem
        '
        Me.MaintainRepairCompactItem.Enabled = false
        Me.MaintainRepairCompactItem.Index = 1
        Me.MaintainRepairCompactItem.Text = "Repair/Compact"
        '
        'MaintainBackupItem
        '
        Me.MaintainBackupItem.Enabled = false
        Me.MaintainBackupItem.Index = 2
        Me.MaintainBackupItem.Text = "&Backup"
        '
        'MaintainRestoreItem
        '
        Me.MaintainRestoreItem.Enabled = false
        Me.MaintainRestoreItem.Index = 3
        Me.MaintainRestoreItem.Text = "&Restore"
        '
        'MaintainTransactionPurge
        '
        Me.MaintainTransactionPurge.Index = 4
        Me.MaintainTransactionPurge.Text = "Employee Transactions Purge"
        '
        'MaintainEmployeePurge
        '
        Me.MaintainEmployeePurge.Enabled = false
        Me.MaintainEmployeePurge.Index = 5
        Me.MaintainEmployeePurge.Text = "Employee Purge"
        '
        'MaintainRecalculateHours
        '
        Me.MaintainRecalculateHours.Enabled = false
        Me.MaintainRecalculateHours.Index = 6
        Me.MaintainRecalculateHours.Text = "Recalculate Absence Hrs Used"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 3
        Me.MenuItem4.Text = "Window"
        '
        'HelpItem
        '
        Me.HelpItem.Index = 4
        Me.HelpItem.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem35, Me.MenuItem33, Me.HelpAboutItem})
        Me.HelpItem.Text = "Help"
        '
        'MenuItem35
        '
        Me.MenuItem35.Index = 0
        Me.MenuItem35.Text = "&Contents"
        '
        'MenuItem33
        '
        Me.MenuItem33.Index = 1
        Me.MenuItem33.Text = "&Index"
        '
        'HelpAboutItem
        '
        Me.HelpAboutItem.Index = 2
        Me.HelpAboutItem.Text = "&About"
        '
        'lblDate
        '
        Me.lblDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.lblDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblDate.Location = New System.Drawing.Point(552, 0)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(208, 23)
        Me.lblDate.TabIndex = 267
        Me.lblDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ColumnHeader40
        '
        Me.ColumnHeader40.Text = "TCC"
        '
        'ColumnHeader41
        '
        Me.ColumnHeader41.Text = "BTW"
        '
        'ColumnHeader42
        '
        Me.ColumnHeader42.Text = "Brake"
        '
        'ColumnHeader37
        '
        Me.ColumnHeader37.Text = "Units"
        '
        'ColumnHeader38
        '
        Me.ColumnHeader38.Text = "Inservice"
        '
        'ColumnHeader39
        '
        Me.ColumnHeader39.Text = "Vehicle"
        '
        'ColumnHeader43
        '
        Me.ColumnHeader43.Text = "Equip."
        '
        'ColumnHeader74
        '
        Me.ColumnHeader74.Text = "P"
        '
        'ColumnHeader75
        '
        Me.ColumnHeader75.Text = "Comment"
        Me.ColumnHeader75.Width = 200
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.Text = "Name"
        Me.ColumnHeader29.Width = 100
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.Text = "Emp #"
        '
        'ImageList1
        '
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"),System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'ColumnHeader34
        '
        Me.ColumnHeader34.Text = "Time(Hrs)"
        Me.ColumnHeader34.Width = 72
        '
        'ColumnHeader35
        '
        Me.ColumnHeader35.Text = "Location"
        Me.ColumnHeader35.Width = 100
        '
        'ColumnHeader36
        '
        Me.ColumnHeader36.Text = "Type"
        Me.ColumnHeader36.Width = 100
        '
        'ColumnHeader31
        '
        Me.ColumnHeader31.Text = "Date"
        Me.ColumnHeader31.Width = 80
        '
        'ColumnHeader33
        '
        Me.ColumnHeader33.Text = "Instructor"
        Me.ColumnHeader33.Width = 100
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Text = "Date"
        Me.ColumnHeader25.Width = 69
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Text = "Code"
        Me.ColumnHeader30.Width = 80
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Text = "Hours"
        Me.ColumnHeader26.Width = 55
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Text = "Comments"
        Me.ColumnHeader27.Width = 450
        '
        'ColumnHeader48
        '
        Me.ColumnHeader48.Text = "Due Dt"
        Me.ColumnHeader48.Width = 70
        '
        'ColumnHeader49
        '
        Me.ColumnHeader49.Text = "Rqd Hrs"
        Me.ColumnHeader49.Width = 70
        '
        'ColumnHeader50
        '
        Me.ColumnHeader50.Text = "Acheived"
        Me.ColumnHeader50.Width = 70
        '
        'ColumnHeader51
        '
        Me.ColumnHeader51.Text = "Address"
        Me.ColumnHeader51.Width = 268
        '
        'ColumnHeader52
        '
        Me.ColumnHeader52.Text = "Category"
        Me.ColumnHeader52.Width = 90
        '
        'ColumnHeader53
        '
        Me.ColumnHeader53.Text = "Type"
        Me.ColumnHeader53.Width = 100
        '
        'ColumnHeader54
        '
        Me.ColumnHeader54.Text = "Code"
        Me.ColumnHeader54.Width = 80
        '
        'ColumnHeader55
        '
        Me.ColumnHeader55.Text = "Hours"
        Me.ColumnHeader55.Width = 55
        '
        'ColumnHeader56
        '
        Me.ColumnHeader56.Text = "Comments"
        Me.ColumnHeader56.Width = 450
        '
        'ColumnHeader57
        '
        Me.ColumnHeader57.Text = "Complete Dt"
        Me.ColumnHeader57.Width = 70
        '
        'ColumnHeader58
        '
        Me.ColumnHeader58.Text = "Comments"
        Me.ColumnHeader58.Width = 200
        '
        'ColumnHeader59
        '
        Me.ColumnHeader59.Text = "Date"
        Me.ColumnHeader59.Width = 69
        '
        'ColumnHeader60
        '
        Me.ColumnHeader60.Text = "Phone"
        Me.ColumnHeader60.Width = 90
        '
        'imgMain
        '
        Me.imgMain.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgMain.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgMain.Image = CType(resources.GetObject("imgMain.Image"),System.Drawing.Image)
        Me.imgMain.Location = New System.Drawing.Point(8, 0)
        Me.imgMain.Name = "imgMain"
        Me.imgMain.Size = New System.Drawing.Size(56, 48)
        Me.imgMain.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgMain.TabIndex = 257
        Me.imgMain.TabStop = false
        '
        'ColumnHeader61
        '
        Me.ColumnHeader61.Text = "Description"
        Me.ColumnHeader61.Width = 94
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Label4.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label4.Location = New System.Drawing.Point(8, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(749, 1)
        Me.Label4.TabIndex = 258
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 24!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label6.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label6.Location = New System.Drawing.Point(72, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(496, 40)
        Me.Label6.TabIndex = 256
        Me.Label6.Text = "T.O.M. Employee Management"
        '
        'ColumnHeader62
        '
        Me.ColumnHeader62.Text = "Date"
        Me.ColumnHeader62.Width = 69
        '
        'ColumnHeader72
        '
        Me.ColumnHeader72.Text = "Equip."
        '
        'ColumnHeader73
        '
        Me.ColumnHeader73.Text = "P"
        '
        'ColumnHeader69
        '
        Me.ColumnHeader69.Text = "TCC"
        '
        'ColumnHeader70
        '
        Me.ColumnHeader70.Text = "BTW"
        '
        'ColumnHeader71
        '
        Me.ColumnHeader71.Text = "Brake"
        '
        'ColumnHeader68
        '
        Me.ColumnHeader68.Text = "Vehicle"
        '
        'ColumnHeader63
        '
        Me.ColumnHeader63.Text = "Vehicle"
        Me.ColumnHeader63.Width = 69
        '
        'ColumnHeader64
        '
        Me.ColumnHeader64.Text = "Date"
        Me.ColumnHeader64.Width = 80
        '
        'ColumnHeader65
        '
        Me.ColumnHeader65.Text = "Instructor"
        Me.ColumnHeader65.Width = 100
        '
        'ColumnHeader66
        '
        Me.ColumnHeader66.Text = "Time"
        Me.ColumnHeader66.Width = 75
        '
        'ColumnHeader67
        '
        Me.ColumnHeader67.Text = "Type"
        Me.ColumnHeader67.Width = 150
        '
        'ColumnHeader96
        '
        Me.ColumnHeader96.Text = "Location"
        Me.ColumnHeader96.Width = 250
        '
        'ColumnHeader97
        '
        Me.ColumnHeader97.Text = "Comment"
        Me.ColumnHeader97.Width = 200
        '
        'ColumnHeader98
        '
        Me.ColumnHeader98.Text = "Units"
        '
        'ColumnHeader99
        '
        Me.ColumnHeader99.Text = "Inservice"
        '
        'ColumnHeader100
        '
        Me.ColumnHeader100.Text = "Time(Hrs)"
        Me.ColumnHeader100.Width = 72
        '
        'ColumnHeader101
        '
        Me.ColumnHeader101.Text = "Location"
        Me.ColumnHeader101.Width = 100
        '
        'ColumnHeader102
        '
        Me.ColumnHeader102.Text = "Type"
        Me.ColumnHeader102.Width = 100
        '
        'tabMain
        '
        Me.tabMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.tabMain.Controls.Add(Me.employeeTab)
        Me.tabMain.Controls.Add(Me.remindersTab)
        Me.tabMain.Controls.Add(Me.trainingTab)
        Me.tabMain.Controls.Add(Me.absencesTab)
        Me.tabMain.Controls.Add(Me.accidentsTab)
        Me.tabMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.tabMain.HotTrack = true
        Me.tabMain.ImageList = Me.ImageList1
        Me.tabMain.Location = New System.Drawing.Point(8, 56)
        Me.tabMain.Multiline = true
        Me.tabMain.Name = "tabMain"
        Me.tabMain.SelectedIndex = 0
        Me.tabMain.Size = New System.Drawing.Size(752, 448)
        Me.tabMain.TabIndex = 268
        '
        'employeeTab
        '
        Me.employeeTab.Controls.Add(Me.cmdEmployeeShowMap)
        Me.employeeTab.Controls.Add(Me.cmdNew)
        Me.employeeTab.Controls.Add(Me.cmdEdit)
        Me.employeeTab.Controls.Add(Me.cmdDelete)
        Me.employeeTab.Controls.Add(Me.lstEmployee)
        Me.employeeTab.Controls.Add(Me.TabControl2)
        Me.employeeTab.ImageIndex = 0
        Me.employeeTab.Location = New System.Drawing.Point(4, 29)
        Me.employeeTab.Name = "employeeTab"
        Me.employeeTab.Size = New System.Drawing.Size(744, 415)
        Me.employeeTab.TabIndex = 1
        Me.employeeTab.Text = "Employees"
        '
        'cmdEmployeeShowMap
        '
        Me.cmdEmployeeShowMap.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdEmployeeShowMap.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEmployeeShowMap.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEmployeeShowMap.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdEmployeeShowMap.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEmployeeShowMap.Location = New System.Drawing.Point(236, 387)
        Me.cmdEmployeeShowMap.Name = "cmdEmployeeShowMap"
        Me.cmdEmployeeShowMap.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEmployeeShowMap.Size = New System.Drawing.Size(95, 24)
        Me.cmdEmployeeShowMap.TabIndex = 277
        Me.cmdEmployeeShowMap.Text = "Show on Map"
        '
        'cmdNew
        '
        Me.cmdNew.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdNew.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNew.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNew.Enabled = false
        Me.cmdNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdNew.ForeColor = System.Drawing.Color.MediumBlue
        Me.cmdNew.Location = New System.Drawing.Point(348, 387)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNew.Size = New System.Drawing.Size(48, 24)
        Me.cmdNew.TabIndex = 274
        Me.cmdNew.Text = "New"
        '
        'cmdEdit
        '
        Me.cmdEdit.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdEdit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEdit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEdit.Enabled = false
        Me.cmdEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdEdit.ForeColor = System.Drawing.Color.MediumBlue
        Me.cmdEdit.Location = New System.Drawing.Point(404, 387)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEdit.Size = New System.Drawing.Size(48, 24)
        Me.cmdEdit.TabIndex = 275
        Me.cmdEdit.Text = "Edit"
        '
        'cmdDelete
        '
        Me.cmdDelete.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdDelete.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDelete.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDelete.Enabled = false
        Me.cmdDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdDelete.ForeColor = System.Drawing.Color.MediumBlue
        Me.cmdDelete.Location = New System.Drawing.Point(460, 387)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDelete.Size = New System.Drawing.Size(48, 24)
        Me.cmdDelete.TabIndex = 276
        Me.cmdDelete.Text = "Delete"
        '
        'lstEmployee
        '
        Me.lstEmployee.AllowColumnReorder = true
        Me.lstEmployee.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.lstEmployee.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13})
        Me.lstEmployee.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lstEmployee.FullRowSelect = true
        Me.lstEmployee.HideSelection = false
        Me.lstEmployee.Location = New System.Drawing.Point(8, 168)
        Me.lstEmployee.Name = "lstEmployee"
        Me.lstEmployee.Size = New System.Drawing.Size(728, 216)
        Me.lstEmployee.TabIndex = 273
        Me.lstEmployee.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Employee #"
        Me.ColumnHeader8.Width = 84
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Last Name"
        Me.ColumnHeader9.Width = 100
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "First Name"
        Me.ColumnHeader10.Width = 100
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Employee Type"
        Me.ColumnHeader11.Width = 109
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Phone"
        Me.ColumnHeader12.Width = 100
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Address"
        Me.ColumnHeader13.Width = 231
        '
        'TabControl2
        '
        Me.TabControl2.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabControl2.Controls.Add(Me.TabPage3)
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Controls.Add(Me.TabPage14)
        Me.TabControl2.Controls.Add(Me.tabUser)
        Me.TabControl2.Controls.Add(Me.TabPage15)
        Me.TabControl2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TabControl2.Location = New System.Drawing.Point(0, 0)
        Me.TabControl2.Multiline = true
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(728, 160)
        Me.TabControl2.TabIndex = 272
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.lstEmpType)
        Me.TabPage3.Controls.Add(Me.txeSSN)
        Me.TabPage3.Controls.Add(Me.lueEthnicity)
        Me.TabPage3.Controls.Add(Me.Label20)
        Me.TabPage3.Controls.Add(Me.Label3)
        Me.TabPage3.Controls.Add(Me.Label51)
        Me.TabPage3.Controls.Add(Me.genderFrame)
        Me.TabPage3.Controls.Add(Me.lblSSN)
        Me.TabPage3.Controls.Add(Me.txtLastName)
        Me.TabPage3.Controls.Add(Me.txtFirstName)
        Me.TabPage3.Controls.Add(Me.Label5)
        Me.TabPage3.Controls.Add(Me.chkSearchEntire)
        Me.TabPage3.Controls.Add(Me.txtEmpNum_District)
        Me.TabPage3.Controls.Add(Me.txtAddress)
        Me.TabPage3.Controls.Add(Me.Label8)
        Me.TabPage3.Controls.Add(Me.lblADDR)
        Me.TabPage3.Location = New System.Drawing.Point(4, 4)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(720, 134)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "General"
        '
        'lstEmpType
        '
        Me.lstEmpType.Location = New System.Drawing.Point(528, 24)
        Me.lstEmpType.Name = "lstEmpType"
        Me.lstEmpType.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lstEmpType.Size = New System.Drawing.Size(184, 108)
        Me.lstEmpType.TabIndex = 254
        '
        'txeSSN
        '
        Me.txeSSN.EditValue = ""
        Me.txeSSN.Location = New System.Drawing.Point(360, 12)
        Me.txeSSN.Name = "txeSSN"
        Me.txeSSN.Properties.MaskData.Blank = " "
        Me.txeSSN.Properties.MaskData.EditMask = "###-##-####"
        Me.txeSSN.Properties.MaskData.MaskType = CType(1, DevExpress.XtraEditors.Mask.MaskType)
        Me.txeSSN.Properties.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte)), "", CType(1, DevExpress.Utils.StyleOptions), true, false, false, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        Me.txeSSN.Size = New System.Drawing.Size(144, 24)
        Me.txeSSN.StyleController = Me.styleController
        Me.txeSSN.TabIndex = 253
        '
        'styleController
        '
        Me.styleController.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.styleController.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.styleController.PopupBorderStyle = CType(3, DevExpress.XtraEditors.Controls.PopupBorderStyles)
        Me.styleController.Style = New DevExpress.Utils.ViewStyle("ControlStyle", Nothing, New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte)), "", CType(1023, DevExpress.Utils.StyleOptions), true, false, false, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Utils.VertAlignment.Center, Nothing, System.Drawing.SystemColors.Window, System.Drawing.SystemColors.WindowText)
        '
        'lueEthnicity
        '
        Me.lueEthnicity.Location = New System.Drawing.Point(88, 104)
        Me.lueEthnicity.Name = "lueEthnicity"
        Me.lueEthnicity.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.lueEthnicity.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 20, DevExpress.Utils.FormatType.None, "", true, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description", 20, DevExpress.Utils.FormatType.None, "", true, DevExpress.Utils.HorzAlignment.[Default])})
        Me.lueEthnicity.Properties.DisplayMember = "Code"
        Me.lueEthnicity.Properties.NullText = ""
        Me.lueEthnicity.Properties.ShowFooter = false
        Me.lueEthnicity.Properties.ShowHeader = false
        Me.lueEthnicity.Properties.ValueMember = "Code"
        Me.lueEthnicity.Size = New System.Drawing.Size(200, 24)
        Me.lueEthnicity.StyleController = Me.styleController
        Me.lueEthnicity.TabIndex = 252
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label20.Location = New System.Drawing.Point(520, 8)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(112, 16)
        Me.Label20.TabIndex = 250
        Me.Label20.Text = "Employee Type"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(320, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(36, 24)
        Me.Label3.TabIndex = 231
        Me.Label3.Text = "First:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.SystemColors.Control
        Me.Label51.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label51.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label51.Location = New System.Drawing.Point(24, 104)
        Me.Label51.Name = "Label51"
        Me.Label51.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label51.Size = New System.Drawing.Size(60, 19)
        Me.Label51.TabIndex = 226
        Me.Label51.Text = "Ethnicity:"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'genderFrame
        '
        Me.genderFrame.BackColor = System.Drawing.SystemColors.Control
        Me.genderFrame.Controls.Add(Me.optMale)
        Me.genderFrame.Controls.Add(Me.optFemale)
        Me.genderFrame.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.InitializeComponentPart2
        Me.InitializeComponentPart3
        Me.InitializeComponentPart4
        Me.InitializeComponentPart5
    End Sub
End Class
