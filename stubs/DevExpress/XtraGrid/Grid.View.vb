' Stand-in for the vendor's DevExpress.XtraGrid.Views.Grid.GridView (the library can't be had here).
' Row handles are the shown rows' indexes in the grid (the rows the filter keeps, in sorted order);
' the new-item row and the auto-filter row are lines of editors under the column headers and have
' the handles GridControl.NewItemRowHandle and AutoFilterRowHandle. Cells are edited in an editor
' made from the column's ColumnEdit (a text box when it has none) laid over the cell.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.Data
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Namespace DevExpress.XtraGrid.Views.Grid

    ''' <summary>A table view over a GridControl's rows.</summary>
    Public Class GridView
        Inherits BaseView

        Private m_grid As GridControl
        Private m_initCount As Integer
        ' The focused row last told; none yet, so the first check tells it (an empty list's too).
        Private m_lastFocus As Integer? = Nothing
        Private m_lastCount As Integer = -1
        Private m_countList As IBindingList
        Private m_focusNew, m_focusFilter As Boolean
        Private m_focusedColumn As GridColumn
        ' The new-item row's values, and whether it has been started (InitNewRow raised).
        Private ReadOnly m_pending As New Dictionary(Of GridColumn, Object)
        Private m_pendingStarted As Boolean
        ' The data row being edited and whether it holds changes not yet validated.
        Private m_editItem As Object
        Private m_rowDirty As Boolean
        Private ReadOnly m_errors As New Dictionary(Of GridColumn, String)
        Private ReadOnly m_errorProvider As New ErrorProvider With {.BlinkStyle = ErrorBlinkStyle.NeverBlink}
        ' The editor laid over a data row's cell.
        Private m_editor As Control
        Private m_editRow As Integer
        Private m_editCol As GridColumn
        ' The header lines: find box, auto-filter boxes, new-item editors.
        Private m_find As TextBox
        Private ReadOnly m_filters As New Dictionary(Of GridColumn, TextBox)
        Private ReadOnly m_newEditors As New Dictionary(Of GridColumn, Control)
        ' The new-item cell being entered: its editor is open before the focus reaches it.
        Private m_entering As GridColumn
        Private m_syncing As Boolean
        Private m_sortedList As Object
        Private m_filterString As String = ""
        Private ReadOnly m_footer As New Panel With {.Height = 0, .Visible = False}
        Private m_bandLine As Integer
        Private m_headerText As Rectangle
        Friend m_building As Boolean

        Public Sub New()
            Columns = New GridColumnCollection(Me)
            OptionsBehavior.Changed = AddressOf OnOptionsChanged
            OptionsView.Changed = AddressOf OnOptionsChanged
            OptionsFind.Changed = AddressOf OnOptionsChanged
            PaintAppearance.EvenRow.BackColor = Color.FromArgb(240, 244, 250)
            PaintAppearance.OddRow.BackColor = SystemColors.Window
        End Sub

        Public ReadOnly Property Columns As GridColumnCollection
        Public ReadOnly Property SortInfo As New GridColumnSortInfoCollection
        ''' <summary>
        ''' GroupSummary is kept but never read here. This view makes no group rows, so no group
        ''' totals appear, unlike the DevExpress GridView, which groups rows by the grouped columns
        ''' and shows these totals in group rows and group footers.
        ''' </summary>
        Public ReadOnly Property GroupSummary As New GridSummaryItemCollection
        ''' <summary>
        ''' Appearance is stored but never read here, because rows are painted only from
        ''' PaintAppearance. Setting Appearance.EvenRow therefore changes nothing in this stub,
        ''' whereas in DevExpress PaintAppearance is worked out from Appearance (and the skin), so
        ''' Appearance settings change the painted rows.
        ''' </summary>
        Public ReadOnly Property Appearance As New GridViewAppearances
        ''' <summary>
        ''' AppearancePrint, and OptionsPrint below, are never read: GetPrintTable and ExportToXls
        ''' take only the cells' display texts. In DevExpress these settings shape the printed and
        ''' exported output.
        ''' </summary>
        Public ReadOnly Property AppearancePrint As New GridViewAppearances
        ''' <summary>The colours the rows are painted with.</summary>
        Public ReadOnly Property PaintAppearance As New GridViewAppearances
        ''' <summary>
        ''' FocusRectStyle is only stored, so the grid keeps drawing its own focus cue whatever the
        ''' value. In DevExpress it chooses how the focused cell or row is outlined.
        ''' </summary>
        Public Property FocusRectStyle As DrawFocusRectStyle
        Public ReadOnly Property OptionsBehavior As New GridOptionsBehavior
        Public ReadOnly Property OptionsView As New GridOptionsView
        Public ReadOnly Property OptionsCustomization As New GridOptionsCustomization
        Public ReadOnly Property OptionsFind As New GridOptionsFind
        Public ReadOnly Property OptionsLayout As New OptionsLayoutGrid
        Public ReadOnly Property OptionsPrint As New GridOptionsPrint
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection

        Public Event FocusedRowChanged As FocusedRowChangedEventHandler
        Public Event CellValueChanged As CellValueChangedEventHandler
        Public Event CustomUnboundColumnData As CustomColumnDataEventHandler
        Public Event CustomColumnDisplayText As CustomColumnDisplayTextEventHandler
        Public Event ValidateRow As ValidateRowEventHandler
        Public Event InvalidRowException As InvalidRowExceptionEventHandler
        Public Event InvalidValueException As InvalidValueExceptionEventHandler
        Public Event InitNewRow As InitNewRowEventHandler
        Public Event RowUpdated As RowObjectEventHandler
        Public Event RowStyle As RowStyleEventHandler
        Public Event RowCellStyle As RowCellStyleEventHandler
        Public Event CustomDrawCell As RowCellCustomDrawEventHandler
        Public Event CustomSummaryCalculate As CustomSummaryEventHandler
        Public Event ShowingEditor As CancelEventHandler
        Public Event ShownEditor As EventHandler
        Public Event RowCountChanged As EventHandler
        ''' <summary>Raised when a stored layout of an older version is restored (no layouts are restored here).</summary>
        Public Event LayoutUpgrade As LayoutUpgadeEventHandler
        Public Event Click As EventHandler
        Public Event DoubleClick As EventHandler
        Public Event KeyDown As KeyEventHandler
        Public Event MouseDown As MouseEventHandler

#Region "Grid and columns"

        Public Overrides Property GridControl As GridControl
            Get
                Return m_grid
            End Get
            Set(value As GridControl)
                If value Is m_grid Then Return
                If m_grid IsNot Nothing Then Hook(m_grid, False)
                m_grid = value
                If value IsNot Nothing Then
                    Hook(value, True)
                    If value.MainView Is Nothing Then value.MainView = Me
                End If
            End Set
        End Property

        Private Sub Hook(g As GridControl, attach As Boolean)
            If attach Then
                AddHandler g.CellFormatting, AddressOf Grid_CellFormatting
                AddHandler g.CellPainting, AddressOf Grid_CellPainting
                AddHandler g.CellClick, AddressOf Grid_CellClick
                AddHandler g.Click, AddressOf Grid_Click
                AddHandler g.DoubleClick, AddressOf Grid_DoubleClick
                AddHandler g.KeyDown, AddressOf Grid_KeyDown
                AddHandler g.KeyPress, AddressOf Grid_KeyPress
                AddHandler g.MouseDown, AddressOf Grid_MouseDown
                AddHandler g.CurrentCellChanged, AddressOf Grid_CurrentCellChanged
                AddHandler g.RowValidating, AddressOf Grid_RowValidating
                AddHandler g.DataBindingComplete, AddressOf Grid_DataBindingComplete
                AddHandler g.RowsAdded, AddressOf Grid_RowsChanged
                AddHandler g.RowsRemoved, AddressOf Grid_RowsChanged
                AddHandler g.GotFocus, AddressOf Grid_GotFocus
                AddHandler g.Validating, AddressOf Grid_Validating
                AddHandler g.Scroll, AddressOf Grid_Layout
                AddHandler g.ColumnWidthChanged, AddressOf Grid_Layout
                AddHandler g.SizeChanged, AddressOf Grid_Layout
                g.BottomPanel.Controls.Add(m_footer)
            Else
                RemoveHandler g.CellFormatting, AddressOf Grid_CellFormatting
                RemoveHandler g.CellPainting, AddressOf Grid_CellPainting
                RemoveHandler g.CellClick, AddressOf Grid_CellClick
                RemoveHandler g.Click, AddressOf Grid_Click
                RemoveHandler g.DoubleClick, AddressOf Grid_DoubleClick
                RemoveHandler g.KeyDown, AddressOf Grid_KeyDown
                RemoveHandler g.KeyPress, AddressOf Grid_KeyPress
                RemoveHandler g.MouseDown, AddressOf Grid_MouseDown
                RemoveHandler g.CurrentCellChanged, AddressOf Grid_CurrentCellChanged
                RemoveHandler g.RowValidating, AddressOf Grid_RowValidating
                RemoveHandler g.DataBindingComplete, AddressOf Grid_DataBindingComplete
                RemoveHandler g.RowsAdded, AddressOf Grid_RowsChanged
                RemoveHandler g.RowsRemoved, AddressOf Grid_RowsChanged
                RemoveHandler g.GotFocus, AddressOf Grid_GotFocus
                RemoveHandler g.Validating, AddressOf Grid_Validating
                RemoveHandler g.Scroll, AddressOf Grid_Layout
                RemoveHandler g.ColumnWidthChanged, AddressOf Grid_Layout
                RemoveHandler g.SizeChanged, AddressOf Grid_Layout
                g.BottomPanel.Controls.Remove(m_footer)
            End If
        End Sub

        Public Overrides Sub BeginInit()
            m_initCount += 1
        End Sub

        Public Overrides Sub EndInit()
            If m_initCount > 0 Then m_initCount -= 1
            If m_initCount = 0 AndAlso m_grid IsNot Nothing Then m_grid.Bind()
        End Sub

        Friend ReadOnly Property IsInitializing As Boolean
            Get
                Return m_initCount > 0 OrElse m_grid Is Nothing OrElse m_grid.IsInitializing
            End Get
        End Property

        ''' <summary>The shown columns in their order.</summary>
        Friend Function VisibleColumns() As List(Of GridColumn)
            Return Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleOrder).ThenBy(Function(c) Columns.IndexOf(c)).ToList()
        End Function

        Friend Sub OnColumnsChanged()
            If IsInitializing OrElse m_grid.DataSource Is Nothing Then Return
            If m_grid.Columns.Count <> Columns.Count OrElse Columns.Any(Function(c) c.DgvColumn Is Nothing) Then
                BuildColumns()
            Else
                ApplyColumnOrder()
            End If
            BuildBands()
        End Sub

        Private Sub OnOptionsChanged()
            If IsInitializing OrElse m_grid.DataSource Is Nothing Then Return
            ApplyOptions()
            BuildBands()
            RefreshSummaries()
        End Sub

        ''' <summary>Makes the grid's columns from Columns.</summary>
        Friend Sub BuildColumns()
            CloseEditor(False)
            m_building = True
            Try
                MakeColumns()
            Finally
                m_building = False
            End Try
            ApplyColumnOrder()
            ApplyOptions()
        End Sub

        Private Sub MakeColumns()
            For Each c In Columns
                If c.DgvColumn IsNot Nothing Then c.Width = c.DgvColumn.Width
                c.DgvColumn = Nothing
            Next
            Dim props = m_grid.ItemProperties()
            m_grid.Columns.Clear()
            For i = 0 To Columns.Count - 1
                Dim c = Columns(i)
                Dim bound = Not c.IsUnbound AndAlso props.Find(c.FieldName, True) IsNot Nothing
                Dim w = c.Width
                Dim dc As New DataGridViewTextBoxColumn With {
                    .Name = If(String.IsNullOrEmpty(c.Name), "col" & i, c.Name), .HeaderText = c.Caption,
                    .DataPropertyName = If(bound, props.Find(c.FieldName, True).Name, ""), .Tag = c, .ReadOnly = True,
                    .SortMode = If(bound AndAlso OptionsCustomization.AllowSort, DataGridViewColumnSortMode.Automatic, DataGridViewColumnSortMode.NotSortable)}
                If c.MinWidth > 0 Then dc.MinimumWidth = c.MinWidth
                dc.Width = Math.Max(w, dc.MinimumWidth)
                If c.OptionsColumn.FixedWidth Then
                    dc.Resizable = DataGridViewTriState.False
                    dc.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                End If
                c.DgvColumn = dc
                m_grid.Columns.Add(dc)
            Next
        End Sub

        Private Sub ApplyColumnOrder()
            Dim vis = VisibleColumns()
            Dim n = 0
            For Each c In vis
                c.DgvColumn.DisplayIndex = n
                c.DgvColumn.Visible = True
                n += 1
            Next
            For Each c In Columns.Except(vis)
                c.DgvColumn.Visible = False
                c.DgvColumn.DisplayIndex = n
                n += 1
            Next
        End Sub

        Private Sub ApplyOptions()
            m_grid.AutoSizeColumnsMode = If(OptionsView.ColumnAutoWidth, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
            m_grid.AutoSizeRowsMode = If(OptionsView.RowAutoHeight, DataGridViewAutoSizeRowsMode.DisplayedCells, DataGridViewAutoSizeRowsMode.None)
            m_grid.DefaultCellStyle.WrapMode = If(OptionsView.RowAutoHeight, DataGridViewTriState.True, DataGridViewTriState.False)
            m_grid.RowHeadersVisible = OptionsView.ShowIndicator
        End Sub

        ''' <summary>Called once the grid has (re)bound its rows.</summary>
        Friend Sub OnDataBound()
            Dim list = TryCast(m_grid.BoundList, IBindingList)
            If list IsNot m_countList Then
                If m_countList IsNot Nothing Then RemoveHandler m_countList.ListChanged, AddressOf List_ListChanged
                m_countList = list
                If list IsNot Nothing Then AddHandler list.ListChanged, AddressOf List_ListChanged
            End If
            ApplySort()
            BuildBands()
            AfterRowsChanged()
        End Sub

        Private Sub ApplySort()
            Dim list = TryCast(m_grid.BoundList, IBindingList)
            If list Is Nothing OrElse list Is m_sortedList OrElse Not list.SupportsSorting Then Return
            ' Only the first SortInfo entry that has a column and an order other than None is
            ' applied. It is also applied only once per list, since m_sortedList makes ApplySort
            ' return for a list it has sorted, so later SortInfo changes for that list are not
            ' applied. The DevExpress GridView sorts by every column in SortInfo, in turn, and
            ' sorts again when SortInfo changes.
            Dim s = SortInfo.FirstOrDefault(Function(x) x.Column IsNot Nothing AndAlso x.SortOrder <> ColumnSortOrder.None)
            If s Is Nothing Then Return
            Dim p = m_grid.ItemProperties().Find(s.Column.FieldName, True)
            If p Is Nothing Then Return
            list.ApplySort(p, If(s.SortOrder = ColumnSortOrder.Descending, ListSortDirection.Descending, ListSortDirection.Ascending))
            m_sortedList = list
        End Sub

        Private Sub AfterRowsChanged()
            If m_grid Is Nothing OrElse m_grid.IsUpdateLocked OrElse m_building Then Return
            RefreshSummaries()
            CheckRowCount()
            CheckFocus()
        End Sub

        ''' <summary>Mono's grid adds the row of an added item without RowsAdded: the count is checked at once, as the rows change.</summary>
        Private Sub List_ListChanged(sender As Object, e As ListChangedEventArgs)
            CheckRowCount()
        End Sub

        ''' <summary>Raises RowCountChanged when the number of rows is another one.</summary>
        Private Sub CheckRowCount()
            If m_grid Is Nothing OrElse m_grid.IsUpdateLocked OrElse m_building OrElse RowCount = m_lastCount Then Return
            m_lastCount = RowCount
            RaiseEvent RowCountChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Repaints the rows from the data and works out the totals again.</summary>
        Public Sub RefreshData()
            If m_grid Is Nothing Then Return
            m_grid.Invalidate()
            AfterRowsChanged()
        End Sub

