' Stand-in for the vendor's DevExpress.XtraGrid library (the library can't be had here): the grid
' control, its columns, summaries, event arguments and hit information. The grid is a DataGridView;
' its GridView (Grid.View.vb) does the row handles, editing, filtering and events.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.Data
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid

    ''' <summary>The grid: a DataGridView bound to DataSource (a DataSet shows its first table) and driven by MainView.</summary>
    Public Class GridControl
        Inherits DataGridView
        Implements ISupportInitialize, DevExpress.XtraPrinting.IPrintable

        Public Const InvalidRowHandle As Integer = Integer.MinValue
        Public Const NewItemRowHandle As Integer = Integer.MinValue + 1
        Public Const AutoFilterRowHandle As Integer = Integer.MinValue + 2

        Private m_source As Object
        Private m_view As BaseView
        Private m_initCount As Integer
        Private m_updateCount As Integer
        Private m_useNavigator As Boolean
        ''' <summary>The height of the view's footer (0: none).</summary>
        Friend FooterHeight As Integer
        ''' <summary>The footer and the navigator: under the grid, in its parent (while it shows one of them).</summary>
        Friend ReadOnly BottomPanel As New Panel With {.Height = 0, .Visible = False}
        Private m_bottomHeight As Integer

        Public Sub New()
            AutoGenerateColumns = False
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            AllowUserToResizeRows = False
            [ReadOnly] = True
            MultiSelect = False
            SelectionMode = DataGridViewSelectionMode.FullRowSelect
            RowHeadersWidth = 24
            BackgroundColor = SystemColors.Window
            ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            EmbeddedNavigator = New GridControlNavigator(Me)
            BottomPanel.Controls.Add(EmbeddedNavigator)
        End Sub

        Public ReadOnly Property RepositoryItems As New XtraBars.RepositoryItemCollection
        Public ReadOnly Property ViewCollection As New List(Of BaseView)
        Public ReadOnly Property EmbeddedNavigator As GridControlNavigator
        Public Property ToolTipController As ToolTipController
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel

        Public Property UseEmbeddedNavigator As Boolean
            Get
                Return m_useNavigator
            End Get
            Set(value As Boolean)
                m_useNavigator = value
                EmbeddedNavigator.Visible = value
                LayoutBottom()
            End Set
        End Property

        ''' <summary>The view that shows the data.</summary>
        Public Property MainView As BaseView
            Get
                Return m_view
            End Get
            Set(value As BaseView)
                If value Is m_view Then Return
                m_view = value
                If value IsNot Nothing Then
                    If Not ViewCollection.Contains(value) Then ViewCollection.Add(value)
                    value.GridControl = Me
                End If
                Bind()
            End Set
        End Property

        ''' <summary>A DataTable, DataView, BindingSource, DataSet (its first table) or list.</summary>
        Public Shadows Property DataSource As Object
            Get
                Return m_source
            End Get
            Set(value As Object)
                m_source = value
                Bind()
            End Set
        End Property

        Friend ReadOnly Property IsInitializing As Boolean
            Get
                Return m_initCount > 0
            End Get
        End Property

        Friend ReadOnly Property GridView As GridView
            Get
                Return TryCast(m_view, GridView)
            End Get
        End Property

        Friend Sub Bind()
            ' Only a GridView is bound here. MainView may hold any BaseView, but any other view
            ' gets no columns and no rows. In DevExpress, GridControl also shows view kinds that
            ' are not grid views.
            If IsInitializing OrElse GridView Is Nothing Then Return
            GridView.BuildColumns()
            GridView.m_building = True
            Try
                Dim ds = TryCast(m_source, DataSet)
                If ds IsNot Nothing Then
                    MyBase.DataMember = If(ds.Tables.Count > 0, ds.Tables(0).TableName, "")
                ElseIf Not String.IsNullOrEmpty(MyBase.DataMember) Then
                    MyBase.DataMember = ""
                End If
                MyBase.DataSource = m_source
            Finally
                GridView.m_building = False
            End Try
            GridView.OnDataBound()
        End Sub

        ''' <summary>The list the rows come from (Nothing before binding).</summary>
        Friend ReadOnly Property BoundList As IList
            Get
                If m_source Is Nothing OrElse BindingContext Is Nothing Then Return Nothing
                Return TryCast(BindingContext(MyBase.DataSource, MyBase.DataMember), CurrencyManager)?.List
            End Get
        End Property

        Friend Function ItemProperties() As PropertyDescriptorCollection
            Return ListItemProperties(m_source, MyBase.DataMember)
        End Function

        ''' <summary>The records of a data source (a DataSet's table named by member, or its first).</summary>
        Friend Shared Function ResolveList(source As Object, member As String) As Object
            Dim ds = TryCast(source, DataSet)
            If ds IsNot Nothing Then source = If(String.IsNullOrEmpty(member), If(ds.Tables.Count > 0, ds.Tables(0), Nothing), ds.Tables(member))
            Dim ls = TryCast(source, IListSource)
            Return If(ls Is Nothing, source, ls.GetList())
        End Function

        ''' <summary>The fields of a data source's records.</summary>
        Friend Shared Function ListItemProperties(source As Object, member As String) As PropertyDescriptorCollection
            source = ResolveList(source, member)
            Dim typed = TryCast(source, ITypedList)
            If typed IsNot Nothing Then Return typed.GetItemProperties(Nothing)
            If source Is Nothing Then Return New PropertyDescriptorCollection(Nothing)
            Dim indexer = source.GetType().GetProperty("Item", {GetType(Integer)})
            If indexer IsNot Nothing AndAlso indexer.PropertyType IsNot GetType(Object) Then Return TypeDescriptor.GetProperties(indexer.PropertyType)
            Dim list = TryCast(source, IList)
            If list IsNot Nothing AndAlso list.Count > 0 AndAlso list(0) IsNot Nothing Then Return TypeDescriptor.GetProperties(list(0))
            Return New PropertyDescriptorCollection(Nothing)
        End Function

        Public Sub BeginUpdate()
            m_updateCount += 1
        End Sub

        Public Sub EndUpdate()
            If m_updateCount > 0 Then m_updateCount -= 1
            If m_updateCount = 0 AndAlso GridView IsNot Nothing Then GridView.RefreshData()
        End Sub

        Friend ReadOnly Property IsUpdateLocked As Boolean
            Get
                Return m_updateCount > 0
            End Get
        End Property

        ''' <summary>Binds the rows now, even before the control is shown.</summary>
        Public Sub ForceInitialize()
            If BindingContext Is Nothing Then BindingContext = New BindingContext()
            If Not IsHandleCreated Then CreateControl()
            If MyBase.DataSource Is Nothing AndAlso m_source IsNot Nothing Then Bind()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            m_initCount += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If m_initCount > 0 Then m_initCount -= 1
            If m_initCount = 0 Then Bind()
        End Sub

        ''' <summary>Places the footer and the navigator at the bottom of the grid's space; the rows keep the rest.</summary>
        Friend Sub LayoutBottom()
            Dim h = FooterHeight + If(m_useNavigator, EmbeddedNavigator.PreferredSize.Height, 0)
            If h <> m_bottomHeight Then
                Dim whole = Height + m_bottomHeight
                m_bottomHeight = h
                ' The grid's Height here covers only the rows, because the footer and navigator
                ' sit in BottomPanel below it. In DevExpress, GridControl draws its footer and
                ' navigator inside its own bounds, so there Height is the whole space.
                MyBase.SetBoundsCore(Left, Top, Width, Math.Max(0, whole - h), BoundsSpecified.Height)
            End If
            Dim host = If(h > 0, Parent, Nothing)
            If BottomPanel.Parent IsNot host Then
                BottomPanel.Parent = host
                BottomPanel.BringToFront()
            End If
            EmbeddedNavigator.Top = FooterHeight
            BottomPanel.SetBounds(Left, Bottom, Width, h)
            BottomPanel.Visible = h > 0 AndAlso Visible
        End Sub

        ' Mono's grid fits its rows and scroll bar to its own height: a footer and navigator laid over its
        ' bottom hid the last rows and the end of the scroll bar. They go under the grid, into its parent,
        ' and the grid is that much shorter. A height given with the bounds (a docked fill, a set size) is
        ' the whole space; Mono's layouts hand the grid's own height back to a grid docked to the top or
        ' bottom or anchored, and measure its anchors on it.
        Protected Overrides Sub SetBoundsCore(x As Integer, y As Integer, width As Integer, height As Integer, specified As BoundsSpecified)
            If (specified And BoundsSpecified.Height) = 0 AndAlso Dock <> DockStyle.Fill AndAlso Dock <> DockStyle.Left AndAlso Dock <> DockStyle.Right Then height += m_bottomHeight
            MyBase.SetBoundsCore(x, y, width, Math.Max(0, height - m_bottomHeight), specified)
            LayoutBottom()
        End Sub

        Protected Overrides Sub OnParentChanged(e As EventArgs)
            MyBase.OnParentChanged(e)
            LayoutBottom()
        End Sub

        Protected Overrides Sub OnVisibleChanged(e As EventArgs)
            MyBase.OnVisibleChanged(e)
            BottomPanel.Visible = m_bottomHeight > 0 AndAlso Visible
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then BottomPanel.Dispose()
            MyBase.Dispose(disposing)
        End Sub

        Public Function GetPrintTable() As DataTable Implements DevExpress.XtraPrinting.IPrintable.GetPrintTable
            If GridView Is Nothing Then Return New DataTable()
            Return GridView.GetPrintTable()
        End Function

        ''' <summary>A click on another row first validates the row being left (the view's ValidateRow); a click on a row's header focuses the row as a click on its cell does.</summary>
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            Dim ht = HitTest(e.X, e.Y)
            If GridView IsNot Nothing AndAlso ht.RowIndex >= 0 AndAlso (CurrentCell Is Nothing OrElse ht.RowIndex <> CurrentCell.RowIndex) AndAlso Not GridView.CanLeaveRow() Then Return
            MyBase.OnMouseDown(e)
            ' Mono's grid selects the row of a clicked header but leaves the current cell where it was; in a
            ' window Mono does not count active (seen in the receipt window) a click leaves the focus as well.
            If GridView IsNot Nothing AndAlso ht.Type = DataGridViewHitTestType.RowHeader AndAlso ht.RowIndex >= 0 Then
                GridView.FocusedRowHandle = ht.RowIndex
                Focus()
            End If
        End Sub

        Protected Overrides Function ProcessDataGridViewKey(e As KeyEventArgs) As Boolean
            Select Case e.KeyCode
                Case Keys.Up, Keys.Down, Keys.PageUp, Keys.PageDown, Keys.Home, Keys.End, Keys.Enter
                    If GridView IsNot Nothing AndAlso Not GridView.CanLeaveRow() Then Return True
                Case Keys.Tab
                    If GridView IsNot Nothing AndAlso GridView.TabNewRow(e.Shift) Then Return True
            End Select
            Return MyBase.ProcessDataGridViewKey(e)
        End Function

        Protected Overrides Sub OnDataError(displayErrorDialogIfNoHandler As Boolean, e As DataGridViewDataErrorEventArgs)
            ' Values are written by the view's editors; a bad value met while painting shows empty.
            e.ThrowException = False
        End Sub
    End Class

    ''' <summary>The navigator's buttons.</summary>
    Public Class NavigatorButtons
        Public ReadOnly Property First As New NavigatorButton(NavigatorButtonType.First)
        Public ReadOnly Property Prev As New NavigatorButton(NavigatorButtonType.Prev)
        Public ReadOnly Property [Next] As New NavigatorButton(NavigatorButtonType.Next)
        Public ReadOnly Property Last As New NavigatorButton(NavigatorButtonType.Last)
        Public ReadOnly Property Append As New NavigatorButton(NavigatorButtonType.Append)
        Public ReadOnly Property Remove As New NavigatorButton(NavigatorButtonType.Remove)
        Public ReadOnly Property EndEdit As New NavigatorButton(NavigatorButtonType.EndEdit)
        Public ReadOnly Property CancelEdit As New NavigatorButton(NavigatorButtonType.CancelEdit)
        Friend Function All() As NavigatorButton()
            Return {First, Prev, [Next], Last, Append, Remove, EndEdit, CancelEdit}
        End Function
    End Class

    ''' <summary>The grid's record navigator: move, append, remove, post and cancel buttons and "record x of y".</summary>
    Public Class GridControlNavigator
        Inherits FlowLayoutPanel

        Private ReadOnly m_grid As GridControl
        Private ReadOnly m_label As New Label With {.AutoSize = True, .Margin = New Padding(6, 5, 3, 0)}
        Private ReadOnly m_ui As New Dictionary(Of NavigatorButton, Button)

        Public Sub New(grid As GridControl)
            m_grid = grid
            Visible = False
            AutoSize = True
            WrapContents = False
            Location = New Point(0, 0)
            Dim captions = {"|<", "<", ">", ">|", "+", "-", "v", "x"}
            Dim all = Buttons.All()
            For i = 0 To all.Length - 1
                Dim nb = all(i)
                Dim b As New NavigatorButtonControl With {.Text = captions(i), .Width = 26, .Height = 22, .Margin = New Padding(1), .FlatStyle = FlatStyle.Flat}
                AddHandler b.Click, Sub() OnButtonClick(nb)
                m_ui(nb) = b
                Controls.Add(b)
            Next
            Controls.Add(m_label)
            AddHandler Application.Idle, AddressOf SyncButtons
        End Sub

        Public ReadOnly Property Buttons As New NavigatorButtons
        Public Property TextStringFormat As String = "Record {0} of {1}"
        ''' <summary>
        ''' This stub stores TextLocation and the tooltip settings but never reads them. The record
        ''' text always follows the buttons, and the navigator shows no tooltip. In DevExpress,
        ''' these place the record text and set the navigator's tooltip.
        ''' </summary>
        Public Property TextLocation As NavigatorButtonsTextLocation
        Public Property AllowHtmlTextInToolTip As DefaultBoolean
        Public Property ToolTip As String = ""
        Public Property ToolTipIconType As ToolTipIconType
        Public Property ToolTipTitle As String = ""

        Public Event ButtonClick As NavigatorButtonClickEventHandler

        Private Sub SyncButtons(sender As Object, e As EventArgs)
            If IsDisposed Then
                RemoveHandler Application.Idle, AddressOf SyncButtons
                Return
            End If
            If Not Visible Then Return
            Dim v = m_grid.GridView
            ' A view that takes no new rows (AllowAddRows False, or not editable) offers no "+".
            Dim canAdd = v Is Nothing OrElse v.CanAddRows
            For Each kv In m_ui
                Dim enabled = kv.Key.Enabled AndAlso (canAdd OrElse kv.Key.ButtonType <> NavigatorButtonType.Append)
                If kv.Value.Enabled <> enabled Then kv.Value.Enabled = enabled
                If kv.Value.Visible <> kv.Key.Visible Then kv.Value.Visible = kv.Key.Visible
            Next
            If v IsNot Nothing Then
                Dim h = v.FocusedRowHandle
                Dim t = String.Format(If(TextStringFormat, ""), If(h >= 0, h + 1, 0), v.RowCount)
                If m_label.Text <> t Then m_label.Text = t
            End If
        End Sub

        Private Sub OnButtonClick(b As NavigatorButton)
            Dim e As New NavigatorButtonClickEventArgs(b)
            RaiseEvent ButtonClick(Me, e)
            If e.Handled Then Return
            Dim v = m_grid.GridView
            If v Is Nothing Then Return
            Select Case b.ButtonType
                Case NavigatorButtonType.First : v.MoveBy(Integer.MinValue)
                Case NavigatorButtonType.Prev : v.MoveBy(-1)
                Case NavigatorButtonType.Next : v.MoveBy(1)
                Case NavigatorButtonType.Last : v.MoveBy(Integer.MaxValue)
                Case NavigatorButtonType.Append : v.AddNewRow()
                Case NavigatorButtonType.Remove : v.DeleteRow(v.FocusedRowHandle)
                Case NavigatorButtonType.EndEdit : v.UpdateCurrentRow()
                Case NavigatorButtonType.CancelEdit : v.CancelUpdateCurrentRow()
            End Select
        End Sub

        ''' <summary>A button that takes no focus: the grid beside it is not left (nor its row validated) by a click.</summary>
        Private Class NavigatorButtonControl
            Inherits Button
            Public Sub New()
                SetStyle(ControlStyles.Selectable, False)
            End Sub
        End Class
    End Class

    ''' <summary>A total shown under a column or a group.</summary>
    Public Class GridSummaryItem
        Public Sub New()
        End Sub
        Public Sub New(summaryType As SummaryItemType, fieldName As String, displayFormat As String)
            Me.SummaryType = summaryType
            Me.FieldName = fieldName
            Me.DisplayFormat = displayFormat
        End Sub
        Public Property SummaryType As SummaryItemType
        Public Property FieldName As String = ""
        Public Property DisplayFormat As String = ""
        Public Property Tag As Object
        ''' <summary>The value worked out at the last refresh.</summary>
        Public Property SummaryValue As Object
    End Class

    Public Class GridColumnSummaryItem
        Inherits GridSummaryItem
        Public Sub New()
        End Sub
        Public Sub New(summaryType As SummaryItemType, fieldName As String, displayFormat As String)
            MyBase.New(summaryType, fieldName, displayFormat)
        End Sub
    End Class

    ''' <summary>A group total (the views here show no groups; kept as set).</summary>
    Public Class GridGroupSummaryItem
        Inherits GridSummaryItem
        Public Sub New()
        End Sub
        Public Sub New(summaryType As SummaryItemType, fieldName As String, showInColumn As Columns.GridColumn, displayFormat As String)
            MyBase.New(summaryType, fieldName, displayFormat)
            Me.ShowInColumn = showInColumn
        End Sub
        Public Property ShowInColumn As Columns.GridColumn
    End Class

    Public Class GridSummaryItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridSummaryItem)
        Public Sub AddRange(items As GridSummaryItem())
            For Each i In items
                Add(i)
            Next
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Columns

    Public Enum AutoFilterCondition
        [Default] = 0
        [Like]
        Equals
        Contains
        BeginsWith
    End Enum

    Public Class OptionsColumn
        Public Property AllowShowHide As Boolean = True
        Public Property FixedWidth As Boolean
        Public Property ShowInCustomizationForm As Boolean = True
        Public Property ShowInExpressionEditor As Boolean = True
        Public Property AllowEdit As Boolean = True
        Public Property [ReadOnly] As Boolean
    End Class

    Public Class OptionsColumnFilter
        Public Property AutoFilterCondition As AutoFilterCondition
    End Class

    ''' <summary>A column of a grid view: a field of the rows (or, when UnboundType is set, values the view's CustomUnboundColumnData gives).</summary>
    Public Class GridColumn
        Inherits Component

        Private m_visible As Boolean
        Private m_visibleIndex As Integer = -1
        Private m_width As Integer = 75
        Private m_caption As String
        Private m_edit As RepositoryItem
        Friend View As GridView
        Friend DgvColumn As DataGridViewColumn

        Public Property Name As String = ""
        Public Property FieldName As String = ""
        Public Property UnboundType As UnboundColumnType
        Public Property MaxWidth As Integer
        Public Property MinWidth As Integer
        Public Property Tag As Object
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property AppearanceCell As New AppearanceObject
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public ReadOnly Property OptionsColumn As New OptionsColumn
        Public ReadOnly Property OptionsFilter As New OptionsColumnFilter
        Public ReadOnly Property Summary As New GridSummaryItemCollection
        Public Property SortOrder As ColumnSortOrder

        ''' <summary>The header text (the field name when none is set).</summary>
        Public Property Caption As String
            Get
                Return If(String.IsNullOrEmpty(m_caption), FieldName, m_caption)
            End Get
            Set(value As String)
                m_caption = value
                If DgvColumn IsNot Nothing Then DgvColumn.HeaderText = Caption
            End Set
        End Property

        ''' <summary>The editor the column's cells are edited with.</summary>
        Public Property ColumnEdit As RepositoryItem
            Get
                Return m_edit
            End Get
            Set(value As RepositoryItem)
                m_edit = value
                If View IsNot Nothing Then View.OnColumnsChanged()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return m_visible
            End Get
            Set(value As Boolean)
                If value = m_visible Then Return
                m_visible = value
                If value AndAlso m_visibleIndex < 0 Then m_visibleIndex = Integer.MaxValue
                If Not value Then m_visibleIndex = -1
                If View IsNot Nothing Then View.OnColumnsChanged()
            End Set
        End Property

        ''' <summary>The place among the visible columns (-1: hidden).</summary>
        Public Property VisibleIndex As Integer
            Get
                If Not m_visible Then Return -1
                If View Is Nothing Then Return m_visibleIndex
                Return View.VisibleColumns().IndexOf(Me)
            End Get
            Set(value As Integer)
                m_visibleIndex = value
                m_visible = value >= 0
                If View IsNot Nothing Then View.OnColumnsChanged()
            End Set
        End Property

        Friend ReadOnly Property VisibleOrder As Integer
            Get
                Return m_visibleIndex
            End Get
        End Property

        Public Property Width As Integer
            Get
                If DgvColumn IsNot Nothing Then Return DgvColumn.Width
                Return m_width
            End Get
            Set(value As Integer)
                m_width = value
                If DgvColumn IsNot Nothing Then DgvColumn.Width = Math.Max(value, DgvColumn.MinimumWidth)
            End Set
        End Property

        Public ReadOnly Property IsUnbound As Boolean
            Get
                Return UnboundType <> UnboundColumnType.Bound
            End Get
        End Property

        ''' <summary>The index in the view's Columns.</summary>
        Public ReadOnly Property AbsoluteIndex As Integer
            Get
                Return If(View Is Nothing, -1, View.Columns.IndexOf(Me))
            End Get
        End Property

        Public Overrides Function ToString() As String
            Return Caption
        End Function
    End Class

    Public Class GridColumnCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridColumn)
        Private ReadOnly m_view As GridView

        Friend Sub New(view As GridView)
            m_view = view
        End Sub

        Public Sub AddRange(columns As GridColumn())
            For Each c In columns
                Add(c)
            Next
        End Sub

        ''' <summary>The column of a field (or, failing that, of that name).</summary>
        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                Return If(ColumnByFieldName(fieldName), Me.FirstOrDefault(Function(c) c.Name = fieldName))
            End Get
        End Property

        Public Function ColumnByFieldName(fieldName As String) As GridColumn
            Return Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase))
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As GridColumn)
            MyBase.InsertItem(index, item)
            item.View = m_view
            m_view.OnColumnsChanged()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).View = Nothing
            MyBase.RemoveItem(index)
            m_view.OnColumnsChanged()
        End Sub
    End Class

    ''' <summary>A column the rows are sorted by.</summary>
    Public Class GridColumnSortInfo
        Public Sub New()
        End Sub
        Public Sub New(column As GridColumn, sortOrder As ColumnSortOrder)
            Me.Column = column
            Me.SortOrder = sortOrder
        End Sub
        Public Property Column As GridColumn
        Public Property SortOrder As ColumnSortOrder
    End Class

    Public Class GridColumnSortInfoCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridColumnSortInfo)
        Public Sub AddRange(items As GridColumnSortInfo())
            For Each i In items
                Add(i)
            Next
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Base

    ''' <summary>A view of a grid control.</summary>
    Public Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Private m_grid As GridControl

        Public Property Name As String = ""

        Public Overridable Property GridControl As GridControl
            Get
                Return m_grid
            End Get
            Set(value As GridControl)
                m_grid = value
            End Set
        End Property

        ''' <summary>
        ''' BeginInit and EndInit have empty bodies in this stub, so a view set up between them
        ''' applies each change at once. In DevExpress, the view defers its updates until EndInit.
        ''' </summary>
        Public Overridable Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class CellValueChangedEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, column As Columns.GridColumn, value As Object)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.Value = value
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As Columns.GridColumn
        Public ReadOnly Property Value As Object
    End Class

    Public Class CustomColumnDataEventArgs
        Inherits EventArgs
        Public Sub New(column As Columns.GridColumn, listSourceRowIndex As Integer, value As Object, isGetData As Boolean)
            Me.Column = column
            Me.ListSourceRowIndex = listSourceRowIndex
            Me.Value = value
            Me.IsGetData = isGetData
        End Sub
        Public ReadOnly Property Column As Columns.GridColumn
        Public ReadOnly Property ListSourceRowIndex As Integer
        Public ReadOnly Property IsGetData As Boolean
        Public ReadOnly Property IsSetData As Boolean
            Get
                Return Not IsGetData
            End Get
        End Property
        Public Property Value As Object
    End Class

    Public Class CustomColumnDisplayTextEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, listSourceRowIndex As Integer, column As Columns.GridColumn, value As Object, displayText As String)
            Me.RowHandle = rowHandle
            Me.ListSourceRowIndex = listSourceRowIndex
            Me.Column = column
            Me.Value = value
            Me.DisplayText = displayText
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property ListSourceRowIndex As Integer
        Public ReadOnly Property Column As Columns.GridColumn
        Public ReadOnly Property Value As Object
        Public Property DisplayText As String
    End Class

    Public Class FocusedRowChangedEventArgs
        Inherits EventArgs
        Public Sub New(prevFocusedRowHandle As Integer, focusedRowHandle As Integer)
            Me.PrevFocusedRowHandle = prevFocusedRowHandle
            Me.FocusedRowHandle = focusedRowHandle
        End Sub
        Public ReadOnly Property PrevFocusedRowHandle As Integer
        Public ReadOnly Property FocusedRowHandle As Integer
    End Class

    Public Class RowObjectEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, row As Object)
            Me.RowHandle = rowHandle
            Me.Row = row
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Row As Object
    End Class

    Public Class ValidateRowEventArgs
        Inherits RowObjectEventArgs
        Public Sub New(rowHandle As Integer, row As Object)
            MyBase.New(rowHandle, row)
        End Sub
        Public Property Valid As Boolean = True
        Public Property ErrorText As String = ""
    End Class

    Public Class InvalidRowExceptionEventArgs
        Inherits EventArgs
        Public Sub New(errorText As String, row As Object)
            Me.ErrorText = errorText
            Me.Row = row
        End Sub
        Public Property ErrorText As String
        Public ReadOnly Property Row As Object
        Public Property WindowCaption As String = "Error"
        Public Property ExceptionMode As DevExpress.XtraEditors.Controls.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.DisplayError
    End Class

    ''' <summary>A cell about to be drawn: its text and colours can be changed.</summary>
    Public Class RowCellCustomDrawEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, column As Columns.GridColumn, cellValue As Object, displayText As String, appearance As AppearanceObject, bounds As Rectangle)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.CellValue = cellValue
            Me.DisplayText = displayText
            Me.Appearance = appearance
            Me.Bounds = bounds
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As Columns.GridColumn
        Public ReadOnly Property CellValue As Object
        Public Property DisplayText As String
        Public ReadOnly Property Appearance As AppearanceObject
        Public ReadOnly Property Bounds As Rectangle
        Public Property Handled As Boolean
    End Class

    Public Delegate Sub CellValueChangedEventHandler(sender As Object, e As CellValueChangedEventArgs)
    Public Delegate Sub CustomColumnDataEventHandler(sender As Object, e As CustomColumnDataEventArgs)
    Public Delegate Sub CustomColumnDisplayTextEventHandler(sender As Object, e As CustomColumnDisplayTextEventArgs)
    Public Delegate Sub FocusedRowChangedEventHandler(sender As Object, e As FocusedRowChangedEventArgs)
    Public Delegate Sub RowObjectEventHandler(sender As Object, e As RowObjectEventArgs)
    Public Delegate Sub ValidateRowEventHandler(sender As Object, e As ValidateRowEventArgs)
    Public Delegate Sub InvalidRowExceptionEventHandler(sender As Object, e As InvalidRowExceptionEventArgs)
    Public Delegate Sub RowCellCustomDrawEventHandler(sender As Object, e As RowCellCustomDrawEventArgs)

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    Public Enum DrawFocusRectStyle
        [Default] = 0
        CellFocus
        RowFocus
        None
    End Enum

    Public Enum NewItemRowPosition
        None = 0
        Top
        Bottom
    End Enum

    Public Class InitNewRowEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer)
            Me.RowHandle = rowHandle
        End Sub
        Public ReadOnly Property RowHandle As Integer
    End Class

    Public Class RowStyleEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, appearance As AppearanceObject)
            Me.RowHandle = rowHandle
            Me.Appearance = appearance
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Appearance As AppearanceObject
        ''' <summary>Takes over the settings of another appearance.</summary>
        Public Sub CombineAppearance(appearance As AppearanceObject)
            If appearance IsNot Me.Appearance Then Me.Appearance.Combine(appearance)
        End Sub
    End Class

    Public Class RowCellStyleEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, column As Columns.GridColumn, cellValue As Object, appearance As AppearanceObject)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.CellValue = cellValue
            Me.Appearance = appearance
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As Columns.GridColumn
        Public ReadOnly Property CellValue As Object
        Public ReadOnly Property Appearance As AppearanceObject
    End Class

    Public Delegate Sub InitNewRowEventHandler(sender As Object, e As InitNewRowEventArgs)
    Public Delegate Sub RowStyleEventHandler(sender As Object, e As RowStyleEventArgs)
    Public Delegate Sub RowCellStyleEventHandler(sender As Object, e As RowCellStyleEventArgs)

    ''' <summary>The appearances of a grid view's parts.</summary>
    Public Class GridViewAppearances
        Public ReadOnly Property Row As New AppearanceObject
        Public ReadOnly Property EvenRow As New AppearanceObject
        Public ReadOnly Property OddRow As New AppearanceObject
        Public ReadOnly Property FocusedRow As New AppearanceObject
        Public ReadOnly Property FocusedCell As New AppearanceObject
        Public ReadOnly Property SelectedRow As New AppearanceObject
        Public ReadOnly Property TopNewRow As New AppearanceObject
        Public ReadOnly Property HeaderPanel As New AppearanceObject
        Public ReadOnly Property FooterPanel As New AppearanceObject
    End Class

    Public Class GridOptionsBehavior
        Friend Changed As Action
        Private m_editable As Boolean = True
        Private m_add As DefaultBoolean
        Public Property AllowDeleteRows As DefaultBoolean
        Public Property EditorShowMode As EditorShowMode
        Public Property Editable As Boolean
            Get
                Return m_editable
            End Get
            Set(value As Boolean)
                m_editable = value
                Changed?.Invoke()
            End Set
        End Property
        Public Property AllowAddRows As DefaultBoolean
            Get
                Return m_add
            End Get
            Set(value As DefaultBoolean)
                m_add = value
                Changed?.Invoke()
            End Set
        End Property
    End Class

    Public Class GridOptionsView
        Friend Changed As Action
        Private m_filterRow, m_footer As Boolean
        Private m_newRow As NewItemRowPosition
        Private m_autoWidth As Boolean = True
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property RowAutoHeight As Boolean
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowIndicator As Boolean = True
        Public Property ShowAutoFilterRow As Boolean
            Get
                Return m_filterRow
            End Get
            Set(value As Boolean)
                m_filterRow = value
                Changed?.Invoke()
            End Set
        End Property
        Public Property ShowFooter As Boolean
            Get
                Return m_footer
            End Get
            Set(value As Boolean)
                m_footer = value
                Changed?.Invoke()
            End Set
        End Property
        Public Property NewItemRowPosition As NewItemRowPosition
            Get
                Return m_newRow
            End Get
            Set(value As NewItemRowPosition)
                m_newRow = value
                Changed?.Invoke()
            End Set
        End Property
        Public Property ColumnAutoWidth As Boolean
            Get
                Return m_autoWidth
            End Get
            Set(value As Boolean)
                m_autoWidth = value
                Changed?.Invoke()
            End Set
        End Property
    End Class

    Public Class GridOptionsCustomization
        Public Property AllowColumnMoving As Boolean = True
        Public Property AllowFilter As Boolean = True
        Public Property AllowGroup As Boolean = True
        Public Property AllowQuickHideColumns As Boolean = True
        Public Property AllowSort As Boolean = True
    End Class

    Public Class GridOptionsFind
        Friend Changed As Action
        Private m_visible As Boolean
        Public Property FindDelay As Integer = 1000
        Public Property ShowCloseButton As Boolean = True
        ''' <summary>Shows the find panel: a box whose text keeps only the rows showing it in some column.</summary>
        Public Property AlwaysVisible As Boolean
            Get
                Return m_visible
            End Get
            Set(value As Boolean)
                m_visible = value
                Changed?.Invoke()
            End Set
        End Property
    End Class

    Public Class OptionsColumnLayout
        Public Property StoreAllOptions As Boolean
    End Class

    Public Class OptionsLayoutGrid
        Public ReadOnly Property Columns As New OptionsColumnLayout
        Public Property LayoutVersion As String = ""
    End Class

    Public Class GridOptionsPrint
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property PrintFilterInfo As Boolean
    End Class

    Public Class GridOptionsSelection
        Public Property EnableAppearanceFocusedCell As Boolean = True
        Public Property MultiSelect As Boolean
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid.ViewInfo

    ''' <summary>What lies under a point of the grid.</summary>
    Public Class GridHitInfo
        Public Property RowHandle As Integer = GridControl.InvalidRowHandle
        Public Property Column As Columns.GridColumn
        Public ReadOnly Property InRow As Boolean
            Get
                Return RowHandle <> GridControl.InvalidRowHandle
            End Get
        End Property
        Public ReadOnly Property InRowCell As Boolean
            Get
                Return InRow AndAlso Column IsNot Nothing
            End Get
        End Property
    End Class

    Public Class GridRowInfo
        Public Sub New(rowHandle As Integer, bounds As Rectangle)
            Me.RowHandle = rowHandle
            Me.Bounds = bounds
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Bounds As Rectangle
    End Class

    ''' <summary>Where a view's rows are drawn.</summary>
    Public Class GridViewInfo
        Private ReadOnly m_view As GridView
        Friend Sub New(view As GridView)
            m_view = view
        End Sub
        ''' <summary>The shown row of a handle (Nothing when it is scrolled out of sight).</summary>
        Public Function GetGridRowInfo(rowHandle As Integer) As GridRowInfo
            Dim r = m_view.GetRowBounds(rowHandle)
            Return If(r.IsEmpty, Nothing, New GridRowInfo(rowHandle, r))
        End Function
    End Class

End Namespace
