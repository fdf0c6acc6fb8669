Partial Public Class frmReportSelector
    Inherits Gecko.BLL.frmReportSelectorBase

    Private components As System.ComponentModel.IContainer

    Protected Overloads Overrides Sub Dispose( _
     ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
    End Sub

End Class