#End Region

#Region "Rows and values"

        ''' <summary>The number of rows the filter keeps.</summary>
        Public ReadOnly Property RowCount As Integer
            Get
                Return If(m_grid Is Nothing, 0, m_grid.Rows.Count)
            End Get
        End Property

        ''' <summary>
        ''' SelectedRowsCount is 1 when a data row is focused and 0 otherwise, because
        ''' OptionsSelection is never read. In DevExpress, with OptionsSelection.MultiSelect on, it
        ''' counts every selected row and can exceed 1.
        ''' </summary>
        Public ReadOnly Property SelectedRowsCount As Integer
            Get
                Return If(IsDataRow(FocusedRowHandle), 1, 0)
            End Get
        End Property

        Public Function IsDataRow(rowHandle As Integer) As Boolean
            Return rowHandle >= 0 AndAlso rowHandle < RowCount
        End Function

        Public Function IsNewItemRow(rowHandle As Integer) As Boolean
            Return rowHandle = GridControl.NewItemRowHandle
        End Function

        ''' <summary>The object behind a row (a DataRowView for tables).</summary>
        Public Function GetRow(rowHandle As Integer) As Object
            Return If(IsDataRow(rowHandle), m_grid.Rows(rowHandle).DataBoundItem, Nothing)
        End Function

        Public Function GetDataRow(rowHandle As Integer) As DataRow
            Dim drv = TryCast(GetRow(rowHandle), DataRowView)
            Return If(drv Is Nothing, Nothing, drv.Row)
        End Function

        Public Function GetFocusedDataRow() As DataRow
            Return GetDataRow(FocusedRowHandle)
        End Function

        ''' <summary>The index of a row in its table (or list), whatever the sort and filter.</summary>
        Public Function GetDataSourceRowIndex(rowHandle As Integer) As Integer
            Dim item = GetRow(rowHandle)
            If item Is Nothing Then Return GridControl.InvalidRowHandle
            Dim drv = TryCast(item, DataRowView)
            If drv IsNot Nothing Then Return drv.Row.Table.Rows.IndexOf(drv.Row)
            Dim bs = TryCast(m_grid.BoundList, BindingSource)
            Return If(bs IsNot Nothing, bs.List.IndexOf(item), m_grid.BoundList.IndexOf(item))
        End Function

        Public Function GetFocusedDataSourceRowIndex() As Integer
            Return GetDataSourceRowIndex(FocusedRowHandle)
        End Function

        ''' <summary>The handle of the row at an index of the table (or list).</summary>
        Public Function GetRowHandle(dataSourceIndex As Integer) As Integer
            For h = 0 To RowCount - 1
                If GetDataSourceRowIndex(h) = dataSourceIndex Then Return h
            Next
            Return GridControl.InvalidRowHandle
        End Function

        ''' <summary>The first row from startRowHandle on whose column holds the value.</summary>
        Public Function LocateByValue(startRowHandle As Integer, column As GridColumn, value As Object) As Integer
            For h = Math.Max(0, startRowHandle) To RowCount - 1
                If SameValue(GetRowCellValue(h, column), value) Then Return h
            Next
            Return GridControl.InvalidRowHandle
        End Function

        Public Function LocateByValue(fieldName As String, value As Object) As Integer
            For h = 0 To RowCount - 1
                If SameValue(GetRowCellValue(h, fieldName), value) Then Return h
            Next
            Return GridControl.InvalidRowHandle
        End Function

        Private Shared Function SameValue(a As Object, b As Object) As Boolean
            If Object.Equals(a, b) Then Return True
            If a Is Nothing OrElse b Is Nothing OrElse IsDBNull(a) OrElse IsDBNull(b) Then Return False
            Return a.ToString() = b.ToString()
        End Function

        Private Function FieldType(column As GridColumn) As Type
            Dim p = m_grid.ItemProperties().Find(column.FieldName, True)
            If p Is Nothing Then Return Nothing
            Return If(Nullable.GetUnderlyingType(p.PropertyType), p.PropertyType)
        End Function

        ''' <summary>DBNull for table rows, Nothing for other objects.</summary>
        Private Function EmptyValue() As Object
            Dim props = m_grid.ItemProperties()
            If props.Count > 0 AndAlso props(0).ComponentType Is GetType(DataRowView) Then Return DBNull.Value
            Return Nothing
        End Function

        ''' <summary>A value in the column's type; Throws when it cannot be one.</summary>
        Private Function ToFieldValue(column As GridColumn, value As Object) As Object
            Dim t = FieldType(column)
            If value Is Nothing OrElse IsDBNull(value) OrElse (TypeOf value Is String AndAlso CStr(value).Trim() = "" AndAlso t IsNot GetType(String)) Then Return EmptyValue()
            If t Is Nothing OrElse t.IsInstanceOfType(value) Then Return value
            If t.IsEnum Then Return [Enum].ToObject(t, value)
            Return Convert.ChangeType(value, t, Globalization.CultureInfo.CurrentCulture)
        End Function

        Private Function ItemValue(item As Object, column As GridColumn, listIndex As Integer) As Object
            If column.IsUnbound Then
                Dim e As New CustomColumnDataEventArgs(column, listIndex, Nothing, True)
                RaiseEvent CustomUnboundColumnData(Me, e)
                Return e.Value
            End If
            Dim p = m_grid.ItemProperties().Find(column.FieldName, True)
            Return If(p Is Nothing OrElse item Is Nothing, Nothing, p.GetValue(item))
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, column As GridColumn) As Object
            If column Is Nothing Then Return Nothing
            If rowHandle = GridControl.NewItemRowHandle Then
                Dim v As Object = Nothing
                Return If(m_pending.TryGetValue(column, v), v, EmptyValue())
            End If
            If rowHandle = GridControl.AutoFilterRowHandle Then
                Dim tb As TextBox = Nothing
                Return If(m_filters.TryGetValue(column, tb), tb.Text, Nothing)
            End If
            If Not IsDataRow(rowHandle) Then Return Nothing
            Return ItemValue(GetRow(rowHandle), column, GetDataSourceRowIndex(rowHandle))
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            Dim c = Columns.ColumnByFieldName(fieldName)
            If c IsNot Nothing Then Return GetRowCellValue(rowHandle, c)
            Dim p = If(m_grid Is Nothing, Nothing, m_grid.ItemProperties().Find(fieldName, True))
            Dim item = GetRow(rowHandle)
            Return If(p Is Nothing OrElse item Is Nothing, Nothing, p.GetValue(item))
        End Function

        Public Function GetFocusedRowCellValue(column As GridColumn) As Object
            Return GetRowCellValue(FocusedRowHandle, column)
        End Function

        Public Function GetFocusedRowCellValue(fieldName As String) As Object
            Return GetRowCellValue(FocusedRowHandle, fieldName)
        End Function

        ''' <summary>The text a cell shows: the column's format or editor, then CustomColumnDisplayText.</summary>
        Public Function GetRowCellDisplayText(rowHandle As Integer, column As GridColumn) As String
            If column Is Nothing Then Return ""
            Return DisplayText(rowHandle, column, GetRowCellValue(rowHandle, column))
        End Function

        Public Function GetRowCellDisplayText(rowHandle As Integer, fieldName As String) As String
            Return GetRowCellDisplayText(rowHandle, Columns.ColumnByFieldName(fieldName))
        End Function

        Public Function GetFocusedRowCellDisplayText(column As GridColumn) As String
            Return GetRowCellDisplayText(FocusedRowHandle, column)
        End Function

        Public Function GetFocusedRowCellDisplayText(fieldName As String) As String
            Return GetRowCellDisplayText(FocusedRowHandle, fieldName)
        End Function

        Private Function DisplayText(rowHandle As Integer, column As GridColumn, value As Object) As String
            Dim text As String
            If column.DisplayFormat.FormatType <> FormatType.None AndAlso Not String.IsNullOrEmpty(column.DisplayFormat.FormatString) Then
                text = column.DisplayFormat.GetDisplayText(value)
            ElseIf column.ColumnEdit IsNot Nothing Then
                text = column.ColumnEdit.GetDisplayText(value)
            ElseIf TypeOf value Is Date Then
                text = CDate(value).ToString("d")
            Else
                text = If(value Is Nothing OrElse IsDBNull(value), "", value.ToString())
            End If
            Dim e As New CustomColumnDisplayTextEventArgs(rowHandle, If(IsDataRow(rowHandle), GetDataSourceRowIndex(rowHandle), GridControl.InvalidRowHandle), column, value, text)
            RaiseEvent CustomColumnDisplayText(Me, e)
            Return e.DisplayText
        End Function

        ''' <summary>Sets a cell: of a data row (its row is then edited until validated), of the new-item row, or an auto-filter text.</summary>
        Public Sub SetRowCellValue(rowHandle As Integer, column As GridColumn, value As Object)
            If column Is Nothing Then Return
            If rowHandle = GridControl.NewItemRowHandle Then
                StartNewRow()
                m_pending(column) = value
                ShowNewValue(column)
            ElseIf rowHandle = GridControl.AutoFilterRowHandle Then
                Dim tb As TextBox = Nothing
                If m_filters.TryGetValue(column, tb) Then tb.Text = If(value Is Nothing, "", value.ToString())
                Return
            ElseIf IsDataRow(rowHandle) AndAlso Not column.IsUnbound Then
                Dim item = GetRow(rowHandle)
                Dim p = m_grid.ItemProperties().Find(column.FieldName, True)
                If p Is Nothing Then Return
                If item IsNot m_editItem Then
                    If m_rowDirty AndAlso Not CommitRow() Then Return
                    m_editItem = item
                    TryCast(item, IEditableObject)?.BeginEdit()
                End If
                p.SetValue(item, ToFieldValue(column, value))
                m_rowDirty = True
                m_grid.InvalidateRow(rowHandle)
            Else
                Return
            End If
            RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(rowHandle, column, value))
        End Sub

        Public Sub SetRowCellValue(rowHandle As Integer, fieldName As String, value As Object)
            SetRowCellValue(rowHandle, Columns.ColumnByFieldName(fieldName), value)
        End Sub

        ''' <summary>Deletes a data row (or drops the new-item row being entered).</summary>
        Public Sub DeleteRow(rowHandle As Integer)
            If rowHandle = GridControl.NewItemRowHandle Then
                CancelUpdateCurrentRow()
            ElseIf IsDataRow(rowHandle) Then
                CloseEditor(False)
                Dim item = GetRow(rowHandle)
                If item Is m_editItem Then
                    m_editItem = Nothing
                    m_rowDirty = False
                End If
                m_grid.BoundList.Remove(item)
            End If
        End Sub

#End Region

#Region "Focus"

        ''' <summary>The focused row: a data row's handle, NewItemRowHandle, AutoFilterRowHandle or InvalidRowHandle.</summary>
        Public Property FocusedRowHandle As Integer
            Get
                If m_focusNew Then Return GridControl.NewItemRowHandle
                If m_focusFilter Then Return GridControl.AutoFilterRowHandle
                If m_grid Is Nothing OrElse m_grid.CurrentCell Is Nothing OrElse m_grid.CurrentCell.RowIndex >= RowCount Then Return GridControl.InvalidRowHandle
                Return m_grid.CurrentCell.RowIndex
            End Get
            Set(value As Integer)
                If m_grid Is Nothing Then Return
                If value = GridControl.NewItemRowHandle Then
                    If Not m_focusNew AndAlso m_rowDirty AndAlso Not CommitRow() Then Return
                    CloseEditor(True)
                    m_focusNew = True
                    m_focusFilter = False
                    FocusBandEditor(m_newEditors)
                ElseIf value = GridControl.AutoFilterRowHandle Then
                    ' A view that shows no auto-filter row keeps its focused row.
                    If Not OptionsView.ShowAutoFilterRow OrElse Not LeaveNewRow() Then Return
                    m_focusFilter = True
                    FocusBandEditor(m_filters.ToDictionary(Function(k) k.Key, Function(k) CType(k.Value, Control)))
                    m_grid.ClearSelection() ' no data row is focused, so none is shown selected
                ElseIf IsDataRow(value) Then
                    If Not LeaveNewRow() Then Return
                    m_focusFilter = False
                    If value <> FocusedRowHandle AndAlso Not CanLeaveRow() Then Return
                    CloseEditor(True)
                    Dim col = If(FocusedColumn, VisibleColumns().FirstOrDefault())
                    If col IsNot Nothing AndAlso col.DgvColumn IsNot Nothing AndAlso col.DgvColumn.Visible Then
                        Try
                            m_grid.CurrentCell = m_grid.Rows(value).Cells(col.DgvColumn.Index)
                        Catch ex As InvalidOperationException
                            ' The row being left did not validate; the focus stays.
                        End Try
                    End If
                End If
                CheckFocus()
            End Set
        End Property

        ''' <summary>The focused column (the editors of the new-item row follow it).</summary>
        Public Property FocusedColumn As GridColumn
            Get
                If Not (m_focusNew OrElse m_focusFilter) AndAlso m_grid IsNot Nothing AndAlso m_grid.CurrentCell IsNot Nothing Then
                    Return TryCast(m_grid.Columns(m_grid.CurrentCell.ColumnIndex).Tag, GridColumn)
                End If
                Return m_focusedColumn
            End Get
            Set(value As GridColumn)
                m_focusedColumn = value
                If value Is Nothing OrElse m_grid Is Nothing Then Return
                If m_focusNew OrElse m_focusFilter Then
                    Dim c As Control = Nothing
                    If m_focusNew AndAlso m_newEditors.TryGetValue(value, c) AndAlso m_grid.ContainsFocus Then c.Focus()
                ElseIf m_grid.CurrentCell IsNot Nothing AndAlso value.DgvColumn IsNot Nothing AndAlso value.DgvColumn.Visible Then
                    CloseEditor(True)
                    m_grid.CurrentCell = m_grid.Rows(m_grid.CurrentCell.RowIndex).Cells(value.DgvColumn.Index)
                End If
            End Set
        End Property

        Private Sub FocusBandEditor(Of T As Control)(editors As Dictionary(Of GridColumn, T))
            Dim c As T = Nothing
            Dim col = If(m_focusedColumn, VisibleColumns().FirstOrDefault())
            If col IsNot Nothing AndAlso editors.TryGetValue(col, c) Then
                c.Focus()
            ElseIf editors.Count > 0 Then
                editors.Values.First().Focus()
            End If
        End Sub

        ''' <summary>Raises FocusedRowChanged when the focused row is another one, or was never told.</summary>
        Private Sub CheckFocus()
            Dim h = FocusedRowHandle
            If h = m_lastFocus Then Return
            Dim prev = If(m_lastFocus, GridControl.InvalidRowHandle)
            m_lastFocus = h
            If Not m_focusNew Then ClearErrors()
            RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(prev, h))
        End Sub

        Friend Sub MoveBy(delta As Integer)
            If RowCount = 0 Then Return
            Dim h = If(IsDataRow(FocusedRowHandle), FocusedRowHandle, 0)
            FocusedRowHandle = CInt(Math.Max(0, Math.Min(RowCount - 1, CLng(h) + delta)))
        End Sub

        Public Sub MakeRowVisible(rowHandle As Integer)
            If Not IsDataRow(rowHandle) OrElse m_grid.Rows(rowHandle).Displayed Then Return
            Try
                m_grid.FirstDisplayedScrollingRowIndex = rowHandle
            Catch ex As InvalidOperationException
                ' No room to scroll (the grid has no size yet).
            End Try
        End Sub

        ''' <summary>What lies under a point given in the grid control's coordinates.</summary>
        Public Function CalcHitInfo(pt As Point) As GridHitInfo
            Dim info As New GridHitInfo()
            If m_grid Is Nothing Then Return info
            Dim ht = m_grid.HitTest(pt.X, pt.Y)
            If ht.RowIndex >= 0 AndAlso (ht.Type = DataGridViewHitTestType.Cell OrElse ht.Type = DataGridViewHitTestType.RowHeader) Then
                info.RowHandle = ht.RowIndex
            ElseIf ht.Type = DataGridViewHitTestType.ColumnHeader AndAlso m_bandLine > 0 Then
                For Each kv In m_newEditors
                    If kv.Value.Bounds.Contains(pt) Then info.RowHandle = GridControl.NewItemRowHandle
                Next
                For Each kv In m_filters
                    If kv.Value.Bounds.Contains(pt) Then info.RowHandle = GridControl.AutoFilterRowHandle
                Next
            End If
            If ht.ColumnIndex >= 0 Then info.Column = TryCast(m_grid.Columns(ht.ColumnIndex).Tag, GridColumn)
            Return info
        End Function

        Public Function GetViewInfo() As GridViewInfo
            Return New GridViewInfo(Me)
        End Function

        Friend Function GetRowBounds(rowHandle As Integer) As Rectangle
            If Not IsDataRow(rowHandle) Then Return Rectangle.Empty
            Dim r = m_grid.GetRowDisplayRectangle(rowHandle, False)
            Return If(r.Height = 0, Rectangle.Empty, r)
        End Function

#End Region

#Region "Editing"

        ''' <summary>The editor open on the focused cell (Nothing when none is).</summary>
        Public ReadOnly Property ActiveEditor As Control
            Get
                If m_editor IsNot Nothing Then Return m_editor
                If m_focusNew Then
                    For Each kv In m_newEditors
                        If kv.Value.ContainsFocus OrElse kv.Key Is m_entering Then Return kv.Value
                    Next
                End If
                Return Nothing
            End Get
        End Property

        Public ReadOnly Property IsEditing As Boolean
            Get
                Return ActiveEditor IsNot Nothing
            End Get
        End Property

        Public ReadOnly Property HasColumnErrors As Boolean
            Get
                Return m_errors.Values.Any(Function(s) Not String.IsNullOrEmpty(s))
            End Get
        End Property

        ''' <summary>Opens the focused cell's editor (raising ShowingEditor, which may refuse it, then ShownEditor).</summary>
        Public Sub ShowEditor()
            If m_grid Is Nothing OrElse Not OptionsBehavior.Editable Then Return
            Dim col = FocusedColumn
            If m_focusNew Then
                Dim c As Control = Nothing
                If col Is Nothing OrElse Not m_newEditors.TryGetValue(col, c) Then Return
                If Not AllowShow() Then Return
                ' Entering the cell opens its editor (BandEnter); one that has the focus already is shown again.
                If c.ContainsFocus Then RaiseEvent ShownEditor(Me, EventArgs.Empty) Else c.Focus()
                Return
            End If
            Dim h = FocusedRowHandle
            If m_editor IsNot Nothing OrElse col Is Nothing OrElse Not IsDataRow(h) OrElse Not CanEdit(col) Then Return
            If Not AllowShow() Then Return
            Dim ed = CreateEditor(col)
            SetEditValue(ed, GetRowCellValue(h, col))
            m_editor = ed
            m_editRow = h
            m_editCol = col
            ed.Bounds = m_grid.GetCellDisplayRectangle(col.DgvColumn.Index, h, False)
            AddHandler ed.PreviewKeyDown, AddressOf Editor_PreviewKeyDown
            AddHandler ed.KeyDown, AddressOf Editor_KeyDown
            AddHandler ed.Validating, AddressOf Editor_Validating
            AddHandler ed.Leave, AddressOf Editor_Leave
            m_grid.Controls.Add(ed)
            ed.Focus()
            RaiseEvent ShownEditor(Me, EventArgs.Empty)
        End Sub

        Private Function AllowShow() As Boolean
            Dim e As New CancelEventArgs()
            RaiseEvent ShowingEditor(Me, e)
            Return Not e.Cancel
        End Function

        Private Function CanEdit(col As GridColumn) As Boolean
            Return Not col.IsUnbound AndAlso col.OptionsColumn.AllowEdit AndAlso Not col.OptionsColumn.ReadOnly AndAlso col.DgvColumn IsNot Nothing AndAlso col.DgvColumn.Visible
        End Function

        Private Shared Function CreateEditor(col As GridColumn) As Control
            If col.ColumnEdit IsNot Nothing Then Return col.ColumnEdit.CreateEditor()
            Return New TextBox With {.BorderStyle = BorderStyle.None}
        End Function

        Private Shared Function HasEditValue(ed As Control) As Boolean
            Return ed.GetType().GetProperties().Any(Function(p) p.Name = "EditValue")
        End Function

        Private Shared Function GetEditValue(ed As Control) As Object
            If Not HasEditValue(ed) Then Return ed.Text
            Return CObj(ed).EditValue
        End Function

        Private Shared Sub SetEditValue(ed As Control, value As Object)
            If Not HasEditValue(ed) Then
                ed.Text = If(value Is Nothing OrElse IsDBNull(value), "", value.ToString())
            Else
                CObj(ed).EditValue = value
            End If
        End Sub

        ''' <summary>Writes the open editor's value into its cell; False when the value does not fit (InvalidValueException).</summary>
        Public Function PostEditor() As Boolean
            If m_editor Is Nothing Then Return True
            Dim v = GetEditValue(m_editor)
            Try
                v = ToFieldValue(m_editCol, v)
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException OrElse TypeOf ex Is ArgumentException
                Return InvalidValue(ex, v)
            End Try
            If Not SameValue(v, GetRowCellValue(m_editRow, m_editCol)) Then SetRowCellValue(m_editRow, m_editCol, v)
            Return True
        End Function

        Private Function InvalidValue(ex As Exception, value As Object) As Boolean
            Dim e As New InvalidValueExceptionEventArgs(ex.Message, ex, value)
            RaiseEvent InvalidValueException(Me, e)
            Select Case e.ExceptionMode
                Case ExceptionMode.Ignore
                    CloseEditor(False)
                    Return True
                Case ExceptionMode.ThrowException
                    Throw ex
                Case ExceptionMode.NoAction
                Case Else
                    MessageBox.Show(e.ErrorText, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Select
            Return False
        End Function

        ''' <summary>Closes the cell editor (after writing its value when post is True).</summary>
        Public Sub CloseEditor(Optional post As Boolean = True)
            If m_editor Is Nothing Then Return
            If post AndAlso Not PostEditor() Then Return
            Dim ed = m_editor
            m_editor = Nothing
            RemoveHandler ed.Validating, AddressOf Editor_Validating
            RemoveHandler ed.Leave, AddressOf Editor_Leave
            Dim hadFocus = ed.ContainsFocus
            ed.Parent?.Controls.Remove(ed)
            ed.Dispose()
            If hadFocus AndAlso m_grid IsNot Nothing Then m_grid.Focus()
        End Sub

        ''' <summary>Enter and Escape in a cell's editor go to its KeyDown (and the view's), not to the grid's or the form's dialog keys.</summary>
        Private Sub Editor_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs)
            If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Escape Then e.IsInputKey = True
        End Sub

        Private Sub Editor_KeyDown(sender As Object, e As KeyEventArgs)
            RaiseEvent KeyDown(Me, e)
            If e.Handled OrElse sender IsNot m_editor Then Return
            Select Case e.KeyCode
                Case Keys.Enter
                    CloseEditor(True)
                    e.Handled = True
                Case Keys.Escape
                    CloseEditor(False)
                    e.Handled = True
            End Select
        End Sub

        Private Sub Editor_Validating(sender As Object, e As CancelEventArgs)
            If sender Is m_editor AndAlso Not PostEditor() Then e.Cancel = True
        End Sub

        Private Sub Editor_Leave(sender As Object, e As EventArgs)
            ' A popup of the editor takes the focus to its own window: the editor stays open.
            If sender Is m_editor AndAlso Form.ActiveForm Is m_grid.FindForm() Then m_grid.BeginInvoke(New Action(Sub() If sender Is m_editor AndAlso Not m_editor.ContainsFocus Then CloseEditor(False)))
        End Sub

        ''' <summary>Starts a new row: the new-item row is focused and InitNewRow raised.</summary>
        Public Sub AddNewRow()
            If m_grid Is Nothing Then Return
            FocusedRowHandle = GridControl.NewItemRowHandle
            StartNewRow()
        End Sub

        Private Sub StartNewRow()
            If m_pendingStarted Then Return
            m_pendingStarted = True
            RaiseEvent InitNewRow(Me, New InitNewRowEventArgs(GridControl.NewItemRowHandle))
        End Sub

        ''' <summary>Validates and saves the focused row's changes (ValidateRow, then RowUpdated).</summary>
        Public Function UpdateCurrentRow() As Boolean
            If Not PostEditor() Then Return False
            If m_focusNew Then Return CommitNewRow()
            Return CommitRow()
        End Function

        ''' <summary>Drops the focused row's changes not yet saved.</summary>
        Public Sub CancelUpdateCurrentRow()
            CloseEditor(False)
            If m_focusNew OrElse m_pendingStarted Then
                ClearNewRow()
            ElseIf m_rowDirty Then
                TryCast(m_editItem, IEditableObject)?.CancelEdit()
                m_editItem = Nothing
                m_rowDirty = False
                m_grid.Invalidate()
            End If
            ClearErrors()
        End Sub

        Private Function CommitRow() As Boolean
            If Not m_rowDirty OrElse m_editItem Is Nothing Then Return True
            Dim item = m_editItem
            Dim h = -1
            For i = 0 To RowCount - 1
                If m_grid.Rows(i).DataBoundItem Is item Then h = i
            Next
            Dim e As New ValidateRowEventArgs(h, item)
            RaiseEvent ValidateRow(Me, e)
            If Not e.Valid Then Return InvalidRow(e.ErrorText, item)
            Try
                TryCast(item, IEditableObject)?.EndEdit()
            Catch ex As Exception When TypeOf ex Is DataException OrElse TypeOf ex Is ArgumentException
                Return InvalidRow(ex.Message, item)
            End Try
            m_editItem = Nothing
            m_rowDirty = False
            ClearErrors()
            RaiseEvent RowUpdated(Me, New RowObjectEventArgs(h, item))
            AfterRowsChanged()
            Return True
        End Function

        Private Function CommitNewRow() As Boolean
            If Not m_pendingStarted Then Return True
            Dim e As New ValidateRowEventArgs(GridControl.NewItemRowHandle, Nothing)
            RaiseEvent ValidateRow(Me, e)
            If Not e.Valid Then Return InvalidRow(e.ErrorText, Nothing)
            Dim list = TryCast(m_grid.BoundList, IBindingList)
            If list Is Nothing Then Return False
            Dim bs = TryCast(list, BindingSource)
            Dim view = TryCast(If(bs Is Nothing, list, bs.List), DataView)
            Dim props = m_grid.ItemProperties()
            Dim item As Object = Nothing
            Try
                If view IsNot Nothing Then
                    ' A table row is made and added whole, so the grid sees one new row.
                    Dim row = view.Table.NewRow()
                    For Each kv In m_pending
                        If Not kv.Key.IsUnbound AndAlso view.Table.Columns.Contains(kv.Key.FieldName) Then row(kv.Key.FieldName) = ToFieldValue(kv.Key, kv.Value)
                    Next
                    view.Table.Rows.Add(row)
                    item = row
                Else
                    item = list.AddNew()
                    For Each kv In m_pending
                        Dim p = props.Find(kv.Key.FieldName, True)
                        If p IsNot Nothing AndAlso Not kv.Key.IsUnbound Then p.SetValue(item, ToFieldValue(kv.Key, kv.Value))
                    Next
                    TryCast(item, IEditableObject)?.EndEdit()
                    TryCast(list, ICancelAddNew)?.EndNew(list.IndexOf(item))
                End If
            Catch ex As Exception When TypeOf ex Is DataException OrElse TypeOf ex Is ArgumentException OrElse TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException
                If view Is Nothing AndAlso item IsNot Nothing Then TryCast(list, ICancelAddNew)?.CancelNew(list.IndexOf(item))
                Return InvalidRow(ex.Message, Nothing)
            End Try
            ClearNewRow()
            Dim h = -1
            For i = 0 To RowCount - 1
                Dim bound = m_grid.Rows(i).DataBoundItem
                If bound Is item OrElse (TypeOf bound Is DataRowView AndAlso CType(bound, DataRowView).Row Is item) Then
                    h = i
                    item = bound
                End If
            Next
            RaiseEvent RowUpdated(Me, New RowObjectEventArgs(h, item))
            AfterRowsChanged()
            Return True
        End Function

        ''' <summary>Raises InvalidRowException; True when the row's changes were dropped so the focus may move.</summary>
        Private Function InvalidRow(errorText As String, row As Object) As Boolean
            Dim e As New InvalidRowExceptionEventArgs(If(String.IsNullOrEmpty(errorText), "Invalid row.", errorText), row)
            RaiseEvent InvalidRowException(Me, e)
            Select Case e.ExceptionMode
                Case ExceptionMode.Ignore
                    CancelUpdateCurrentRow()
                    Return True
                Case ExceptionMode.ThrowException
                    Throw New InvalidOperationException(e.ErrorText)
                Case ExceptionMode.NoAction
                Case Else
                    If MessageBox.Show(e.ErrorText & Environment.NewLine & "Do you want to correct the value?", e.WindowCaption, MessageBoxButtons.YesNo, MessageBoxIcon.Error) = DialogResult.No Then
                        CancelUpdateCurrentRow()
                        Return True
                    End If
            End Select
            Return False
        End Function

        Private Function LeaveNewRow() As Boolean
            If Not m_focusNew Then Return True
            If m_pendingStarted AndAlso Not CommitNewRow() Then Return False
            m_focusNew = False
            Return True
        End Function

        Private Sub ClearNewRow()
            m_pending.Clear()
            m_pendingStarted = False
            For Each col In m_newEditors.Keys
                ShowNewValue(col)
            Next
            ClearErrors()
        End Sub

        Private Sub ShowNewValue(column As GridColumn)
            Dim c As Control = Nothing
            If Not m_newEditors.TryGetValue(column, c) Then Return
            Dim v As Object = Nothing
            m_pending.TryGetValue(column, v)
            m_syncing = True
            Try
                If TypeOf c Is TextBoxBase AndAlso CType(c, TextBoxBase).ReadOnly Then
                    ' Without an editor the cell shows as a data row's does.
                    Dim app As New AppearanceObject()
                    RaiseEvent RowCellStyle(Me, New RowCellStyleEventArgs(GridControl.NewItemRowHandle, column, v, app))
                    c.Text = DisplayText(GridControl.NewItemRowHandle, column, v)
                    c.BackColor = If(app.BackColor.IsEmpty, SystemColors.Window, app.BackColor)
                Else
                    SetEditValue(c, v)
                    c.ResetBackColor()
                End If
            Finally
                m_syncing = False
            End Try
        End Sub

        ''' <summary>Sets (or with "" clears) the error of a column of the focused row; a Nothing column sets the row's error.</summary>
        Public Sub SetColumnError(column As GridColumn, errorText As String)
            If column IsNot Nothing Then m_errors(column) = errorText
            Dim h = FocusedRowHandle
            If m_focusNew Then
                Dim c As Control = Nothing
                If column IsNot Nothing AndAlso m_newEditors.TryGetValue(column, c) Then m_errorProvider.SetError(c, errorText)
                LayoutBands()
            ElseIf IsDataRow(h) Then
                If column Is Nothing Then
                    m_grid.Rows(h).ErrorText = errorText
                ElseIf column.DgvColumn IsNot Nothing Then
                    m_grid.Rows(h).Cells(column.DgvColumn.Index).ErrorText = errorText
                End If
            End If
        End Sub

        Public Function GetColumnError(column As GridColumn) As String
            Dim s As String = Nothing
            Return If(column IsNot Nothing AndAlso m_errors.TryGetValue(column, s), s, "")
        End Function

        Private Sub ClearErrors()
            If m_errors.Count = 0 Then Return
            m_errors.Clear()
            m_errorProvider.Clear()
            If m_grid Is Nothing Then Return
            LayoutBands()
            For Each r As DataGridViewRow In m_grid.Rows
                r.ErrorText = ""
                For Each c As DataGridViewCell In r.Cells
                    c.ErrorText = ""
                Next
            Next
        End Sub

#End Region

#Region "Header lines: find, auto-filter, new item"

        Public ReadOnly Property IsFindPanelVisible As Boolean
            Get
                Return m_find IsNot Nothing
            End Get
        End Property

        ''' <summary>The filter the find box and the auto-filter row make, as a row filter expression.</summary>
        Public ReadOnly Property ActiveFilterString As String
            Get
                ' Here the property is read-only and holds a DataView RowFilter expression that
                ' includes the find box's condition as well. The DevExpress property can be set,
                ' uses the DevExpress criteria language, and does not include the find panel's
                ' text, which is kept apart from it.
                Return m_filterString
            End Get
        End Property

        ''' <summary>Whether the view takes new rows (editable, AllowAddRows not False).</summary>
        Friend ReadOnly Property CanAddRows As Boolean
            Get
                Return OptionsBehavior.Editable AndAlso OptionsBehavior.AllowAddRows <> DefaultBoolean.False
            End Get
        End Property

        Private ReadOnly Property ShowsNewItemRow As Boolean
            Get
                Return CanAddRows AndAlso OptionsView.NewItemRowPosition <> NewItemRowPosition.None
            End Get
        End Property

        Private Sub BuildBands()
            If m_grid Is Nothing Then Return
            If m_find IsNot Nothing Then m_find.Dispose()
            m_find = Nothing
            For Each c In m_filters.Values.Cast(Of Control)().Concat(m_newEditors.Values).ToList()
                c.Dispose()
            Next
            m_filters.Clear()
            m_newEditors.Clear()
            If OptionsFind.AlwaysVisible Then
                m_find = New TextBox()
                AddHandler m_find.TextChanged, Sub() ApplyFilter()
                m_grid.Controls.Add(m_find)
            End If
            For Each col In VisibleColumns()
                If OptionsView.ShowAutoFilterRow Then
                    Dim tb As New TextBox With {.Enabled = Not col.IsUnbound, .Tag = col}
                    AddHandler tb.TextChanged, Sub() ApplyFilter()
                    AddHandler tb.Enter, Sub() BandEnter(False, col)
                    AddHandler tb.KeyDown, Sub(s, e) RaiseEvent KeyDown(Me, e)
                    m_filters(col) = tb
                    m_grid.Controls.Add(tb)
                End If
                If ShowsNewItemRow Then
                    Dim ed = CreateEditor(col)
                    If col.IsUnbound Then ed.Enabled = False
                    If TypeOf ed Is TextBox Then CType(ed, TextBox).BorderStyle = BorderStyle.FixedSingle
                    Dim changed As EventHandler = Sub() NewEditorChanged(col, ed)
                    Dim ev = ed.GetType().GetEvent("EditValueChanged")
                    If ev IsNot Nothing AndAlso ev.EventHandlerType Is GetType(EventHandler) Then ev.AddEventHandler(ed, changed) Else AddHandler ed.TextChanged, changed
                    AddHandler ed.Enter, Sub() BandEnter(True, col)
                    AddHandler ed.PreviewKeyDown, AddressOf Editor_PreviewKeyDown
                    AddHandler ed.KeyDown, AddressOf NewEditor_KeyDown
                    AddHandler ed.DoubleClick, Sub(s, e) If TypeOf ed Is TextBoxBase AndAlso CType(ed, TextBoxBase).ReadOnly Then RaiseEvent DoubleClick(Me, e)
                    If m_pending.ContainsKey(col) Then SetEditValue(ed, m_pending(col))
                    m_newEditors(col) = ed
                    m_grid.Controls.Add(ed)
                End If
            Next
            LayoutBands()
        End Sub

        Private Sub LayoutBands()
            If m_grid Is Nothing Then Return
            Dim line = m_grid.Font.Height + 9
            Dim top = If(m_find Is Nothing, 0, line + 2)
            Dim lines = If(m_filters.Count > 0, 1, 0) + If(m_newEditors.Count > 0, 1, 0)
            Dim hdr = m_grid.Font.Height + 10
            m_bandLine = If(lines > 0, line, 0)
            m_grid.ColumnHeadersHeight = top + hdr + lines * line
            m_headerText = New Rectangle(0, top, 0, hdr)
            If m_find IsNot Nothing Then m_find.SetBounds(2, 1, Math.Max(100, m_grid.ClientSize.Width \ 3), line)
            Dim y = top + hdr
            If m_filters.Count > 0 Then
                PlaceLine(m_filters.ToDictionary(Function(k) k.Key, Function(k) CType(k.Value, Control)), y, line)
                y += line
            End If
            PlaceLine(m_newEditors, y, line)
            LayoutFooter()
        End Sub

        Private Sub PlaceLine(editors As Dictionary(Of GridColumn, Control), y As Integer, h As Integer)
            For Each kv In editors
                Dim r = If(kv.Key.DgvColumn Is Nothing, Rectangle.Empty, m_grid.GetColumnDisplayRectangle(kv.Key.DgvColumn.Index, False))
                kv.Value.Visible = r.Width > 0
                ' An editor with an error leaves room in its column for the icon on its right.
                If r.Width > 0 Then kv.Value.SetBounds(r.X, y, r.Width - If(m_errorProvider.GetError(kv.Value) = "", 0, m_errorProvider.Icon.Width + 4), h)
            Next
        End Sub

        Private Sub BandEnter(isNew As Boolean, col As GridColumn)
            If isNew Then
                If Not m_focusNew AndAlso m_rowDirty AndAlso Not CommitRow() Then
                    m_grid.Focus()
                    Return
                End If
                CloseEditor(True)
                m_focusNew = True
                m_focusFilter = False
            Else
                If m_focusNew AndAlso Not LeaveNewRow() Then
                    FocusBandEditor(m_newEditors)
                    Return
                End If
                m_focusFilter = True
            End If
            m_focusedColumn = col
            CheckFocus()
            If Not isNew Then Return
            ' Entering a new-item cell opens its editor, as ShowEditor does. A cell ShowingEditor gives no
            ' editor is read-only; a double-click on it goes to the view.
            Dim shown = AllowShow()
            Dim tb = TryCast(m_newEditors(col), TextBoxBase)
            If tb IsNot Nothing AndAlso tb.ReadOnly = shown Then
                tb.ReadOnly = Not shown
                ShowNewValue(col)
            End If
            If Not shown Then Return
            m_entering = col
            RaiseEvent ShownEditor(Me, EventArgs.Empty)
            m_entering = Nothing
        End Sub

        Private Sub NewEditorChanged(col As GridColumn, ed As Control)
            If m_syncing OrElse ed.IsDisposed Then Return
            ' Typing in the new-item row focuses it, also where the focus never left its editor since the last row was added.
            If Not m_focusNew AndAlso ed.Focused Then BandEnter(True, col)
            StartNewRow()
            Dim v = GetEditValue(ed)
            Try
                v = ToFieldValue(col, v)
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException OrElse TypeOf ex Is ArgumentException
                ' Kept as typed; the row's commit tells of it.
            End Try
            m_pending(col) = v
            RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(GridControl.NewItemRowHandle, col, v))
        End Sub

        Private Sub NewEditor_KeyDown(sender As Object, e As KeyEventArgs)
            Dim col = m_focusedColumn
            RaiseEvent KeyDown(Me, e)
            ' A handler that moved the focus to another cell of the row took the key.
            If e.Handled OrElse m_focusedColumn IsNot col Then Return
            If e.KeyCode = Keys.Enter Then
                If UpdateCurrentRow() Then FocusBandEditor(m_newEditors)
                e.Handled = True
            ElseIf e.KeyCode = Keys.Escape Then
                CancelUpdateCurrentRow()
                e.Handled = True
            End If
        End Sub

        ''' <summary>Tab in the new-item row moves to its next cell (back: the one before); False at either end.</summary>
        Friend Function TabNewRow(back As Boolean) As Boolean
            Dim eds = m_newEditors.Values.Where(Function(c) c.Enabled).ToList()
            Dim i = eds.FindIndex(Function(c) c.ContainsFocus)
            Dim j = i + If(back, -1, 1)
            If i < 0 OrElse j < 0 OrElse j >= eds.Count Then Return False
            eds(j).Focus()
            Return True
        End Function

        ''' <summary>Clears the auto-filter row's conditions.</summary>
        Public Sub ClearColumnsFilter()
            For Each tb In m_filters.Values
                tb.Text = ""
            Next
            ApplyFilter()
        End Sub

        Private Shared Function LikeText(s As String) As String
            Dim sb As New System.Text.StringBuilder()
            For Each ch In s
                Select Case ch
                    Case "["c, "]"c, "*"c, "%"c : sb.Append("[").Append(ch).Append("]")
                    Case "'"c : sb.Append("''")
                    Case Else : sb.Append(ch)
                End Select
            Next
            Return sb.ToString()
        End Function

        ''' <summary>Keeps the rows matching the find text (in any shown column) and each auto-filter condition.</summary>
        Private Sub ApplyFilter()
            If m_grid Is Nothing Then Return
            Dim props = m_grid.ItemProperties()
            Dim field = Function(c As GridColumn) "Convert([" & props.Find(c.FieldName, True).Name & "], 'System.String')"
            Dim bound = Function(c As GridColumn) Not c.IsUnbound AndAlso props.Find(c.FieldName, True) IsNot Nothing
            Dim parts As New List(Of String)
            If m_find IsNot Nothing AndAlso m_find.Text.Trim() <> "" Then
                Dim any = VisibleColumns().Where(bound).Select(Function(c) field(c) & " LIKE '%" & LikeText(m_find.Text.Trim()) & "%'").ToList()
                If any.Count > 0 Then parts.Add("(" & String.Join(" OR ", any) & ")")
            End If
            For Each kv In m_filters
                If kv.Value.Text = "" OrElse Not bound(kv.Key) Then Continue For
                Dim t = LikeText(kv.Value.Text)
                Select Case kv.Key.OptionsFilter.AutoFilterCondition
                    Case AutoFilterCondition.Contains : parts.Add(field(kv.Key) & " LIKE '%" & t & "%'")
                    Case AutoFilterCondition.Equals : parts.Add(field(kv.Key) & " = '" & kv.Value.Text.Replace("'", "''") & "'")
                    Case Else : parts.Add(field(kv.Key) & " LIKE '" & t & "%'")
                End Select
            Next
            m_filterString = String.Join(" AND ", parts)
            Dim list = TryCast(m_grid.BoundList, IBindingListView)
            If list Is Nothing OrElse Not list.SupportsFiltering Then Return
            If m_filterString = "" Then list.RemoveFilter() Else list.Filter = m_filterString
            AfterRowsChanged()
        End Sub

