' A user control that lists treatment categories in a DevExpress grid, lets the user add, edit,
' delete and reorder them, and writes each change straight to the database. InitControl restores
' the saved grid layout and starts a load. LoadGridData hands a SELECT to the asynchronous
' receiver, and its onDatasetReturn handler merges the result into the bound dataset and restores
' focus. The LoadingData flag spans those two steps, so a second load is refused while one is
' pending. Edits are saved in RowUpdated, deletes go through the embedded navigator, and the
' up/down buttons swap SORT_ORDER with the neighbouring row and reload; each of these paths then
' calls ReloadfrmAstheneisTreatmentCombos.
Imports MainWrk
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Controls
Imports FirebirdSql.Data.FirebirdClient
Imports GenLib.General
Imports DevExpress.XtraEditors

Public Class ctlTreatmentCategories
#Region " Private variables "
    ''' <summary>
    ''' Raises onDatasetReturn, onConnectionRetry and onDatabaseException, which the handlers below
    ''' answer.
    ''' </summary>
    Private WithEvents AsyncDataReciever As New cAsyncDataReceiver
    Private _CtlReady As Boolean = False
    ''' <summary>
    ''' Set when a load starts and cleared only by the dataset-return or database-exception
    ''' handlers.
    ''' </summary>
    Private _LoadingData As Boolean = False
    ''' <summary>
    ''' Holds the click count of the last left mouse press; -1 means no pending click. MouseDown
    ''' writes it and ShowingEditor reads it.
    ''' </summary>
    Private ClickCount As Integer = -1
#End Region
#Region " Public Properties "
    Public Property CtlReady() As Boolean
        Set(ByVal value As Boolean)
            _CtlReady = value
        End Set
        Get
            Return _CtlReady
        End Get
    End Property
    ''' <summary>
    ''' Besides storing the flag, the setter shows or hides the loading label, so every change of
    ''' load state is visible to the user.
    ''' </summary>
    Public Property LoadingData() As Boolean
        Set(ByVal value As Boolean)
            _LoadingData = value
            lblLoadingData.Visible = value
        End Set
        Get
            Return _LoadingData
        End Get
    End Property
