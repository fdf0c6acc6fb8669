' Stand-in for DevExpress.XtraEditors.Controls (EditorButton, LookUpColumnInfo and the editor enums):
' holders for what the designers set, because DevExpress cannot be had here.
Imports DevExpress.Utils

Namespace DevExpress.XtraEditors.Controls

    Public Enum ButtonPredefines
        Delete = -4
        Combo = -5
    End Enum

    ' 0 (Standard) lets the user type into the editor's box.
    Public Enum TextEditStyles
        Standard = 0
    End Enum

    Public Enum BorderStyles
        [Default] = 0
        Simple = 1
        UltraFlat = 4
        Style3D = 5
        Office2003 = 6
        DataGrid = 7
    End Enum

    Public Enum PopupBorderStyles
        [Default] = 0
        Simple = 1
        Flat = 2
        Style3D = 3
        UltraFlat = 4
        HotFlat = 5
    End Enum

    ' How a check editor shows a null value; 0 is the grey (indeterminate) look.
    Public Enum StyleIndeterminate
        Unchecked = 1
    End Enum

    ''' <summary>
    ''' A button of a button editor; the drop-down editors draw their own drop-down button.
    ''' </summary>
    Public Class EditorButton

        Private ReadOnly m_kind As ButtonPredefines

        Public Sub New()
            m_kind = ButtonPredefines.Combo
        End Sub

        Public Sub New(ByVal kind As ButtonPredefines)
            m_kind = kind
        End Sub

        Friend ReadOnly Property Kind() As ButtonPredefines
            Get
                Return m_kind
            End Get
        End Property

    End Class

    ''' <summary>
    ''' A column of a LookUpEdit's drop-down list: the data source member shown and its width.
    ''' </summary>
    Public Class LookUpColumnInfo

        Private ReadOnly m_fieldName As String
        Private ReadOnly m_caption As String
        Private m_width As Integer
        Private ReadOnly m_visible As Boolean = True

        Public Sub New(ByVal fieldName As String, ByVal caption As String, ByVal width As Integer)
            m_fieldName = fieldName
            m_caption = caption
            m_width = width
        End Sub

        Public Sub New(ByVal fieldName As String, ByVal caption As String, ByVal width As Integer, ByVal formatType As FormatType, _
                       ByVal formatString As String, ByVal visible As Boolean, ByVal alignment As HorzAlignment)
            Me.New(fieldName, caption, width)
            m_visible = visible
        End Sub

        Public Property Width() As Integer
            Get
                Return m_width
            End Get
            Set(ByVal value As Integer)
                m_width = value
            End Set
        End Property

        Friend ReadOnly Property FieldName() As String
            Get
                Return m_fieldName
            End Get
        End Property

        Friend ReadOnly Property Caption() As String
            Get
                Return m_caption
            End Get
        End Property

        Friend ReadOnly Property Visible() As Boolean
            Get
                Return m_visible
            End Get
        End Property

    End Class

End Namespace
