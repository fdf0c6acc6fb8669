' Stand-in for DevExpress.XtraEditors.Repository (the editors' Properties and the grid's cell editors),
' written for this program because DevExpress cannot be had here. An editor's item passes every
' change on to the editor that owns it.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Mask

Namespace DevExpress.XtraEditors.Repository

    Public MustInherit Class RepositoryItem
        Implements ISupportInitialize

        Private m_name As String = ""
        Private m_autoHeight As Boolean = True
        Private m_enabled As Boolean = True
        Private m_style As ViewStyle
        Private m_owner As BaseEdit
        Private m_initializing As Boolean

        Public Property Name() As String
            Get
                Return m_name
            End Get
            Set(ByVal value As String)
                m_name = value
            End Set
        End Property

        ''' <summary>
        ''' Kept only: editors take the height the designer gives them.
        ''' </summary>
        Public Property AutoHeight() As Boolean
            Get
                Return m_autoHeight
            End Get
            Set(ByVal value As Boolean)
                m_autoHeight = value
            End Set
        End Property

        ''' <summary>
        ''' False disables the editor that owns these properties.
        ''' </summary>
        Public Property Enabled() As Boolean
            Get
                Return m_enabled
            End Get
            Set(ByVal value As Boolean)
                m_enabled = value
                If Not m_owner Is Nothing Then
                    m_owner.Enabled = value
                End If
            End Set
        End Property

        Public Property Style() As ViewStyle
            Get
                Return m_style
            End Get
            Set(ByVal value As ViewStyle)
                m_style = value
                NotifyChanged()
            End Set
        End Property

        Friend Property Owner() As BaseEdit
            Get
                Return m_owner
            End Get
            Set(ByVal value As BaseEdit)
                m_owner = value
            End Set
        End Property

        Friend ReadOnly Property IsInitializing() As Boolean
            Get
                Return m_initializing
            End Get
        End Property

        Friend Sub NotifyChanged()
            If Not m_initializing AndAlso Not m_owner Is Nothing Then
                m_owner.OnPropertiesChanged()
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            m_initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            m_initializing = False
            NotifyChanged()
        End Sub

    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem

        Private ReadOnly m_maskData As New MaskData
        Private ReadOnly m_displayFormat As New FormatInfo
        Private ReadOnly m_editFormat As New FormatInfo
        Private m_maxLength As Integer

        Public Sub New()
            AddHandler m_maskData.Changed, AddressOf MaskChanged
        End Sub

        Private Sub MaskChanged(ByVal sender As Object, ByVal e As EventArgs)
            NotifyChanged()
        End Sub

        Public ReadOnly Property MaskData() As MaskData
            Get
                Return m_maskData
            End Get
        End Property

        Public ReadOnly Property DisplayFormat() As FormatInfo
            Get
                Return m_displayFormat
            End Get
        End Property

        ''' <summary>
        ''' Kept only: a grid cell is edited in its display format.
        ''' </summary>
        Public ReadOnly Property EditFormat() As FormatInfo
            Get
                Return m_editFormat
            End Get
        End Property

        ''' <summary>
        ''' The most characters the value may have; 0 is no limit. With a mask it counts the
        ''' characters typed, not the literals.
        ''' </summary>
        Public Property MaxLength() As Integer
            Get
                Return m_maxLength
            End Get
            Set(ByVal value As Integer)
                m_maxLength = value
                NotifyChanged()
            End Set
        End Property

    End Class

    ''' <summary>
    ''' A grid cell editor for long text: the cell wraps and grows with its text.
    ''' </summary>
    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit
    End Class

    ''' <summary>
    ''' A grid cell editor that shows a Boolean value as a check box.
    ''' </summary>
    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem

        Private m_nullStyle As StyleIndeterminate

        Public Property NullStyle() As StyleIndeterminate
            Get
                Return m_nullStyle
            End Get
            Set(ByVal value As StyleIndeterminate)
                m_nullStyle = value
            End Set
        End Property

    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItem

        Private ReadOnly m_buttons As New List(Of EditorButton)
        Private m_showClear As Boolean = True

        Public ReadOnly Property Buttons() As List(Of EditorButton)
            Get
                Return m_buttons
            End Get
        End Property

        ''' <summary>
        ''' Whether the drop-down calendar offers a Clear button that empties the editor.
        ''' </summary>
        Public Property ShowClear() As Boolean
            Get
                Return m_showClear
            End Get
            Set(ByVal value As Boolean)
                m_showClear = value
            End Set
        End Property

    End Class

    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItem

        Private ReadOnly m_buttons As New List(Of EditorButton)
        Private m_useCtrlIncrement As Boolean = True

        Public ReadOnly Property Buttons() As List(Of EditorButton)
            Get
                Return m_buttons
            End Get
        End Property

        ''' <summary>
        ''' Kept only: the arrow keys and buttons step the value by 1.
        ''' </summary>
        Public Property UseCtrlIncrement() As Boolean
            Get
                Return m_useCtrlIncrement
            End Get
            Set(ByVal value As Boolean)
                m_useCtrlIncrement = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' A LookUpEdit's list: the rows of DataSource (a list of objects, a DataTable or a DataView),
    ''' the members shown (DisplayMember) and given as the edit value (ValueMember), and the
    ''' columns of the drop-down.
    ''' </summary>
    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItem

        Private ReadOnly m_buttons As New List(Of EditorButton)
        Private m_textEditStyle As TextEditStyles = TextEditStyles.Standard
        Private ReadOnly m_columns As New List(Of LookUpColumnInfo)
        Private m_dataSource As Object
        Private m_displayMember As String = ""
        Private m_valueMember As String = ""
        Private m_nullText As String = ""
        Private m_showFooter As Boolean = True
        Private m_showHeader As Boolean = True
        Private m_dropDownRows As Integer = 7
        Private m_popupWidth As Integer

        Public ReadOnly Property Buttons() As List(Of EditorButton)
            Get
                Return m_buttons
            End Get
        End Property

        ''' <summary>
        ''' Kept only: the box always picks from the list, also when keys are typed.
        ''' </summary>
        Public Property TextEditStyle() As TextEditStyles
            Get
                Return m_textEditStyle
            End Get
            Set(ByVal value As TextEditStyles)
                m_textEditStyle = value
            End Set
        End Property

        Public ReadOnly Property Columns() As List(Of LookUpColumnInfo)
            Get
                Return m_columns
            End Get
        End Property

        Public Property DataSource() As Object
            Get
                Return m_dataSource
            End Get
            Set(ByVal value As Object)
                m_dataSource = value
                NotifyChanged()
            End Set
        End Property

        Public Property DisplayMember() As String
            Get
                Return m_displayMember
            End Get
            Set(ByVal value As String)
                If value Is Nothing Then value = ""
                m_displayMember = value
                NotifyChanged()
            End Set
        End Property

        Public Property ValueMember() As String
            Get
                Return m_valueMember
            End Get
            Set(ByVal value As String)
                If value Is Nothing Then value = ""
                m_valueMember = value
                NotifyChanged()
            End Set
        End Property

        ''' <summary>
        ''' Shown when the edit value is Nothing or DBNull.
        ''' </summary>
        Public Property NullText() As String
            Get
                Return m_nullText
            End Get
            Set(ByVal value As String)
                If value Is Nothing Then value = ""
                m_nullText = value
                NotifyChanged()
            End Set
        End Property

        ''' <summary>
        ''' Kept only: the drop-down has no footer.
        ''' </summary>
        Public Property ShowFooter() As Boolean
            Get
                Return m_showFooter
            End Get
            Set(ByVal value As Boolean)
                m_showFooter = value
            End Set
        End Property

        ''' <summary>
        ''' Kept only for BestFit, which then makes room for the captions: the drop-down shows
        ''' no header row.
        ''' </summary>
        Public Property ShowHeader() As Boolean
            Get
                Return m_showHeader
            End Get
            Set(ByVal value As Boolean)
                m_showHeader = value
            End Set
        End Property

        ''' <summary>
        ''' How many rows the drop-down shows before it scrolls.
        ''' </summary>
        Public Property DropDownRows() As Integer
            Get
                Return m_dropDownRows
            End Get
            Set(ByVal value As Integer)
                m_dropDownRows = value
                NotifyChanged()
            End Set
        End Property

        ''' <summary>
        ''' The drop-down's width; it is never narrower than the editor.
        ''' </summary>
        Public Property PopupWidth() As Integer
            Get
                Return m_popupWidth
            End Get
            Set(ByVal value As Integer)
                m_popupWidth = value
                NotifyChanged()
            End Set
        End Property

        ''' <summary>
        ''' Sets each column's Width to fit its widest value (and caption when ShowHeader).
        ''' </summary>
        Public Sub BestFit()
            Dim font As Font = Control.DefaultFont
            If Not Owner Is Nothing Then font = Owner.Font
            Dim list As IList = Rows()
            For Each column As LookUpColumnInfo In m_columns
                Dim width As Integer = 0
                If m_showHeader Then
                    width = TextRenderer.MeasureText(column.Caption, font).Width
                End If
                For Each row As Object In list
                    Dim text As String = Convert.ToString(MemberValue(row, column.FieldName))
                    width = Math.Max(width, TextRenderer.MeasureText(text, font).Width)
                Next
                column.Width = width + 8
            Next
            NotifyChanged()
        End Sub

        ''' <summary>
        ''' The data source row whose ValueMember equals keyValue, or Nothing.
        ''' </summary>
        Public Function GetDataSourceRowByKeyValue(ByVal keyValue As Object) As Object
            Dim index As Integer = IndexOfKey(keyValue)
            If index < 0 Then Return Nothing
            Return Rows()(index)
        End Function

        ''' <summary>
        ''' The rows of DataSource: a list as it is, a DataTable as its default view.
        ''' </summary>
        Friend Function Rows() As IList
            Dim source As Object = m_dataSource
            If TypeOf source Is IListSource Then
                source = CType(source, IListSource).GetList()
            End If
            If TypeOf source Is IList Then
                Return CType(source, IList)
            End If
            Dim result As New ArrayList
            If TypeOf source Is IEnumerable Then
                For Each row As Object In CType(source, IEnumerable)
                    result.Add(row)
                Next
            End If
            Return result
        End Function

        ''' <summary>
        ''' The position of the row whose ValueMember equals keyValue (or has the same text), or -1.
        ''' Nothing and DBNull match no row.
        ''' </summary>
        Friend Function IndexOfKey(ByVal keyValue As Object) As Integer
            If keyValue Is Nothing OrElse TypeOf keyValue Is DBNull Then Return -1
            Dim list As IList = Rows()
            For i As Integer = 0 To list.Count - 1
                If keyValue.Equals(MemberValue(list(i), m_valueMember)) Then Return i
            Next
            Dim keyText As String = Convert.ToString(keyValue)
            For i As Integer = 0 To list.Count - 1
                Dim value As Object = MemberValue(list(i), m_valueMember)
                If Not value Is Nothing AndAlso Not TypeOf value Is DBNull AndAlso Convert.ToString(value) = keyText Then Return i
            Next
            Return -1
        End Function

        ''' <summary>
        ''' A row's member by name (a property of an object, a column of a DataRowView); the row
        ''' itself when no member is named.
        ''' </summary>
        Friend Shared Function MemberValue(ByVal row As Object, ByVal member As String) As Object
            If row Is Nothing OrElse String.IsNullOrEmpty(member) Then Return row
            Dim prop As PropertyDescriptor = TypeDescriptor.GetProperties(row).Find(member, True)
            If prop Is Nothing Then Return Nothing
            Return prop.GetValue(row)
        End Function

    End Class

End Namespace
