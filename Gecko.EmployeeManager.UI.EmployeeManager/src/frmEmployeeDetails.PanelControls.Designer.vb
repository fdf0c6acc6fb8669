Partial Class frmEmployeeDetails
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtUser10 As System.Windows.Forms.TextBox
    Friend WithEvents tabControl As System.Windows.Forms.TabControl
    Public WithEvents cmdEditTransaction As System.Windows.Forms.Button
    Public WithEvents cmdDeleteTransaction As System.Windows.Forms.Button
    Public WithEvents cmdAddTransaction As System.Windows.Forms.Button
    Friend WithEvents reminderPanel As System.Windows.Forms.Panel
    Friend WithEvents notesPanel As System.Windows.Forms.Panel
    Public WithEvents cmdDeleteNote As System.Windows.Forms.Button
    Public WithEvents cmdInsertNote As System.Windows.Forms.Button
    Public WithEvents cmdAddAccident As System.Windows.Forms.Button
    Public WithEvents cmdEditAccident As System.Windows.Forms.Button
    Public WithEvents cmdDeleteAccident As System.Windows.Forms.Button
    Friend WithEvents accidentsPanel As System.Windows.Forms.Panel
    Friend WithEvents absencePanel As System.Windows.Forms.Panel
    Public WithEvents cmdAddAbsenceTrans As System.Windows.Forms.Button
    Public WithEvents cmdEditAbsenceTrans As System.Windows.Forms.Button
    Public WithEvents cmdDelAbsenceTrans As System.Windows.Forms.Button
    Public WithEvents cmdAddTrain As System.Windows.Forms.Button
    Public WithEvents cmdEditTrain As System.Windows.Forms.Button
    Public WithEvents cmdDelTrain As System.Windows.Forms.Button
    Friend WithEvents trainingPanel As System.Windows.Forms.Panel
    Public WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents dteINACTDATE As DevExpress.XtraEditors.DateEdit
    Public WithEvents imgPHOTO As System.Windows.Forms.PictureBox
End Class
