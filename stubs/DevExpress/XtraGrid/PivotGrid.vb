' Stand-in for the vendor's DevExpress.XtraPivotGrid library (the library can't be had here): a
' DataGridView that shows its DataSource summed by the row and column fields (dates grouped by year,
' quarter or month), with a total after each group and grand totals.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Globalization
Imports System.Windows.Forms
Imports DevExpress.Utils

Namespace DevExpress.XtraPivotGrid

    Public Enum PivotArea
        RowArea = 0
        ColumnArea
        FilterArea
        DataArea
    End Enum

    Public Enum PivotGroupInterval
        [Default] = 0
        DateYear
        DateQuarter
        DateMonth
    End Enum

    Public Enum PivotSortOrder
        Ascending = 0
        Descending
    End Enum

    Public Enum PivotGridValueType
        Value = 0
        Total
        GrandTotal
    End Enum

    Public Class PivotGridFieldOptions
        Public Property ShowValues As Boolean = True
    End Class

    ''' <summary>
    ''' Nothing reads these appearances, so no style set here reaches the grid's cells or captions,
    ''' unlike DevExpress, where each styles its part of the field.
    ''' </summary>
    Public Class PivotGridFieldAppearances
        Public ReadOnly Property Cell As New AppearanceObject
        Public ReadOnly Property Header As New AppearanceObject
        Public ReadOnly Property Value As New AppearanceObject
        Public ReadOnly Property ValueTotal As New AppearanceObject
    End Class

    ''' <summary>A field of the pivot grid: the rows' or columns' values, or the summed data.</summary>
    Public Class PivotGridField
        Inherits Component
        Private m_width As Integer = 100
        Friend Owner As PivotGridControl

        Public Property Name As String = ""
        Public Property FieldName As String = ""
        Public Property UnboundFieldName As String = ""
        Public Property Caption As String = ""
        Public Property Area As PivotArea
        Public Property AreaIndex As Integer
        Public Property Visible As Boolean = True
        Public Property GroupInterval As PivotGroupInterval
        Public Property SortOrder As PivotSortOrder
        Public ReadOnly Property CellFormat As New FormatInfo
        Public ReadOnly Property ValueFormat As New FormatInfo
        Public ReadOnly Property TotalValueFormat As New FormatInfo
        Public ReadOnly Property Options As New PivotGridFieldOptions
        Public ReadOnly Property Appearance As New PivotGridFieldAppearances

        ''' <summary>The width of the field's column (row fields) or of its cells.</summary>
        Public Property Width As Integer
            Get
                Return m_width
            End Get
            Set(value As Integer)
                m_width = value
                ' Only row fields' widths reach the grid, through ApplyWidths, which sizes the
                ' frozen caption columns. A column or data field's Width is stored but never
                ' applied, unlike DevExpress, where it sets the width of that field's cells.
                If Owner IsNot Nothing Then Owner.ApplyWidths()
            End Set
        End Property

        ''' <summary>The value a record gives this field: its date's year, quarter or month when grouped.</summary>
        Friend Function KeyOf(raw As Object) As Object
            If raw Is Nothing OrElse IsDBNull(raw) Then Return Nothing
            If TypeOf raw Is Date Then
                Dim d = CDate(raw)
                Select Case GroupInterval
                    Case PivotGroupInterval.DateYear : Return d.Year
                    Case PivotGroupInterval.DateQuarter : Return (d.Month - 1) \ 3 + 1
                    Case PivotGroupInterval.DateMonth : Return d.Month
                End Select
            End If
            Return raw
        End Function

        Public Overrides Function ToString() As String
            Return Caption
        End Function
    End Class

    Public Class PivotGridFieldCollection
        Inherits System.Collections.ObjectModel.Collection(Of PivotGridField)
        Private ReadOnly m_owner As PivotGridControl
        Friend Sub New(owner As PivotGridControl)
            m_owner = owner
        End Sub
        Public Sub AddRange(fields As PivotGridField())
            For Each f In fields
                Add(f)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As PivotGridField)
            MyBase.InsertItem(index, item)
            item.Owner = m_owner
        End Sub
    End Class

    ''' <summary>
    ''' Nothing reads these flags, so there is no customization form, field dragging or group
    ''' expanding to switch. In DevExpress, each flag turns its feature on or off.
    ''' </summary>
    Public Class PivotGridOptionsCustomization
        Public Property AllowCustomizationForm As Boolean = True
        Public Property AllowDrag As Boolean = True
        Public Property AllowEdit As Boolean = True
        Public Property AllowExpand As Boolean = True
        Public Property AllowExpandOnDoubleClick As Boolean = True
    End Class

    ''' <summary>
    ''' Nothing reads these flags, so setting one to False hides nothing. The grid always shows its
    ''' DataGridView column headers, unlike DevExpress, where each flag hides its header area.
    ''' </summary>
    Public Class PivotGridOptionsView
        Public Property GroupFieldsInCustomizationWindow As Boolean = True
        Public Property ShowColumnHeaders As Boolean = True
        Public Property ShowDataHeaders As Boolean = True
        Public Property ShowFilterHeaders As Boolean = True
    End Class

    ''' <summary>
    ''' These appearances are stored but never applied. Total and grand-total rows are made bold by
    ''' Rebuild whatever is set here, unlike DevExpress, where these objects style the cells and
    ''' field values.
    ''' </summary>
    Public Class PivotGridAppearances
        Public ReadOnly Property Cell As New AppearanceObject
        Public ReadOnly Property FieldValue As New AppearanceObject
        Public ReadOnly Property FieldValueTotal As New AppearanceObject
        Public ReadOnly Property FieldValueGrandTotal As New AppearanceObject
    End Class

    ''' <summary>The focused cell of the data area (X: data column, Y: row; -1 on the row captions).</summary>
    Public Class PivotGridCells
        Private ReadOnly m_owner As PivotGridControl
        Friend Sub New(owner As PivotGridControl)
            m_owner = owner
        End Sub
        Public ReadOnly Property FocusedCell As Point
            Get
                Return m_owner.FocusedDataCell()
            End Get
        End Property
    End Class

    Public Class PivotCellValueEventArgs
        Inherits EventArgs
        Friend Sub New(dataField As PivotGridField, value As Object, columnIndex As Integer, rowIndex As Integer)
            Me.DataField = dataField
            Me.Value = value
            Me.ColumnIndex = columnIndex
            Me.RowIndex = rowIndex
        End Sub
        Public ReadOnly Property DataField As PivotGridField
        Public Property Value As Object
        Public ReadOnly Property ColumnIndex As Integer
        Public ReadOnly Property RowIndex As Integer
    End Class

    Public Class PivotFieldDisplayTextEventArgs
        Inherits EventArgs
        Friend Sub New(field As PivotGridField, value As Object, valueType As PivotGridValueType, displayText As String)
            Me.Field = field
            Me.Value = value
            Me.ValueType = valueType
            Me.DisplayText = displayText
        End Sub
        Public ReadOnly Property Field As PivotGridField
        Public ReadOnly Property Value As Object
        Public ReadOnly Property ValueType As PivotGridValueType
        Public Property DisplayText As String
    End Class

    Public Class PopupMenuShowingEventArgs
        Inherits EventArgs
        ''' <summary>
        ''' Nothing reads Allow, and the stub has no menu of its own, so setting it to False changes
        ''' nothing. In DevExpress, setting it to False stops the built-in menu from showing.
        ''' </summary>
        Public Property Allow As Boolean = True
        Public Property Point As Point
    End Class

    Public Delegate Sub PivotCellValueEventHandler(sender As Object, e As PivotCellValueEventArgs)
    Public Delegate Sub PivotFieldDisplayTextEventHandler(sender As Object, e As PivotFieldDisplayTextEventArgs)
    Public Delegate Sub PopupMenuShowingEventHandler(sender As Object, e As PopupMenuShowingEventArgs)

    ''' <summary>The pivot grid: its DataSource summed by row and column fields, shown as a grid.</summary>
    Public Class PivotGridControl
        Inherits DataGridView
        Implements ISupportInitialize, DevExpress.XtraPrinting.IPrintable

        ''' <summary>A line of an axis: the values of its first Level fields (Level = all fields: a plain value; fewer: a total).</summary>
        Private Class AxisEntry
            Public Values As Object()
            Public Level As Integer
            Public Function Matches(fields As List(Of PivotGridField), keys As Object()) As Boolean
                For i = 0 To Level - 1
                    If Not Object.Equals(keys(i), Values(i)) Then Return False
                Next
                Return True
            End Function
        End Class

        Private Class DataColumnInfo
            Public Entry As AxisEntry
            Public Field As PivotGridField
        End Class

        Private m_source As Object
        Private m_list As IBindingList
        Private m_updateCount, m_initCount As Integer
        Private m_building As Boolean
        Private m_rowFields, m_colFields As New List(Of PivotGridField)
        Private m_rowEntries As New List(Of AxisEntry)
        Private m_dataCols As New List(Of DataColumnInfo)

        Public Sub New()
            Fields = New PivotGridFieldCollection(Me)
            Cells = New PivotGridCells(Me)
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            AllowUserToResizeRows = False
            [ReadOnly] = True
            MultiSelect = False
            RowHeadersVisible = False
            BackgroundColor = SystemColors.Window
            ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.True
            ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        End Sub

        Public ReadOnly Property Fields As PivotGridFieldCollection
        Public ReadOnly Property Cells As PivotGridCells
        Public ReadOnly Property OptionsCustomization As New PivotGridOptionsCustomization
        Public ReadOnly Property OptionsView As New PivotGridOptionsView
        Public ReadOnly Property Appearance As New PivotGridAppearances

        Public Event CustomCellValue As PivotCellValueEventHandler
        Public Event FieldValueDisplayText As PivotFieldDisplayTextEventHandler
        Public Event FocusedCellChanged As EventHandler
        Public Event PopupMenuShowing As PopupMenuShowingEventHandler

        ''' <summary>A DataTable, DataView, BindingSource or list of the records to sum.</summary>
        Public Shadows Property DataSource As Object
            Get
                Return m_source
            End Get
            Set(value As Object)
                If m_list IsNot Nothing Then RemoveHandler m_list.ListChanged, AddressOf List_Changed
                m_source = value
                m_list = TryCast(If(value Is Nothing, Nothing, DevExpress.XtraGrid.GridControl.ResolveList(value, Nothing)), IBindingList)
                If m_list IsNot Nothing Then AddHandler m_list.ListChanged, AddressOf List_Changed
                RefreshData()
            End Set
        End Property

        Private Sub List_Changed(sender As Object, e As ListChangedEventArgs)
            RefreshData()
        End Sub

        Public Sub BeginUpdate()
            m_updateCount += 1
        End Sub

        Public Sub EndUpdate()
            If m_updateCount > 0 Then m_updateCount -= 1
            RefreshData()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            m_initCount += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If m_initCount > 0 Then m_initCount -= 1
            RefreshData()
        End Sub

        ''' <summary>Sums the records again and shows them.</summary>
        Public Sub RefreshData()
            If m_updateCount > 0 OrElse m_initCount > 0 Then Return
            Rebuild()
        End Sub

        Public Sub BestFit()
            AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
        End Sub

        ''' <summary>The first data column and row shown (scrolls the grid).</summary>
        Public Property LeftTopCoord As Point
            Get
                Return New Point(Math.Max(0, FirstDisplayedScrollingColumnIndex - m_rowFields.Count), Math.Max(0, FirstDisplayedScrollingRowIndex))
            End Get
            Set(value As Point)
                Try
                    If m_dataCols.Count > 0 Then FirstDisplayedScrollingColumnIndex = m_rowFields.Count + Math.Max(0, Math.Min(value.X, m_dataCols.Count - 1))
                    If Rows.Count > 0 Then FirstDisplayedScrollingRowIndex = Math.Max(0, Math.Min(value.Y, Rows.Count - 1))
                Catch ex As InvalidOperationException
                    ' No room to scroll (the grid has no size yet).
                End Try
            End Set
        End Property

        ''' <summary>The value of a row field at a row index, or of a column field at a data column index (Nothing for a total of it).</summary>
        Public Function GetFieldValue(field As PivotGridField, index As Integer) As Object
            Dim entry As AxisEntry = Nothing
            Dim level = m_rowFields.IndexOf(field)
            If level >= 0 Then
                If index >= 0 AndAlso index < m_rowEntries.Count Then entry = m_rowEntries(index)
            Else
                level = m_colFields.IndexOf(field)
                If level >= 0 AndAlso index >= 0 AndAlso index < m_dataCols.Count Then entry = m_dataCols(index).Entry
            End If
            If entry Is Nothing OrElse level >= entry.Level Then Return Nothing
            Return entry.Values(level)
        End Function

        Friend Function FocusedDataCell() As Point
            If CurrentCell Is Nothing Then Return New Point(-1, -1)
            Return New Point(CurrentCell.ColumnIndex - m_rowFields.Count, CurrentCell.RowIndex)
        End Function

        Private Function AreaFields(area As PivotArea) As List(Of PivotGridField)
            Return Fields.Where(Function(f) f.Visible AndAlso f.Area = area AndAlso f.FieldName <> "").OrderBy(Function(f) f.AreaIndex).ToList()
        End Function

        ''' <summary>The axis lines: each value under its parent's, a total after each group, the grand total last.</summary>
        Private Function BuildAxis(fields As List(Of PivotGridField), keys As List(Of Object())) As List(Of AxisEntry)
            Dim result As New List(Of AxisEntry)
            AddLevel(fields, keys, 0, New Object(fields.Count - 1) {}, result)
            result.Add(New AxisEntry With {.Values = New Object(fields.Count - 1) {}, .Level = 0})
            Return result
        End Function

        Private Sub AddLevel(fields As List(Of PivotGridField), keys As List(Of Object()), level As Integer, prefix As Object(), result As List(Of AxisEntry))
            If level >= fields.Count Then Return
            Dim values = keys.Where(Function(k) Enumerable.Range(0, level).All(Function(i) Object.Equals(k(i), prefix(i)))).Select(Function(k) k(level)).Distinct().
                OrderBy(Function(v) v, Comparer(Of Object).Create(Function(a, b) Compare(a, b))).ToList()
            If fields(level).SortOrder = PivotSortOrder.Descending Then values.Reverse()
            For Each v In values
                Dim p = CType(prefix.Clone(), Object())
                p(level) = v
                If level = fields.Count - 1 Then
                    result.Add(New AxisEntry With {.Values = p, .Level = fields.Count})
                Else
                    AddLevel(fields, keys, level + 1, p, result)
                    result.Add(New AxisEntry With {.Values = p, .Level = level + 1})
                End If
            Next
        End Sub

        Private Shared Function Compare(a As Object, b As Object) As Integer
            If a Is Nothing Then Return If(b Is Nothing, 0, -1)
            If b Is Nothing Then Return 1
            If TypeOf a Is IComparable AndAlso a.GetType() Is b.GetType() Then Return CType(a, IComparable).CompareTo(b)
            Return String.Compare(a.ToString(), b.ToString(), StringComparison.CurrentCulture)
        End Function

        ''' <summary>The caption of an axis line's value (FieldValueDisplayText may change it).</summary>
        Private Function ValueText(fields As List(Of PivotGridField), entry As AxisEntry, level As Integer) As String
            If entry.Level = 0 Then Return If(level = 0, "Grand Total", "")
            If level >= entry.Level Then Return ""
            Dim f = fields(level)
            Dim v = entry.Values(level)
            Dim type = If(level = entry.Level - 1 AndAlso entry.Level < fields.Count, PivotGridValueType.Total, PivotGridValueType.Value)
            Dim text As String
            If type = PivotGridValueType.Total AndAlso f.TotalValueFormat.FormatType <> FormatType.None AndAlso f.TotalValueFormat.FormatString <> "" Then
                text = f.TotalValueFormat.GetDisplayText(v)
            ElseIf f.ValueFormat.FormatType <> FormatType.None AndAlso f.ValueFormat.FormatString <> "" Then
                text = f.ValueFormat.GetDisplayText(v)
            ElseIf f.GroupInterval = PivotGroupInterval.DateMonth AndAlso TypeOf v Is Integer Then
                text = CultureInfo.CurrentCulture.DateTimeFormat.GetMonthName(CInt(v))
            Else
                text = If(v Is Nothing, "", v.ToString())
            End If
            If type = PivotGridValueType.Total AndAlso f.TotalValueFormat.FormatString = "" Then text &= " Total"
            Dim e As New PivotFieldDisplayTextEventArgs(f, v, type, text)
            RaiseEvent FieldValueDisplayText(Me, e)
            Return e.DisplayText
        End Function

        Private Sub Rebuild()
            If m_building Then Return
            m_building = True
            Try
                Columns.Clear()
                m_rowFields = AreaFields(PivotArea.RowArea)
                m_colFields = AreaFields(PivotArea.ColumnArea)
                Dim dataFields = AreaFields(PivotArea.DataArea)
                Dim props = DevExpress.XtraGrid.GridControl.ListItemProperties(m_source, Nothing)
                Dim records As New List(Of Object)
                If m_source IsNot Nothing Then
                    For Each r In CType(DevExpress.XtraGrid.GridControl.ResolveList(m_source, Nothing), IEnumerable)
                        records.Add(r)
                    Next
                End If
                Dim keyOf = Function(r As Object, fs As List(Of PivotGridField)) fs.Select(Function(f) f.KeyOf(props.Find(f.FieldName, True)?.GetValue(r))).ToArray()
                Dim rowKeys = records.Select(Function(r) keyOf(r, m_rowFields)).ToList()
                Dim colKeys = records.Select(Function(r) keyOf(r, m_colFields)).ToList()
                m_rowEntries = BuildAxis(m_rowFields, rowKeys)
                Dim colEntries = BuildAxis(m_colFields, colKeys)
                m_dataCols = New List(Of DataColumnInfo)
                For Each ce In colEntries
                    For Each df In dataFields
                        If df.Options.ShowValues OrElse ce.Level < m_colFields.Count Then m_dataCols.Add(New DataColumnInfo With {.Entry = ce, .Field = df})
                    Next
                Next
                For Each f In m_rowFields
                    Columns.Add(New DataGridViewTextBoxColumn With {.HeaderText = f.Caption, .Frozen = True, .SortMode = DataGridViewColumnSortMode.NotSortable, .Tag = f})
                Next
                For Each dc In m_dataCols
                    Dim parts As New List(Of String)
                    For i = 0 To m_colFields.Count - 1
                        Dim s = ValueText(m_colFields, dc.Entry, i)
                        If s <> "" Then parts.Add(s)
                    Next
                    If dataFields.Count > 1 OrElse parts.Count = 0 Then parts.Add(dc.Field.Caption)
                    Dim col As New DataGridViewTextBoxColumn With {.HeaderText = String.Join(" / ", parts), .SortMode = DataGridViewColumnSortMode.NotSortable}
                    col.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    Columns.Add(col)
                Next
                For y = 0 To m_rowEntries.Count - 1
                    Dim re = m_rowEntries(y)
                    Dim cellsText As New List(Of Object)
                    For i = 0 To m_rowFields.Count - 1
                        cellsText.Add(ValueText(m_rowFields, re, i))
                    Next
                    For x = 0 To m_dataCols.Count - 1
                        Dim dc = m_dataCols(x)
                        Dim p = props.Find(dc.Field.FieldName, True)
                        Dim sum As Decimal = 0
                        Dim any = False
                        For k = 0 To records.Count - 1
                            If Not re.Matches(m_rowFields, rowKeys(k)) OrElse Not dc.Entry.Matches(m_colFields, colKeys(k)) OrElse p Is Nothing Then Continue For
                            Dim v = p.GetValue(records(k))
                            If v Is Nothing OrElse IsDBNull(v) Then Continue For
                            sum += Convert.ToDecimal(v)
                            any = True
                        Next
                        Dim e As New PivotCellValueEventArgs(dc.Field, If(any, CObj(sum), Nothing), x, y)
                        RaiseEvent CustomCellValue(Me, e)
                        cellsText.Add(dc.Field.CellFormat.GetDisplayText(e.Value))
                    Next
                    Rows.Add(cellsText.ToArray())
                    If re.Level < m_rowFields.Count Then Rows(Rows.Count - 1).DefaultCellStyle.Font = New Font(Font, FontStyle.Bold)
                Next
                ApplyWidths()
            Finally
                m_building = False
            End Try
        End Sub

        Friend Sub ApplyWidths()
            For i = 0 To Math.Min(m_rowFields.Count, Columns.Count) - 1
                Columns(i).Width = Math.Max(Columns(i).MinimumWidth, m_rowFields(i).Width)
            Next
        End Sub

        ''' <summary>Mono's grid scrolls by whole columns and rows, showing first the one its scroll bar's value falls in,
        ''' and gives each bar, as it paints, the range of the columns' (rows') size less a page, which ends inside a column
        ''' (row): the last column stayed cut at the right edge (and the last row could stay under the horizontal bar).
        ''' Each range is made to end at the first column (row) from which the rest fits beside (above) the other bar,
        ''' and the value Mono's range cut short is given back.</summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim x = HorizontalScrollBar.Value, y = VerticalScrollBar.Value
            MyBase.OnPaint(e)
            FitScrollRange(HorizontalScrollBar, x, Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).Select(Function(c) c.Width).ToList(), HorizontalScrollBar.Width)
            FitScrollRange(VerticalScrollBar, y, Rows.Cast(Of DataGridViewRow)().Where(Function(r) r.Visible).Select(Function(r) r.Height).ToList(), VerticalScrollBar.Height - If(ColumnHeadersVisible, ColumnHeadersHeight, 0))
        End Sub

        Private Shared Sub FitScrollRange(bar As ScrollBar, value As Integer, sizes As List(Of Integer), room As Integer)
            If Not bar.Visible Then Return
            Dim rest = sizes.Sum(), start = 0
            For Each s In sizes
                If rest <= room Then Exit For
                rest -= s
                start += s
            Next
            bar.Maximum = start + bar.LargeChange - 1
            bar.Value = Math.Min(value, start)
        End Sub

        Protected Overrides Sub OnCurrentCellChanged(e As EventArgs)
            MyBase.OnCurrentCellChanged(e)
            If Not m_building Then RaiseEvent FocusedCellChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If e.Button = MouseButtons.Right Then RaiseEvent PopupMenuShowing(Me, New PopupMenuShowingEventArgs With {.Point = e.Location})
        End Sub

        Public Function GetPrintTable() As DataTable Implements DevExpress.XtraPrinting.IPrintable.GetPrintTable
            Dim t As New DataTable()
            For Each c As DataGridViewColumn In Columns
                Dim name = c.HeaderText.Replace(Environment.NewLine, " ")
                Dim n = 2
                While t.Columns.Contains(name)
                    name = c.HeaderText.Replace(Environment.NewLine, " ") & " " & n
                    n += 1
                End While
                t.Columns.Add(name, GetType(String))
            Next
            For Each r As DataGridViewRow In Rows
                t.Rows.Add(r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) CObj(If(c.Value, "").ToString())).ToArray())
            Next
            Return t
        End Function

        ''' <summary>Writes the shown grid to an Excel file.</summary>
        Public Sub ExportToXls(filePath As String, Optional options As DevExpress.XtraPrinting.XlsExportOptions = Nothing)
            ' The options argument is ignored, and the table from GetPrintTable is written as it
            ' is, unlike DevExpress, where the export options shape the file.
            DevExpress.XtraGrid.cGridExport.WriteXls(GetPrintTable(), filePath)
        End Sub
    End Class

End Namespace
