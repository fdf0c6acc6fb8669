Imports DevExpress

Public Class frmReportDetailsBase

    ''' <summary>
    ''' Nothing unless the second constructor set it.
    ''' </summary>
    Protected recordID As String
    Protected isCustom As Boolean

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Public Sub New(ByVal recordID As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.recordID = recordID
    End Sub

    ''' <summary>
    ''' Load, not the constructor, fills the screen, so overrides see the built controls and
    ''' recordID.
    ''' </summary>
    Private Sub frmReportDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'first load up the screen data

        LoadReportData()
    End Sub

    ''' <summary>
    ''' cmdOK has DialogResult.OK, so a modal dialog closes with OK after this runs.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        OKClick()
    End Sub

    Private Sub cmdModifyLayout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModifyLayout.Click
        If lstLayout.SelectedItems.Count <= 0 Then
            BaseUtilities.DisplayNoSelectionMessage("a Layout", "Edit")
        Else
            ShowFormDesigner()
        End If

    End Sub

    ''' <summary>
    ''' Base versions only write a debug line; subclasses must override all three.
    ''' </summary>
    Protected Overridable Sub LoadReportData()
        Debug.WriteLine("Invalid Call, This Method Must Be Overriden!")
    End Sub

    Protected Overridable Sub OKClick()
        Debug.WriteLine("Invalid Call, This Method Must Be Overriden!")
    End Sub

    Protected Overridable Sub ShowFormDesigner()
        Debug.WriteLine("Invalid Call, This Method Must Be Overriden!")
    End Sub

End Class
