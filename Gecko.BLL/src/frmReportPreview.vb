' Shows a report in a viewer and can export it to a file. A checkbox enables the export options
' panel. The browse button picks a save path with a filter for the selected format. The export
' button writes the viewer's current document to that path with the matching ActiveReports
' exporter and reports either success or the exception message. The previewOnly flag is read at
' load to hide the export tab.
Imports DataDynamics.ActiveReports

Public Class frmReportPreview

#Region "Fields"

    ''' <summary>
    ''' Set only by the Boolean constructor; the parameterless constructor leaves it False, so the
    ''' export tab is kept.
    ''' </summary>
    Private previewOnly As Boolean

#End Region

#Region "Constructors"

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Public Sub New(ByVal previewOnly As Boolean)
        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.previewOnly = previewOnly
    End Sub
#End Region

#Region "Events"

    Private Sub chkExport_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkExport.CheckedChanged
        ' The export options panel accepts input only while the checkbox is ticked.
        Me.Panel1.Enabled = Me.chkExport.Checked
    End Sub

    Private Sub cmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse.Click
        Using dlgSave As New SaveFileDialog()

        ' The filter follows the selected format radio button, so the suggested extension matches
        ' the exporter that cmdExport_Click will pick.
        If Me.radExcel.Checked Then
            dlgSave.Filter = "Microsoft Office Excel Workbook (*.xls)|*.xls"
        ElseIf Me.radRTF.Checked Then
            dlgSave.Filter = "Rich Text Format (*.rtf)|*.rtf"
        ElseIf Me.radHTML.Checked Then
            dlgSave.Filter = "HTML Files (*.html, *.htm)|*.html;*.htm"
        ElseIf Me.radPDF.Checked Then
            dlgSave.Filter = "Adobe PDF File (*.pdf)|*.pdf"
        ElseIf Me.radText.Checked Then
            dlgSave.Filter = "Plain Text (*.txt)|*.txt"
        ElseIf Me.radTIFF.Checked Then
            dlgSave.Filter = "TIFF (*.tiff)|*.tiff"
        End If

        Dim dr As DialogResult = dlgSave.ShowDialog()
        ' On cancel the previous file name in txtFileName is left as it was.
        If dr = DialogResult.OK Then
            Me.txtFileName.Text = dlgSave.FileName
        End If
        End Using
    End Sub

    Private Sub cmdExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExport.Click

        Dim expt As Object = Nothing

        ' Any exporter exception, such as one from an empty or unwritable path, is caught and its
        ' message shown; the success box is reached only when Export returns normally.
        Try
            If Me.radExcel.Checked Then
                expt = New DataDynamics.ActiveReports.Export.Xls.XlsExport()
                ' Each branch creates its exporter and casts back to that type to call Export with
                ' the viewer's document and the typed path; the path's extension is not checked
                ' against the format.
                CType(expt, DataDynamics.ActiveReports.Export.Xls.XlsExport).Export(Me.arvReportViewer.Document, Me.txtFileName.Text)
            ElseIf Me.radHTML.Checked Then
                expt = New DataDynamics.ActiveReports.Export.Html.HtmlExport()
                CType(expt, DataDynamics.ActiveReports.Export.Html.HtmlExport).Export(Me.arvReportViewer.Document, Me.txtFileName.Text)
            ElseIf Me.radText.Checked Then
                expt = New DataDynamics.ActiveReports.Export.Text.TextExport()
                CType(expt, DataDynamics.ActiveReports.Export.Text.TextExport).Export(Me.arvReportViewer.Document, Me.txtFileName.Text)
            ElseIf Me.radRTF.Checked Then
                expt = New DataDynamics.ActiveReports.Export.Rtf.RtfExport()
                CType(expt, DataDynamics.ActiveReports.Export.Rtf.RtfExport).Export(Me.arvReportViewer.Document, Me.txtFileName.Text)
            ElseIf Me.radPDF.Checked Then
                expt = New DataDynamics.ActiveReports.Export.Pdf.PdfExport()
                CType(expt, DataDynamics.ActiveReports.Export.Pdf.PdfExport).Export(Me.arvReportViewer.Document, Me.txtFileName.Text)
            ElseIf Me.radTIFF.Checked Then
                expt = New DataDynamics.ActiveReports.Export.Tiff.TiffExport()
                CType(expt, DataDynamics.ActiveReports.Export.Tiff.TiffExport).Export(Me.arvReportViewer.Document, Me.txtFileName.Text)
            End If

            MessageBox.Show("File Created Successfully.", "File Created.", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Export Failed.", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frmReportPreview_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' RemoveAt(1) removes the tab page by position, so the export page must remain the second
        ' tab; Load runs after the constructor has set the flag.
        If Me.previewOnly Then
            ' Remove the export to file page.
            Me.TabControl1.TabPages.RemoveAt(1)
        End If
    End Sub

#End Region

End Class
