Imports DataDynamics.ActiveReports

Partial Class frmReportPreview
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents chkExport As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmdClear As System.Windows.Forms.Button
    Friend WithEvents cmdBrowse As System.Windows.Forms.Button
    Friend WithEvents txtFileName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdExport As System.Windows.Forms.Button
    Friend WithEvents grpType As System.Windows.Forms.GroupBox
    Friend WithEvents radTIFF As System.Windows.Forms.RadioButton
    Friend WithEvents radHTML As System.Windows.Forms.RadioButton
    Friend WithEvents radRTF As System.Windows.Forms.RadioButton
    Friend WithEvents radPDF As System.Windows.Forms.RadioButton
    Friend WithEvents radText As System.Windows.Forms.RadioButton
    Friend WithEvents radExcel As System.Windows.Forms.RadioButton
    Public WithEvents arvReportViewer As DataDynamics.ActiveReports.Viewer.Viewer
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.arvReportViewer = New DataDynamics.ActiveReports.Viewer.Viewer
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cmdClear = New System.Windows.Forms.Button
        Me.cmdBrowse = New System.Windows.Forms.Button
        Me.txtFileName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdExport = New System.Windows.Forms.Button
        Me.grpType = New System.Windows.Forms.GroupBox
        Me.radTIFF = New System.Windows.Forms.RadioButton
        Me.radHTML = New System.Windows.Forms.RadioButton
        Me.radRTF = New System.Windows.Forms.RadioButton
        Me.radPDF = New System.Windows.Forms.RadioButton
        Me.radText = New System.Windows.Forms.RadioButton
        Me.radExcel = New System.Windows.Forms.RadioButton
        Me.chkExport = New System.Windows.Forms.CheckBox
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.grpType.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(744, 550)
        Me.TabControl1.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.arvReportViewer)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(736, 524)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Preview"
        '
        'arvReportViewer
        '
        Me.arvReportViewer.BackColor = System.Drawing.SystemColors.Control
        Me.arvReportViewer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.arvReportViewer.Location = New System.Drawing.Point(0, 0)
        Me.arvReportViewer.Name = "arvReportViewer"
        Me.arvReportViewer.ReportViewer.CurrentPage = 0
        Me.arvReportViewer.ReportViewer.MultiplePageCols = 3
        Me.arvReportViewer.ReportViewer.MultiplePageRows = 2
        Me.arvReportViewer.Size = New System.Drawing.Size(736, 524)
        Me.arvReportViewer.TabIndex = 0
        Me.arvReportViewer.TableOfContents.Text = "Contents"
        Me.arvReportViewer.TableOfContents.Width = 200
        Me.arvReportViewer.Toolbar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Controls.Add(Me.chkExport)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(736, 524)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Export To File"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cmdClear)
        Me.Panel1.Controls.Add(Me.cmdBrowse)
        Me.Panel1.Controls.Add(Me.txtFileName)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.cmdExport)
        Me.Panel1.Controls.Add(Me.grpType)
        Me.Panel1.Enabled = False
        Me.Panel1.Location = New System.Drawing.Point(24, 48)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(696, 464)
        Me.Panel1.TabIndex = 7
        '
        'cmdClear
        '
        Me.cmdClear.Location = New System.Drawing.Point(600, 40)
        Me.cmdClear.Name = "cmdClear"
        Me.cmdClear.TabIndex = 12
        Me.cmdClear.Text = "Clear"
        '
        'cmdBrowse
        '
        Me.cmdBrowse.Location = New System.Drawing.Point(520, 40)
        Me.cmdBrowse.Name = "cmdBrowse"
        Me.cmdBrowse.TabIndex = 11
        Me.cmdBrowse.Text = "Browse"
        '
        'txtFileName
        '
        Me.txtFileName.Location = New System.Drawing.Point(120, 40)
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.Size = New System.Drawing.Size(392, 20)
        Me.txtFileName.TabIndex = 10
        Me.txtFileName.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Export File Name:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdExport
        '
        Me.cmdExport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExport.Location = New System.Drawing.Point(8, 239)
        Me.cmdExport.Name = "cmdExport"
        Me.cmdExport.Size = New System.Drawing.Size(88, 32)
        Me.cmdExport.TabIndex = 8
        Me.cmdExport.Text = "Export"
        '
        'grpType
        '
        Me.grpType.Controls.Add(Me.radTIFF)
        Me.grpType.Controls.Add(Me.radHTML)
        Me.grpType.Controls.Add(Me.radRTF)
        Me.grpType.Controls.Add(Me.radPDF)
        Me.grpType.Controls.Add(Me.radText)
        Me.grpType.Controls.Add(Me.radExcel)
        Me.grpType.Location = New System.Drawing.Point(8, 95)
        Me.grpType.Name = "grpType"
        Me.grpType.Size = New System.Drawing.Size(680, 112)
        Me.grpType.TabIndex = 7
        Me.grpType.TabStop = False
        Me.grpType.Text = "Export File Type"
        '
        'radTIFF
        '
        Me.radTIFF.Location = New System.Drawing.Point(528, 58)
        Me.radTIFF.Name = "radTIFF"
        Me.radTIFF.Size = New System.Drawing.Size(52, 24)
        Me.radTIFF.TabIndex = 5
        Me.radTIFF.Text = "TIFF"
        '
        'radHTML
        '
        Me.radHTML.Location = New System.Drawing.Point(328, 30)
        Me.radHTML.Name = "radHTML"
        Me.radHTML.Size = New System.Drawing.Size(60, 24)
        Me.radHTML.TabIndex = 4
        Me.radHTML.Text = "HTML"
        '
        'radRTF
        '
        Me.radRTF.Location = New System.Drawing.Point(46, 58)
        Me.radRTF.Name = "radRTF"
        Me.radRTF.Size = New System.Drawing.Size(152, 24)
        Me.radRTF.TabIndex = 3
        Me.radRTF.Text = "Rich Text Format (Word)"
        '
        'radPDF
        '
        Me.radPDF.Location = New System.Drawing.Point(328, 58)
        Me.radPDF.Name = "radPDF"
        Me.radPDF.Size = New System.Drawing.Size(52, 24)
        Me.radPDF.TabIndex = 2
        Me.radPDF.Text = "PDF"
        '
        'radText
        '
        Me.radText.Location = New System.Drawing.Point(528, 30)
        Me.radText.Name = "radText"
        Me.radText.Size = New System.Drawing.Size(52, 24)
        Me.radText.TabIndex = 1
        Me.radText.Text = "Text"
        '
        'radExcel
        '
        Me.radExcel.Checked = True
        Me.radExcel.Location = New System.Drawing.Point(46, 30)
        Me.radExcel.Name = "radExcel"
        Me.radExcel.Size = New System.Drawing.Size(52, 24)
        Me.radExcel.TabIndex = 0
        Me.radExcel.TabStop = True
        Me.radExcel.Text = "Excel"
        '
        'chkExport
        '
        Me.chkExport.Location = New System.Drawing.Point(32, 16)
        Me.chkExport.Name = "chkExport"
        Me.chkExport.TabIndex = 0
        Me.chkExport.Text = "Export To File"
        '
        'frmReportPreview
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(744, 550)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "frmReportPreview"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Preview"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.grpType.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
