' Holds a report's settings (file paths, SQL, district, comment, image bytes) and hands them back
' through getters. The overridable report and connection-string functions return Nothing unless a
' subclass overrides them. GetImage builds an Image over a MemoryStream kept in a field, which
' Close later closes.
Imports System.IO
Imports DataDynamics
Imports System.Drawing

Public Class ReportHandlerBase
    Public ReportFile As String
    Public SubReportFile As String
    Public SubSubReportFile As String
    Public SQL As String
    Public District As String
    Public Comment As String

    Public ImageData() As Byte
    Public memStream As MemoryStream

    Public Overridable Function GetReport() As ActiveReports.ActiveReport

    End Function

    Public Overridable Function GetSubReport() As ActiveReports.ActiveReport

    End Function

    Public Overridable Function GetConnectionString() As String

    End Function

    Public Function GetSQL() As String
        Return SQL
    End Function

    Public Function GetDate() As String
        Return Date.Now.ToString
    End Function

    Public Function GetDistrict() As String
        Return District
    End Function

    Public Function GetComment() As String
        Return Comment
    End Function

    Public Function GetImage() As System.Drawing.Image
        ' Each call replaces memStream, so Close only reaches the stream from the latest call.
        memStream = New MemoryStream
        memStream.Write(ImageData, 0, ImageData.Length)
        ' Rewinds after writing so Image.FromStream reads from the first byte.
        memStream.Position = 0
        Return Image.FromStream(memStream)
    End Function

    ''' <summary>
    ''' Call this only once the image from GetImage is no longer used, since the image reads from
    ''' this stream.
    ''' </summary>
    Public Sub Close()
        If Not memStream Is Nothing Then
            memStream.Close()
        End If
    End Sub
End Class
