Partial Class frmEmployeeDetails
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    Public WithEvents Line1 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents lblStatus As System.Windows.Forms.Label
    Public WithEvents imgMain As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents tabGeneral As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents txtLastName As System.Windows.Forms.TextBox
    Public WithEvents txtFirstName As System.Windows.Forms.TextBox
    Public WithEvents txtMiddleName As System.Windows.Forms.TextBox
    Public WithEvents txtSTUID As System.Windows.Forms.TextBox
    Public WithEvents txtBirthPlace As System.Windows.Forms.TextBox
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents txtAddr1 As System.Windows.Forms.TextBox
    Public WithEvents txtAddr2 As System.Windows.Forms.TextBox
    Public WithEvents txtCity As System.Windows.Forms.TextBox
    Public WithEvents txtState As System.Windows.Forms.TextBox
    Public WithEvents txtZip As System.Windows.Forms.TextBox
    Public WithEvents cmdShowAddrRes As System.Windows.Forms.Button
    Public WithEvents _lblADDRESS_3 As System.Windows.Forms.Label
    Public WithEvents _lblEthnicity_0 As System.Windows.Forms.Label
    Public WithEvents lblADDRESS As System.Windows.Forms.Label
    Public WithEvents _lblEthnicity_1 As System.Windows.Forms.Label
    Public WithEvents txtEMail As System.Windows.Forms.TextBox
    Public WithEvents Frame4 As System.Windows.Forms.GroupBox
    Public WithEvents txtAdditPhoneDesc As System.Windows.Forms.TextBox
    Public WithEvents _lblEMAIL_0 As System.Windows.Forms.Label
    Public WithEvents Frame5 As System.Windows.Forms.GroupBox
    Public WithEvents optMale As System.Windows.Forms.RadioButton
    Public WithEvents optFemale As System.Windows.Forms.RadioButton
    Public WithEvents _lblLabels_3 As System.Windows.Forms.Label
    Public WithEvents _lblLabels_11 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents _lblLabels_0 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents _lblEMAIL_1 As System.Windows.Forms.Label
    Public WithEvents cmdEXIT As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Public WithEvents AdditFrame As System.Windows.Forms.GroupBox
    Friend WithEvents lstPhoneAddr As System.Windows.Forms.ListView
    Public WithEvents cmdEditAddress As System.Windows.Forms.Button
    Public WithEvents cmdDeleteAddress As System.Windows.Forms.Button
    Public WithEvents cmdAddAddress As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Public WithEvents lblEmployeeID As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents License As System.Windows.Forms.GroupBox
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Certification As System.Windows.Forms.GroupBox
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtLICCLASS As System.Windows.Forms.TextBox
    Friend WithEvents txtLICNUM As System.Windows.Forms.TextBox
    Friend WithEvents txtLICSTATE As System.Windows.Forms.TextBox
    Friend WithEvents txtCERTNUM As System.Windows.Forms.TextBox
    Public WithEvents txtSENIORITY As System.Windows.Forms.TextBox
    Public WithEvents txtMAILADDR1 As System.Windows.Forms.TextBox
    Public WithEvents txtMAILADDR2 As System.Windows.Forms.TextBox
    Public WithEvents txtMAILSTATE As System.Windows.Forms.TextBox
    Public WithEvents txtMAILCITY As System.Windows.Forms.TextBox
    Public WithEvents txtMAILZIP As System.Windows.Forms.TextBox
End Class
