' Base report form: Load calls LoadReportList and the Create button calls CreateReport. Both are
' overridable and here only write a debug message, so subclasses supply the real behaviour.
Imports System
Imports System.Data

Public Class frmCreateReportBase

    Protected recordID As String
    Protected reportList As New ArrayList()
    Public newID As String

    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The record ID is stored for subclasses and is set only by this constructor.
    ''' </summary>
    Public Sub New(ByVal recordID As String)
        MyBase.New()

        InitializeComponent()
        Me.recordID = recordID
    End Sub

    Private Sub CreateReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadReportList()
    End Sub

    Private Sub cmdCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCreate.Click
        CreateReport()
    End Sub

    ''' <summary>
    ''' The Load handler discards the returned reader.
    ''' </summary>
    Protected Overridable Function LoadReportList() As IDataReader
        Debug.WriteLine("Invalid Call, This Method Must Be Overriden!")
        Return Nothing
    End Function

    Protected Overridable Sub CreateReport()
        Debug.WriteLine("Invalid Call, This Method Must Be Overriden!")
    End Sub

End Class
