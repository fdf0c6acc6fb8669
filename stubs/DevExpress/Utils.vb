' Stand-in for DevExpress.Utils (ViewStyle, ViewStyleEx, FormatInfo and their enums): appearance and
' format holders built on System.Drawing, because DevExpress cannot be had here. The editors and the
' grid apply a style's font and colours; the other settings are only kept.
Imports System.Collections.Generic
Imports System.Drawing.Drawing2D

Namespace DevExpress.Utils

    <Flags()> _
    Public Enum StyleOptions
        StyleEnabled = 1
        UseBackColor = 2
        UseDrawEndEllipsis = 4
        UseDrawFocusRect = 8
        UseFont = 16
        UseForeColor = 32
        UseHorzAlignment = 64
        UseImage = 128
        UseVertAlignment = 256
        UseWordWrap = 512
        UseWrapping = 512
        StyleMask = 1023
        All = 1023
    End Enum

    Public Enum HorzAlignment
        [Default] = 0
    End Enum

    Public Enum VertAlignment
        Center = 2
    End Enum

    ' 0 (None) leaves values as they are.
    Public Enum FormatType
        None = 0
        DateTime = 1
    End Enum

    ''' <summary>
    ''' A format for shown values: FormatString (e.g. "d", "t") applies when FormatType is not None.
    ''' </summary>
    Public Class FormatInfo

        Private m_formatType As FormatType = FormatType.None
        Private m_formatString As String = ""

        Public Property FormatType() As FormatType
            Get
                Return m_formatType
            End Get
            Set(ByVal value As FormatType)
                m_formatType = value
            End Set
        End Property

        Public Property FormatString() As String
            Get
                Return m_formatString
            End Get
            Set(ByVal value As String)
                m_formatString = value
            End Set
        End Property

        ''' <summary>
        ''' The .NET format string to use, or "" when values are shown as they are.
        ''' </summary>
        Friend ReadOnly Property EffectiveFormat() As String
            Get
                If m_formatType = FormatType.None OrElse m_formatString Is Nothing Then
                    Return ""
                End If
                Return m_formatString
            End Get
        End Property

    End Class

    ''' <summary>
    ''' An appearance: a font and back/fore colours (Nothing or Color.Empty leave the control's own).
    ''' </summary>
    Public Class ViewStyle

        Private ReadOnly m_name As String
        Private ReadOnly m_font As Font
        Private ReadOnly m_options As StyleOptions
        Private ReadOnly m_backColor As Color
        Private ReadOnly m_foreColor As Color

        Public Sub New(ByVal name As String, ByVal parentName As String, ByVal font As Font, ByVal imageName As String, _
                       ByVal options As StyleOptions, ByVal drawEndEllipsis As Boolean, ByVal drawFocusRect As Boolean, _
                       ByVal wordWrap As Boolean, ByVal horzAlignment As HorzAlignment, ByVal vertAlignment As VertAlignment, _
                       ByVal image As Image, ByVal backColor As Color, ByVal foreColor As Color)
            m_name = name
            m_font = font
            m_options = options
            m_backColor = backColor
            m_foreColor = foreColor
        End Sub

        Friend ReadOnly Property Name() As String
            Get
                Return m_name
            End Get
        End Property

        Friend ReadOnly Property Font() As Font
            Get
                Return m_font
            End Get
        End Property

        Friend ReadOnly Property BackColor() As Color
            Get
                Return m_backColor
            End Get
        End Property

        Friend ReadOnly Property ForeColor() As Color
            Get
                Return m_foreColor
            End Get
        End Property

        ''' <summary>
        ''' Puts the font and colours on a control.
        ''' </summary>
        Friend Sub ApplyTo(ByVal target As Control)
            If Not m_font Is Nothing Then
                target.Font = m_font
            End If
            If Not m_backColor.IsEmpty Then
                target.BackColor = m_backColor
            End If
            If Not m_foreColor.IsEmpty Then
                target.ForeColor = m_foreColor
            End If
        End Sub

    End Class

    ''' <summary>
    ''' A grid appearance; a second back colour and gradient mode are kept but drawn flat.
    ''' </summary>
    Public Class ViewStyleEx
        Inherits ViewStyle

        Public Sub New(ByVal name As String, ByVal parentName As String, ByVal backColor As Color, ByVal foreColor As Color, _
                       ByVal backColor2 As Color, ByVal gradientMode As LinearGradientMode)
            MyBase.New(name, parentName, Nothing, "", StyleOptions.StyleEnabled, False, False, False, _
                       HorzAlignment.Default, VertAlignment.Center, Nothing, backColor, foreColor)
        End Sub

        Public Sub New(ByVal name As String, ByVal parentName As String, ByVal imageName As String, ByVal options As StyleOptions, _
                       ByVal drawEndEllipsis As Boolean, ByVal drawFocusRect As Boolean, ByVal wordWrap As Boolean, _
                       ByVal horzAlignment As HorzAlignment, ByVal vertAlignment As VertAlignment, ByVal image As Image, _
                       ByVal backColor As Color, ByVal foreColor As Color, ByVal backColor2 As Color, ByVal gradientMode As LinearGradientMode)
            MyBase.New(name, parentName, Nothing, imageName, options, drawEndEllipsis, drawFocusRect, wordWrap, _
                       horzAlignment, vertAlignment, image, backColor, foreColor)
        End Sub

    End Class

    ''' <summary>
    ''' Named styles of a grid; AddReplace puts a style under its name, replacing an earlier one.
    ''' </summary>
    Public Class ViewStyleCollection

        Private ReadOnly m_styles As New Dictionary(Of String, ViewStyle)(StringComparer.OrdinalIgnoreCase)

        Public Sub AddReplace(ByVal name As String, ByVal style As ViewStyle)
            m_styles(name) = style
        End Sub

        Friend Function Find(ByVal name As String) As ViewStyle
            Dim style As ViewStyle = Nothing
            m_styles.TryGetValue(name, style)
            Return style
        End Function

    End Class

End Namespace
