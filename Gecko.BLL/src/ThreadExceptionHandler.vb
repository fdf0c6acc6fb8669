' Reports unhandled UI-thread exceptions: each is written to the trace listeners, and then the
' user is asked whether to continue. Answering No exits the application, and so does any failure
' while showing that question.
Imports System.Threading
Imports System.Windows.Forms

Public Class ThreadExceptionHandler
    'call from application
    Public Sub Application_ThreadException(ByVal sender As Object, ByVal e As ThreadExceptionEventArgs)

        Diagnostics.Trace.WriteLine("-------------- " & DateTime.Now & " --------------")
        Diagnostics.Trace.WriteLine(e.Exception.ToString())
        Diagnostics.Trace.WriteLine(ControlChars.CrLf)
        ' Flushing before any dialog puts the log entry in place even if the application exits
        ' next.
        Diagnostics.Trace.Flush()

        Try
            Dim result As DialogResult = ShowThreadExceptionDialog(e.Exception)
            If result = DialogResult.No Then
                Application.Exit()
            End If
        Catch
            ' If the question dialog itself throws, a plain fallback message is tried, and Finally
            ' exits even when that also fails.
            Try
                MessageBox.Show("Fatal Error", "Fatal Error", _
                MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Finally
                Application.Exit()
            End Try
        End Try
    End Sub

    Private Function ShowThreadExceptionDialog(ByVal ex As Exception) As DialogResult
        Return MessageBox.Show(ex.ToString(), "Application Error - Continue?", _
        MessageBoxButtons.YesNo, MessageBoxIcon.Stop)
    End Function
End Class
