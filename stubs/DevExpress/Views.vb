' Stand-in for DevExpress XtraGrid views (BaseView, ColumnView, GridView and the GridView options):
' the columns, selection and row editing of a GridControl, done on its Windows Forms DataGridView,
' because DevExpress cannot be had here.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Views.Base

    Public MustInherit Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Private m_name As String = ""
        Private m_gridControl As GridControl
        Private m_initializing As Boolean

        Public Property Name() As String
            Get
                Return m_name
            End Get
            Set(ByVal value As String)
                m_name = value
            End Set
        End Property

        Public Property GridControl() As GridControl
            Get
                Return m_gridControl
            End Get
            Set(ByVal value As GridControl)
                m_gridControl = value
                If Not value Is Nothing AndAlso Not value.MainView Is Me Then
                    value.MainView = Me
                End If
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            m_initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            m_initializing = False
            If Not m_gridControl Is Nothing Then
                m_gridControl.ApplyView()
            End If
        End Sub

    End Class

    ''' <summary>
    ''' A view of rows and columns. Row handles are the rows' positions in the grid as shown.
    ''' </summary>
    Public MustInherit Class ColumnView
        Inherits BaseView

        Private ReadOnly m_columns As New List(Of GridColumn)
        Private m_sortLocks As Integer

        Public ReadOnly Property Columns() As List(Of GridColumn)
            Get
                Return m_columns
            End Get
        End Property

        Private ReadOnly Property Grid() As DataGridView
            Get
                If GridControl Is Nothing Then Return Nothing
                Return GridControl.Grid
            End Get
        End Property

        ''' <summary>
        ''' Puts the value being edited into its row (the row stays in edit).
        ''' </summary>
        Public Sub CloseEditor()
            If Not Grid Is Nothing AndAlso Grid.IsCurrentCellInEditMode Then
                Grid.EndEdit()
            End If
        End Sub

        ''' <summary>
        ''' Ends the focused row's edit, so its values (or the new row) reach the data source.
        ''' </summary>
        Public Sub UpdateCurrentRow()
            CloseEditor()
            If GridControl Is Nothing Then Return
            Dim manager As CurrencyManager = GridControl.DataManager()
            If Not manager Is Nothing Then
                manager.EndCurrentEdit()
            End If
        End Sub

        Public ReadOnly Property SelectedRowsCount() As Integer
            Get
                Return GetSelectedRows().Length
            End Get
        End Property

        ''' <summary>
        ''' The handles of the selected rows, in ascending order.
        ''' </summary>
        Public Function GetSelectedRows() As Integer()
            Dim rowHandles As New List(Of Integer)
            If Not Grid Is Nothing Then
                For Each row As DataGridViewRow In Grid.SelectedRows
                    If Not row.IsNewRow Then rowHandles.Add(row.Index)
                Next
            End If
            rowHandles.Sort()
            Return rowHandles.ToArray()
        End Function

        ''' <summary>
        ''' The DataRow shown at a row handle, or Nothing when the handle shows no DataRow.
        ''' </summary>
        Public Function GetDataRow(ByVal rowHandle As Integer) As DataRow
            If Grid Is Nothing OrElse rowHandle < 0 OrElse rowHandle >= Grid.Rows.Count Then Return Nothing
            Dim rowView As DataRowView = TryCast(Grid.Rows(rowHandle).DataBoundItem, DataRowView)
            If rowView Is Nothing Then Return Nothing
            Return rowView.Row
        End Function

        ''' <summary>
        ''' Adds a row with the data source's default values and puts the cursor in its first
        ''' editable cell. The row reaches the data source when it is left or updated.
        ''' </summary>
        Public Sub AddNewRow()
            If GridControl Is Nothing Then Return
            Dim manager As CurrencyManager = GridControl.DataManager()
            If manager Is Nothing Then Return
            UpdateCurrentRow()
            manager.AddNew()
            Dim index As Integer = manager.Position
            If index >= 0 AndAlso index < Grid.Rows.Count Then
                For Each cell As DataGridViewCell In Grid.Rows(index).Cells
                    If cell.Visible AndAlso Not cell.ReadOnly Then
                        Grid.CurrentCell = cell
                        Exit For
                    End If
                Next
            End If
        End Sub

        ''' <summary>
        ''' BeginSort and EndSort bracket changes to many rows; the grid is redrawn at the end.
        ''' </summary>
        Public Sub BeginSort()
            m_sortLocks += 1
        End Sub

        Public Sub EndSort()
            If m_sortLocks > 0 Then m_sortLocks -= 1
            If m_sortLocks = 0 AndAlso Not Grid Is Nothing Then
                Grid.Invalidate()
            End If
        End Sub

        ''' <summary>
        ''' Makes the grid's columns from the shown columns: grouped ones first, then by
        ''' VisibleIndex.
        ''' </summary>
        Friend Overridable Sub Configure(ByVal target As DataGridView)
            Dim shown As New List(Of GridColumn)
            For Each column As GridColumn In m_columns
                If column.IsShown Then shown.Add(column)
            Next
            shown.Sort(AddressOf ComparePlaces)
            Dim table As DataTable = Nothing
            If Not GridControl Is Nothing Then
                table = TryCast(GridControl.DataSource, DataTable)
                If TypeOf GridControl.DataSource Is DataView Then table = CType(GridControl.DataSource, DataView).Table
            End If
            target.Columns.Clear()
            For Each column As GridColumn In shown
                target.Columns.Add(column.CreateGridViewColumn(table))
            Next
        End Sub

        Private Shared Function Place(ByVal column As GridColumn) As Integer
            If column.GroupIndex >= 0 Then Return column.GroupIndex - 100000
            Return column.VisibleIndex
        End Function

        Private Shared Function ComparePlaces(ByVal a As GridColumn, ByVal b As GridColumn) As Integer
            Return Place(a).CompareTo(Place(b))
        End Function

        Private Shared Function SortPlace(ByVal column As GridColumn) As Integer
            If column.GroupIndex >= 0 Then Return column.GroupIndex - 100000
            Return column.SortIndex
        End Function

        Private Shared Function CompareSortPlaces(ByVal a As GridColumn, ByVal b As GridColumn) As Integer
            Return SortPlace(a).CompareTo(SortPlace(b))
        End Function

        ''' <summary>
        ''' Sorts a DataView source by the grouped columns, then by the columns with a SortIndex.
        ''' </summary>
        Friend Sub ApplySort()
            If GridControl Is Nothing Then Return
            Dim manager As CurrencyManager = GridControl.DataManager()
            If manager Is Nothing Then Return
            Dim view As DataView = TryCast(manager.List, DataView)
            If view Is Nothing Then Return
            Dim keys As New List(Of GridColumn)
            For Each column As GridColumn In m_columns
                If column.FieldName.Length > 0 AndAlso (column.GroupIndex >= 0 OrElse column.SortIndex >= 0) Then keys.Add(column)
            Next
            If keys.Count = 0 Then Return
            keys.Sort(AddressOf CompareSortPlaces)
            Dim parts As New List(Of String)
            For Each column As GridColumn In keys
                If view.Table Is Nothing OrElse view.Table.Columns.Contains(column.FieldName) Then
                    parts.Add("[" & column.FieldName & "] ASC")
                End If
            Next
            If parts.Count > 0 Then view.Sort = String.Join(", ", parts.ToArray())
        End Sub

    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    Public Class GridOptionsBehavior
        Private m_showAllTableValuesInFilterPopup As Boolean

        ''' <summary>
        ''' Kept only: the grid has no filter pop-up.
        ''' </summary>
        Public Property ShowAllTableValuesInFilterPopup() As Boolean
            Get
                Return m_showAllTableValuesInFilterPopup
            End Get
            Set(ByVal value As Boolean)
                m_showAllTableValuesInFilterPopup = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Kept only: the grid offers no filtering or grouping by the user.
    ''' </summary>
    Public Class GridOptionsCustomization
        Private m_allowFilter As Boolean = True
        Private m_allowGroup As Boolean = True

        Public Property AllowFilter() As Boolean
            Get
                Return m_allowFilter
            End Get
            Set(ByVal value As Boolean)
                m_allowFilter = value
            End Set
        End Property

        Public Property AllowGroup() As Boolean
            Get
                Return m_allowGroup
            End Get
            Set(ByVal value As Boolean)
                m_allowGroup = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Kept only: the grid has no column menu.
    ''' </summary>
    Public Class GridOptionsMenu
        Private m_enableColumnMenu As Boolean = True

        Public Property EnableColumnMenu() As Boolean
            Get
                Return m_enableColumnMenu
            End Get
            Set(ByVal value As Boolean)
                m_enableColumnMenu = value
            End Set
        End Property
    End Class

    Public Class GridOptionsSelection
        Private m_multiSelect As Boolean

        ''' <summary>
        ''' Whether several rows can be selected (Ctrl and Shift with the mouse).
        ''' </summary>
        Public Property MultiSelect() As Boolean
            Get
                Return m_multiSelect
            End Get
            Set(ByVal value As Boolean)
                m_multiSelect = value
            End Set
        End Property
    End Class

    Public Class GridOptionsView
        Private m_rowAutoHeight As Boolean
        Private m_showFilterPanel As Boolean = True
        Private m_showGroupPanel As Boolean = True

        ''' <summary>
        ''' Whether rows grow to show all of their (wrapped) text.
        ''' </summary>
        Public Property RowAutoHeight() As Boolean
            Get
                Return m_rowAutoHeight
            End Get
            Set(ByVal value As Boolean)
                m_rowAutoHeight = value
            End Set
        End Property

        ''' <summary>
        ''' Kept only: the grid has no filter panel.
        ''' </summary>
        Public Property ShowFilterPanel() As Boolean
            Get
                Return m_showFilterPanel
            End Get
            Set(ByVal value As Boolean)
                m_showFilterPanel = value
            End Set
        End Property

        ''' <summary>
        ''' Kept only: the grid has no group panel.
        ''' </summary>
        Public Property ShowGroupPanel() As Boolean
            Get
                Return m_showGroupPanel
            End Get
            Set(ByVal value As Boolean)
                m_showGroupPanel = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The grid view: a row indicator column of IndicatorWidth and the options above.
    ''' </summary>
    Public Class GridView
        Inherits DevExpress.XtraGrid.Views.Base.ColumnView

        Private m_indicatorWidth As Integer = -1
        Private ReadOnly m_optionsBehavior As New GridOptionsBehavior
        Private ReadOnly m_optionsCustomization As New GridOptionsCustomization
        Private ReadOnly m_optionsMenu As New GridOptionsMenu
        Private ReadOnly m_optionsSelection As New GridOptionsSelection
        Private ReadOnly m_optionsView As New GridOptionsView

        Public Sub New()
        End Sub

        Public Property IndicatorWidth() As Integer
            Get
                Return m_indicatorWidth
            End Get
            Set(ByVal value As Integer)
                m_indicatorWidth = value
            End Set
        End Property

        Public ReadOnly Property OptionsBehavior() As GridOptionsBehavior
            Get
                Return m_optionsBehavior
            End Get
        End Property

        Public ReadOnly Property OptionsCustomization() As GridOptionsCustomization
            Get
                Return m_optionsCustomization
            End Get
        End Property

        Public ReadOnly Property OptionsMenu() As GridOptionsMenu
            Get
                Return m_optionsMenu
            End Get
        End Property

        Public ReadOnly Property OptionsSelection() As GridOptionsSelection
            Get
                Return m_optionsSelection
            End Get
        End Property

        Public ReadOnly Property OptionsView() As GridOptionsView
            Get
                Return m_optionsView
            End Get
        End Property

        Friend Overrides Sub Configure(ByVal target As DataGridView)
            MyBase.Configure(target)
            target.MultiSelect = m_optionsSelection.MultiSelect
            If m_indicatorWidth >= 4 Then
                target.RowHeadersWidth = m_indicatorWidth
            End If
            If m_optionsView.RowAutoHeight Then
                target.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
            Else
                target.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
            End If
        End Sub

    End Class

End Namespace
