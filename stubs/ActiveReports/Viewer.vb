' Stand-in for DataDynamics ActiveReports' Viewer: a Windows Forms control that shows a Document's pages
' one at a time, with a toolbar to print and to turn the pages, because ActiveReports cannot be had here.
Imports System.Drawing
Imports System.Drawing.Printing

Namespace DataDynamics.ActiveReports.Viewer

    ''' <summary>
    ''' Shows one page of the Document at a time on a white double-buffered surface inside a
    ''' scrolling panel, under a toolbar for printing and turning pages. The Previous and Next
    ''' buttons change ReportViewer.CurrentPage, whose setter clamps the value and calls back
    ''' ShowPage. With 3 pages, asking for page 5 gives 2, and with no pages any request gives 0.
    ''' Setting Document goes back to page 0. Print resets printPageIndex after the dialog, then
    ''' PrintPage draws one page per call until the index reaches PageCount.
    ''' </summary>
    Public Class Viewer
        Inherits System.Windows.Forms.UserControl

        Private _document As New Global.DataDynamics.ActiveReports.Document.Document
        Private _reportViewer As ReportViewer
        Private _tableOfContents As New TableOfContents
        Private _toolbar As New ToolStrip
        Private pageLabel As New ToolStripLabel
        Private scroller As New Panel
        Private pageBox As New PageSurface
        Private printPageIndex As Integer

        Public Sub New()
            _reportViewer = New ReportViewer(Me)
            Dim printButton As New ToolStripButton("Print")
            Dim previousButton As New ToolStripButton("Previous")
            Dim nextButton As New ToolStripButton("Next")
            AddHandler printButton.Click, AddressOf PrintClick
            AddHandler previousButton.Click, Sub(sender, e) _reportViewer.CurrentPage -= 1
            AddHandler nextButton.Click, Sub(sender, e) _reportViewer.CurrentPage += 1
            _toolbar.Items.AddRange(New ToolStripItem() {printButton, previousButton, nextButton, pageLabel})
            scroller.Dock = DockStyle.Fill
            scroller.AutoScroll = True
            scroller.BackColor = SystemColors.AppWorkspace
            pageBox.Location = New Point(10, 10)
            pageBox.Size = New Size(Global.DataDynamics.ActiveReports.Document.Page.PixelWidth, Global.DataDynamics.ActiveReports.Document.Page.PixelHeight)
            scroller.Controls.Add(pageBox)
            Controls.Add(scroller)
            Controls.Add(_toolbar)
            ShowPage()
        End Sub

        Public Property Document() As Global.DataDynamics.ActiveReports.Document.Document
            Get
                Return _document
            End Get
            Set(ByVal value As Global.DataDynamics.ActiveReports.Document.Document)
                _document = value
                _reportViewer.CurrentPage = 0
                ShowPage()
            End Set
        End Property

        Public ReadOnly Property ReportViewer() As ReportViewer
            Get
                Return _reportViewer
            End Get
        End Property

        Public ReadOnly Property TableOfContents() As TableOfContents
            Get
                Return _tableOfContents
            End Get
        End Property

        Public ReadOnly Property Toolbar() As ToolStrip
            Get
                Return _toolbar
            End Get
        End Property

        Friend ReadOnly Property PageCount() As Integer
            Get
                Return If(_document Is Nothing, 0, _document.Pages.Count)
            End Get
        End Property

        ' Shows the page ReportViewer.CurrentPage (counted from 0).
        Friend Sub ShowPage()
            If PageCount = 0 Then
                pageBox.Page = Nothing
                pageLabel.Text = "No pages"
            Else
                pageBox.Page = _document.Pages(_reportViewer.CurrentPage)
                pageLabel.Text = "Page " & (_reportViewer.CurrentPage + 1) & " of " & PageCount
            End If
            pageBox.Invalidate()
        End Sub

        Private Sub PrintClick(ByVal sender As Object, ByVal e As EventArgs)
            If PageCount = 0 Then Return
            Try
                Using printDocument As New PrintDocument, dialog As New PrintDialog
                    AddHandler printDocument.PrintPage, AddressOf PrintPage
                    dialog.Document = printDocument
                    If dialog.ShowDialog(Me) = DialogResult.OK Then
                        printPageIndex = 0
                        printDocument.Print()
                    End If
                End Using
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Print", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Sub

        ' The page is laid out in hundredths of an inch, the printer's default unit.
        Private Sub PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
            _document.Pages(printPageIndex).Draw(e.Graphics)
            printPageIndex += 1
            e.HasMorePages = printPageIndex < PageCount
        End Sub

        Private Class PageSurface
            Inherits Control

            Public Page As Global.DataDynamics.ActiveReports.Document.Page

            Public Sub New()
                DoubleBuffered = True
                BackColor = Color.White
            End Sub

            Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
                MyBase.OnPaint(e)
                If Page IsNot Nothing Then Page.Draw(e.Graphics)
            End Sub
        End Class
    End Class

    ' The viewer's page settings; the viewer shows one page at a time, so MultiplePageCols and
    ' MultiplePageRows are only kept.
    Public Class ReportViewer
        Private owner As Viewer
        Private _currentPage As Integer
        Private _multiplePageCols As Integer = 1
        Private _multiplePageRows As Integer = 1

        Friend Sub New(ByVal owner As Viewer)
            Me.owner = owner
        End Sub

        Public Property CurrentPage() As Integer
            Get
                Return _currentPage
            End Get
            Set(ByVal value As Integer)
                _currentPage = Math.Max(0, Math.Min(value, owner.PageCount - 1))
                owner.ShowPage()
            End Set
        End Property

        Public Property MultiplePageCols() As Integer
            Get
                Return _multiplePageCols
            End Get
            Set(ByVal value As Integer)
                _multiplePageCols = value
            End Set
        End Property

        Public Property MultiplePageRows() As Integer
            Get
                Return _multiplePageRows
            End Get
            Set(ByVal value As Integer)
                _multiplePageRows = value
            End Set
        End Property
    End Class

    ' The viewer's table of contents settings; a report of this stand-in has no contents entries, so the
    ' pane is not shown.
    Public Class TableOfContents
        Private _text As String = ""
        Private _width As Integer

        Public Property Text() As String
            Get
                Return _text
            End Get
            Set(ByVal value As String)
                _text = value
            End Set
        End Property

        Public Property Width() As Integer
            Get
                Return _width
            End Get
            Set(ByVal value As Integer)
                _width = value
            End Set
        End Property
    End Class

End Namespace