#End Region
#Region " Public Methods "
    ''' <summary>
    ''' BeginUpdate/EndUpdate keep the grid from redrawing while the layout and data are applied.
    ''' The final FocusNewRow(False) leaves the cursor in the description cell of the new-item row.
    ''' </summary>
    Public Sub InitControl()
        GridCtlTreatCat.BeginUpdate()
        LoadControlLayout()
        LoadGridData(False, False)
        CtlReady = True
        GridCtlTreatCat.EndUpdate()
        FocusNewRow(False)
    End Sub
    ''' <summary>
    ''' Places the buttons at the right edge of the focused row, centred vertically. For example,
    ''' with bounds Top 100 and Height 20, Bottom is 120 and the midpoint is 110, so btnUp ends at
    ''' 110 and btnDown starts one pixel below it. A negative handle (new-item row or no focus)
    ''' hides both.
    ''' </summary>
    Private Sub ShowSortOrderButtons()
        If GridViewTreatCat.FocusedRowHandle >= 0 Then
            Dim rect As Rectangle = GetRowBounds(GridViewTreatCat, GridViewTreatCat.FocusedRowHandle)
            btnUp.Left = rect.Right - btnUp.Width - 1
            btnDown.Left = btnUp.Left
            btnUp.Top = CInt(Math.Round(rect.Bottom - rect.Height / 2, 0)) - btnUp.Height
            btnDown.Top = btnUp.Bottom + 1
        End If
        btnDown.Visible = GridViewTreatCat.FocusedRowHandle >= 0
        btnUp.Visible = GridViewTreatCat.FocusedRowHandle >= 0
    End Sub
    ''' <summary>
    ''' With OnlyIfSelected the editor opens only if the new-item row already has focus. Otherwise
    ''' ForceInitialize ensures the grid exists before the new-item row and description column are
    ''' focused.
    ''' </summary>
    Public Sub FocusNewRow(ByVal OnlyIfSelected As Boolean)
        If OnlyIfSelected Then
            If GridViewTreatCat.FocusedRowHandle = DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                GridViewTreatCat.ShowEditor()
            End If
        Else
            GridCtlTreatCat.ForceInitialize()
            GridViewTreatCat.FocusedRowHandle = DevExpress.XtraGrid.GridControl.NewItemRowHandle
            GridViewTreatCat.FocusedColumn = colDESCRIPTION
            GridViewTreatCat.ShowEditor()
        End If
    End Sub
#End Region
#Region " Grid Loading/Unloading "
    ''' <summary>
    ''' Returns at once while a load is pending, beeping if asked. The up/down handlers pass
    ''' LoadInSameThread True; InitControl passes False.
    ''' </summary>
    Public Sub LoadGridData(ByVal BeepIfStillLoading As Boolean, ByVal LoadInSameThread As Boolean)
        Try
            If LoadingData Then
                If BeepIfStillLoading Then Beep()
                Exit Sub
            End If
            LoadingData = True

            Dim dsRet As dsPatientTreatment
            ' ID > 0 leaves rows with zero or negative IDs out of the grid.
            Dim sSQL As String = "SELECT ID, DESCRIPTION, SORT_ORDER " & _
                                 "FROM TREATMENT_CATEGORIES " & _
                                 "WHERE ID > 0 " & _
                                 "ORDER BY SORT_ORDER ASC"
            AsyncDataReciever.objDB = PubObjDB
            AsyncDataReciever.Ctl = Me
            dsRet = New dsPatientTreatment
            AsyncDataReciever.GetDatasetInNewThread(sSQL, dsRet, dsRet.TREATMENT_CATEGORIES.TableName, True, 0, LoadInSameThread)
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Remembers the focused row's ID before the table is cleared. For example, if ID 7 had focus,
    ''' LocateByValue finds ID 7 at its new position after the merge. Rn stays 0 when the focused
    ''' cell is empty, as on the new-item row, and focus then returns to the new-item row. The
    ''' editor opens only if the parent form holds focus, so a background load does not grab
    ''' keystrokes meant for another window.
    ''' </summary>
    Private Sub AsyncDataReciever_onDatasetReturn(ByVal oDataset As DataSet) Handles AsyncDataReciever.onDatasetReturn
        Try
            GridCtlTreatCat.BeginUpdate()
            Dim Rn As Integer = 0
            If GridViewTreatCat.GetFocusedRowCellValue(colID) IsNot Nothing Then Rn = CInt(GridViewTreatCat.GetFocusedRowCellValue(colID))
            DsPatientTreatment1.TREATMENT_CATEGORIES.Clear()
            DsPatientTreatment1.TREATMENT_CATEGORIES.Merge(TryCast(oDataset, dsPatientTreatment).TREATMENT_CATEGORIES)
            If Rn > 0 Then
                GridViewTreatCat.FocusedRowHandle = GridViewTreatCat.LocateByValue(0, colID, Rn)
            Else
                GridViewTreatCat.FocusedRowHandle = DevExpress.XtraGrid.GridControl.NewItemRowHandle
                GridViewTreatCat.FocusedColumn = colDESCRIPTION
                If Me.ParentForm.ContainsFocus Then GridViewTreatCat.ShowEditor()
            End If
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            ' Runs even when the merge fails, so the grid is redrawn and later loads are not
            ' blocked.
            GridCtlTreatCat.EndUpdate()
            LoadingData = False
        End Try
    End Sub
    ''' <summary>
    ''' Retry is passed ByRef, so the shared handler's decision reaches the receiver.
    ''' </summary>
    Private Sub AsyncDataReciever_onConnectionRetry(ByVal ex As Exception, ByVal sSQL As String, ByRef Retry As Boolean) Handles AsyncDataReciever.onConnectionRetry
        PubObjDB_onConnectionError(ex, sSQL, Retry)
    End Sub
    Private Sub AsyncDataReciever_onDatabaseException(ByVal ex As Exception) Handles AsyncDataReciever.onDatabaseException
        ' Cleared here so that a failed query does not block every later LoadGridData call.
        LoadingData = False
        PubObjErr.ShowBadError(ex, "")
    End Sub
#End Region
#Region "Control Functions"
    Public Sub LoadControlLayout()
        LoadGridLayout(GridViewTreatCat)
    End Sub
    Public Sub SaveControlLayout()
        SaveGridLayout(GridViewTreatCat)
    End Sub
#End Region
#Region " Grid Events "
    Private Sub GridViewTreatCat_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridViewTreatCat.FocusedRowChanged
       ShowSortOrderButtons()
    End Sub
    Private Sub GridViewTreatCat_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles GridViewTreatCat.InvalidRowException
        ' NoAction suppresses the grid's own error dialog. The column error set in ValidateRow is
        ' shown instead, and the row stays in edit.
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    Private Sub GridViewTreatCat_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridViewTreatCat.KeyDown
        ' Esc discards the pending row edit, which is also how the user leaves a row that fails
        ' validation.
        If e.KeyCode = Keys.Escape Then GridViewTreatCat.CancelUpdateCurrentRow()
    End Sub
    ''' <summary>
    ''' Runs after the grid commits a row to the DataTable. Update sends every pending insert and
    ''' update in that table, using the shared connection assigned just before.
    ''' </summary>
    Private Sub GridViewTreatCat_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridViewTreatCat.RowUpdated
        Try
            Cursor.Current = Cursors.WaitCursor
            TreatmenT_CATEGORIESTableAdapter1.Connection = PubObjDB.Connection
            TreatmenT_CATEGORIESTableAdapter1.Update(DsPatientTreatment1.TREATMENT_CATEGORIES)
            ShowSaved()
            ReloadfrmAstheneisTreatmentCombos()
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' ShowSaved and ShowDeleted share one timer; its tick hides both labels and stops itself, so
    ''' each message shows for one interval.
    ''' </summary>
    Private Sub ShowSaved()
        lblSaved.Visible = True
        tmrSaved.Enabled = True
    End Sub
    Private Sub ShowDeleted()
        lblDeleteted.Visible = True
        tmrSaved.Enabled = True
    End Sub
    Private Sub tmrSaved_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrSaved.Tick
        lblSaved.Visible = False
        lblDeleteted.Visible = False
        tmrSaved.Enabled = False
    End Sub

    ''' <summary>
    ''' The row is invalid when the description is DBNull or only whitespace. The message gets the
    ''' localised hint about Esc on a new line. Clearing the error with an empty string when the row
    ''' is valid removes a mark left by an earlier attempt.
    ''' </summary>
    Private Sub GridViewTreatCat_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridViewTreatCat.ValidateRow
        Dim MyView As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        Dim ErrText As String = vbNewLine & rm.GetString("PRESS_ESC_TO_CANCEL_ENTRY")
        Try
            If MyView.GetRowCellValue(e.RowHandle, colDESCRIPTION) Is DBNull.Value OrElse
            MyView.GetRowCellDisplayText(e.RowHandle, colDESCRIPTION).Trim = "" Then
                MyView.SetColumnError(colDESCRIPTION, String.Concat(rm.GetString("DESCRIPTION_REQUIRED_TO_SAVE"), ErrText))
                e.Valid = False
            Else
                MyView.SetColumnError(colDESCRIPTION, "")
            End If
            If e.Valid Then Return
            Beep()
            SetFocusOnColumnError(GridViewTreatCat, Nothing)
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' For Remove, the focused DataRow is deleted only after the user confirms, then pushed through
    ''' the adapter. e.Handled is set even when the user answers No, so the navigator never runs its
    ''' own removal. Append focuses the description column before adding, so the editor opens there.
    ''' </summary>
    Private Sub GridControl_Datanavigator_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs)
        Dim ior As DataRow = Nothing
        Try
            If e.Button.ButtonType = NavigatorButtonType.Remove Then
                If e.Button.ButtonType = NavigatorButtonType.Remove Then 'remove
                    If XtraMessageBox.Show(rm.GetString("Q_DELETE_CATEGORY"), rm.GetString("DELETE"), MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                        ior = GridViewTreatCat.GetDataRow(GridViewTreatCat.FocusedRowHandle)
                        ior.Delete()
                        TreatmenT_CATEGORIESTableAdapter1.Connection = PubObjDB.Connection
                        TreatmenT_CATEGORIESTableAdapter1.Update(DsPatientTreatment1.TREATMENT_CATEGORIES)
                        ShowDeleted()
                        ReloadfrmAstheneisTreatmentCombos()
                    End If
                    e.Handled = True
                End If
            ElseIf e.Button.ButtonType = NavigatorButtonType.Append Then
                GridViewTreatCat.FocusedColumn = colDESCRIPTION
                GridViewTreatCat.AddNewRow()
                GridViewTreatCat.ShowEditor()
                e.Handled = True
            End If
        Catch ex As Exception
            ' If the delete fails, RejectChanges restores the row in the table and ClearErrors
            ' drops any row error, so the grid matches the database again.
            e.Handled = True
            If ior IsNot Nothing Then
                ior.RejectChanges()
                ior.ClearErrors()
            End If
            ShowError(rm.GetString("CANNOT_DELETE"), rm.GetString("CANNOT_DELETE_CATEGORY"), ex.ToString())
        End Try
    End Sub
#End Region
#Region " Custom Properties "
#End Region
#Region " Constructor "
    ''' <summary>
    ''' The navigator is reached through a property, so its ButtonClick handler is attached here
    ''' with AddHandler instead of Handles.
    ''' </summary>
    Sub New()
        ' This call is required by auto entry 
        InitializeComponent()

        ' Add any initialization after the call to InitializeComponent() 
        AddHandler GridCtlTreatCat.EmbeddedNavigator.ButtonClick, New DevExpress.XtraEditors.NavigatorButtonClickEventHandler(AddressOf Me.GridControl_Datanavigator_ButtonClick)

    End Sub
#End Region
    ''' <summary>
    ''' Returns Rectangle.Empty when the view has no row info for the handle.
    ''' </summary>
    Private Function GetRowBounds(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView, ByVal rowhandle As Integer) As Rectangle
        Dim vi As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo = TryCast(view.GetViewInfo(), DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo)
        Dim ri As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridRowInfo = vi.GetGridRowInfo(rowhandle)
        If ri Is Nothing Then
            Return Rectangle.Empty
        Else
            Return ri.Bounds
        End If
    End Function

    ''' <summary>
    ''' Exits when there are fewer than two rows or the focused row is last in the data source. The
    ''' index-based neighbour matches the grid order only because the table was loaded ordered by
    ''' SORT_ORDER. The neighbour is first set to NULL so no two rows share a value mid-swap. For
    ''' example, focused 3 and next 5 become NULL on the next row, 5 on the focused row, then 3 on
    ''' the next row. The reload runs in the same thread so the new order is in place before the
    ''' combos reload.
    ''' </summary>
    Private Sub btnDown_Click(sender As Object, e As System.EventArgs) Handles btnDown.Click
        Try
            Cursor.Current = Cursors.WaitCursor
            If DsPatientTreatment1.TREATMENT_CATEGORIES.Count < 2 OrElse GridViewTreatCat.GetDataSourceRowIndex(GridViewTreatCat.FocusedRowHandle) = DsPatientTreatment1.TREATMENT_CATEGORIES.Count - 1 Then Exit Sub
            Dim iRow As Integer = GridViewTreatCat.GetDataSourceRowIndex(GridViewTreatCat.FocusedRowHandle)
            Dim iSort As Integer = DirectCast(DsPatientTreatment1.TREATMENT_CATEGORIES.Rows(iRow), dsPatientTreatment.TREATMENT_CATEGORIESRow).SORT_ORDER
            Dim iNextSort As Integer = DirectCast(DsPatientTreatment1.TREATMENT_CATEGORIES.Rows(iRow + 1), dsPatientTreatment.TREATMENT_CATEGORIESRow).SORT_ORDER
            Dim sSQL(2) As String
            sSQL(0) = String.Format("UPDATE TREATMENT_CATEGORIES SET SORT_ORDER = NULL WHERE ID={0}", DirectCast(DsPatientTreatment1.TREATMENT_CATEGORIES.Rows(iRow + 1), dsPatientTreatment.TREATMENT_CATEGORIESRow).ID)
            sSQL(1) = String.Format("UPDATE TREATMENT_CATEGORIES SET SORT_ORDER = {1} WHERE ID={0}", DirectCast(DsPatientTreatment1.TREATMENT_CATEGORIES.Rows(iRow), dsPatientTreatment.TREATMENT_CATEGORIESRow).ID, iNextSort)
            sSQL(2) = String.Format("UPDATE TREATMENT_CATEGORIES SET SORT_ORDER = {1} WHERE ID={0}", DirectCast(DsPatientTreatment1.TREATMENT_CATEGORIES.Rows(iRow + 1), dsPatientTreatment.TREATMENT_CATEGORIESRow).ID, iSort)
            PubObjDB.ExecuteSQLArray(sSQL)
            LoadGridData(False, True)
            ReloadfrmAstheneisTreatmentCombos()
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of btnDown_Click using the previous row; exits when the focused row is first in the
    ''' data source.
    ''' </summary>
    Private Sub btnUp_Click(sender As Object, e As System.EventArgs) Handles btnUp.Click
        Try
            Cursor.Current = Cursors.WaitCursor
            If DsPatientTreatment1.TREATMENT_CATEGORIES.Count < 2 OrElse GridViewTreatCat.GetDataSourceRowIndex(GridViewTreatCat.FocusedRowHandle) = 0 Then Exit Sub
            Dim iRow As Integer = GridViewTreatCat.GetDataSourceRowIndex(GridViewTreatCat.FocusedRowHandle)
            Dim iSort As Integer = DirectCast(DsPatientTreatment1.TREATMENT_CATEGORIES.Rows(iRow), dsPatientTreatment.TREATMENT_CATEGORIESRow).SORT_ORDER
            Dim iPrevSort As Integer = DirectCast(DsPatientTreatment1.TREATMENT_CATEGORIES.Rows(iRow - 1), dsPatientTreatment.TREATMENT_CATEGORIESRow).SORT_ORDER
            Dim sSQL(2) As String
            sSQL(0) = String.Format("UPDATE TREATMENT_CATEGORIES SET SORT_ORDER = NULL WHERE ID={0}", DirectCast(DsPatientTreatment1.TREATMENT_CATEGORIES.Rows(iRow - 1), dsPatientTreatment.TREATMENT_CATEGORIESRow).ID)
            sSQL(1) = String.Format("UPDATE TREATMENT_CATEGORIES SET SORT_ORDER = {1} WHERE ID={0}", DirectCast(DsPatientTreatment1.TREATMENT_CATEGORIES.Rows(iRow), dsPatientTreatment.TREATMENT_CATEGORIESRow).ID, iPrevSort)
            sSQL(2) = String.Format("UPDATE TREATMENT_CATEGORIES SET SORT_ORDER = {1} WHERE ID={0}", DirectCast(DsPatientTreatment1.TREATMENT_CATEGORIES.Rows(iRow - 1), dsPatientTreatment.TREATMENT_CATEGORIESRow).ID, iSort)
            PubObjDB.ExecuteSQLArray(sSQL)
            LoadGridData(False, True)
            ReloadfrmAstheneisTreatmentCombos()
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Only left-button presses update ClickCount; other buttons leave the last value in place.
    ''' </summary>
    Private Sub GridViewTreatCat_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles GridViewTreatCat.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ClickCount = e.Clicks
        End If
    End Sub
    ''' <summary>
    ''' On existing rows, a single left click only selects the row and does not open the editor,
    ''' while a double click (Clicks 2) or a count of -1 lets it open. The new-item row always
    ''' opens. Resetting to -1 after allowing the editor keeps a stale double-click count from being
    ''' reused.
    ''' </summary>
    Private Sub GridViewTreatCat_ShowingEditor(sender As Object, e As CancelEventArgs) Handles GridViewTreatCat.ShowingEditor
        If Me.GridViewTreatCat.FocusedRowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
            e.Cancel = (Me.ClickCount = 1)
            If Not e.Cancel Then
                Me.ClickCount = -1
            End If
        End If
    End Sub

End Class
