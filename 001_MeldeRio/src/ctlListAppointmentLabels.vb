Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports FirebirdSql.Data.FirebirdClient
Imports MainWrk

''' <summary>
''' The list of appointment labels (APPOINTMENT_LABELS: name and colour) that frmListAppointmentLabels
''' shows. Rows are edited in place and saved when left; a double-click on the colour picks a new
''' one; Delete removes the focused label.
''' </summary>
Public Class ctlListAppointmentLabels

    ''' <summary>
    ''' Set to True only at the end of InitControl, once the grid layout and the data have both been
    ''' loaded.
    ''' </summary>
    Public Property CtlReady As Boolean = False

    Private _LoadingData As Boolean = False

    ''' <summary>
    ''' The flag also guards LoadGridData against running again while a fill is in progress, and
    ''' lblLoadingData shows for as long as it is set.
    ''' </summary>
    Public Property LoadingData As Boolean
        Set(ByVal Value As Boolean)
            _LoadingData = Value
            lblLoadingData.Visible = Value
        End Set
        Get
            Return _LoadingData
        End Get
    End Property

    Public Sub InitControl()
        ' The layout is applied before the rows are filled, and BeginUpdate/EndUpdate keep the
        ' grid from redrawing until both are done.
        GridCtlListAptLabels.BeginUpdate()
        LoadControlLayout()
        LoadGridData()
        CtlReady = True
        GridCtlListAptLabels.EndUpdate()
    End Sub

    Public Sub LoadGridData()
        ' A call made while a fill is still running returns at once, without loading the rows a
        ' second time.
        If LoadingData Then Exit Sub
        Try
            LoadingData = True
            ' The adapter is pointed at the shared connection on every call, so it uses whatever
            ' PubObjDB holds at that moment.
            Adapter.Connection = DirectCast(PubObjDB.Connection, FbConnection)
            Adapter.Fill(DsAppointmentLabels1.APPOINTMENT_LABELS)
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            ' The flag is reset even after a failed fill, so a later refresh is not blocked.
            LoadingData = False
        End Try
    End Sub

    Public Sub LoadControlLayout()
        LoadGridLayout(GridViewListAptLabels)
    End Sub

    Public Sub SaveControlLayout()
        SaveGridLayout(GridViewListAptLabels)
    End Sub

    ''' <summary>Sends every pending change of the table to the database.</summary>
    Private Sub SaveChanges()
        ' This runs after each row is posted and after each delete, so every change goes to the
        ' database one row at a time.
        Try
            Cursor.Current = Cursors.WaitCursor
            Adapter.Connection = DirectCast(PubObjDB.Connection, FbConnection)
            Adapter.Update(DsAppointmentLabels1.APPOINTMENT_LABELS)
            ' The open book takes the labels again, for its label menu and its appointments' colours.
            If PubFrmAsthenisRandevou IsNot Nothing Then PubFrmAsthenisRandevou.CtlAppointments1.LoadSchedulerData(ctlAppointments.enumSchedulerData.AppointmentsAndLabels, False)
        Catch ex As Exception
            ' On failure, every pending change in the table is dropped, so the grid goes back to
            ' the rows it last accepted and the edit that failed is not kept.
            DsAppointmentLabels1.APPOINTMENT_LABELS.RejectChanges()
            PubObjErr.ShowBadError(ex, "")
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub GridViewListAptLabels_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridViewListAptLabels.RowUpdated
        ' RowUpdated fires only after ValidateRow has accepted the row, so an unnamed label never
        ' reaches SaveChanges.
        SaveChanges()
    End Sub

    ''' <summary>A label needs a name.</summary>
    Private Sub GridViewListAptLabels_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridViewListAptLabels.ValidateRow
        ' An empty or null name marks the cell with an error and keeps the row open; Esc (see
        ' KeyDown) cancels the entry.
        If IsGridColumnNullOrEmpty(GridViewListAptLabels, e.RowHandle, colNAME) Then
            GridViewListAptLabels.SetColumnError(colNAME, String.Format(rm.GetString("PLEASE_FILL_IN_FIELD"), colNAME.Caption) & vbCrLf & rm.GetString("PRESS_ESC_TO_CANCEL_ENTRY"))
            e.Valid = False
            Beep()
        Else
            GridViewListAptLabels.SetColumnError(colNAME, "")
        End If
    End Sub

    Private Sub GridViewListAptLabels_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles GridViewListAptLabels.InvalidRowException
        ' NoAction suppresses the grid's own message, because the column error set in ValidateRow
        ' already tells the user what is wrong.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    ''' <summary>A new label starts white.</summary>
    Private Sub GridViewListAptLabels_InitNewRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridViewListAptLabels.InitNewRow
        ' The colour is stored as an ARGB integer; white is &HFFFFFFFF, which is -1 as an Int32.
        GridViewListAptLabels.SetRowCellValue(e.RowHandle, colCOLOR, Color.White.ToArgb)
    End Sub

    ''' <summary>The colour is chosen with the colour dialog, not typed.</summary>
    Private Sub GridViewListAptLabels_ShowingEditor(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GridViewListAptLabels.ShowingEditor
        ' Cancelling the editor on the colour column leaves the double-click colour dialog as the
        ' only way to change that value.
        e.Cancel = GridViewListAptLabels.FocusedColumn Is colCOLOR
    End Sub

    Private Sub GridViewListAptLabels_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridViewListAptLabels.DoubleClick
        If GridViewListAptLabels.FocusedColumn IsNot colCOLOR Then Exit Sub
        Dim iRow As Integer = GridViewListAptLabels.FocusedRowHandle
        ' Only a data row or the new-item row gets the dialog; group rows and an empty focus are
        ' skipped.
        If Not (GridViewListAptLabels.IsDataRow(iRow) OrElse GridViewListAptLabels.IsNewItemRow(iRow)) Then Exit Sub
        Using dlg As New ColorDialog
            Dim v As Object = GridViewListAptLabels.GetRowCellValue(iRow, colCOLOR)
            ' The dialog opens on the current colour; a null value leaves it on the dialog's
            ' default.
            If v IsNot Nothing AndAlso Not IsDBNull(v) Then dlg.Color = Color.FromArgb(CInt(v))
            If dlg.ShowDialog(Me) = DialogResult.OK Then
                GridViewListAptLabels.SetRowCellValue(iRow, colCOLOR, dlg.Color.ToArgb)
                ' For an existing row, UpdateCurrentRow posts the row, which leads through
                ' ValidateRow and RowUpdated to SaveChanges. On the new-item row the colour is
                ' only set, and the row is saved once it is completed with a name.
                If GridViewListAptLabels.IsDataRow(iRow) Then GridViewListAptLabels.UpdateCurrentRow()
            End If
        End Using
    End Sub

    Private Sub GridViewListAptLabels_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridViewListAptLabels.RowCellStyle
        ' The cell is painted in the colour it stores; a null value keeps the grid's default back
        ' colour.
        If e.Column Is colCOLOR AndAlso e.CellValue IsNot Nothing AndAlso Not IsDBNull(e.CellValue) Then
            e.Appearance.BackColor = Color.FromArgb(CInt(e.CellValue))
        End If
    End Sub

    Private Sub GridViewListAptLabels_CustomColumnDisplayText(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridViewListAptLabels.CustomColumnDisplayText
        ' The ARGB number is hidden, so the cell shows only its colour.
        If e.Column Is colCOLOR Then e.DisplayText = ""
    End Sub

    Private Sub GridViewListAptLabels_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridViewListAptLabels.KeyDown
        If e.KeyCode = Keys.Escape Then
            ' Esc discards the edits of the focused row that have not been posted yet.
            GridViewListAptLabels.CancelUpdateCurrentRow()
        ElseIf e.KeyCode = Keys.Delete AndAlso GridViewListAptLabels.IsDataRow(GridViewListAptLabels.FocusedRowHandle) Then
            If MessageBox.Show(rm.GetString("Q_DELETE"), rm.GetString("DELETE"), MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                ' Delete only marks the row; SaveChanges then sends the removal, and if that fails
                ' the row comes back through RejectChanges.
                GridViewListAptLabels.GetDataRow(GridViewListAptLabels.FocusedRowHandle).Delete()
                SaveChanges()
            End If
            ' The key is marked handled whether the user answers Yes or No, so the grid does not
            ' act on Delete itself.
            e.Handled = True
        End If
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        ' The refresh goes through LoadGridData, so it is ignored while a fill is running.
        LoadGridData()
    End Sub

End Class
