' Stand-in for CheckinManager.exe, the suite's Check-IN program, which cannot be had here: it opens a
' window showing the command line it was started with.
Namespace CheckinManager

    Public Module Program

        Public Sub Main()
            Dim args As String() = Environment.GetCommandLineArgs()
            Dim lines(args.Length + 2) As String
            lines(0) = "Started with:"
            lines(1) = Environment.CommandLine
            lines(2) = ""
            lines(3) = "Arguments:"
            Array.Copy(args, 1, lines, 4, args.Length - 1)

            Dim text As New TextBox
            text.Multiline = True
            text.ReadOnly = True
            text.Dock = DockStyle.Fill
            text.ScrollBars = ScrollBars.Vertical
            text.Lines = lines

            Dim window As New Form
            window.Text = "CheckinManager"
            window.Size = New Size(500, 300)
            window.Controls.Add(text)
            Application.Run(window)
        End Sub

    End Module

End Namespace
