' Stand-in for DataDynamics ActiveReports' Document: the pages a report run makes, each a list of text
' lines, because ActiveReports cannot be had here. The viewer, printing and the TIFF export draw a page
' with Page.Draw.
Imports System.Collections.Generic
Imports System.Drawing

Namespace DataDynamics.ActiveReports.Document

    Public Class Document
        Private _pages As New List(Of Page)

        Public ReadOnly Property Pages() As List(Of Page)
            Get
                Return _pages
            End Get
        End Property
    End Class

    Public Class Page
        ' A page drawn at 100 dots an inch: letter size.
        Friend Const PixelWidth As Integer = 850
        Friend Const PixelHeight As Integer = 1100

        Private _lines As New List(Of String)
        ' The cells of each line (a heading line is one cell, a row one cell a column), for the XLS export.
        Friend Cells As New List(Of String())

        Public ReadOnly Property Lines() As List(Of String)
            Get
                Return _lines
            End Get
        End Property

        Friend Sub AddLine(ByVal text As String, ByVal lineCells As String())
            _lines.Add(text)
            Cells.Add(lineCells)
        End Sub

        ' Draws the page on white into a PixelWidth x PixelHeight area at the origin; the first line, the
        ' title, in bold.
        Friend Sub Draw(ByVal g As Graphics)
            g.FillRectangle(Brushes.White, 0, 0, PixelWidth, PixelHeight)
            Using font As New Font(FontFamily.GenericMonospace, 9.0F), titleFont As New Font(FontFamily.GenericMonospace, 9.0F, FontStyle.Bold)
                Dim lineHeight As Single = 16.0F
                For i As Integer = 0 To _lines.Count - 1
                    g.DrawString(_lines(i), If(i = 0, titleFont, font), Brushes.Black, 50.0F, 50.0F + i * lineHeight)
                Next
            End Using
        End Sub
    End Class

End Namespace
