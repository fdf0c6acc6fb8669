' Copies an existing report to a new one. LoadReportList reads the source record's name and up to
' twelve layout file names, in a fixed column order, into reportList. CreateReport then copies
' each of those files under a new GUID-based name in the reports folder, and afterwards asks the
' data layer to record the copy. CreateReport indexes reportList positions 0 through 11 directly,
' so the list must already be filled.
Imports System.Runtime.InteropServices
Imports System
Imports System.Data
Imports System.IO
Imports Microsoft.Win32
Imports DevExpress.XtraEditors
Imports Gecko

Public Class frmCreateReport

#Region " Code Added by the Programmer "
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Stores the ID of the report to copy, which LoadReportList and CreateReport both use.
    ''' </summary>
    Public Sub New(ByVal recordID As String)
        Me.recordID = recordID
    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' !!CreateReport!!
    ' Purpose: Creates a new report.
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Protected Overrides Sub CreateReport()
        ' A fresh GUID string is the base of every copied file name and is also the new record's
        ' ID. For example, the main layout becomes <guid>.rpx and the first sub-layout becomes
        ' <guid>sub.rpx.
        Dim TestID As Guid = Guid.NewGuid
        newID = TestID.ToString
        Dim Report As String = Registry.LocalMachine.OpenSubKey("SOFTWARE\\Gecko Solberio, Inc.\\T.O.M. Employee Management\\").GetValue("ReportsFolder").ToString
        ' A slot is copied only if its source file exists. An empty name from FixNullString points
        ' at the folder itself, and File.Exists returns false for a directory, so unused slots are
        ' skipped.
        If File.Exists(Report & reportList(0).ToString) Then
            File.Copy(Report & reportList(0).ToString, Report & newID & ".rpx")
        End If
        ' Target suffixes follow the reportList positions: index 1 maps to sub.rpx, and each index
        ' n from 2 to 11 maps to sub plus n plus .rpx.
        If File.Exists(Report & reportList(1).ToString) Then
            File.Copy(Report & reportList(1).ToString, Report & newID & "sub.rpx")
        End If
        If File.Exists(Report & reportList(2).ToString) Then
            File.Copy(Report & reportList(2).ToString, Report & newID & "sub2.rpx")
        End If
        If File.Exists(Report & reportList(3).ToString) Then
            File.Copy(Report & reportList(3).ToString, Report & newID & "sub3.rpx")
        End If
        If File.Exists(Report & reportList(4).ToString) Then
            File.Copy(Report & reportList(4).ToString, Report & newID & "sub4.rpx")
        End If
        If File.Exists(Report & reportList(5).ToString) Then
            File.Copy(Report & reportList(5).ToString, Report & newID & "sub5.rpx")
        End If
        If File.Exists(Report & reportList(6).ToString) Then
            File.Copy(Report & reportList(6).ToString, Report & newID & "sub6.rpx")
        End If
        If File.Exists(Report & reportList(7).ToString) Then
            File.Copy(Report & reportList(7).ToString, Report & newID & "sub7.rpx")
        End If
        If File.Exists(Report & reportList(8).ToString) Then
            File.Copy(Report & reportList(8).ToString, Report & newID & "sub8.rpx")
        End If
        If File.Exists(Report & reportList(9).ToString) Then
            File.Copy(Report & reportList(9).ToString, Report & newID & "sub9.rpx")
        End If
        If File.Exists(Report & reportList(10).ToString) Then
            File.Copy(Report & reportList(10).ToString, Report & newID & "sub10.rpx")
        End If
        If File.Exists(Report & reportList(11).ToString) Then
            File.Copy(Report & reportList(11).ToString, Report & newID & "sub11.rpx")
        End If
        Dim tmgr As New Gecko.DAL.ReportsManager
        ' The database copy happens after every layout file is copied, so no new record
        ' is created if a file copy throws.
        tmgr.CopyReport(recordID, txtName.Text, newID)
        tmgr.Close()
    End Sub
    Protected Overrides Function LoadReportList() As IDataReader
        Dim reader As IDataReader = Nothing
        Dim tmgr As New Gecko.DAL.ReportsManager
        Try
            reader = tmgr.GetReportDetails(recordID)
            reader.Read()
            txtSourceReport.Text = FixNullString(reader.Item("RptName"))
            ' The add order sets the index that CreateReport uses, so it must match the suffix
            ' mapping there.
            reportList.Add(FixNullString(reader.Item("RptFormat")))
            reportList.Add(FixNullString(reader.Item("RptSub")))
            reportList.Add(FixNullString(reader.Item("RptSubSub")))
            reportList.Add(FixNullString(reader.Item("RptSubSub2")))
            reportList.Add(FixNullString(reader.Item("RptSub2")))
            reportList.Add(FixNullString(reader.Item("RptSubSub_2")))
            reportList.Add(FixNullString(reader.Item("RptSubSub_2_2")))
            reportList.Add(FixNullString(reader.Item("RptSub4")))
            reportList.Add(FixNullString(reader.Item("RptSub5")))
            reportList.Add(FixNullString(reader.Item("RptSub6")))
            reportList.Add(FixNullString(reader.Item("RptSub7")))
            reportList.Add(FixNullString(reader.Item("RptSub8")))
        Finally
            ' The reader and the manager are closed even if a column is missing or the read fails.
            If reader IsNot Nothing Then reader.Close()
            tmgr.Close()
        End Try
    End Function
#End Region

End Class
