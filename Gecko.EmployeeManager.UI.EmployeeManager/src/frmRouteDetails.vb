Imports Gecko.BLL
Imports Gecko.DAL
Imports System.Text
Imports System.Text.RegularExpressions

''' <summary>
''' Adds or edits one of an employee's bus runs (EMPROUTE).
''' </summary>
Public Class frmRouteDetails

    ''' <summary>
    ''' -1 marks a new run.
    ''' </summary>
    Private routeID As Integer = -1
    ''' <summary>
    ''' Used only when a new run is created, where it is saved as EMPNUM.
    ''' </summary>
    Private employeeID As Integer

    Public Sub New(ByVal employeeID As Integer)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        Me.employeeID = employeeID
    End Sub

    Public Sub New(ByVal routeID As Integer, ByVal employeeID As Integer)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        Me.routeID = routeID
        Me.employeeID = employeeID
        ' Called after InitializeComponent, so the day list and text boxes already exist when the
        ' stored values are copied into them.
        LoadRouteDetails()
    End Sub

    ''' <summary>
    ''' Reads only the first row returned; if there is none, every field stays blank.
    ''' FindStringExact returns -1 when the stored day text matches no list entry, which leaves no
    ''' day selected, so ValidateInput will then ask for one.
    ''' </summary>
    Private Sub LoadRouteDetails()
        Dim empCon As New EmpManager
        Dim dr As IDataReader = empCon.GetRouteDetails(routeID)
        If dr.Read Then
            cmbDay.SelectedIndex = cmbDay.FindStringExact(BaseUtilities.FixNullString(dr("ROUTEDAY")))
            txtTract.Text = BaseUtilities.FixNullString(dr("TRACT"))
            txtStartTime.Text = BaseUtilities.FixNullTimeString(dr("STARTTIME"))
            txtEndTime.Text = BaseUtilities.FixNullTimeString(dr("ENDTIME"))
            txtDescription.Text = BaseUtilities.FixNullString(dr("ROUTEDESC"))
        End If
        dr.Close()
        empCon.Close()
    End Sub

    ''' <summary>
    ''' One handler serves both clock buttons; the sender decides which time box the picker fills.
    ''' </summary>
    Private Sub ClockPicker_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdStartClock.Click, cmdEndClock.Click
        If sender Is cmdStartClock Then
            BaseUtilities.ShowTimePicker(txtStartTime)
        Else
            BaseUtilities.ShowTimePicker(txtEndTime)
        End If
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' Nothing is saved unless every check passes. For example, selecting the first day entry
        ' (index 0) is stored as DAYNUM 1.
        If ValidateInput() Then
            Dim params As New ArrayList
            ' Day numbers run from 1 = Sun to 7 = Sat, as frmCopyRoute writes them.
            params.Add(OleGeneric.GetParameter("DAYNUM", cmbDay.SelectedIndex + 1))
            params.Add(OleGeneric.GetParameter("ROUTEDAY", cmbDay.Text))
            params.Add(OleGeneric.GetParameter("TRACT", txtTract.Text))
            params.Add(OleGeneric.GetParameter("STARTTIME", txtStartTime.Text))
            params.Add(OleGeneric.GetParameter("ENDTIME", txtEndTime.Text))
            params.Add(OleGeneric.GetParameter("ROUTEDESC", txtDescription.Text))

            Dim empCon As New EmpManager
            ' CREATEDATE and EMPNUM are sent only on create, so an update never changes a run's
            ' owner or creation date.
            If routeID = -1 Then
                params.Add(OleGeneric.GetParameter("CREATEDATE", Date.Now))
                params.Add(OleGeneric.GetParameter("EMPNUM", employeeID))
                empCon.CreateRoute(params)
            Else
                ' The last parameter names the key column of the update.
                params.Add(OleGeneric.GetParameter("ROUTENUM", routeID))
                empCon.UpdateRoute(params)
            End If
            empCon.Close()
        End If
    End Sub

    Private Function ValidateInput() As Boolean
        Dim msg As New StringBuilder
        ' Every failed check adds its own line, so the user sees all problems at once, while focus
        ' goes only to the first field in error. An empty tract is accepted, but a non-empty one
        ' must be numeric.
        If cmbDay.SelectedIndex < 0 Then
            cmbDay.Focus()
            msg.Append("Day Cannot Be Blank." & ControlChars.CrLf)
        End If
        If txtTract.Text.Length > 0 And Not IsNumeric(txtTract.Text) Then
            If msg.Length = 0 Then txtTract.Focus()
            msg.Append("Tract # Must Be a Number." & ControlChars.CrLf)
        End If
        ' Both times are lowercased before matching, so the check does not depend on letter case.
        If Not Regex.IsMatch(txtStartTime.Text.ToLower, BaseUtilities.TimeRegEx) Then
            If msg.Length = 0 Then txtStartTime.Focus()
            msg.Append("Start Time In Incorrect Format." & ControlChars.CrLf)
        End If
        If Not Regex.IsMatch(txtEndTime.Text.ToLower, BaseUtilities.TimeRegEx) Then
            If msg.Length = 0 Then txtEndTime.Focus()
            msg.Append("End Time In Incorrect Format." & ControlChars.CrLf)
        End If

        If msg.Length > 0 Then
            MessageBox.Show(msg.ToString, "Please Correct the Following...", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Return False
        Else
            ' On a form shown with ShowDialog, setting DialogResult closes it once the click
            ' handler returns, so the save in cmdOK_Click still runs first.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Return True
        End If
    End Function

End Class
