' Shows rows from ESODA_EKSODA together with payment rows from ODONTOTEXNITIPLIRWMES,
' PROMITHEFTIPLIRWMES and PAYMENTS in one editable DevExpress grid. InitControl must run first: it
' loads the saved layout, starts the load and sets CtlReady. LoadGridData starts two background
' queries through AsyncDataReciever, one for rows and one for categories, and both results come
' back in AsyncDataReciever_onDatasetReturn in either order. The two loaded flags and
' EsodaEksodaTableBuffer make sure the rows are merged into ListDataset only after the categories
' are in; LoadingData stays set until both have arrived, and then SelectRow positions the grid.
' Only rows whose HOST_TYPE is Unknown can be edited or deleted here, and each save or delete
' writes ListDataset.ESODA_EKSODA through Firebird_TableAdapter and raises DataUpdated.
Imports MainWrk
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraReports
Imports DevExpress.XtraPrinting
Public Class ctlListEsodaEksoda
    ''' <summary>
    ''' Raised after a row is saved in GridViewList_RowUpdated and after a confirmed delete from the
    ''' navigator, so a host can react to the changed data.
    ''' </summary>
    Public Shadows Event DataUpdated()

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        rep.DataSource = ListDataset.ESODA_EKSODA_CATEGORIES
        rep.ValueMember = ListDataset.ESODA_EKSODA_CATEGORIES.IDColumn.ColumnName
        rep.DisplayMember = ListDataset.ESODA_EKSODA_CATEGORIES.CATEGORYColumn.ColumnName
        GridCtlList.RepositoryItems.Add(rep)
        colCATEGORY.ColumnEdit = rep
        ' When rm is Nothing the navigator keeps its default text; LoadGridData also returns at
        ' once in that case.
        If rm IsNot Nothing Then
            GridCtlList.EmbeddedNavigator.TextStringFormat = rm.GetString("RECORD_X_OF_TOTAL")
        End If
        ' Attached in code rather than with Handles; the handler takes over the Remove and Append
        ' buttons.
        AddHandler GridCtlList.EmbeddedNavigator.ButtonClick, AddressOf GridControl_Datanavigator_ButtonClick
    End Sub

    ''' <summary>
    ''' The year of this value chooses which year LoadGridData queries, and its month is what
    ''' SelectRow positions on.
    ''' </summary>
    Public Property SelectedDate() As Date?
    ''' <summary>
    ''' A new date in the already loaded year only moves the focus. For example, a March value
    ''' followed by a July value of the same year calls SelectRow, while a value in another year
    ''' reloads.
    ''' </summary>
    Public Sub SetSelectedDate(selectedDate As Date?)
        If Me.SelectedDate.HasValue AndAlso Me.SelectedDate.Value.Year = selectedDate.Value.Year Then
            Me.SelectedDate = selectedDate
            SelectRow()
        Else
            ' During a load the stored date is left alone, so the running query and the later
            ' SelectRow keep using the same date; RefreshData then beeps and returns because
            ' LoadingData is still set.
            If Not Me.LoadingData Then Me.SelectedDate = selectedDate
            RefreshData()
        End If
    End Sub
    ''' <summary>
    ''' Set to True only near the end of InitControl, after layout, data load and scroll-bar hookup
    ''' have been started.
    ''' </summary>
    Public Property CtlReady As Boolean = False

    Private _LoadingData As Boolean = False
    ''' <summary>
    ''' Guards LoadGridData against overlapping loads, and shows lblLoadingData for as long as it is
    ''' True.
    ''' </summary>
    Public Property LoadingData() As Boolean
        Set(value As Boolean)
            _LoadingData = value
            lblLoadingData.Visible = value
        End Set
        Get
            Return _LoadingData
        End Get
    End Property

    ''' <summary>
    ''' BeginUpdate holds back redrawing while the layout is applied and the load is started.
    ''' LoadGridData returns before any data arrive. Focus moves to the new item row only after
    ''' EndUpdate.
    ''' </summary>
    Public Sub InitControl()
        GridCtlList.BeginUpdate()
        LoadControlLayout()
        LoadGridData(False)
        ' The returned scroll bar is treated as a VScrollBar; its VisibleChanged keeps PanelTop
        ' clear of it.
        Dim vs = GetXtraGirdVScrollBar(GridCtlList)
        AddHandler CType(vs, DevExpress.XtraEditors.VScrollBar).VisibleChanged, AddressOf VScrollBar_VisibleChanged
        ' Called once by hand because VisibleChanged fires only on later changes, not for the
        ' current state.
        VScrollBar_VisibleChanged(vs, Nothing)
        CtlReady = True
        GridCtlList.EndUpdate()
        FocusNewRow(False)
    End Sub

    ''' <summary>
    ''' With OnlyIfSelected True it only opens the editor when the new item row is already focused;
    ''' otherwise it moves focus to the new item row on CATEGORY.
    ''' </summary>
    Public Sub FocusNewRow(ByVal OnlyIfSelected As Boolean)
        If OnlyIfSelected Then
            If GridViewList.FocusedRowHandle = DevExpress.XtraGrid.GridControl.NewItemRowHandle Then GridViewList.ShowEditor()
        Else
            ' Makes the grid build its view so the focus calls below act on it; focus stays where
            ' it is while the find panel is showing.
            GridCtlList.ForceInitialize()
            If GridViewList.IsFindPanelVisible Then Exit Sub
            GridViewList.FocusedRowHandle = GridControl.NewItemRowHandle
            GridViewList.FocusedColumn = colCATEGORY
            GridViewList.ShowEditor()
        End If
    End Sub

    ''' <summary>
    ''' Returns right after both queries are started; the results are applied in
    ''' AsyncDataReciever_onDatasetReturn. It does nothing when rm is Nothing.
    ''' </summary>
    Public Sub LoadGridData(ByVal BeepIfStillLoading As Boolean)
        If rm Is Nothing Then Exit Sub
        Try
            ' A second call during a load is dropped, and it beeps only when asked to: RefreshData
            ' asks, InitControl does not.
            If LoadingData Then
                If BeepIfStillLoading Then Beep()
                Exit Sub
            Else
                LoadingData = True
            End If
            ' Cleared so the return handler knows that neither result of this load has arrived
            ' yet.
            IsEsodaEksodaLoaded = False
            IsEsodaEksodaCategoriesLoaded = False

            If Not Me.SelectedDate.HasValue Then
                Me.SelectedDate = Now
            End If
            ' The range normally starts on 1 January of the selected year. A role of
            ' LessThanOneMonth instead starts 60 days before now, whatever year is selected.
            Dim StartDate As Date = New Date(Me.SelectedDate.Value.Year, 1, 1)
            If PubActiveUserRole.EsodaEksoda = cUserRole.EsodaEksodaRights.LessThanOneMonth Then StartDate = DateAdd(DateInterval.Day, -60, Now)
            Dim EndDate As Date
            ' For the current or a later year the range has no real upper end (31 December of
            ' Date.MaxValue.Year), so future-dated rows are listed; for a past year it stops on 31
            ' December of that year.
            If Me.SelectedDate.Value.Year >= Now.Year Then
                EndDate = New Date(Date.MaxValue.Year, 12, 31)
            Else
                EndDate = New Date(Me.SelectedDate.Value.Year, 12, 31)
            End If
            Dim oDF As New GenLib.cDateFuncs
            ' Produces BETWEEN start AND end, each date wrapped in the database's date quote
            ' character after MinDate/MaxDate and GetAmericanDate; the same clause is placed as
            ' {4} in all four subqueries.
            Dim sWhereClause As String = String.Format("BETWEEN {0}{1}{0} AND {0}{2}{0}", PubObjDB.DBFace.GetDateSQLChar(),
                                                       oDF.GetAmericanDate(oDF.MinDate(StartDate)), oDF.GetAmericanDate(oDF.MaxDate(EndDate)))

            ' UNION ALL gives all four sources one column shape. Own rows get HOSTID 0 and
            ' HOST_TYPE Unknown; payment rows carry their HOSTID, their Hosts value and a name
            ' from the joined table. PAYMENTS fills ESODA_AMOUNT and the other two fill
            ' EKSODA_AMOUNT. The newest-first order is what SelectRow walks.
            Dim sSQL As String = String.Format("SELECT ID, TRANSACTION_DATE, CATEGORY, ESODA_AMOUNT, EKSODA_AMOUNT, NOTES, HOSTID, HOST_TYPE, HOST_DESCRIPTION FROM ( " & _
                                               "SELECT ID, TRANSACTION_DATE, CATEGORY, ESODA_AMOUNT, EKSODA_AMOUNT, NOTES, 0 AS HOSTID, {0} AS HOST_TYPE, NULL AS HOST_DESCRIPTION FROM ESODA_EKSODA WHERE TRANSACTION_DATE {4} " & _
                                               " UNION ALL " & _
                                               "SELECT ODONTOTEXNITIPLIRWMES.ID, IMEROMINIAKATAXWRISIS AS TRANSACTION_DATE, NULL AS CATEGORY, NULL AS ESODA_AMOUNT, POSO AS EKSODA_AMOUNT, NOTES, HOSTID, {1} AS HOST_TYPE, ODONTOTEXNITES.ODONTOTEXNITIS AS HOST_DESCRIPTION FROM ODONTOTEXNITIPLIRWMES INNER JOIN ODONTOTEXNITES ON ODONTOTEXNITES.ID = ODONTOTEXNITIPLIRWMES.HOSTID WHERE IMEROMINIAKATAXWRISIS {4} " & _
                                               " UNION ALL " & _
                                               "SELECT PROMITHEFTIPLIRWMES.ID, IMEROMINIAKATAXWRISIS AS TRANSACTION_DATE, NULL AS CATEGORY, NULL AS ESODA_AMOUNT, POSO AS EKSODA_AMOUNT, NOTES, HOSTID, {2} AS HOST_TYPE, PROMITHEFTES.PROMITHEFTIS AS HOST_DESCRIPTION FROM PROMITHEFTIPLIRWMES INNER JOIN PROMITHEFTES ON PROMITHEFTES.ID = PROMITHEFTIPLIRWMES.HOSTID WHERE IMEROMINIAKATAXWRISIS {4} " & _
                                               " UNION ALL " & _
                                               " SELECT PAYMENTS.ID, TRANSACTIONDATE AS TRANSACTION_DATE, NULL AS CATEGORY, THEVALUE AS ESODA_AMOUNT, NULL AS EKSODA_AMOUNT, NOTES, HOSTID, {3} AS HOST_TYPE, ASTHENEIS.EPONIMO || ' ' || ASTHENEIS.ONOMA AS HOST_DESCRIPTION FROM PAYMENTS INNER JOIN ASTHENEIS ON ASTHENEIS.ID = PAYMENTS.HOSTID WHERE TRANSACTIONDATE {4} " & _
                                               ") " & _
                                               "ORDER BY TRANSACTION_DATE DESC",
                                               CInt(Hosts.Unknown), CInt(Hosts.OdontotechnitisPayment),
                                               CInt(Hosts.ProductSupplierPayment), CInt(Hosts.PatientPayment),
                                               sWhereClause)
            ' Categories are read in full, with no date filter.
            Dim sSQLCategories$ = "SELECT ID, CATEGORY, TYPE FROM ESODA_EKSODA_CATEGORIES"

            ' Both queries go through the same receiver, so both results arrive in the same
            ' handler.
            With AsyncDataReciever
                .objDB = PubObjDB
                .Ctl = Me
                If Not rm Is Nothing Then
                    ' The single tmp row marks the categories result; the rows buffer leaves tmp
                    ' empty. The return handler tells the two results apart by that count, 1 or 0.
                    Dim tblCategoriesBuffer As New dsEsodaEksoda
                    tblCategoriesBuffer.tmp.AddtmpRow(tblCategoriesBuffer.tmp.NewtmpRow)
                    .GetDatasetInNewThread(sSQLCategories,
                                           tblCategoriesBuffer, ListDataset.ESODA_EKSODA_CATEGORIES.TableName, True, 0, False)
                End If
                Dim tblBuffer As New dsEsodaEksoda
                .GetDatasetInNewThread(sSQL, tblBuffer, ListDataset.ESODA_EKSODA.TableName, True, 0, False)
            End With
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub
    Private Property IsEsodaEksodaLoaded As Boolean = False
    Private Property IsEsodaEksodaCategoriesLoaded As Boolean = False
    ''' <summary>
    ''' Holds the returned rows when they arrive before the categories, until the categories result
    ''' merges them.
    ''' </summary>
    Private Property EsodaEksodaTableBuffer As dsEsodaEksoda.ESODA_EKSODADataTable
    ''' <summary>
    ''' Rows arriving first are parked in EsodaEksodaTableBuffer; rows arriving second are merged at
    ''' once. Either way ListDataset.ESODA_EKSODA is filled only when the category table already is,
    ''' so every CATEGORY ID meets loaded categories.
    ''' </summary>
    Private Sub AsyncDataReciever_onDatasetReturn(ByVal oDataset As System.Data.DataSet) Handles AsyncDataReciever.onDatasetReturn
        Try
            If oDataset.Tables(ListDataset.tmp.TableName).Rows.Count = 0 Then
                ' Each BeginUpdate in this handler is paired with the single EndUpdate in Finally.
                GridCtlList.BeginUpdate()
                If IsEsodaEksodaCategoriesLoaded Then
                    ListDataset.ESODA_EKSODA.Clear()
                    ListDataset.ESODA_EKSODA.Merge(TryCast(oDataset, dsEsodaEksoda).ESODA_EKSODA)
                Else
                    EsodaEksodaTableBuffer = TryCast(oDataset, dsEsodaEksoda).ESODA_EKSODA
                End If

                ' After a result is applied, focus goes to the auto-filter row on CATEGORY. The
                ' editor is opened only when the parent form holds focus, so a background load
                ' does not take the keyboard from another window.
                If GridViewList.FocusedRowHandle <> GridControl.AutoFilterRowHandle Then
                    GridViewList.FocusedRowHandle = GridControl.AutoFilterRowHandle
                    GridViewList.FocusedColumn = colCATEGORY
                    If Me.ParentForm.ContainsFocus Then GridViewList.ShowEditor()
                End If
                IsEsodaEksodaLoaded = True
            End If
            If oDataset.Tables(ListDataset.tmp.TableName).Rows.Count = 1 Then
                GridCtlList.BeginUpdate()

                ListDataset.ESODA_EKSODA_CATEGORIES.Clear()
                ListDataset.ESODA_EKSODA_CATEGORIES.Merge(TryCast(oDataset, dsEsodaEksoda).ESODA_EKSODA_CATEGORIES)

                If IsEsodaEksodaLoaded Then
                    ListDataset.ESODA_EKSODA.Clear()
                    ListDataset.ESODA_EKSODA.Merge(EsodaEksodaTableBuffer)
                End If

                If GridViewList.FocusedRowHandle <> GridControl.AutoFilterRowHandle Then
                    GridViewList.FocusedRowHandle = GridControl.AutoFilterRowHandle
                    GridViewList.FocusedColumn = colCATEGORY
                    If Me.ParentForm.ContainsFocus Then GridViewList.ShowEditor()
                End If
                IsEsodaEksodaCategoriesLoaded = True
            End If
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            GridCtlList.EndUpdate()
            ' LoadingData stays True until both flags are set, and SelectRow runs only then. This
            ' also runs after an exception, so a failed merge can leave LoadingData True.
            LoadingData = Not (IsEsodaEksodaCategoriesLoaded And IsEsodaEksodaLoaded)
            If Not LoadingData Then SelectRow()
        End Try
    End Sub

    ''' <summary>
    ''' Walks the rows in data-source order, which is newest first from the query, and focuses the
    ''' first row dated on or before the end of the selected month. Each data-source index is turned
    ''' into a grid handle with GetRowHandle. Any exception, including one raised when SelectedDate
    ''' is Nothing, is ignored and the focus stays where it was.
    ''' </summary>
    Private Sub SelectRow()
        Try
            Dim cnt As Integer = ListDataset.ESODA_EKSODA.Count, currRowNum As Integer = 0
            ' Last second of the selected month; for example a date in February of a leap year
            ' gives the 29th at 23:59:59.
            Dim endOfMonth As Date = New Date(Me.SelectedDate.Value.Year, Me.SelectedDate.Value.Month, Date.DaysInMonth(Me.SelectedDate.Value.Year, Me.SelectedDate.Value.Month), 23, 59, 59)
            For Each ds As dsEsodaEksoda.ESODA_EKSODARow In ListDataset.ESODA_EKSODA
                If endOfMonth >= ds.TRANSACTION_DATE Then
                    Dim rowHandle As Integer = GridViewList.GetRowHandle(currRowNum)
                    GridViewList.FocusedRowHandle = rowHandle
                    GridViewList.MakeRowVisible(rowHandle)
                    Exit For
                End If
                currRowNum += 1
            Next
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The decision to retry is left to PubObjDB_onConnectionError, which receives Retry by
    ''' reference.
    ''' </summary>
    Private Sub AsyncDataReciever_onConnectionRetry(ByVal ex As System.Exception, ByVal sSQL As String, ByRef Retry As Boolean) Handles AsyncDataReciever.onConnectionRetry
        PubObjDB_onConnectionError(ex, sSQL, Retry)
    End Sub

    Private Sub AsyncDataReciever_onDatabaseException(ByVal ex As System.Exception) Handles AsyncDataReciever.onDatabaseException
        ' Cleared so a later refresh is not blocked; both loaded flags stay False until the next
        ' load.
        LoadingData = False
        PubObjErr.ShowBadError(ex, "")
    End Sub

    Public Sub LoadControlLayout()
        ' Layout files are not touched inside the designer.
        If Me.DesignMode Then Exit Sub
        LoadGridLayout(GridViewList)
    End Sub

    Public Sub SaveControlLayout()
        If Me.DesignMode Then Exit Sub
        SaveGridLayout(GridViewList)
    End Sub

    ''' <summary>
    ''' For payment rows the CATEGORY cell shows a resource text filled with HOST_DESCRIPTION
    ''' instead of the category lookup; own rows (Unknown) keep the lookup text. Values are read
    ''' from ListDataset by ListSourceRowIndex.
    ''' </summary>
    Private Sub GridViewList_CustomColumnDisplayText(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridViewList.CustomColumnDisplayText
        If e.Column Is colCATEGORY Then
            If GridViewList.IsDataRow(e.RowHandle) Then
                Dim HostType As MainWrk.modEnums.Hosts = ListDataset.ESODA_EKSODA.Rows(e.ListSourceRowIndex)(ListDataset.ESODA_EKSODA.HOST_TYPEColumn.Caption)
                If HostType = MainWrk.modEnums.Hosts.Unknown Then Exit Sub
                Dim HostDescription As String = ListDataset.ESODA_EKSODA.Rows(e.ListSourceRowIndex)(ListDataset.ESODA_EKSODA.HOST_DESCRIPTIONColumn.Caption).ToString
                Select Case HostType
                    Case MainWrk.modEnums.Hosts.PatientPayment
                        e.DisplayText = String.Format(rm.GetString("INCOME_FROM_PATIENT"), HostDescription)
                    Case MainWrk.modEnums.Hosts.OdontotechnitisPayment
                        e.DisplayText = String.Format(rm.GetString("TECHNICIAN_EXPENSE"), HostDescription)
                    Case MainWrk.modEnums.Hosts.ProductSupplierPayment
                        e.DisplayText = String.Format(rm.GetString("SUPPLIER_EXPENSE"), HostDescription)
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' New rows start dated now, as own entries (Unknown) with HOSTID 0, the same shape the query
    ''' gives own rows.
    ''' </summary>
    Private Sub GridViewList_InitNewRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridViewList.InitNewRow
        GridViewList.SetRowCellValue(e.RowHandle, colTRANSACTION_DATE, Now)
        GridViewList.SetRowCellValue(e.RowHandle, colHOST_TYPE, CInt(MainWrk.modEnums.Hosts.Unknown))
        GridViewList.SetRowCellValue(e.RowHandle, colHOSTID, 0) 'Fix to avoid parsing error on 64bit system
    End Sub


    ''' <summary>
    ''' NoAction stops the grid's own error dialog; the column errors and beep from ValidateRow are
    ''' the only feedback, and the row stays open for correction.
    ''' </summary>
    Private Sub GridViewList_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles GridViewList.InvalidRowException, gridviewlist.InvalidRowException, gridviewlist.InvalidRowException
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Escape drops the pending edit. On the new item row Enter steps from CATEGORY to an amount
    ''' and then to NOTES; on an existing row Enter commits the edit.
    ''' </summary>
    Private Sub GridViewList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridViewList.KeyDown
        If e.KeyCode = Keys.Escape Then
            GridViewList.CancelUpdateCurrentRow()
        End If
        'Handles Accept New Row
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Return Then
            If GridViewList.IsNewItemRow(GridViewList.FocusedRowHandle) Then
                ' The editor value is posted first so the cell holds the chosen ID. A category of
                ' TYPE 0 goes to ESODA_AMOUNT and any other TYPE to EKSODA_AMOUNT. An unset or
                ' unknown ID leaves Enter to the grid.
                If GridViewList.FocusedColumn Is colCATEGORY Then
                    GridViewList.PostEditor()
                    Dim cid As Object = GridViewList.GetFocusedRowCellValue(colCATEGORY)
                    If TypeOf cid Is Integer Then
                        Dim iCat = CInt(cid)
                        If iCat > 0 AndAlso Not ListDataset.ESODA_EKSODA_CATEGORIES.FindByID(iCat) Is Nothing Then
                            If ListDataset.ESODA_EKSODA_CATEGORIES.FindByID(iCat).TYPE = 0 Then
                                GridViewList.FocusedColumn = colESODA_AMOUNT
                                GridViewList.ShowEditor()
                                e.Handled = True
                            Else
                                GridViewList.FocusedColumn = colEKSODA_AMOUNT
                                GridViewList.ShowEditor()
                                e.Handled = True
                            End If
                        End If
                    End If
                ElseIf GridViewList.FocusedColumn Is colEKSODA_AMOUNT Or _
                GridViewList.FocusedColumn Is colESODA_AMOUNT Then
                    GridViewList.PostEditor()
                    Dim eksodoAmount As Object = GridViewList.GetFocusedRowCellValue(colEKSODA_AMOUNT)
                    Dim esodoAmount As Object = GridViewList.GetFocusedRowCellValue(colESODA_AMOUNT)
                    ' Moves to NOTES only once either amount holds a Double; with both empty,
                    ' Enter goes on to the grid.
                    If (TypeOf eksodoAmount Is Double OrElse _
                    TypeOf esodoAmount Is Double) Then
                        GridViewList.FocusedColumn = colNOTES
                        GridViewList.ShowEditor()
                    End If
                End If
            Else
                ' Committing here runs ValidateRow and, if it passes, RowUpdated, which saves.
                If GridViewList.IsDataRow(GridViewList.FocusedRowHandle) AndAlso GridViewList.IsEditing Then
                    GridViewList.PostEditor()
                    GridViewList.UpdateCurrentRow()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves every pending change in ListDataset.ESODA_EKSODA through Firebird_TableAdapter on the
    ''' shared connection. On failure all pending changes are rejected, and an error whose text
    ''' contains FOREIGN is reported as a category that does not exist.
    ''' </summary>
    Private Sub GridViewList_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridViewList.RowUpdated
        Dim ex As Exception
        Try
            Cursor.Current = Cursors.WaitCursor
            Firebird_TableAdapter.Connection = PubObjDB.Connection
            Firebird_TableAdapter.Update(ListDataset.ESODA_EKSODA)
            Me.ShowSaved()
            RaiseEvent DataUpdated()
        Catch ex
            ListDataset.ESODA_EKSODA.RejectChanges()
            If ex.ToString.Contains("FOREIGN") Then
                XtraMessageBox.Show(rm.GetString("CANNOT_UPDATE_ESODO_EKSODO_CATEGORY_NOT_EXIST"), rm.GetString("CANNOT_SAVE"))
            Else
                PubObjErr.ShowBadError(ex, "")
            End If
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' lblSaved and lblDeleteted share tmrSaved; one tick hides both and stops the timer, so either
    ''' label shows for one interval.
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
    ''' -1 means no click is recorded. A single left click stores 1, which makes ShowingEditor
    ''' cancel, so one click only selects an existing row. A double click stores 2, lets the editor
    ''' open and resets to -1, so keyboard editing afterwards is not blocked.
    ''' </summary>
    Dim ClickCount As Integer = -1
    Private Sub GridViewList_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridViewList.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ClickCount = e.Clicks
        End If
    End Sub

    Private Sub GridViewList_ShowingEditor(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles GridViewList.ShowingEditor
        If GridViewList.FocusedRowHandle <> GridControl.NewItemRowHandle Then
            e.Cancel = (ClickCount = 1)
            If Not e.Cancel Then ClickCount = -1
            ' Payment rows never open an editor here, whatever the click count.
            If CInt(GridViewList.GetRowCellValue(GridViewList.FocusedRowHandle, colHOST_TYPE)) <> MainWrk.modEnums.Hosts.Unknown Then e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' A row must have a category above 0, a date, and at least one of the two amounts. Each
    ''' failing column gets its message plus the Escape hint, and each passing column has its error
    ''' cleared. Only the amount check picks a column to focus; otherwise SetFocusOnColumnError is
    ''' given Nothing.
    ''' </summary>
    Private Sub GridViewList_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridViewList.ValidateRow
        Dim view As GridView = CType(sender, GridView)
        Dim errorText$ = vbNewLine & rm.GetString("PRESS_ESC_TO_CANCEL_ENTRY")
        Try
            Dim colToSetFocus As DevExpress.XtraGrid.Columns.GridColumn = Nothing
            If IsGridColumnNullOrEmpty(GridViewList, e.RowHandle, colCATEGORY) Then
                view.SetColumnError(colCATEGORY, rm.GetString("UPDATE_ESODO_EKSODO_VALIDATION_ERROR") & errorText)
                e.Valid = False
            ElseIf Not IsDBNull(GridViewList.GetRowCellValue(e.RowHandle, colCATEGORY)) AndAlso CInt(GridViewList.GetRowCellValue(e.RowHandle, colCATEGORY)) <= 0 Then
                view.SetColumnError(colCATEGORY, rm.GetString("UPDATE_ESODO_EKSODO_NO_CATEGORY_VALIDATION_ERROR") & errorText)
                e.Valid = False
            Else
                view.SetColumnError(colCATEGORY, "")
            End If
            If IsGridColumnNullOrEmpty(GridViewList, e.RowHandle, colTRANSACTION_DATE) Then
                view.SetColumnError(colTRANSACTION_DATE, rm.GetString("UPDATE_ESODO_EKSODO_NO_DATE_VALIDATION_ERROR") & errorText)
                e.Valid = False
            Else
                view.SetColumnError(colTRANSACTION_DATE, "")
            End If
            If IsGridColumnNullOrEmpty(GridViewList, e.RowHandle, colEKSODA_AMOUNT) AndAlso IsGridColumnNullOrEmpty(GridViewList, e.RowHandle, colESODA_AMOUNT) Then
                view.SetColumnError(colEKSODA_AMOUNT, rm.GetString("UPDATE_ESODO_EKSODO_NO_COST_VALIDATION_ERROR") & errorText)
                view.SetColumnError(colESODA_AMOUNT, rm.GetString("UPDATE_ESODO_EKSODO_NO_COST_VALIDATION_ERROR") & errorText)
                colToSetFocus = colEKSODA_AMOUNT
                e.Valid = False
                ' Focus moves to EKSODA_AMOUNT only when the date and category are fine, so an
                ' earlier error keeps the focus.
                If String.IsNullOrEmpty(view.GetColumnError(colTRANSACTION_DATE)) AndAlso String.IsNullOrEmpty(view.GetColumnError(colCATEGORY)) Then
                    view.FocusedColumn = colEKSODA_AMOUNT
                End If
            Else
                view.SetColumnError(colESODA_AMOUNT, "")
                view.SetColumnError(colEKSODA_AMOUNT, "")
            End If
            If Not e.Valid Then
                Beep()
                SetFocusOnColumnError(GridViewList, colToSetFocus)
            End If
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub
    
    ''' <summary>
    ''' Remove on a payment row opens that row's host record instead of deleting. Remove on an own
    ''' row asks first, then deletes and saves at once. Append adds a row with CATEGORY focused.
    ''' Setting Handled stops the navigator's own action in every case.
    ''' </summary>
    Private Sub GridControl_Datanavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs)
        Dim listDeletingRow As System.Data.DataRow
        Try
            If e.Button.ButtonType = NavigatorButtonType.Remove Then
                If e.Button.ButtonType = NavigatorButtonType.Remove Then
                    If ShowSelectedHostType(GridViewList.FocusedRowHandle) Then
                        e.Handled = True
                        Exit Sub
                    ElseIf DevExpress.XtraEditors.XtraMessageBox.Show(
                       rm.GetString("Q_DELETE"),
                       rm.GetString("DELETE"),
                       MessageBoxButtons.YesNo,
                       MessageBoxIcon.Exclamation,
                       MessageBoxDefaultButton.Button1
                    ) <> System.Windows.Forms.DialogResult.Yes Then
                    Else
                        ' Delete only marks the row and Update sends it to the database; if either
                        ' throws, the catch restores the row with RejectChanges.
                        listDeletingRow = GridViewList.GetDataRow(GridViewList.FocusedRowHandle)
                        listDeletingRow.Delete()
                        Firebird_TableAdapter.Connection = PubObjDB.Connection
                        Firebird_TableAdapter.Update(ListDataset.ESODA_EKSODA)
                        Me.ShowDeleted()
                        RaiseEvent DataUpdated()
                    End If
                    ' Also set when the user answers No, so the navigator does not delete the row
                    ' itself.
                    e.Handled = True
                End If
            ElseIf e.Button.ButtonType = NavigatorButtonType.Append Then
                GridViewList.FocusedColumn = colCATEGORY
                GridViewList.AddNewRow()

                GridViewList.ShowEditor()
                e.Handled = True
            End If
        Catch ex As Exception
            e.Handled = True
            If Not listDeletingRow Is Nothing Then
                listDeletingRow.RejectChanges()
                listDeletingRow.ClearErrors()
            End If
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub
    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        RefreshData()
    End Sub

    ''' <summary>
    ''' The cursor returns to default as soon as the load is started, not when the data arrive; if a
    ''' load is still running it only beeps.
    ''' </summary>
    Public Sub RefreshData()
        Try
            Cursor.Current = Cursors.WaitCursor
            LoadGridData(True)
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub btnExport_Click(sender As System.Object, e As System.EventArgs) Handles btnExport.Click
        Try
            Cursor.Current = Cursors.WaitCursor
            ' Text export mode writes cells as their displayed text; nothing is written if the
            ' dialog is cancelled or the name is blank.
            Dim exportOpt As DevExpress.XtraPrinting.XlsExportOptions
            exportOpt = New DevExpress.XtraPrinting.XlsExportOptions()
            exportOpt.ShowGridLines = True
            exportOpt.TextExportMode = DevExpress.XtraPrinting.TextExportMode.Text
            Using dlg As New SaveFileDialog
                dlg.FileName = "ExpensesAndIncomes.xls"
                If dlg.ShowDialog() = DialogResult.OK AndAlso dlg.FileName.Trim <> "" Then
                    GridViewList.ExportToXls(dlg.FileName, exportOpt)
                End If
            End Using
            exportOpt = Nothing
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub btnPrint_Click(sender As System.Object, e As System.EventArgs) Handles btnPrint.Click
        ' XtraPrinting margins are in hundredths of an inch, so these give landscape A4 with about
        ' 0.39 inch at the sides and 0.59 inch at top and bottom.
        PrintableComponentLink1.Landscape = True
        PrintableComponentLink1.Margins.Left = 39
        PrintableComponentLink1.Margins.Right = 39
        PrintableComponentLink1.Margins.Top = 59
        PrintableComponentLink1.Margins.Bottom = 59
        PrintableComponentLink1.PaperKind = System.Drawing.Printing.PaperKind.A4
        PrintableComponentLink1.PrintingSystem.ShowMarginsWarning = False
        PrintableComponentLink1.CreateDocument(PrintingSystem1)
        PrintableComponentLink1.ShowRibbonPreview(Me.LookAndFeel)
    End Sub

    Private Sub VScrollBar_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim vs As DevExpress.XtraEditors.VScrollBar = sender
        ' Keeps PanelTop's right edge 5 pixels left of the scroll bar, or of the grid edge when
        ' there is none. For example, grid right 800, panel width 200 and scroll bar width 17 give
        ' Left 800 - 200 - 22 = 578.
        PanelTop.Left = GridCtlList.Right - PanelTop.Width - CInt(IIf(vs.Visible, (vs.Width + 5), 5))
    End Sub

    ''' <summary>
    ''' Runs both for rep's DataSourceChanged event and as the callback set in ShownEditor. It swaps
    ''' the category table, then refreshes the view and any open editor so lookup texts show the new
    ''' categories.
    ''' </summary>
    Private Sub rep_DataSourceChanged(ByVal d As System.Data.DataTable) Handles rep.DataSourceChanged
        rep.DataSource = d
        ListDataset.ESODA_EKSODA_CATEGORIES.Clear()
        ListDataset.ESODA_EKSODA_CATEGORIES.Merge(d)
        If GridViewList.IsDataRow(GridViewList.FocusedRowHandle) Then
            GridViewList.RefreshData()
        ElseIf GridViewList.IsNewItemRow(GridViewList.FocusedRowHandle) Then
        End If

        If GridViewList.ActiveEditor IsNot Nothing Then
            GridViewList.ActiveEditor.Refresh()
        End If
    End Sub

    Private Sub GridViewList_InvalidValueException(sender As Object, e As DevExpress.XtraEditors.Controls.InvalidValueExceptionEventArgs) Handles GridViewList.InvalidValueException
        ' Same as for rows: invalid editor values raise no dialog.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' The row under the cursor is found by hit test, so a double click on a payment row opens its
    ''' host.
    ''' </summary>
    Private Sub GridViewList_DoubleClick(sender As Object, e As System.EventArgs) Handles GridViewList.DoubleClick
        Dim RowClicked = getClickedRow(GridViewList, Me.GridCtlList.PointToClient(Cursor.Position))
        ShowSelectedHostType(RowClicked)
    End Sub

    ''' <summary>
    ''' Returns True only when a payment row's host record was opened. Own rows and non-data handles
    ''' return False, which lets the Remove button go on to delete. HOST_TYPE and HOSTID are read
    ''' from the focused row.
    ''' </summary>
    Private Function ShowSelectedHostType(ByVal rowHandle As Integer) As Boolean
        If GridViewList.IsDataRow(rowHandle) Then
            Dim HostType As MainWrk.modEnums.Hosts = GridViewList.GetRowCellValue(GridViewList.FocusedRowHandle, colHOST_TYPE)
            Dim HostId As String = GridViewList.GetFocusedRowCellValue(colHOSTID)
            Select Case HostType
                Case MainWrk.modEnums.Hosts.PatientPayment
                    LoadPatient(HostId, True, False, Nothing)
                    Return True
                Case MainWrk.modEnums.Hosts.OdontotechnitisPayment
                    LoadOdontotexniti(HostId)
                    Return True
                Case MainWrk.modEnums.Hosts.ProductSupplierPayment
                    LoadPromithefti(HostId)
                    Return True
            End Select
            Return False
        End If
        Return False
    End Function

    Private Function getClickedRow(ByVal view As GridView, ByVal pt As Point) As Integer
        Dim hInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = view.CalcHitInfo(pt)
        ' Gives the handle of the row under the point, or an invalid handle when the point is not
        ' on a row.
        Return hInfo.RowHandle
    End Function

    Private Sub GridViewList_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridViewList.FocusedRowChanged
        ' Remove is disabled only on payment rows; own rows and non-data rows such as the new item
        ' row leave it enabled.
        GridCtlList.EmbeddedNavigator.Buttons.Remove.Enabled = Not (GridViewList.IsDataRow(e.FocusedRowHandle) AndAlso
                                                               CInt(GridViewList.GetRowCellValue(e.FocusedRowHandle, colHOST_TYPE)) <> MainWrk.modEnums.Hosts.Unknown)
    End Sub

    Private Sub btnRefresh_VisibleChanged(sender As System.Object, e As System.EventArgs) Handles btnRefresh.VisibleChanged
        If btnRefresh.Visible Then
            ' PanelTop spans from the first visible button to btnPrint's right edge and is then
            ' right-aligned 5 pixels from the control's edge.
            PanelTop.Width = Me.btnPrint.Right - btnRefresh.Left
        Else
            PanelTop.Width = Me.btnPrint.Right - btnExport.Left
        End If
        PanelTop.Left = Me.ClientSize.Width - PanelTop.Width - 5
    End Sub

    Private Sub GridViewList_ShownEditor(sender As System.Object, e As System.EventArgs) Handles GridViewList.ShownEditor
        If TypeOf GridViewList.ActiveEditor Is CategoriesPopupContainerEdit Then
            ' Set each time a category editor opens, so category changes made in the popup reach
            ' rep_DataSourceChanged.
            DirectCast(GridViewList.ActiveEditor, CategoriesPopupContainerEdit).DatasourceChangedCallback = AddressOf Me.rep_DataSourceChanged
        End If
    End Sub

    ''' <summary>
    ''' One receiver serves both the row query and the category query of LoadGridData.
    ''' </summary>
    Private WithEvents AsyncDataReciever As New cAsyncDataReceiver

    ''' <summary>
    ''' Declared WithEvents so rep_DataSourceChanged can handle its DataSourceChanged event; the
    ''' constructor binds it to the CATEGORY column.
    ''' </summary>
    Public WithEvents rep As New RepositoryItemCategoryPopupContainerEdit
End Class
