' Stand-in for the vendor's DevExpress.XtraVerticalGrid library (the library can't be had here): a
' DataGridView turned on its side, one grid row a vertical-grid row (a multi-editor row gives one grid
' row per cell), the caption first and then the row's value for each record of DataSource (or the
' row's own Value when there is no DataSource).
Imports System.ComponentModel
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraVerticalGrid.Rows
Imports DevExpress.XtraVerticalGrid.Events

Namespace DevExpress.XtraVerticalGrid.Rows

    ''' <summary>The caption, field and editor of a row (or of one cell of a multi-editor row).</summary>
    Public Class RowProperties
        Public Property Caption As String = ""
        Public Property FieldName As String = ""
        Public Property RowEdit As RepositoryItem
        Public Property Value As Object
        Public Property [ReadOnly] As Boolean
        Public Property Width As Integer = 100
        ''' <summary>
        ''' Format is never applied in this stub: cells show the raw value. In the library, the
        ''' row's FormatInfo formats the displayed text.
        ''' </summary>
        Public Property Format As New DevExpress.Utils.FormatInfo
    End Class

    Public Class MultiEditorRowProperties
        Inherits RowProperties
    End Class

    Public Class MultiEditorRowPropertiesCollection
        Inherits System.Collections.ObjectModel.Collection(Of MultiEditorRowProperties)
        Public Sub AddRange(items As MultiEditorRowProperties())
            For Each i In items
                Add(i)
            Next
        End Sub
    End Class

    Public MustInherit Class BaseRow
        Inherits Component
        Public Property Name As String = ""
        ''' <summary>
        ''' Height is never read here, so every grid row keeps the DataGridView's own height. In the
        ''' library, a row's Height sizes that row.
        ''' </summary>
        Public Property Height As Integer = -1
        Public Property Visible As Boolean = True
        Public Property Tag As Object
        ''' <summary>
        ''' ChildRows are never shown in this stub, because RefreshData walks only the top-level
        ''' Rows. In the library, child rows appear nested under their parent row.
        ''' </summary>
        Public ReadOnly Property ChildRows As New VGridRows
        ''' <summary>The row's cells (one for an editor row).</summary>
        Friend MustOverride Function CellProperties() As IList(Of RowProperties)
    End Class

    Public Class EditorRow
        Inherits BaseRow
        Public ReadOnly Property Properties As New RowProperties
        Friend Overrides Function CellProperties() As IList(Of RowProperties)
            Return {Properties}
        End Function
    End Class

    Public Class MultiEditorRow
        Inherits BaseRow
        Public ReadOnly Property PropertiesCollection As New MultiEditorRowPropertiesCollection
        Friend Overrides Function CellProperties() As IList(Of RowProperties)
            Return PropertiesCollection.Cast(Of RowProperties)().ToList()
        End Function
    End Class

    Public Class VGridRows
        Inherits System.Collections.ObjectModel.Collection(Of BaseRow)
        Public Sub AddRange(rows As BaseRow())
            For Each r In rows
                Add(r)
            Next
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraVerticalGrid.Events

    Public Class CellValueChangedEventArgs
        Inherits EventArgs
        Public Sub New(row As BaseRow, recordIndex As Integer, cellIndex As Integer, value As Object)
            Me.Row = row
            Me.RecordIndex = recordIndex
            Me.CellIndex = cellIndex
            Me.Value = value
        End Sub
        Public ReadOnly Property Row As BaseRow
        Public ReadOnly Property RecordIndex As Integer
        Public ReadOnly Property CellIndex As Integer
        Public ReadOnly Property Value As Object
    End Class

    Public Class FocusedRowChangedEventArgs
        Inherits EventArgs
        Public Sub New(row As BaseRow, oldRow As BaseRow)
            Me.Row = row
            Me.OldRow = oldRow
        End Sub
        Public ReadOnly Property Row As BaseRow
        Public ReadOnly Property OldRow As BaseRow
    End Class

    Public Delegate Sub CellValueChangedEventHandler(sender As Object, e As CellValueChangedEventArgs)
    Public Delegate Sub FocusedRowChangedEventHandler(sender As Object, e As FocusedRowChangedEventArgs)

End Namespace

Namespace DevExpress.XtraVerticalGrid

    ''' <summary>A vertical grid: rows of captioned values, one value column a record. A row whose RowEdit is a
    ''' combo box is edited in an editor made from it, laid over the cell; a RowEdit text edit's RegEx mask is
    ''' checked when a value is posted.</summary>
    Public Class VGridControl
        Inherits DataGridView
        Implements ISupportInitialize

        Private m_source As Object
        Private m_initCount As Integer
        Private m_building As Boolean
        Private m_focused As BaseRow
        ' Which row and cell each grid row shows.
        Private ReadOnly m_cells As New List(Of Tuple(Of BaseRow, Integer))
        Private m_editor As Control
        Private m_editCell As DataGridViewCell

        Public Sub New()
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            AllowUserToResizeRows = False
            RowHeadersVisible = False
            ColumnHeadersVisible = False
            SelectionMode = DataGridViewSelectionMode.CellSelect
            MultiSelect = False
        End Sub

        Public Shadows ReadOnly Property Rows As New VGridRows
        Public ReadOnly Property RepositoryItems As New XtraBars.RepositoryItemCollection
        ''' <summary>
        ''' RecordWidth and RowHeaderWidth are read only when RefreshData rebuilds the columns, so a
        ''' later change has no effect until the next refresh. The library applies such changes at
        ''' once.
        ''' </summary>
        Public Property RecordWidth As Integer = 100
        Public Property RowHeaderWidth As Integer = 120

        Public Shadows Event CellValueChanged As CellValueChangedEventHandler
        Public Event FocusedRowChanged As FocusedRowChangedEventHandler
        Public Event InvalidValueException As InvalidValueExceptionEventHandler

        ''' <summary>The records; a source that tells of its changes (a DataTable's view) is followed.</summary>
        Public Shadows Property DataSource As Object
            Get
                Return m_source
            End Get
            Set(value As Object)
                Dim old = TryCast(Records(), IBindingList)
                If old IsNot Nothing Then RemoveHandler old.ListChanged, AddressOf Source_ListChanged
                m_source = value
                Dim bl = TryCast(Records(), IBindingList)
                If bl IsNot Nothing Then AddHandler bl.ListChanged, AddressOf Source_ListChanged
                RefreshData()
            End Set
        End Property

        Public Property FocusedRow As BaseRow
            Get
                Return m_focused
            End Get
            Set(value As BaseRow)
                FocusCell(value, FocusedRecord, FocusedRecordCellIndex)
            End Set
        End Property

        ''' <summary>The index of the focused record (-1 when none).</summary>
        Public Property FocusedRecord As Integer
            Get
                Return If(CurrentCell Is Nothing OrElse CurrentCell.ColumnIndex < 1, -1, CurrentCell.ColumnIndex - 1)
            End Get
            Set(value As Integer)
                FocusCell(m_focused, value, FocusedRecordCellIndex)
            End Set
        End Property

        ''' <summary>The focused cell of a multi-editor row (0 for an editor row).</summary>
        Public Property FocusedRecordCellIndex As Integer
            Get
                Return If(CurrentCell Is Nothing OrElse CurrentCell.RowIndex >= m_cells.Count, 0, m_cells(CurrentCell.RowIndex).Item2)
            End Get
            Set(value As Integer)
                FocusCell(m_focused, FocusedRecord, value)
            End Set
        End Property

        Private Sub FocusCell(row As BaseRow, record As Integer, cell As Integer)
            Dim i = m_cells.FindIndex(Function(t) t.Item1 Is row AndAlso t.Item2 = cell)
            If i < 0 Then i = m_cells.FindIndex(Function(t) t.Item1 Is row)
            If i >= 0 AndAlso record >= 0 AndAlso record < ColumnCount - 1 Then CurrentCell = MyBase.Rows(i).Cells(record + 1)
        End Sub

        Private Function Records() As IList
            Return If(m_source Is Nothing, Nothing, CType(DevExpress.XtraGrid.GridControl.ResolveList(m_source, Nothing), IList))
        End Function

        Private Function Field(p As RowProperties) As PropertyDescriptor
            If m_source Is Nothing OrElse p.FieldName = "" Then Return Nothing
            Return DevExpress.XtraGrid.GridControl.ListItemProperties(m_source, Nothing).Find(p.FieldName, True)
        End Function

        Private Function CellProps(gridRow As Integer) As RowProperties
            Return m_cells(gridRow).Item1.CellProperties()(m_cells(gridRow).Item2)
        End Function

        Private Function CellValue(p As RowProperties, record As Integer) As Object
            Dim pd = Field(p)
            Return If(pd Is Nothing, p.Value, pd.GetValue(Records()(record)))
        End Function

        ''' <summary>Shows the rows and records again (the focused cell stays where it was).</summary>
        Public Sub RefreshData()
            If m_initCount > 0 Then Return
            CloseEditor()
            Dim was = If(CurrentCell Is Nothing, Nothing, Tuple.Create(CurrentCell.RowIndex, CurrentCell.ColumnIndex))
            m_building = True
            Try
                Columns.Clear()
                m_cells.Clear()
                Dim recs = Records()
                Dim n = If(recs Is Nothing, 1, recs.Count)
                Columns.Add(New DataGridViewTextBoxColumn With {.ReadOnly = True, .Width = RowHeaderWidth, .Frozen = True})
                For i = 1 To n
                    Columns.Add(New DataGridViewTextBoxColumn With {.Width = RecordWidth, .CellTemplate = New TextCell})
                Next
                For Each r In Rows.Where(Function(x) x.Visible)
                    Dim cells = r.CellProperties()
                    For c = 0 To cells.Count - 1
                        Dim values As New List(Of Object) From {cells(c).Caption}
                        For k = 0 To n - 1
                            values.Add(CellValue(cells(c), k))
                        Next
                        MyBase.Rows.Add(values.ToArray())
                        MyBase.Rows(MyBase.Rows.Count - 1).ReadOnly = cells(c).ReadOnly
                        m_cells.Add(Tuple.Create(r, c))
                    Next
                Next
                If was IsNot Nothing AndAlso was.Item1 < RowCount AndAlso was.Item2 < ColumnCount Then CurrentCell = MyBase.Rows(was.Item1).Cells(was.Item2)
            Finally
                m_building = False
            End Try
        End Sub

        ''' <summary>Shows one record's values again.</summary>
        Private Sub RefreshRecord(record As Integer)
            m_building = True
            Try
                For i = 0 To m_cells.Count - 1
                    MyBase.Rows(i).Cells(record + 1).Value = CellValue(CellProps(i), record)
                Next
            Finally
                m_building = False
            End Try
        End Sub

        Private Sub Source_ListChanged(sender As Object, e As ListChangedEventArgs)
            If m_building OrElse m_initCount > 0 Then Return
            If e.ListChangedType = ListChangedType.ItemChanged AndAlso e.NewIndex >= 0 AndAlso e.NewIndex < ColumnCount - 1 Then RefreshRecord(e.NewIndex) Else RefreshData()
        End Sub

        Protected Overrides Sub OnCellFormatting(e As DataGridViewCellFormattingEventArgs)
            MyBase.OnCellFormatting(e)
            If e.ColumnIndex < 1 OrElse e.RowIndex < 0 OrElse e.RowIndex >= m_cells.Count Then Return
            Dim edit = TryCast(CellProps(e.RowIndex).RowEdit, RepositoryItemComboBox)
            If edit Is Nothing Then Return
            e.Value = edit.GetDisplayText(e.Value)
            e.FormattingApplied = True
        End Sub

        Protected Overrides Sub OnCellBeginEdit(e As DataGridViewCellCancelEventArgs)
            MyBase.OnCellBeginEdit(e)
            If e.Cancel OrElse e.ColumnIndex < 1 OrElse e.RowIndex >= m_cells.Count Then Return
            ' Only a combo-box RowEdit gets an in-place editor in this stub; any other repository
            ' item (check box, spin edit, date edit and so on) is edited as plain text. The
            ' library opens each repository item's own editor.
            Dim edit = TryCast(CellProps(e.RowIndex).RowEdit, RepositoryItemComboBox)
            If edit Is Nothing Then Return
            e.Cancel = True
            CloseEditor()
            Dim cell = MyBase.Rows(e.RowIndex).Cells(e.ColumnIndex)
            Dim ed = edit.CreateEditor()
            CObj(ed).EditValue = cell.Value
            ed.Bounds = GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, False)
            ' The editor's own dropdown may take the focus: the editor stays open then.
            AddHandler ed.Leave, Sub(s, ev) If IsHandleCreated Then BeginInvoke(New MethodInvoker(Sub() If s Is m_editor AndAlso Not ed.ContainsFocus AndAlso Not CType(ed, ComboBox).DroppedDown Then CloseEditor()))
            m_editCell = cell
            m_editor = ed
            Controls.Add(ed)
            ed.Focus()
        End Sub

        ''' <summary>Writes the open editor's value into its cell.</summary>
        Public Sub PostEditor()
            If m_editor Is Nothing Then Return
            Dim v = If(CObj(m_editor).EditValue, DBNull.Value)
            If Not Object.Equals(v, m_editCell.Value) Then m_editCell.Value = v
        End Sub

        ''' <summary>Posts and closes the open editor.</summary>
        Public Sub CloseEditor()
            If m_editor Is Nothing Then Return
            PostEditor()
            Dim ed = m_editor
            m_editor = Nothing
            Dim hadFocus = ed.ContainsFocus
            Controls.Remove(ed)
            ed.Dispose()
            If hadFocus Then Focus()
        End Sub

        Protected Overrides Sub OnCellValueChanged(e As DataGridViewCellEventArgs)
            MyBase.OnCellValueChanged(e)
            If m_building OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 1 Then Return
            Dim rc = m_cells(e.RowIndex)
            Dim p = CellProps(e.RowIndex)
            Dim value = MyBase.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            Dim empty = value Is Nothing OrElse IsDBNull(value) OrElse value.Equals("")
            Dim pd = Field(p)
            Try
                Dim te = TryCast(p.RowEdit, RepositoryItemTextEdit)
                ' Only a RegEx mask is enforced here, and only after the value is posted. Other
                ' mask types are ignored. The library applies every mask type while the user
                ' types.
                If te IsNot Nothing AndAlso te.Mask.MaskType = XtraEditors.Mask.MaskType.RegEx AndAlso Not empty AndAlso
                   Not System.Text.RegularExpressions.Regex.IsMatch(value.ToString(), "^(" & te.Mask.EditMask & ")$") Then Throw New FormatException(value.ToString())
                If pd Is Nothing Then
                    p.Value = value
                Else
                    Dim t = If(Nullable.GetUnderlyingType(pd.PropertyType), pd.PropertyType)
                    Dim rec = Records()(e.ColumnIndex - 1)
                    pd.SetValue(rec, If(empty, If(TypeOf rec Is DataRowView, DBNull.Value, Nothing), Convert.ChangeType(value, t)))
                End If
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException OrElse TypeOf ex Is ArgumentException
                Dim ie As New InvalidValueExceptionEventArgs(ex.Message, ex, value)
                RaiseEvent InvalidValueException(Me, ie)
                ' ExceptionMode.ThrowException is treated here like NoAction: nothing is thrown
                ' and the cell is reopened. The library rethrows the exception in that mode.
                If ie.ExceptionMode = ExceptionMode.DisplayError OrElse ie.ExceptionMode = ExceptionMode.Default Then MessageBox.Show(ie.ErrorText)
                ' The refused text stays in its cell, open again for correction.
                Dim cell = MyBase.Rows(e.RowIndex).Cells(e.ColumnIndex)
                If IsHandleCreated Then BeginInvoke(New MethodInvoker(Sub()
                                                                         If cell.DataGridView IsNot Me Then Return
                                                                         CurrentCell = cell
                                                                         BeginEdit(False)
                                                                     End Sub))
                Return
            End Try
            RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(rc.Item1, e.ColumnIndex - 1, rc.Item2, value))
        End Sub

        Protected Overrides Sub OnCurrentCellChanged(e As EventArgs)
            MyBase.OnCurrentCellChanged(e)
            If m_editor IsNot Nothing AndAlso CurrentCell IsNot m_editCell Then CloseEditor()
            If m_building OrElse CurrentCell Is Nothing OrElse CurrentCell.RowIndex >= m_cells.Count Then Return
            Dim r = m_cells(CurrentCell.RowIndex).Item1
            If r Is m_focused Then Return
            Dim old = m_focused
            m_focused = r
            RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(r, old))
        End Sub

        Protected Overrides Sub OnDataError(displayErrorDialogIfNoHandler As Boolean, e As DataGridViewDataErrorEventArgs)
            Dim ie As New InvalidValueExceptionEventArgs(e.Exception.Message, e.Exception, Nothing)
            RaiseEvent InvalidValueException(Me, ie)
            e.ThrowException = False
        End Sub

        ''' <summary>A value cell: the typed text is taken as it is, OnCellValueChanged converts it to the field's type.</summary>
        Private Class TextCell
            Inherits DataGridViewTextBoxCell
            Public Overrides Function ParseFormattedValue(formattedValue As Object, cellStyle As DataGridViewCellStyle, formattedValueTypeConverter As TypeConverter, valueTypeConverter As TypeConverter) As Object
                Return formattedValue
            End Function
        End Class

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            m_initCount += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If m_initCount > 0 Then m_initCount -= 1
            RefreshData()
        End Sub
    End Class

End Namespace
