Imports System.IO

''' <summary>
''' The layout editor: Designer1 shows one report layout. A subclass loads it in LoadReport, which
''' runs on Load, and sets filePath, isCustom and rptID; Save writes the layout back to filePath.
''' </summary>
Public Class frmFormDesignerBase

    Protected isCustom As Boolean
    ''' <summary>
    ''' The layout file name, relative to the reports folder rpPath.
    ''' </summary>
    Protected fileName As String
    Protected ID As String
    Protected rpPath As String
    ''' <summary>
    ''' Full path of the loaded layout; set by LoadReport.
    ''' </summary>
    Protected filePath As String
    Protected rptID As String

    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub frmFormDesigner_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadReport()
    End Sub

    ''' <summary>
    ''' Only custom reports are saved; a standard report must be copied first (New / Copy in
    ''' report maintenance).
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        If Not isCustom Then
            MessageBox.Show("Standard Reports Cannot Be Modified. Copy the Report to Customize It.", "Standard Report", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        If filePath Is Nothing OrElse filePath.Length = 0 Then
            Return
        End If

        SaveReport()
        MessageBox.Show("Report Layout Saved.", "Saved", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Runs on Load. The base writes a debug line only.
    ''' </summary>
    Protected Overridable Sub LoadReport()
        Debug.WriteLine("Invalid Call, This Method Must Be Overriden!")
    End Sub

    ''' <summary>
    ''' Writes the designer's layout to filePath.
    ''' </summary>
    Protected Overridable Sub SaveReport()
        Designer1.Report.SaveLayout(filePath)
    End Sub

End Class
