' Stand-in for DevExpress.XtraEditors.Mask (MaskData, MaskType): input masks for the text editors,
' written for this program because DevExpress cannot be had here. Simple masks take 0, 9 and # as
' digits, L and ? as letters, A and a as letters or digits, & and C as any character, \ to quote; every
' other character is a literal that the editor puts in by itself. RegEx masks accept only text that
' the whole expression matches.
Imports System.Collections.Generic
Imports System.Text
Imports System.Text.RegularExpressions

Namespace DevExpress.XtraEditors.Mask

    ' 0 means no mask.
    Public Enum MaskType
        Simple = 1
        RegEx = 2
    End Enum

    Public Class MaskData

        Private m_editMask As String = ""
        Private m_maskType As MaskType
        Private m_saveLiteral As Boolean = True
        Private m_blank As String = "_"

        Friend Event Changed As EventHandler

        Public Property EditMask() As String
            Get
                Return m_editMask
            End Get
            Set(ByVal value As String)
                If value Is Nothing Then value = ""
                m_editMask = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property MaskType() As MaskType
            Get
                Return m_maskType
            End Get
            Set(ByVal value As MaskType)
                m_maskType = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>
        ''' True: the edit value keeps the mask's literals, "(555)123-4567". False: "5551234567".
        ''' </summary>
        Public Property SaveLiteral() As Boolean
            Get
                Return m_saveLiteral
            End Get
            Set(ByVal value As Boolean)
                m_saveLiteral = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>
        ''' Kept only: the editor shows no placeholders for positions not yet typed.
        ''' </summary>
        Public Property Blank() As String
            Get
                Return m_blank
            End Get
            Set(ByVal value As String)
                m_blank = value
            End Set
        End Property

        Friend ReadOnly Property IsSimple() As Boolean
            Get
                Return m_maskType = MaskType.Simple AndAlso m_editMask.Length > 0
            End Get
        End Property

        Friend ReadOnly Property IsRegEx() As Boolean
            Get
                Return m_maskType = MaskType.RegEx AndAlso m_editMask.Length > 0
            End Get
        End Property

        Private Structure Slot
            Public IsLiteral As Boolean
            Public Ch As Char
            Public Sub New(ByVal isLiteral As Boolean, ByVal ch As Char)
                Me.IsLiteral = isLiteral
                Me.Ch = ch
            End Sub
        End Structure

        Private Function Slots() As List(Of Slot)
            Dim result As New List(Of Slot)
            Dim i As Integer = 0
            While i < m_editMask.Length
                Dim c As Char = m_editMask(i)
                If c = "\"c AndAlso i + 1 < m_editMask.Length Then
                    result.Add(New Slot(True, m_editMask(i + 1)))
                    i += 2
                ElseIf c = "<"c OrElse c = ">"c OrElse c = "|"c Then
                    i += 1
                Else
                    result.Add(New Slot("09#L?AaC&".IndexOf(c) < 0, c))
                    i += 1
                End If
            End While
            Return result
        End Function

        Private Shared Function Fits(ByVal c As Char, ByVal placeholder As Char) As Boolean
            Select Case placeholder
                Case "0"c, "9"c, "#"c
                    Return Char.IsDigit(c)
                Case "L"c, "?"c
                    Return Char.IsLetter(c)
                Case "A"c, "a"c
                    Return Char.IsLetterOrDigit(c)
                Case Else
                    Return Not Char.IsControl(c)
            End Select
        End Function

        ''' <summary>
        ''' The characters typed into the mask's places, without literals: "(555)123-4567" and
        ''' "5551234567" both give "5551234567". Characters that fit no place are dropped.
        ''' </summary>
        Friend Function Extract(ByVal text As String) As String
            Dim result As New StringBuilder
            If text Is Nothing Then Return ""
            Dim mask As List(Of Slot) = Slots()
            Dim s As Integer = 0
            For Each c As Char In text
                If s < mask.Count AndAlso mask(s).IsLiteral AndAlso mask(s).Ch = c Then
                    s += 1
                    Continue For
                End If
                Dim t As Integer = s
                While t < mask.Count AndAlso mask(t).IsLiteral
                    t += 1
                End While
                If t >= mask.Count Then Exit For
                If Fits(c, mask(t).Ch) Then
                    result.Append(c)
                    s = t + 1
                End If
            Next
            Return result.ToString
        End Function

        ''' <summary>
        ''' The raw characters laid into the mask with its literals, up to the last one typed.
        ''' </summary>
        Friend Function Format(ByVal raw As String) As String
            If String.IsNullOrEmpty(raw) Then Return ""
            Dim mask As List(Of Slot) = Slots()
            Dim places As Integer = 0
            For Each s As Slot In mask
                If Not s.IsLiteral Then places += 1
            Next
            Dim result As New StringBuilder
            Dim r As Integer = 0
            For Each s As Slot In mask
                If s.IsLiteral Then
                    If r < raw.Length OrElse r = places Then
                        result.Append(s.Ch)
                    Else
                        Exit For
                    End If
                ElseIf r < raw.Length Then
                    result.Append(raw(r))
                    r += 1
                Else
                    Exit For
                End If
            Next
            Return result.ToString
        End Function

        ''' <summary>
        ''' The edit value for the text an editor shows.
        ''' </summary>
        Friend Function ValueOf(ByVal shown As String) As String
            If IsSimple AndAlso Not m_saveLiteral Then
                Return Extract(shown)
            End If
            Return shown
        End Function

        ''' <summary>
        ''' For RegEx masks: whether the whole text matches. Empty text is always accepted.
        ''' </summary>
        Friend Function Accepts(ByVal text As String) As Boolean
            If Not IsRegEx OrElse String.IsNullOrEmpty(text) Then Return True
            Return Regex.IsMatch(text, "^(?:" & m_editMask & ")$")
        End Function

    End Class

End Namespace
