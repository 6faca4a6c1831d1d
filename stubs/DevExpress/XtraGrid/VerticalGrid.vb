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
        Public Property Height As Integer = -1
        Public Property Visible As Boolean = True
        Public Property Tag As Object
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

    ''' <summary>A vertical grid: rows of captioned values, one value column a record.</summary>
    Public Class VGridControl
        Inherits DataGridView
        Implements ISupportInitialize

        Private m_source As Object
        Private m_initCount As Integer
        Private m_building As Boolean
        Private m_focused As BaseRow
        ' Which row and cell each grid row shows.
        Private ReadOnly m_cells As New List(Of Tuple(Of BaseRow, Integer))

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
        Public Property RecordWidth As Integer = 100
        Public Property RowHeaderWidth As Integer = 120

        Public Shadows Event CellValueChanged As CellValueChangedEventHandler
        Public Event FocusedRowChanged As FocusedRowChangedEventHandler
        Public Event InvalidValueException As InvalidValueExceptionEventHandler

        Public Shadows Property DataSource As Object
            Get
                Return m_source
            End Get
            Set(value As Object)
                m_source = value
                RefreshData()
            End Set
        End Property

        Public ReadOnly Property FocusedRow As BaseRow
            Get
                Return m_focused
            End Get
        End Property

        Private Function Records() As IList
            Return If(m_source Is Nothing, Nothing, CType(DevExpress.XtraGrid.GridControl.ResolveList(m_source, Nothing), IList))
        End Function

        Private Function Field(p As RowProperties) As PropertyDescriptor
            If m_source Is Nothing OrElse p.FieldName = "" Then Return Nothing
            Return DevExpress.XtraGrid.GridControl.ListItemProperties(m_source, Nothing).Find(p.FieldName, True)
        End Function

        ''' <summary>Shows the rows and records again.</summary>
        Public Sub RefreshData()
            If m_initCount > 0 Then Return
            m_building = True
            Try
                Columns.Clear()
                m_cells.Clear()
                Dim recs = Records()
                Dim n = If(recs Is Nothing, 1, recs.Count)
                Columns.Add(New DataGridViewTextBoxColumn With {.ReadOnly = True, .Width = RowHeaderWidth, .Frozen = True})
                For i = 1 To n
                    Columns.Add(New DataGridViewTextBoxColumn With {.Width = RecordWidth})
                Next
                For Each r In Rows.Where(Function(x) x.Visible)
                    Dim cells = r.CellProperties()
                    For c = 0 To cells.Count - 1
                        Dim values As New List(Of Object) From {cells(c).Caption}
                        For k = 0 To n - 1
                            Dim pd = Field(cells(c))
                            values.Add(If(pd Is Nothing, cells(c).Value, pd.GetValue(recs(k))))
                        Next
                        MyBase.Rows.Add(values.ToArray())
                        MyBase.Rows(MyBase.Rows.Count - 1).ReadOnly = cells(c).ReadOnly
                        m_cells.Add(Tuple.Create(r, c))
                    Next
                Next
            Finally
                m_building = False
            End Try
        End Sub

        Protected Overrides Sub OnCellValueChanged(e As DataGridViewCellEventArgs)
            MyBase.OnCellValueChanged(e)
            If m_building OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 1 Then Return
            Dim rc = m_cells(e.RowIndex)
            Dim p = rc.Item1.CellProperties()(rc.Item2)
            Dim value = MyBase.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            Dim pd = Field(p)
            Try
                If pd Is Nothing Then
                    p.Value = value
                Else
                    Dim t = If(Nullable.GetUnderlyingType(pd.PropertyType), pd.PropertyType)
                    pd.SetValue(Records()(e.ColumnIndex - 1), If(value Is Nothing OrElse IsDBNull(value), Nothing, Convert.ChangeType(value, t)))
                End If
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException OrElse TypeOf ex Is ArgumentException
                Dim ie As New InvalidValueExceptionEventArgs(ex.Message, ex, value)
                RaiseEvent InvalidValueException(Me, ie)
                If ie.ExceptionMode = ExceptionMode.DisplayError OrElse ie.ExceptionMode = ExceptionMode.Default Then MessageBox.Show(ie.ErrorText)
                Return
            End Try
            RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(rc.Item1, e.ColumnIndex - 1, rc.Item2, value))
        End Sub

        Protected Overrides Sub OnCurrentCellChanged(e As EventArgs)
            MyBase.OnCurrentCellChanged(e)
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

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            m_initCount += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If m_initCount > 0 Then m_initCount -= 1
            RefreshData()
        End Sub
    End Class

End Namespace
