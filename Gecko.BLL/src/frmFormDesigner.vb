Imports System
Imports System.Data
Imports System.IO
Imports Microsoft.Win32
Imports DevExpress.XtraEditors
Imports Gecko

Public Class frmFormDesigner

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' fileName is relative to the reports folder read in LoadReport. isCustom and ID are kept
    ''' on the form for use after loading.
    ''' </summary>
    Public Sub New(ByVal fileName As String, ByVal isCustom As Boolean, ByVal ID As String)
        MyBase.New()
        InitializeComponent()
        Me.isCustom = isCustom
        Me.fileName = fileName
        Me.ID = ID
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' !!LoadReport!!
    ' Purpose: Loads the report into the form. 
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '   1. Get filename
    '   2. Verify that it is a valid rpx.
    '   3. Load it into a datadynamics designer object.
    Protected Overrides Sub LoadReport()
        ' ReportsFolder is used as a prefix for fileName. EmpManager is inserted as the data
        ' source path of the connection string.
        rpPath = Registry.LocalMachine.OpenSubKey("SOFTWARE\\Gecko Solberio, Inc.\\T.O.M. Employee Management\\").GetValue("ReportsFolder").ToString
        Dim connectionString As String = Registry.LocalMachine.OpenSubKey("SOFTWARE\\Gecko Solberio, Inc.\\T.O.M. Employee Management\\").GetValue("EmpManager").ToString
        If File.Exists(rpPath & fileName) Then
            Designer1.Report.LoadLayout(rpPath & fileName)
            Dim newds As New DataDynamics.ActiveReports.DataSources.OleDBDataSource

            newds.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & connectionString & ";Persist Security Info=False"
            ' The layout's own data source is replaced by one pointing at the configured
            ' database, and the layout's SQL text is carried over. The replacement is only made
            ' when the loaded layout uses an OleDB data source.
            Dim oldds As DataDynamics.ActiveReports.DataSources.OleDBDataSource = TryCast(Designer1.Report.DataSource, DataDynamics.ActiveReports.DataSources.OleDBDataSource)
            If oldds IsNot Nothing Then
                newds.SQL = oldds.SQL

                Designer1.Report.DataSource = newds
            End If

            Me.isCustom = isCustom
            Me.filePath = rpPath & fileName
            Me.rptID = ID
        Else
            ' A missing file closes the form instead of opening an empty designer.
            MessageBox.Show("Cannot Load RPX File.", "Invalid RPX File", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        End If
    End Sub

End Class
