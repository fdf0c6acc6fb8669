' Loads report layouts from the folder held in the ReportsFolder registry value, joining that
' folder with the ReportFile or SubReportFile names kept by the base class, and supplies the
' data-layer connection string.
Imports System
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports System.IO
Imports Microsoft.Win32
Public Class ReportHandler
    Inherits Gecko.BLL.ReportHandlerBase
    Public Sub New()
        MyBase.New()
    End Sub

    Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport
        Dim rpt As New DataDynamics.ActiveReports.ActiveReport
        Dim rpPath As String = Gecko.DAL.OleGeneric.GetRegistryValue(Gecko.DAL.RegKeys.EMP, "ReportsFolder")
        ' The folder is joined by plain concatenation, so it must end in a path separator; when
        ' the layout file is missing, the caller gets Nothing instead of an empty report.
        If File.Exists(rpPath & ReportFile) Then
            rpt.LoadLayout(rpPath & ReportFile)

            rpt.AddNamedItem("MyClass", Me)
            rpt.AddScriptReference("Gecko.BLL.dll")
            Return rpt
        Else
            Return Nothing
        End If

    End Function

    Public Overrides Function GetSubReport() As DataDynamics.ActiveReports.ActiveReport
        Dim rpt As New DataDynamics.ActiveReports.ActiveReport
        Dim rpPath As String = Gecko.DAL.OleGeneric.GetRegistryValue(Gecko.DAL.RegKeys.EMP, "ReportsFolder")

        rpt.LoadLayout(rpPath & SubReportFile)

        Return rpt
    End Function

    Public Overrides Function GetConnectionString() As String
        Dim type As New DAL.OleGeneric.DatabaseType
        Return DAL.OleGeneric.GetConnection(type).ConnectionString
    End Function
End Class