#End Region

#Region "Footer"

        ''' <summary>Works out the column totals and shows them in the footer.</summary>
        Private Sub RefreshSummaries()
            If m_grid Is Nothing Then Return
            For Each col In Columns
                For Each item In col.Summary
                    item.SummaryValue = Calculate(item, If(Columns.ColumnByFieldName(item.FieldName), col))
                Next
            Next
            m_footer.Controls.Clear()
            m_footer.Visible = OptionsView.ShowFooter
            If OptionsView.ShowFooter Then
                For Each col In VisibleColumns()
                    If col.Summary.Count = 0 Then Continue For
                    m_footer.Controls.Add(New Label With {.Tag = col, .AutoSize = False, .TextAlign = ContentAlignment.MiddleRight, .Text = SummaryText(col)})
                Next
            End If
            LayoutFooter()
        End Sub

        Private Function SummaryText(col As GridColumn) As String
            Return String.Join(" ", col.Summary.Select(Function(i) String.Format(If(String.IsNullOrEmpty(i.DisplayFormat), "{0}", i.DisplayFormat), i.SummaryValue)))
        End Function

        Private Function Calculate(item As GridSummaryItem, col As GridColumn) As Object
            If item.SummaryType = SummaryItemType.Custom Then
                Dim e As New CustomSummaryEventArgs With {.Item = item, .SummaryProcess = CustomSummaryProcess.Start}
                RaiseEvent CustomSummaryCalculate(Me, e)
                For h = 0 To RowCount - 1
                    e.SummaryProcess = CustomSummaryProcess.Calculate
                    e.RowHandle = h
                    e.FieldValue = GetRowCellValue(h, col)
                    RaiseEvent CustomSummaryCalculate(Me, e)
                Next
                e.SummaryProcess = CustomSummaryProcess.Finalize
                RaiseEvent CustomSummaryCalculate(Me, e)
                Return e.TotalValue
            End If
            Dim values As New List(Of Object)
            For h = 0 To RowCount - 1
                Dim v = GetRowCellValue(h, col)
                If v IsNot Nothing AndAlso Not IsDBNull(v) Then values.Add(v)
            Next
            Select Case item.SummaryType
                Case SummaryItemType.Count : Return values.Count
                Case SummaryItemType.Sum : Return values.Sum(Function(v) CDec(v))
                Case SummaryItemType.Average : Return If(values.Count = 0, 0D, values.Average(Function(v) CDec(v)))
                Case SummaryItemType.Min : Return values.Min()
                Case SummaryItemType.Max : Return values.Max()
            End Select
            Return Nothing
        End Function

        Private Sub LayoutFooter()
            If m_grid Is Nothing Then Return
            m_footer.SetBounds(0, 0, m_grid.ClientSize.Width, If(OptionsView.ShowFooter, m_grid.Font.Height + 10, 0))
            For Each l As Label In m_footer.Controls
                Dim col = CType(l.Tag, GridColumn)
                ' A column the grid no longer holds (while the grid is disposed) has no place.
                If col.DgvColumn Is Nothing OrElse col.DgvColumn.Index < 0 OrElse col.DgvColumn.Index >= m_grid.Columns.Count Then Continue For
                Dim r = m_grid.GetColumnDisplayRectangle(col.DgvColumn.Index, False)
                l.SetBounds(r.X, 0, r.Width, m_footer.Height)
                l.Visible = r.Width > 0
            Next
            m_grid.FooterHeight = If(OptionsView.ShowFooter, m_footer.Height, 0)
            m_grid.LayoutBottom()
        End Sub

#End Region

#Region "Grid events"

        Private Sub Grid_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
            If m_building OrElse e.RowIndex < 0 OrElse e.RowIndex >= RowCount Then Return
            Dim col = TryCast(m_grid.Columns(e.ColumnIndex).Tag, GridColumn)
            If col Is Nothing Then Return
            Dim h = e.RowIndex
            Dim value = GetRowCellValue(h, col)
            Dim app As New AppearanceObject() With {.Font = e.CellStyle.Font}
            If OptionsView.EnableAppearanceEvenRow AndAlso h Mod 2 = 1 Then app.BackColor = PaintAppearance.EvenRow.BackColor
            RaiseEvent RowStyle(Me, New RowStyleEventArgs(h, app))
            app.Combine(col.AppearanceCell)
            RaiseEvent RowCellStyle(Me, New RowCellStyleEventArgs(h, col, value, app))
            Dim draw As New RowCellCustomDrawEventArgs(h, col, value, DisplayText(h, col, value), app, m_grid.GetCellDisplayRectangle(e.ColumnIndex, h, False))
            ' CustomDrawCell is raised while the cell is formatted, not painted, and no Graphics
            ' is passed. Only the DisplayText and the appearance left afterwards are used. In
            ' DevExpress the handler paints the cell itself with e.Graphics, and e.Handled skips
            ' the default drawing.
            RaiseEvent CustomDrawCell(Me, draw)
            e.Value = draw.DisplayText
            e.FormattingApplied = True
            If Not app.BackColor.IsEmpty Then e.CellStyle.BackColor = app.BackColor
            If Not app.ForeColor.IsEmpty Then e.CellStyle.ForeColor = app.ForeColor
            If app.Font IsNot Nothing Then e.CellStyle.Font = app.Font
        End Sub

        ''' <summary>With header lines, a column's caption is drawn above them.</summary>
        Private Sub Grid_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs)
            If e.RowIndex <> -1 OrElse e.ColumnIndex < 0 OrElse (m_bandLine = 0 AndAlso m_headerText.Y = 0) Then Return
            e.PaintBackground(e.CellBounds, False)
            Dim r As New Rectangle(e.CellBounds.X + 3, e.CellBounds.Y + m_headerText.Y, e.CellBounds.Width - 6, m_headerText.Height)
            TextRenderer.DrawText(e.Graphics, m_grid.Columns(e.ColumnIndex).HeaderText, m_grid.ColumnHeadersDefaultCellStyle.Font, r, m_grid.ColumnHeadersDefaultCellStyle.ForeColor,
                                  TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            e.Handled = True
        End Sub

        Private Sub Grid_CellClick(sender As Object, e As DataGridViewCellEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            ' A click on the row that was current under the filter row changes no cell: focus it here.
            If m_focusFilter Then
                m_focusFilter = False
                CheckFocus()
            End If
            ShowEditor()
        End Sub

        Private Sub Grid_Click(sender As Object, e As EventArgs)
            RaiseEvent Click(Me, e)
        End Sub

        Private Sub Grid_DoubleClick(sender As Object, e As EventArgs)
            RaiseEvent DoubleClick(Me, e)
        End Sub

        Private Sub Grid_MouseDown(sender As Object, e As MouseEventArgs)
            RaiseEvent MouseDown(Me, e)
        End Sub

        Private Sub Grid_KeyDown(sender As Object, e As KeyEventArgs)
            RaiseEvent KeyDown(Me, e)
            If e.Handled Then Return
            If e.KeyCode = Keys.F2 Then
                ShowEditor()
                e.Handled = True
            ElseIf e.KeyCode = Keys.Escape Then
                CancelUpdateCurrentRow()
            End If
        End Sub

        Private Sub Grid_KeyPress(sender As Object, e As KeyPressEventArgs)
            If Char.IsControl(e.KeyChar) OrElse m_editor IsNot Nothing Then Return
            ShowEditor()
            Dim tb = TryCast(m_editor, TextBoxBase)
            If tb IsNot Nothing Then
                tb.Text = e.KeyChar
                tb.SelectionStart = tb.TextLength
                e.Handled = True
            End If
        End Sub

        Private Sub Grid_CurrentCellChanged(sender As Object, e As EventArgs)
            If m_building OrElse (m_grid.CurrentCell Is Nothing AndAlso RowCount > 0) Then Return
            If m_editor IsNot Nothing AndAlso (m_grid.CurrentCell Is Nothing OrElse m_grid.CurrentCell.RowIndex <> m_editRow OrElse m_grid.Columns(m_grid.CurrentCell.ColumnIndex).Tag IsNot m_editCol) Then CloseEditor(True)
            If m_grid.ContainsFocus AndAlso m_grid.Focused Then
                m_focusNew = False
                m_focusFilter = False
            End If
            CheckFocus()
        End Sub

        Private Sub Grid_GotFocus(sender As Object, e As EventArgs)
            If m_focusNew Then
                If Not LeaveNewRow() Then
                    m_grid.BeginInvoke(New Action(Sub() FocusBandEditor(m_newEditors)))
                    Return
                End If
            End If
            m_focusFilter = False
            CheckFocus()
        End Sub

        ''' <summary>Posts the editor and validates the focused row's changes; False keeps the focus on the row.</summary>
        Friend Function CanLeaveRow() As Boolean
            If m_editor IsNot Nothing AndAlso Not PostEditor() Then Return False
            CloseEditor(False)
            If m_focusNew Then Return LeaveNewRow()
            Return CommitRow()
        End Function

        ' The grid control asks CanLeaveRow before a click or key moves to another row; this commits
        ' the rows left in other ways (the grid's own validation cannot be refused here).
        Private Sub Grid_RowValidating(sender As Object, e As DataGridViewCellCancelEventArgs)
            If m_building OrElse Not m_rowDirty OrElse e.RowIndex >= RowCount OrElse m_grid.Rows(e.RowIndex).DataBoundItem IsNot m_editItem Then Return
            If m_editor IsNot Nothing Then CloseEditor(True)
            CommitRow()
        End Sub

        Private Sub Grid_Validating(sender As Object, e As CancelEventArgs)
            If Not UpdateCurrentRow() Then e.Cancel = True
        End Sub

        Private Sub Grid_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs)
            ApplySort()
            AfterRowsChanged()
        End Sub

        Private Sub Grid_RowsChanged(sender As Object, e As EventArgs)
            If m_grid.IsHandleCreated Then m_grid.BeginInvoke(New Action(AddressOf AfterRowsChanged)) Else AfterRowsChanged()
        End Sub

        Private Sub Grid_Layout(sender As Object, e As EventArgs)
            LayoutBands()
            If m_editor IsNot Nothing AndAlso IsDataRow(m_editRow) Then m_editor.Bounds = m_grid.GetCellDisplayRectangle(m_editCol.DgvColumn.Index, m_editRow, False)
        End Sub

#End Region

#Region "Printing and export"

        ''' <summary>What the view shows: captions of the shown columns and the cells' display texts (then the totals).</summary>
        Public Function GetPrintTable() As DataTable
            Dim t As New DataTable()
            Dim cols = VisibleColumns()
            For Each c In cols
                Dim name = c.Caption
                Dim n = 2
                While t.Columns.Contains(name)
                    name = c.Caption & " " & n
                    n += 1
                End While
                t.Columns.Add(name, GetType(String))
            Next
            For h = 0 To RowCount - 1
                Dim row = h
                t.Rows.Add(cols.Select(Function(c) CObj(GetRowCellDisplayText(row, c))).ToArray())
            Next
            If OptionsView.ShowFooter AndAlso cols.Any(Function(c) c.Summary.Count > 0) Then
                t.Rows.Add(cols.Select(Function(c) CObj(If(c.Summary.Count > 0, SummaryText(c), ""))).ToArray())
            End If
            Return t
        End Function

        ''' <summary>Writes what the view shows to an Excel file.</summary>
        Public Sub ExportToXls(filePath As String, Optional options As DevExpress.XtraPrinting.XlsExportOptions = Nothing)
            ' The options argument is ignored. The file is an HTML table that Excel opens as a
            ' sheet (see cGridExport), not the binary XLS workbook that the DevExpress ExportToXls
            ' writes, and shown footer totals come as a last plain-text row.
            cGridExport.WriteXls(GetPrintTable(), filePath)
        End Sub

#End Region

    End Class

End Namespace
