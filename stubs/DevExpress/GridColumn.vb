' Stand-in for DevExpress XtraGrid GridColumn: a grid column (field, caption, editor, format, place)
' that becomes a Windows Forms DataGridView column, because DevExpress cannot be had here.
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraGrid.Columns

    ''' <summary>
    ''' What a column allows; a column without CanEdit is read-only. All options are on by default.
    ''' </summary>
    <Flags()> _
    Public Enum ColumnOptions
        CanEdit = 64
    End Enum

    ''' <summary>
    ''' A column of a grid view. It is shown when VisibleIndex (or GroupIndex, which puts it
    ''' first and sorts by it) is 0 or more.
    ''' </summary>
    Public Class GridColumn

        Private m_caption As String = ""
        Private m_fieldName As String = ""
        Private m_name As String = ""
        Private m_width As Integer = 75
        Private m_visibleIndex As Integer = -1
        Private m_groupIndex As Integer = -1
        Private m_sortIndex As Integer = -1
        Private m_sortOrder As ColumnSortOrder
        Private m_columnEdit As RepositoryItem
        Private m_options As ColumnOptions = CType(1023, ColumnOptions)
        Private m_imageAlignment As StringAlignment = StringAlignment.Near
        Private ReadOnly m_displayFormat As New FormatInfo

        Public Property Caption() As String
            Get
                Return m_caption
            End Get
            Set(ByVal value As String)
                m_caption = value
            End Set
        End Property

        Public Property FieldName() As String
            Get
                Return m_fieldName
            End Get
            Set(ByVal value As String)
                m_fieldName = value
            End Set
        End Property

        Public Property Name() As String
            Get
                Return m_name
            End Get
            Set(ByVal value As String)
                m_name = value
            End Set
        End Property

        Public Property Width() As Integer
            Get
                Return m_width
            End Get
            Set(ByVal value As Integer)
                m_width = value
            End Set
        End Property

        Public Property VisibleIndex() As Integer
            Get
                Return m_visibleIndex
            End Get
            Set(ByVal value As Integer)
                m_visibleIndex = value
            End Set
        End Property

        Public Property GroupIndex() As Integer
            Get
                Return m_groupIndex
            End Get
            Set(ByVal value As Integer)
                m_groupIndex = value
            End Set
        End Property

        Public Property SortIndex() As Integer
            Get
                Return m_sortIndex
            End Get
            Set(ByVal value As Integer)
                m_sortIndex = value
            End Set
        End Property

        Public Property SortOrder() As ColumnSortOrder
            Get
                Return m_sortOrder
            End Get
            Set(ByVal value As ColumnSortOrder)
                m_sortOrder = value
            End Set
        End Property

        ''' <summary>
        ''' The cell editor: a check item shows check boxes, a memo item wraps the text, a text
        ''' item limits its length and checks its RegEx mask.
        ''' </summary>
        Public Property ColumnEdit() As RepositoryItem
            Get
                Return m_columnEdit
            End Get
            Set(ByVal value As RepositoryItem)
                m_columnEdit = value
            End Set
        End Property

        Public Property Options() As ColumnOptions
            Get
                Return m_options
            End Get
            Set(ByVal value As ColumnOptions)
                m_options = value
            End Set
        End Property

        ''' <summary>
        ''' Kept only: the header shows no image.
        ''' </summary>
        Public Property ImageAlignment() As StringAlignment
            Get
                Return m_imageAlignment
            End Get
            Set(ByVal value As StringAlignment)
                m_imageAlignment = value
            End Set
        End Property

        Public ReadOnly Property DisplayFormat() As FormatInfo
            Get
                Return m_displayFormat
            End Get
        End Property

        Friend ReadOnly Property IsShown() As Boolean
            Get
                Return m_visibleIndex >= 0 OrElse m_groupIndex >= 0
            End Get
        End Property

        ''' <summary>
        ''' The DataGridView column for this column; its Tag is this column. A Boolean field of the
        ''' table with no ColumnEdit gets a check box, as DevExpress gives by default.
        ''' </summary>
        Friend Function CreateGridViewColumn(ByVal table As DataTable) As DataGridViewColumn
            Dim column As DataGridViewColumn
            Dim format As String = m_displayFormat.EffectiveFormat
            Dim isBoolean As Boolean = m_columnEdit Is Nothing AndAlso Not table Is Nothing AndAlso table.Columns.Contains(m_fieldName) AndAlso table.Columns(m_fieldName).DataType Is GetType(Boolean)
            If TypeOf m_columnEdit Is RepositoryItemCheckEdit OrElse isBoolean Then
                column = New DataGridViewCheckBoxColumn
            Else
                Dim textColumn As New DataGridViewTextBoxColumn
                Dim textItem As RepositoryItemTextEdit = TryCast(m_columnEdit, RepositoryItemTextEdit)
                If Not textItem Is Nothing Then
                    If textItem.MaxLength > 0 Then textColumn.MaxInputLength = textItem.MaxLength
                    If format.Length = 0 Then format = textItem.DisplayFormat.EffectiveFormat
                End If
                If TypeOf m_columnEdit Is RepositoryItemMemoEdit Then
                    textColumn.DefaultCellStyle.WrapMode = DataGridViewTriState.True
                End If
                column = textColumn
            End If
            column.DataPropertyName = m_fieldName
            column.HeaderText = m_caption
            column.Name = m_name
            column.Width = Math.Max(m_width, 5)
            column.ReadOnly = (m_options And ColumnOptions.CanEdit) = 0
            If format.Length > 0 Then
                column.DefaultCellStyle.Format = format
            End If
            column.Tag = Me
            Return column
        End Function

    End Class

End Namespace
