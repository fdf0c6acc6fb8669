' A dialog for picking a clock time in the text box txtTimeSetting, in the form "H:MM AM" or "H:MM
' PM". Hour, minute and AM/PM buttons, and a key handler, each parse the current text with timeEx
' and rebuild it, changing one part. Minute buttons track their progress in minCount, while the
' key handler tracks its own in currentPos and hourCount. The result is read back through Time.
Imports System.Text.RegularExpressions

Public Class frmTimeClock
    ''' <summary>
    ''' Captures the digits before the colon, the digits after it, and, after one space, any
    ''' character followed by M. Every handler rebuilds the text from these three groups.
    ''' </summary>
    Private timeEx As Regex
    ''' <summary>
    ''' Which minute digit the next minute button writes: 0 means the tens digit, 1 means the units
    ''' digit.
    ''' </summary>
    Private minCount As Integer = 0
    ''' <summary>
    ''' Next part the key handler edits. The current-time and clear buttons reset it to Hours.
    ''' </summary>
    Private currentPos As TimePosition
    Public Sub New()
        InitializeComponent()
        timeEx = New Regex("(?<Hours>[0-9]+):(?<Minutes>[0-9]+)[ ](?<Quantifier>.M)", RegexOptions.None)
    End Sub
    Public Sub New(ByVal time As String)
        Call Me.New()
        ' A non-zero length converts to True, so an empty string leaves the box as it was.
        If time.Length Then
            txtTimeSetting.Text = time
        End If
    End Sub
    Public ReadOnly Property Time() As String
        Get
            Return txtTimeSetting.Text
        End Get
    End Property

    Private Sub cmdCurrentTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCurrentTime.Click
        ' ToShortTimeString follows the current culture, so the text may not fit timeEx. In that
        ' case later button clicks treat it as unparsed.
        txtTimeSetting.Text = Date.Now.ToShortTimeString
        currentPos = TimePosition.Hours
    End Sub

    Private Sub cmdHour_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHour1.Click, cmdHour10.Click, cmdHour11.Click, cmdHour12.Click, cmdHour2.Click, cmdHour3.Click, cmdHour4.Click, cmdHour5.Click, cmdHour6.Click, cmdHour7.Click, cmdHour8.Click, cmdHour9.Click
        Dim cmdH As Button = CType(sender, Button)
        Dim newHour As String
        Dim tM As Match
        Select Case cmdH.Name
            Case "cmdHour1" : newHour = "1"
            Case "cmdHour2" : newHour = "2"
            Case "cmdHour3" : newHour = "3"
            Case "cmdHour4" : newHour = "4"
            Case "cmdHour5" : newHour = "5"
            Case "cmdHour6" : newHour = "6"
            Case "cmdHour7" : newHour = "7"
            Case "cmdHour8" : newHour = "8"
            Case "cmdHour9" : newHour = "9"
            Case "cmdHour10" : newHour = "10"
            Case "cmdHour11" : newHour = "11"
            Case "cmdHour12" : newHour = "12"
        End Select
        ' Keeps the minutes and AM/PM and swaps only the hour. For example, "3:45 PM" with
        ' cmdHour11 gives "11:45 PM". Text that does not parse becomes "11:00 AM".
        tM = timeEx.Match(txtTimeSetting.Text)
        If tM.Success Then
            txtTimeSetting.Text = newHour & ":" & tM.Groups("Minutes").ToString & " " & tM.Groups("Quantifier").ToString
        Else
            txtTimeSetting.Text = newHour & ":00 AM"
        End If
    End Sub

    Private Sub cmdMinute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMinute1.Click, cmdMinute2.Click, cmdMinute3.Click, cmdMinute4.Click, cmdMinute5.Click, cmdMinute6.Click, cmdMinute7.Click, cmdMinute8.Click, cmdMinute9.Click, cmdMinute0.Click
        Dim cmdM As Button = CType(sender, Button)
        Dim newMinutes As String
        Dim tM As Match
        Select Case cmdM.Name
            Case "cmdMinute1" : newMinutes = "1"
            Case "cmdMinute2" : newMinutes = "2"
            Case "cmdMinute3" : newMinutes = "3"
            Case "cmdMinute4" : newMinutes = "4"
            Case "cmdMinute5" : newMinutes = "5"
            Case "cmdMinute6" : newMinutes = "6"
            Case "cmdMinute7" : newMinutes = "7"
            Case "cmdMinute8" : newMinutes = "8"
            Case "cmdMinute9" : newMinutes = "9"
            Case "cmdMinute10" : newMinutes = "10"
            Case "cmdMinute11" : newMinutes = "11"
            Case "cmdMinute12" : newMinutes = "12"
            Case "cmdMinute0" : newMinutes = "0"
        End Select
        tM = timeEx.Match(txtTimeSetting.Text)
        If tM.Success Then
            ' Two clicks make one entry. With "3:45 PM", clicking 2 gives "3:25 PM" and sets
            ' minCount to 1, and clicking 7 next gives "3:27 PM" and resets it to 0. A first digit
            ' above 5 is ignored and minCount stays 0, so minutes never pass 59.
            If minCount = 0 Then
                If Convert.ToInt16(newMinutes) <= 5 Then
                    txtTimeSetting.Text = tM.Groups("Hours").ToString & ":" & newMinutes & tM.Groups("Minutes").ToString.Substring(1, 1) & " " & tM.Groups("Quantifier").ToString
                    minCount = 1
                End If
            Else
                txtTimeSetting.Text = tM.Groups("Hours").ToString & ":" & tM.Groups("Minutes").ToString.Substring(0, 1) & newMinutes & " " & tM.Groups("Quantifier").ToString
                minCount = 0
            End If
        End If
    End Sub
    Private Sub cmdQuantifier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAM.Click, cmdPM.Click
        Dim cmdQ As Button = CType(sender, Button)
        Dim newQ As String
        Dim tM As Match
        Select Case cmdQ.Name
            Case "cmdAM" : newQ = "AM"
            Case "cmdPM" : newQ = "PM"
        End Select
        tM = timeEx.Match(txtTimeSetting.Text)
        ' Unparsed text is left alone, so a time must exist before AM or PM can be applied.
        If tM.Success Then
            txtTimeSetting.Text = tM.Groups("Hours").ToString & ":" & tM.Groups("Minutes").ToString & " " & newQ
        End If
    End Sub

    Private Enum TimePosition
        Hours
        Hours2
        Minutes
        Minutes2
        Quantifier
    End Enum
    ''' <summary>
    ''' How many hour digits the key handler has entered (1 or 2). It sets the caret offset, because
    ''' the minute digits move right by one when the hour has two digits.
    ''' </summary>
    Private hourCount As Integer = 0
    Private Sub txtTimeSetting_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Seeds an empty box so the pattern matches and the step-by-step entry can start.
        If txtTimeSetting.Text.Length = 0 Then txtTimeSetting.Text = "12:00 AM"
        Dim m As Match = timeEx.Match(txtTimeSetting.Text)
        If m.Success Then
            Select Case currentPos
                Case TimePosition.Hours
                    ' Key codes 48 to 57 are the top-row digit keys, and KeyValue converted to a
                    ' character gives that digit. An hour can only begin with 0 or 1.
                    If e.KeyCode = Keys.D0 Or e.KeyCode = Keys.D1 Then
                        txtTimeSetting.Text = Convert.ToChar(e.KeyValue) & ":" & m.Groups("Minutes").ToString & " " & m.Groups("Quantifier").ToString
                        currentPos = TimePosition.Hours2
                        txtTimeSetting.SelectionStart = 1
                    End If
                Case TimePosition.Hours2
                    ' After a leading 0, keys 1 to 9 replace the hour with one digit, so "0:"
                    ' becomes "7:". After a leading 1, only 0, 1 or 2 are appended, giving 10 to
                    ' 12.
                    If m.Groups("Hours").ToString = "0" Then
                        If e.KeyCode >= 49 And e.KeyCode <= 57 Then
                            txtTimeSetting.Text = Convert.ToChar(e.KeyValue) & ":" & m.Groups("Minutes").ToString & " " & m.Groups("Quantifier").ToString
                            currentPos = TimePosition.Minutes
                            hourCount = 1
                            txtTimeSetting.SelectionStart = 2
                        End If
                    Else
                        If e.KeyCode >= 48 And e.KeyCode <= 50 Then
                            txtTimeSetting.Text = m.Groups("Hours").ToString & Convert.ToChar(e.KeyValue) & ":" & m.Groups("Minutes").ToString & " " & m.Groups("Quantifier").ToString
                            currentPos = TimePosition.Minutes
                            hourCount = 2
                            txtTimeSetting.SelectionStart = 3
                        End If
                    End If
                Case TimePosition.Minutes
                    ' Accepts only 0 to 5 as the tens digit and zeroes the units digit. For
                    ' example, "12:00 AM" with 3 gives "12:30 AM". The caret moves to just after
                    ' the 3, at position 4 (or 3 when the hour has one digit).
                    If e.KeyCode >= 48 And e.KeyCode <= 53 Then
                        txtTimeSetting.Text = m.Groups("Hours").ToString & ":" & Convert.ToChar(e.KeyValue) & "0 " & m.Groups("Quantifier").ToString
                        If hourCount = 1 Then
                            txtTimeSetting.SelectionStart = 3
                        Else
                            txtTimeSetting.SelectionStart = 4
                        End If
                        currentPos = TimePosition.Minutes2
                    End If
                Case TimePosition.Minutes2
                    If e.KeyCode >= 48 And e.KeyCode <= 57 Then
                        ' Replaces the units digit and places the caret before AM/PM, at position
                        ' 6, or 5 for a one-digit hour.
                        txtTimeSetting.Text = m.Groups("Hours").ToString & ":" & m.Groups("Minutes").ToString.Substring(0, 1) & Convert.ToChar(e.KeyValue) & " " & m.Groups("Quantifier").ToString
                        If hourCount = 1 Then
                            txtTimeSetting.SelectionStart = 5
                        Else
                            txtTimeSetting.SelectionStart = 6
                        End If
                        currentPos = TimePosition.Quantifier
                    End If
                Case TimePosition.Quantifier
                    ' A or P finishes the entry and returns to Hours, so the next key starts a new
                    ' time.
                    If e.KeyCode = Keys.P Then
                        txtTimeSetting.Text = m.Groups("Hours").ToString & ":" & m.Groups("Minutes").ToString & " PM"
                        currentPos = TimePosition.Hours
                    End If
                    If e.KeyCode = Keys.A Then
                        txtTimeSetting.Text = m.Groups("Hours").ToString & ":" & m.Groups("Minutes").ToString & " AM"
                        currentPos = TimePosition.Hours
                    End If
            End Select
        Else
            ' For text that does not parse, only 0 or 1 is accepted, starting a fresh time with
            ' that hour digit.
            If e.KeyCode = Keys.D0 Or e.KeyCode = Keys.D1 Then
                txtTimeSetting.Text = Convert.ToChar(e.KeyValue) & ":00 AM"
                currentPos = TimePosition.Hours2
                txtTimeSetting.SelectionStart = 1
            End If
        End If
    End Sub

    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        ' Clears the text so the next key press seeds "12:00 AM". The caret returns to the hour
        ' step and focus goes back to the box.
        txtTimeSetting.Text = Nothing
        currentPos = TimePosition.Hours
        txtTimeSetting.Focus()
    End Sub
End Class
