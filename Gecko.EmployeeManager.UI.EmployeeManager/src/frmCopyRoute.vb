' Lets the user copy a route to other days of the week. The constructor stores the route and
' disables the checkbox for the route's own day. The copy button then calls CopyRoute once for
' each checked, enabled day, numbering days Sunday 1 to Saturday 7.
Imports Gecko.DAL
Public Class frmCopyRoute
    Dim routeID As Integer

    '2 = Monday
    '3 = Tuesday
    '4 = Wednesday
    '5 = Thursday
    '6 = Friday
    'week begins with sunday

    Public Sub New(ByVal routeID As Integer, ByVal routeDay As String)
        InitializeComponent()
        Me.routeID = routeID
        'Close the current day
        Select Case routeDay
            Case "Sun"
                Sun.Enabled = False
            Case "Mon"
                Mon.Enabled = False
            Case "Tue"
                Tue.Enabled = False
            Case "Wed"
                Wed.Enabled = False
            Case "Thu"
                Thu.Enabled = False
            Case "Fri"
                Fri.Enabled = False
            Case "Sat"
                Sat.Enabled = False
        End Select
    End Sub

    Private Sub cmdCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCopy.Click
        Dim EmpMgr As New EmpManager
        ' The Enabled test skips the route's own day even if its box is checked. Each day is a
        ' separate call, so ticking Tue and Thu gives calls with 3 and 5.
        If Sun.Checked = True And Sun.Enabled = True Then EmpMgr.CopyRoute(Me.routeID, "Sun", 1)
        If Mon.Checked = True And Mon.Enabled = True Then EmpMgr.CopyRoute(Me.routeID, "Mon", 2)
        If Tue.Checked = True And Tue.Enabled = True Then EmpMgr.CopyRoute(Me.routeID, "Tue", 3)
        If Wed.Checked = True And Wed.Enabled = True Then EmpMgr.CopyRoute(Me.routeID, "Wed", 4)
        If Thu.Checked = True And Thu.Enabled = True Then EmpMgr.CopyRoute(Me.routeID, "Thu", 5)
        If Fri.Checked = True And Fri.Enabled = True Then EmpMgr.CopyRoute(Me.routeID, "Fri", 6)
        If Sat.Checked = True And Sat.Enabled = True Then EmpMgr.CopyRoute(Me.routeID, "Sat", 7)
    End Sub

End Class
