' Stand-in for DevExpress XtraGrid GridControl: a working grid built on a Windows Forms DataGridView
' bound to DataSource, shown and edited through its MainView, because DevExpress cannot be had here.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid

    ''' <summary>
    ''' Shows DataSource (a DataTable, DataView or list) in the columns of MainView. Edits go to
    ''' the bound rows; a cell's value reaches the row when the cell is left (or CloseEditor), and
    ''' the row reaches the table when the row is left (or UpdateCurrentRow). A check box cell
    ''' goes to the table at once.
    ''' </summary>
    Public Class GridControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly m_grid As New DataGridView
        Private m_dataSource As Object
        Private m_mainView As BaseView
        Private ReadOnly m_repositoryItems As New List(Of RepositoryItem)
        Private ReadOnly m_styles As New ViewStyleCollection
        Private ReadOnly m_navigator As New Control
        Private m_initializing As Boolean

        Public Sub New()
            SetStyle(ControlStyles.Selectable, False)
            m_grid.Dock = DockStyle.Fill
            m_grid.AutoGenerateColumns = False
            m_grid.AllowUserToAddRows = False
            m_grid.AllowUserToDeleteRows = False
            m_grid.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            m_grid.MultiSelect = False
            m_grid.BackgroundColor = SystemColors.Window
            Controls.Add(m_grid)
            AddHandler m_grid.CellParsing, AddressOf GridCellParsing
            AddHandler m_grid.CurrentCellDirtyStateChanged, AddressOf GridCurrentCellDirtyStateChanged
            AddHandler m_grid.CellContentClick, AddressOf GridCellContentClick
            AddHandler m_grid.KeyUp, AddressOf GridKeyUp
            AddHandler m_grid.DataError, AddressOf GridDataError
        End Sub

        Protected Overrides ReadOnly Property DefaultSize() As Size
            Get
                Return New Size(400, 200)
            End Get
        End Property

        Friend ReadOnly Property Grid() As DataGridView
            Get
                Return m_grid
            End Get
        End Property

        Public Property DataSource() As Object
            Get
                Return m_dataSource
            End Get
            Set(ByVal value As Object)
                m_dataSource = value
                ApplyView()
            End Set
        End Property

        Public Property MainView() As BaseView
            Get
                Return m_mainView
            End Get
            Set(ByVal value As BaseView)
                m_mainView = value
                If Not value Is Nothing AndAlso Not value.GridControl Is Me Then
                    value.GridControl = Me
                End If
                ApplyView()
            End Set
        End Property

        ''' <summary>
        ''' The view that has the keyboard: always MainView here.
        ''' </summary>
        Public ReadOnly Property KeyboardFocusView() As BaseView
            Get
                Return m_mainView
            End Get
        End Property

        ''' <summary>
        ''' Kept only (its Name): the grid shows no record navigator.
        ''' </summary>
        Public ReadOnly Property EmbeddedNavigator() As Control
            Get
                Return m_navigator
            End Get
        End Property

        Public ReadOnly Property RepositoryItems() As List(Of RepositoryItem)
            Get
                Return m_repositoryItems
            End Get
        End Property

        ''' <summary>
        ''' The "Row" style colours the cells; other styles are kept only.
        ''' </summary>
        Public ReadOnly Property Styles() As ViewStyleCollection
            Get
                Return m_styles
            End Get
        End Property

        ''' <summary>
        ''' Lays out the view's columns and binds the data source.
        ''' </summary>
        Friend Sub ApplyView()
            If m_initializing Then Return
            Dim rowStyle As ViewStyle = m_styles.Find("Row")
            If Not rowStyle Is Nothing Then
                If Not rowStyle.BackColor.IsEmpty Then m_grid.DefaultCellStyle.BackColor = rowStyle.BackColor
                If Not rowStyle.ForeColor.IsEmpty Then m_grid.DefaultCellStyle.ForeColor = rowStyle.ForeColor
            End If
            Dim view As ColumnView = TryCast(m_mainView, ColumnView)
            If Not view Is Nothing Then
                view.Configure(m_grid)
            End If
            If Not m_grid.DataSource Is m_dataSource Then
                m_grid.DataSource = m_dataSource
            End If
            If Not view Is Nothing Then
                view.ApplySort()
            End If
        End Sub

        ''' <summary>
        ''' The binding manager of the data source, as the DataGridView uses it.
        ''' </summary>
        Friend Function DataManager() As CurrencyManager
            If m_dataSource Is Nothing OrElse m_grid.BindingContext Is Nothing Then Return Nothing
            Return TryCast(m_grid.BindingContext(m_dataSource), CurrencyManager)
        End Function

        Private Function ColumnOf(ByVal index As Integer) As GridColumn
            If index < 0 OrElse index >= m_grid.Columns.Count Then Return Nothing
            Return TryCast(m_grid.Columns(index).Tag, GridColumn)
        End Function

        ''' <summary>
        ''' A cell edited through a RegEx-masked text item keeps its old value when the text does
        ''' not match.
        ''' </summary>
        Private Sub GridCellParsing(ByVal sender As Object, ByVal e As DataGridViewCellParsingEventArgs)
            Dim column As GridColumn = ColumnOf(e.ColumnIndex)
            If column Is Nothing Then Return
            Dim item As RepositoryItemTextEdit = TryCast(column.ColumnEdit, RepositoryItemTextEdit)
            If item Is Nothing Then Return
            If Not item.MaskData.Accepts(Convert.ToString(e.Value)) Then
                e.Value = m_grid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
                e.ParsingApplied = True
            End If
        End Sub

        ''' <summary>
        ''' A check box cell goes to the data source as soon as it is toggled (by mouse or space bar).
        ''' </summary>
        Private Sub CommitCheckCell()
            If TypeOf m_grid.CurrentCell Is DataGridViewCheckBoxCell AndAlso m_grid.IsCurrentCellInEditMode Then
                m_grid.EndEdit()
                Dim manager As CurrencyManager = DataManager()
                If Not manager Is Nothing Then
                    manager.EndCurrentEdit()
                End If
            End If
        End Sub

        Private Sub CommitCheckCellLater()
            If m_grid.IsHandleCreated Then
                m_grid.BeginInvoke(New MethodInvoker(AddressOf CommitCheckCell))
            Else
                CommitCheckCell()
            End If
        End Sub

        Private Sub GridCurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As EventArgs)
            If m_grid.IsCurrentCellDirty Then CommitCheckCell()
        End Sub

        Private Sub GridCellContentClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
            CommitCheckCellLater()
        End Sub

        Private Sub GridKeyUp(ByVal sender As Object, ByVal e As KeyEventArgs)
            If e.KeyCode = Keys.Space Then CommitCheckCellLater()
        End Sub

        ''' <summary>
        ''' A value that does not fit the column keeps the cell in edit until it is corrected or
        ''' Escape undoes it.
        ''' </summary>
        Private Sub GridDataError(ByVal sender As Object, ByVal e As DataGridViewDataErrorEventArgs)
            e.ThrowException = False
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            m_initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            m_initializing = False
            ApplyView()
        End Sub

    End Class

End Namespace
