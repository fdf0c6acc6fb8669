' Stand-in for DataDynamics ActiveReports' exports: each writes a Document's pages as text into a file of
' its type in the plainest valid form (Excel 2.1 worksheet, HTML, plain text, RTF, PDF 1.4, multi-page
' TIFF), because ActiveReports cannot be had here.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Text
Imports DataDynamics.ActiveReports.Document

Namespace DataDynamics.ActiveReports.Export.Xls

    ' An Excel 2.1 (BIFF2) worksheet: one row a line of the pages, one cell a column of the report.
    Public Class XlsExport
        Public Sub New()
        End Sub

        Public Sub Export(ByVal document As Global.DataDynamics.ActiveReports.Document.Document, ByVal fileName As String)
            Dim rows As New List(Of String())
            Dim columns As Integer = 1
            For Each p As Page In document.Pages
                rows.AddRange(p.Cells)
                For Each cells As String() In p.Cells
                    columns = Math.Max(columns, cells.Length)
                Next
            Next
            Dim ansi As Encoding = Encoding.GetEncoding(1252)
            Using w As New BinaryWriter(File.Create(fileName))
                ' BOF: version, worksheet.
                WriteRecord(w, &H9, New Byte() {0, 2, &H10, 0})
                ' CODEPAGE: Windows 1252.
                WriteRecord(w, &H42, BitConverter.GetBytes(CUShort(1252)))
                ' DIMENSIONS: first row, last row + 1, first column, last column + 1.
                Dim dims As New MemoryStream
                Using d As New BinaryWriter(dims)
                    d.Write(CUShort(0))
                    d.Write(CUShort(Math.Min(rows.Count, 16384)))
                    d.Write(CUShort(0))
                    d.Write(CUShort(Math.Min(columns, 256)))
                End Using
                WriteRecord(w, &H0, dims.ToArray())
                For r As Integer = 0 To Math.Min(rows.Count, 16384) - 1
                    For c As Integer = 0 To Math.Min(rows(r).Length, 256) - 1
                        If rows(r)(c) = "" Then Continue For
                        ' LABEL: row, column, three bytes of cell attributes, length, 8-bit text.
                        Dim text As Byte() = ansi.GetBytes(If(rows(r)(c).Length > 255, rows(r)(c).Substring(0, 255), rows(r)(c)))
                        Dim label As New MemoryStream
                        Using l As New BinaryWriter(label)
                            l.Write(CUShort(r))
                            l.Write(CUShort(c))
                            l.Write(New Byte() {0, 0, 0, CByte(text.Length)})
                            l.Write(text)
                        End Using
                        WriteRecord(w, &H4, label.ToArray())
                    Next
                Next
                ' EOF.
                WriteRecord(w, &HA, New Byte() {})
            End Using
        End Sub

        Private Shared Sub WriteRecord(ByVal w As BinaryWriter, ByVal id As Integer, ByVal data As Byte())
            w.Write(CUShort(id))
            w.Write(CUShort(data.Length))
            w.Write(data)
        End Sub
    End Class

End Namespace

Namespace DataDynamics.ActiveReports.Export.Html

    ' An HTML page: each report page as preformatted text, pages parted by a rule.
    Public Class HtmlExport
        Public Sub New()
        End Sub

        Public Sub Export(ByVal document As Global.DataDynamics.ActiveReports.Document.Document, ByVal fileName As String)
            Dim sb As New StringBuilder
            Dim title As String = ""
            If document.Pages.Count > 0 AndAlso document.Pages(0).Lines.Count > 0 Then title = document.Pages(0).Lines(0)
            sb.Append("<!DOCTYPE html>" & vbCrLf & "<html><head><meta charset=""utf-8""><title>")
            sb.Append(System.Net.WebUtility.HtmlEncode(title)).Append("</title></head><body>" & vbCrLf)
            For i As Integer = 0 To document.Pages.Count - 1
                If i > 0 Then sb.Append("<hr>" & vbCrLf)
                sb.Append("<pre>")
                For Each line As String In document.Pages(i).Lines
                    sb.Append(System.Net.WebUtility.HtmlEncode(line)).Append(vbCrLf)
                Next
                sb.Append("</pre>" & vbCrLf)
            Next
            sb.Append("</body></html>" & vbCrLf)
            File.WriteAllText(fileName, sb.ToString(), New UTF8Encoding(False))
        End Sub
    End Class

End Namespace

Namespace DataDynamics.ActiveReports.Export.Text

    ' Plain text: the pages' lines, pages parted by a form feed.
    Public Class TextExport
        Public Sub New()
        End Sub

        ''' <summary>
        ''' The page separator is always a form feed, with no setting to change it, whereas the
        ''' ActiveReports TextExport has a PageDelimiter property for this.
        ''' </summary>
        Public Sub Export(ByVal document As Global.DataDynamics.ActiveReports.Document.Document, ByVal fileName As String)
            Dim sb As New StringBuilder
            For i As Integer = 0 To document.Pages.Count - 1
                If i > 0 Then sb.Append(vbFormFeed)
                For Each line As String In document.Pages(i).Lines
                    sb.Append(line).Append(vbCrLf)
                Next
            Next
            File.WriteAllText(fileName, sb.ToString(), New UTF8Encoding(False))
        End Sub
    End Class

