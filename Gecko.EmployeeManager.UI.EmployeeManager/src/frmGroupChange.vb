' Dialog that collects either an old start time or a tract number, plus a new start time, end time
' and description, for the employee given to the constructor. Clock buttons call ShowTimePicker
' with the text box they belong to. On Change, the new times are validated first, then the
' old-time-or-tract rule is checked, and only then is the data passed to ChangeRouteGroup.
' DialogResult becomes OK only after that call returns; every failed check sets None.
Imports Gecko.BLL.BaseUtilities
Imports Gecko.DAL
Imports System.Text

Public Class frmGroupChange

    ''' <summary>
    ''' Set once by the constructor and passed to ChangeRouteGroup along with the text box values.
    ''' </summary>
    Dim employeeID As Integer

    Public Sub New(ByVal employeeID As Integer)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Me.employeeID = employeeID
    End Sub

    ''' <summary>
    ''' Dispatches on the button's Name string, so renaming a button in the designer makes a click
    ''' silently do nothing.
    ''' </summary>
    Private Sub ClockPicker_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBeginClockOld.Click, cmdBeginClockNew.Click, cmdEndClockNew.Click
        Dim btn As Button = CType(sender, Button)

        Select Case btn.Name
            Case "cmdBeginClockOld"
                ShowTimePicker(txtBeginTimeOld)
            Case "cmdBeginClockNew"
                ShowTimePicker(txtBeginTimeNew)
            Case "cmdEndClockNew"
                ShowTimePicker(txtEndTimeNew)
        End Select
    End Sub

    Private Sub cmdChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChange.Click

        If Me.ValidateInput = True Then
            ' Either field is enough; only both empty blocks the change, e.g. tract "12" with no
            ' old time proceeds.
            If (txtBeginTimeOld.Text.Length = 0) And (txtTract.Text.Length = 0) Then
                ' cmdChange carries no DialogResult (under Mono it would close the dialog before this check);
                ' None keeps the dialog open after this warning.
                Me.DialogResult = Windows.Forms.DialogResult.None
                MessageBox.Show("Please Select Either an Old Starting Time or a Tract #.", _
                "Make a Selection...", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                Dim manager As New EmpManager

                Try
                    manager.ChangeRouteGroup(Me.employeeID, Me.txtBeginTimeOld.Text, Me.txtTract.Text, Me.txtBeginTimeNew.Text, Me.txtEndTimeNew.Text, Me.txtDescription.Text)
                Finally
                    ' Runs even if ChangeRouteGroup throws, in which case the exception propagates
                    ' and DialogResult OK is never set.
                    manager.Close()
                End Try
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If

        End If
    End Sub

    Private Function ValidateInput() As Boolean
        Dim errMsg As New StringBuilder

        If Me.txtBeginTimeNew.Text.Length <= 0 Then
            ' The message buffer is still empty only for the first failure, so focus lands on the
            ' first empty field; with both empty, New Start Time gets focus and both messages are
            ' listed.
            If errMsg.Length <= 0 Then Me.txtBeginTimeNew.Focus()
            errMsg.Append("Please Select an New Start Time." & ControlChars.CrLf)
        End If
        If Me.txtEndTimeNew.Text.Length <= 0 Then
            If errMsg.Length <= 0 Then Me.txtEndTimeNew.Focus()
            errMsg.Append("Please Select an New End Time." & ControlChars.CrLf)
        End If

        If errMsg.Length > 0 Then
            MessageBox.Show(errMsg.ToString, "Please Correct the Following...", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Resetting to None keeps the dialog open; OK is set only on a valid entry.
            Me.DialogResult = Windows.Forms.DialogResult.None
            Return False
        Else
            Return True
        End If
    End Function

End Class