End Namespace

Namespace DataDynamics.ActiveReports.Export.Rtf

    ' Rich text in a fixed-pitch font, one paragraph a line, a page break between pages.
    Public Class RtfExport
        Public Sub New()
        End Sub

        Public Sub Export(ByVal document As Global.DataDynamics.ActiveReports.Document.Document, ByVal fileName As String)
            Dim sb As New StringBuilder
            sb.Append("{\rtf1\ansi\deff0{\fonttbl{\f0\fmodern Courier New;}}\f0\fs18" & vbCrLf)
            For i As Integer = 0 To document.Pages.Count - 1
                If i > 0 Then sb.Append("\page" & vbCrLf)
                For Each line As String In document.Pages(i).Lines
                    For Each ch As Char In line
                        If ch = "\"c OrElse ch = "{"c OrElse ch = "}"c Then
                            sb.Append("\"c).Append(ch)
                        ElseIf AscW(ch) > 127 Then
                            sb.Append("\u").Append(CShort(AscW(ch) - If(AscW(ch) > 32767, 65536, 0))).Append("?")
                        Else
                            sb.Append(ch)
                        End If
                    Next
                    sb.Append("\par" & vbCrLf)
                Next
            Next
            sb.Append("}" & vbCrLf)
            File.WriteAllText(fileName, sb.ToString(), Encoding.ASCII)
        End Sub
    End Class

End Namespace

Namespace DataDynamics.ActiveReports.Export.Pdf

    ' A PDF 1.4 file: one letter-size page a report page, the lines in the standard Courier font.
    Public Class PdfExport
        Public Sub New()
        End Sub

        Public Sub Export(ByVal document As Global.DataDynamics.ActiveReports.Document.Document, ByVal fileName As String)
            Dim latin1 As Encoding = Encoding.GetEncoding(28591)
            Dim pageCount As Integer = Math.Max(1, document.Pages.Count)
            ' Objects: 1 catalog, 2 page tree, 3 font, then for each page its page object and its content.
            Dim objects As New List(Of Byte())
            Dim kids As New StringBuilder
            For i As Integer = 0 To pageCount - 1
                kids.Append(4 + 2 * i).Append(" 0 R ")
            Next
            objects.Add(latin1.GetBytes("<< /Type /Catalog /Pages 2 0 R >>"))
            objects.Add(latin1.GetBytes("<< /Type /Pages /Kids [" & kids.ToString() & "] /Count " & pageCount & " >>"))
            objects.Add(latin1.GetBytes("<< /Type /Font /Subtype /Type1 /BaseFont /Courier /Encoding /WinAnsiEncoding >>"))
            For i As Integer = 0 To pageCount - 1
                objects.Add(latin1.GetBytes("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 612 792] /Resources << /Font << /F1 3 0 R >> >> /Contents " & (5 + 2 * i) & " 0 R >>"))
                Dim content As New StringBuilder("BT /F1 8 Tf 10 TL 36 756 Td" & vbLf)
                If i < document.Pages.Count Then
                    For Each line As String In document.Pages(i).Lines
                        content.Append("(")
                        For Each ch As Char In line
                            If ch = "\"c OrElse ch = "("c OrElse ch = ")"c Then
                                content.Append("\"c).Append(ch)
                            ElseIf AscW(ch) < 32 OrElse AscW(ch) > 255 Then
                                content.Append("?"c)
                            Else
                                content.Append(ch)
                            End If
                        Next
                        content.Append(") Tj T*" & vbLf)
                    Next
                End If
                content.Append("ET" & vbLf)
                Dim stream As Byte() = latin1.GetBytes(content.ToString())
                Dim obj As New MemoryStream
                Dim head As Byte() = latin1.GetBytes("<< /Length " & stream.Length & " >>" & vbLf & "stream" & vbLf)
                Dim tail As Byte() = latin1.GetBytes(vbLf & "endstream")
                obj.Write(head, 0, head.Length)
                obj.Write(stream, 0, stream.Length)
                obj.Write(tail, 0, tail.Length)
                objects.Add(obj.ToArray())
            Next

            Using f As FileStream = File.Create(fileName)
                Dim offsets As New List(Of Long)
                WriteText(f, latin1, "%PDF-1.4" & vbLf)
                For i As Integer = 0 To objects.Count - 1
                    offsets.Add(f.Position)
                    WriteText(f, latin1, (i + 1) & " 0 obj" & vbLf)
                    f.Write(objects(i), 0, objects(i).Length)
                    WriteText(f, latin1, vbLf & "endobj" & vbLf)
                Next
                Dim xref As Long = f.Position
                Dim table As New StringBuilder
                table.Append("xref" & vbLf & "0 " & (objects.Count + 1) & vbLf & "0000000000 65535 f " & vbLf)
                For Each offset As Long In offsets
                    table.Append(offset.ToString("0000000000")).Append(" 00000 n " & vbLf)
                Next
                table.Append("trailer" & vbLf & "<< /Size " & (objects.Count + 1) & " /Root 1 0 R >>" & vbLf)
                table.Append("startxref" & vbLf & xref & vbLf & "%%EOF" & vbLf)
                WriteText(f, latin1, table.ToString())
            End Using
        End Sub

        Private Shared Sub WriteText(ByVal f As Stream, ByVal encoding As Encoding, ByVal text As String)
            Dim bytes As Byte() = encoding.GetBytes(text)
            f.Write(bytes, 0, bytes.Length)
        End Sub
    End Class

End Namespace

Namespace DataDynamics.ActiveReports.Export.Tiff

    ' A baseline black-and-white TIFF, one image a page, each page drawn as the viewer shows it. The file
    ' is written here because Mono's GDI+ cannot add frames to a TIFF (Image.SaveAdd).
    Public Class TiffExport
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Every page is written uncompressed at 850 by 1100 pixels, with no setting to change
        ''' this, whereas the ActiveReports TiffExport has a CompressionScheme property.
        ''' </summary>
        Public Sub Export(ByVal document As Global.DataDynamics.ActiveReports.Document.Document, ByVal fileName As String)
            Dim width As Integer = Page.PixelWidth
            Dim height As Integer = Page.PixelHeight
            Dim rowBytes As Integer = (width + 7) \ 8
            Using w As New BinaryWriter(File.Create(fileName))
                ' Header: little-endian, 42, offset of the first image directory (patched below).
                w.Write(New Byte() {&H49, &H49, 42, 0})
                Dim nextLink As Long = w.BaseStream.Position
                w.Write(0)
                For i As Integer = 0 To Math.Max(1, document.Pages.Count) - 1
                    ' The page's pixels, one bit each, 1 = black.
                    Dim bits(rowBytes * height - 1) As Byte
                    Using bmp As New Bitmap(width, height, PixelFormat.Format32bppArgb)
                        Using g As Graphics = Graphics.FromImage(bmp)
                            g.TextRenderingHint = Drawing.Text.TextRenderingHint.SingleBitPerPixelGridFit
                            If i < document.Pages.Count Then
                                document.Pages(i).Draw(g)
                            Else
                                g.Clear(Color.White)
                            End If
                        End Using
                        Dim data As BitmapData = bmp.LockBits(New Rectangle(0, 0, width, height), ImageLockMode.ReadOnly, PixelFormat.Format32bppArgb)
                        Dim argb(data.Stride * height - 1) As Byte
                        Runtime.InteropServices.Marshal.Copy(data.Scan0, argb, 0, argb.Length)
                        bmp.UnlockBits(data)
                        For y As Integer = 0 To height - 1
                            For x As Integer = 0 To width - 1
                                Dim o As Integer = y * data.Stride + x * 4
                                If CInt(argb(o)) + argb(o + 1) + argb(o + 2) < 384 Then
                                    bits(y * rowBytes + x \ 8) = bits(y * rowBytes + x \ 8) Or CByte(&H80 >> (x Mod 8))
                                End If
                            Next
                        Next
                    End Using
                    Dim dataOffset As Long = w.BaseStream.Position
                    w.Write(bits)
                    ' The resolution, 100 dots an inch, as a rational.
                    Dim resolutionOffset As Long = w.BaseStream.Position
                    w.Write(100)
                    w.Write(1)
                    ' The image directory, its entries in tag order; link it from the previous one.
                    Dim directory As Long = w.BaseStream.Position
                    w.BaseStream.Position = nextLink
                    w.Write(CInt(directory))
                    w.BaseStream.Position = directory
                    w.Write(CShort(11))
                    WriteEntry(w, 254, 4, 2)                          ' NewSubfileType: a page
                    WriteEntry(w, 256, 4, width)                      ' ImageWidth
                    WriteEntry(w, 257, 4, height)                     ' ImageLength
                    WriteEntry(w, 259, 3, 1)                          ' Compression: none
                    WriteEntry(w, 262, 3, 0)                          ' Photometric: white is zero
                    WriteEntry(w, 273, 4, CInt(dataOffset))           ' StripOffsets
                    WriteEntry(w, 278, 4, height)                     ' RowsPerStrip
                    WriteEntry(w, 279, 4, bits.Length)                ' StripByteCounts
                    WriteEntry(w, 282, 5, CInt(resolutionOffset))     ' XResolution
                    WriteEntry(w, 283, 5, CInt(resolutionOffset))     ' YResolution
                    WriteEntry(w, 296, 3, 2)                          ' ResolutionUnit: inch
                    nextLink = w.BaseStream.Position
                    w.Write(0)
                Next
            End Using
        End Sub

        ' One directory entry with a single value (type 3 short, 4 long, 5 offset of a rational).
        Private Shared Sub WriteEntry(ByVal w As BinaryWriter, ByVal tag As Integer, ByVal type As Integer, ByVal value As Integer)
            w.Write(CUShort(tag))
            w.Write(CUShort(type))
            w.Write(1)
            If type = 3 Then
                w.Write(CUShort(value))
                w.Write(CUShort(0))
            Else
                w.Write(value)
            End If
        End Sub
    End Class

End Namespace
