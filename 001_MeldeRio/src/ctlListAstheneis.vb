' A user control that lists patient records in a DevExpress grid and lets the user open, add,
' delete, select, refresh, export and print them. InitControl sets the list type, restores the
' saved grid layout and calls LoadGridData. In select mode, when the shared list form exists,
' LoadGridData copies that form's table. Otherwise it queries the database on a background thread
' through AsyncDataReciever. Either way the rows reach AsyncDataReciever_onDatasetReturn, which
' merges them into BaseListAstheneis and restores focus. The LoadingData flag blocks overlapping
' loads until data arrives or a database error is raised.
Imports GenLib.modShared
Imports MainWrk


Public Class ctlListAstheneis

    ''' <summary>
    ''' Runs the query off the UI thread and reports back through onDatasetReturn, onConnectionRetry
    ''' or onDatabaseException, which the handlers below consume; objDB and Ctl are assigned before
    ''' each query.
    ''' </summary>
    Private WithEvents AsyncDataReciever As cAsyncDataReceiver = New cAsyncDataReceiver


    '----------------------------------------------
    Private _CtlReady As Boolean = False   'Set to true when the control is fully loaded and can respond to key and mouse events
    ''' <summary>
    ''' InitControl sets this to True as its last step before EndUpdate, and
    ''' GridAndReposiroty_KeyDown briefly clears it around Application.DoEvents.
    ''' </summary>
    Public Property CtlReady() As Boolean
        Get
            Return _CtlReady
        End Get
        Set(ByVal value As Boolean)
            _CtlReady = value
        End Set
    End Property
    '----------------------------------------------

    Private _LoadingData As Boolean = False
    Public Property LoadingData() As Boolean
        Get
            Return _LoadingData
        End Get
        Set(ByVal value As Boolean)
            ' The flag is both the reentrancy guard for LoadGridData and the switch for the
            ' loading label. The label stays visible from the start of a load until the dataset
            ' handler or the database exception handler clears the flag.
            _LoadingData = value
            lblLoadingData.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' ForceInitialize makes the grid build its view before the layout is applied. The
    ''' BeginUpdate/EndUpdate pair batches the layout load, the data request and the panel placement
    ''' into a single repaint.
    ''' </summary>
    Public Sub InitControl(ByVal ListType As modEnums.ListType)
        GridCtlListAstheneis.ForceInitialize()
        GridCtlListAstheneis.BeginUpdate()

        '---------- Needed to constrain grid layout change (and others???) to top-left corner ------------
        AstheneisListType = ListType
        '--------------------------------------------------------------------------------------------------
        LoadControlLayout()

        ' False means a repeated call during a running load returns silently. In select mode the
        ' rows may be placed synchronously here; otherwise they arrive later through
        ' onDatasetReturn.
        LoadGridData(False)

        Dim vscroll As DevExpress.XtraEditors.VScrollBar = GetXtraGirdVScrollBar(GridCtlListAstheneis)

        '------- we need to correct the location of the PanelTop panel after the scroll bar appears----------
        AddHandler vscroll.VisibleChanged, AddressOf VScrollBar_VisibleChanged
        ' Called once by hand so PanelTop is placed for the scroll bar's current state before any
        ' VisibleChanged event has fired.
        VScrollBar_VisibleChanged(vscroll, Nothing)
        '--------------------------------------------------------------------------------------------------

        CtlReady = True
        GridCtlListAstheneis.EndUpdate()
    End Sub

    Private Sub VScrollBar_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim vscroll As DevExpress.XtraEditors.VScrollBar = CType(sender, DevExpress.XtraEditors.VScrollBar)
        ' Keeps PanelTop right-aligned inside the grid, clear of the scroll bar. Example: grid
        ' Right 800 and panel width 200. With a 17-pixel scroll bar visible, Left = 800 - 200 - 22
        ' = 578; with it hidden, Left = 800 - 200 - 5 = 595.
        PanelTop.Left = GridCtlListAstheneis.Right - PanelTop.Width - CInt(IIf(vscroll.Visible, vscroll.Width + 5, 5))
    End Sub

    Public Sub LoadGridData(ByVal BeepIfStillLoading As Boolean)
        Try
            ' A load is already running, so this call is dropped; the Refresh button passes True
            ' so the user hears a beep.
            If (LoadingData) Then
                If (BeepIfStillLoading) Then Beep()
                Exit Sub
            End If
            LoadingData = True
            ' The shared list form's table is copied with DataSet.Copy and passed straight to the
            ' dataset handler, skipping the database. The handler's Finally clears LoadingData, so
            ' the early Exit Sub leaves no load marked as running.
            If AstheneisListType = modEnums.ListType.Select AndAlso Not PubFrmLstAstheneis Is Nothing Then
                AsyncDataReciever_onDatasetReturn(PubFrmLstAstheneis.CtlListAstheneis1.BaseListAstheneis.Copy())
                Exit Sub
            End If

            ' The aliases ASFAL_DESCRIPTION and PROVIDER_NAME must match columns of the
            ' ASTHENEIS_LIST table so Merge in the return handler can place them. The LEFT joins
            ' keep rows that have no matching fund or provider and leave those columns null.
            Dim sSQL As String = "SELECT ASTHENEIS.ID, ASTHENEIS.ONOMA, " & _
                                                       "ASTHENEIS.EPONIMO, " & _
                                                       "ASTHENEIS.PATRONIMO, " & _
                                                       "ASTHENEIS.DIEFTINSI, " & _
                                                       "ASTHENEIS.NOMOSPERIOXI, " & _
                                                       "ASTHENEIS.POLI, " & _
                                                       "ASTHENEIS.TK, " & _
                                                       "ASTHENEIS.FYLO, " & _
                                                       "ASTHENEIS.EPAGELMA, " & _
                                                       "ASTHENEIS.TAFTOTITA, " & _
                                                       "ASTHENEIS.GENISI, " & _
                                                       "ASTHENEIS.PERTIL1," & _
                                                       "ASTHENEIS.PERTIL2, " & _
                                                       "ASTHENEIS.PERTIL3, " & _
                                                       "ASTHENEIS.PERTIL4, " & _
                                                       "ASTHENEIS.TIL1, " & _
                                                       "ASTHENEIS.TIL2, " & _
                                                       "ASTHENEIS.TIL3, " & _
                                                       "ASTHENEIS.TIL4," & _
                                                       "ASTHENEIS.EMAIL, " & _
                                                       "ASTHENEIS.ISTOSELIDA, " & _
                                                       "ASTHENEIS.SISTISAS, " & _
                                                       "ASTHENEIS.IMEROMINIAKATAXORISIS, " & _
                                                       "ASTHENEIS.SIMIOSEIS," & _
                                                       "ASTHENEIS.REMIND, " & _
                                                       "ASTHENEIS.REMINDDAYS, " & _
                                                       "ASTHENEIS.AFM, " & _
                                                       "ASFALISTIKATAMEIA.DESCRIPTION AS ASFAL_DESCRIPTION, " & _
                                                       "ASTHENEIS.MITRONIMO, " & _
                                                       "ASTHENEIS.PROVIDERID," & _
                                                       "PROVIDERS.NAME AS PROVIDER_NAME," & _
                                                       "ASTHENEIS.AMKA" & _
                                                       ", ASTHENEIS.PAYMENT_REMIND" & _
                                " FROM ASTHENEIS" & _
                                    " LEFT OUTER JOIN" & _
                                        " ASFALISTIKATAMEIA" & _
                                    " ON ASFALISTIKATAMEIA.ID = ASTHENEIS.ASFALISTIKOTAMEIOID" & _
                                " LEFT JOIN PROVIDERS ON PROVIDERS.ID = ASTHENEIS.PROVIDERID"
            'Append any joined tables columns referenced in the above select statement to the BaseListAstheneis object
            AsyncDataReciever.objDB = PubObjDB
            ' The receiver is pointed at this control and the shared connection each time, before
            ' the query starts.
            AsyncDataReciever.Ctl = Me
            Dim DS As New BaseListAstheneis

            ' Returns at once. LoadingData stays True until onDatasetReturn or onDatabaseException
            ' runs.
            AsyncDataReciever.GetDatasetInNewThread(sSQL, DS, DS.ASTHENEIS_LIST.TableName, True, 0, False)

        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub

    Private Sub AsyncDataReciever_onDatasetReturn(ByVal oDataset As System.Data.DataSet) Handles AsyncDataReciever.onDatasetReturn
        Try
            GridCtlListAstheneis.BeginUpdate()

            ' The focused ID is read before the table is cleared so the user's position survives a
            ' reload. A value of 0 means no data row was focused, for example while the
            ' auto-filter row has focus.
            Dim crID As Integer = 0
            'get the focused row id
            If Not GridViewListAstheneis.GetFocusedRowCellValue(colID) Is Nothing Then crID = GridViewListAstheneis.GetFocusedRowCellValue(colID)
            'load table data to the BaseListAstheneis Dataset
            Me.BaseListAstheneis.ASTHENEIS_LIST.Clear()
            ' Clear followed by Merge replaces the rows in place instead of swapping the dataset,
            ' so the grid's binding to BaseListAstheneis stays intact. TryCast yields Nothing for
            ' a dataset of any other type, and the resulting exception goes to the Catch.
            Me.BaseListAstheneis.ASTHENEIS_LIST.Merge(TryCast(oDataset, BaseListAstheneis).ASTHENEIS_LIST)

            ' Example: if the row with ID 57 was focused before a refresh, the grid locates ID 57
            ' in the new rows and focuses it again.
            If crID > 0 Then
                'select the focused row
                SelectRowByPatientID(crID)
            Else
                ' With no data row focused, focus moves to the auto-filter row on the EPONIMO
                ' column. Its editor opens only when the parent form already holds focus, so
                ' typing goes straight into the filter without pulling focus from another window.
                If GridViewListAstheneis.FocusedRowHandle <> DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then
                    GridViewListAstheneis.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle
                    GridViewListAstheneis.FocusedColumn = colEPONIMO
                    If Me.ParentForm.ContainsFocus Then GridViewListAstheneis.ShowEditor()
                End If
            End If
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            ' Both steps run in Finally so the grid repaints and later loads are allowed even when
            ' the merge throws.
            GridCtlListAstheneis.EndUpdate()
            LoadingData = False
        End Try
    End Sub

    Private Sub AsyncDataReciever_onConnectionRetry(ByVal ex As System.Exception, ByVal sSQL As String, ByRef Retry As Boolean) Handles AsyncDataReciever.onConnectionRetry
        ' Hands the decision to the shared connection-error handler, which sets the ByRef Retry
        ' flag that tells the receiver whether to run the query again.
        PubObjDB_onConnectionError(ex, sSQL, Retry)
    End Sub

    Private Sub AsyncDataReciever_onDatabaseException(ByVal ex As System.Exception) Handles AsyncDataReciever.onDatabaseException
        ' Clears the guard so a later Refresh can start a new load after a failed query.
        LoadingData = False
        PubObjErr.ShowBadError(ex, "")
    End Sub

    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        ShowAstheni()
    End Sub

    ''' <summary>
    ''' Shared by the Show button, double-click and Enter. In select mode it picks the focused row
    ''' and closes the form; otherwise it opens the focused record by its ID.
    ''' </summary>
    Private Sub ShowAstheni()

        If GridViewListAstheneis.SelectedRowsCount <= 0 Then
            Exit Sub
        End If

        If AstheneisListType = modEnums.ListType.Select Then
            SelectAstheni()
            Exit Sub
        End If

        Try
            ' The wait cursor is restored in Finally even when LoadPatient throws.
            Cursor.Current = Cursors.WaitCursor

            LoadPatient(CStr(GridViewListAstheneis.GetFocusedRowCellValue(colID)), True, False, Nothing)

        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        AddNewPatient(False, Nothing)
    End Sub

    Private Sub GridViewListAstheneis_CustomUnboundColumnData( _
                            ByVal sender As Object, _
                            ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) _
                            Handles GridViewListAstheneis.CustomUnboundColumnData
        '----- dhmiourgei kai kanei fill th sthlh pou periexei to tilefwno kai to perioxo A ,B ,C ,D
        If e.Column Is colUBColumnPhone Then
            ' The grid calls this per row for both unbound columns. e.ListSourceRowIndex indexes
            ' rows of ASTHENEIS_LIST directly, the table the grid shows, so sorting or filtering
            ' does not change which row is read.
            If e.IsGetData Then
                Dim ArrPerTil As String() = {BaseListAstheneis.ASTHENEIS_LIST.Rows(e.ListSourceRowIndex)("PerTil1").ToString, _
                                            BaseListAstheneis.ASTHENEIS_LIST.Rows(e.ListSourceRowIndex)("PerTil2").ToString, _
                                            BaseListAstheneis.ASTHENEIS_LIST.Rows(e.ListSourceRowIndex)("PerTil3").ToString, _
                                            BaseListAstheneis.ASTHENEIS_LIST.Rows(e.ListSourceRowIndex)("PerTil4").ToString}
                Dim ArrTil As String() = {BaseListAstheneis.ASTHENEIS_LIST.Rows(e.ListSourceRowIndex)("Til1").ToString, _
                                          BaseListAstheneis.ASTHENEIS_LIST.Rows(e.ListSourceRowIndex)("Til2").ToString, _
                                          BaseListAstheneis.ASTHENEIS_LIST.Rows(e.ListSourceRowIndex)("Til3").ToString, _
                                          BaseListAstheneis.ASTHENEIS_LIST.Rows(e.ListSourceRowIndex)("Til4").ToString}
                ' The four numbers and their four prefixes are passed as position-aligned arrays,
                ' so PerTil1 goes with Til1, and so on. MakeSearatedString builds the single
                ' display string, using " , " as the separator.
                e.Value = GenLib.modShared.MakeSearatedString(ArrTil, ArrPerTil, "", " , ")
            End If
        ElseIf e.Column Is colUBColumnFylo Then
            If e.IsGetData Then
                ' Only 0, 1 and 2 get a localized label; any other value leaves e.Value unset and
                ' the cell shows nothing.
                Select Case CInt(BaseListAstheneis.ASTHENEIS_LIST.Rows(e.ListSourceRowIndex)("FYLO"))
                    Case 0
                        e.Value = rm.GetString("WITHOUT_SELECTION") '"ΜΗ ΟΡΙΣΘΕΝ"
                    Case 1
                        e.Value = rm.GetString("FEMALE") '"ΘΗΛΥ"
                    Case 2
                        e.Value = rm.GetString("MALE") '"ΑΡΡΕΝ"
                End Select
            End If
        End If
    End Sub

    Private Sub GridViewListAstheneis_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridViewListAstheneis.DoubleClick
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        ' Reads the current mouse position and converts it to grid coordinates instead of using
        ' the event arguments. Clicks on headers, the filter row or empty space give a non-data
        ' handle and are ignored.
        Dim rowHandle As Integer = getClickedRow(view, GridCtlListAstheneis.PointToClient(Cursor.Position))
        If view.IsDataRow(rowHandle) Then
            ShowAstheni()
        End If
    End Sub

    Private Function getClickedRow(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView, ByVal pt As Point) As Integer
        ' Hit-testing returns the handle of the row under pt, which the caller then checks with
        ' IsDataRow.
        Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = view.CalcHitInfo(pt)
        Return info.RowHandle
    End Function

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            If GridViewListAstheneis.SelectedRowsCount <= 0 Then
                Exit Sub
            End If
            Dim PatientId As String = GridViewListAstheneis.GetFocusedRowCellValue(colID)
            ' A non-null date means a related invoice exists. Deletion is refused and that date is
            ' formatted into the warning.
            Dim LastAppDate As Date? = cAsthenis.HasRelatedInvoice(PatientId, PubObjDB)
            If Not LastAppDate Is Nothing Then
                MessageBox.Show(String.Format(rm.GetString("CANNOT_DELETE_PATIENT_RELATED_INVOICE"), LastAppDate), rm.GetString("CANNOT_DELETE"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' Deletion goes ahead only when IsfrmAsthenisLoaded returns False for this ID.
            If Not IsfrmAsthenisLoaded(PatientId, True) Then
                If MessageBox.Show(rm.GetString("Q_SURE_DELETE_PATIENT") & ControlChars.NewLine & ControlChars.NewLine & _
                                    rm.GetString("DELETE_PATIENT_AND_RELATED") & ControlChars.NewLine & _
                                    rm.GetString("1_APPOINTMENTS") & ControlChars.NewLine & _
                                    rm.GetString("2_RECALLS") & ControlChars.NewLine & _
                                    rm.GetString("3_CHARGES") & ControlChars.NewLine & _
                                    rm.GetString("4_PAYMENTS") & ControlChars.NewLine & _
                                    rm.GetString("5_PATIENT_TREATMENT") & ControlChars.NewLine & _
                                    rm.GetString("IMAGES_6"), _
                           rm.GetString("DELETE_PATIENT") & CStr(GridViewListAstheneis.GetFocusedRowCellValue(colONOMA)) & " " & CStr(GridViewListAstheneis.GetFocusedRowCellValue(colEPONIMO)), MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No Then Exit Sub
                Cursor.Current = Cursors.WaitCursor
                Dim clsAsthenis As New cAsthenis(PubObjDB)
                ' The record and its related entries are deleted first, and only then are the open
                ' views refreshed, so they reload without the deleted rows.
                clsAsthenis.DiagrafiAstheniKaiSxetikwnEgrafwn(PatientId)

                '----- Ananewse th lista asthenwn
                LoadGridData(False)
                ' Each open form is refreshed only if it exists. The appointments control also
                ' drops its selected record when that record's ID equals the deleted one.
                If Not PubFrmRecalls Is Nothing Then PubFrmRecalls.UpdateGridData(False)
                If Not PubFrmAsthenisRandevou Is Nothing Then
                    PubFrmAsthenisRandevou.CtlAppointments1.LoadSchedulerData(ctlAppointments.enumSchedulerData.Appointments, True, False)
                    If Not PubFrmAsthenisRandevou.CtlAppointments1.EpilegmenosAsthenis Is Nothing AndAlso CType(PubFrmAsthenisRandevou.CtlAppointments1.EpilegmenosAsthenis, cAsthenis).ID = PatientId Then
                        PubFrmAsthenisRandevou.CtlAppointments1.EpilegmenosAsthenis = Nothing
                    End If
                End If
            End If
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Public Sub SelectRowByPatientID(ByVal PatientID As Integer)
        ' Searches from row 0 on the ID column. When the ID is not found, LocateByValue returns a
        ' negative handle, so no data row ends up focused.
        GridViewListAstheneis.FocusedRowHandle = GridViewListAstheneis.LocateByValue(0, colID, PatientID)
    End Sub

    Private Sub GridViewListAstheneis_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridViewListAstheneis.FocusedRowChanged
        UpdateButtonStates()
    End Sub

    Private Sub GridViewListAstheneis_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridViewListAstheneis.KeyDown
        GridAndReposiroty_KeyDown(e)
    End Sub

    Public Sub GridAndReposiroty_KeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            ' Enter or Down on the auto-filter row moves focus to the first data row. Down is
            ' marked handled so the grid does not move one row further. Example: from the filter
            ' row, Down lands on handle 0, not 1.
            If e.KeyCode = Keys.Enter Or (e.KeyCode = Keys.Down) Then
                If GridViewListAstheneis.RowCount > 0 Then
                    If GridViewListAstheneis.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle AndAlso e.KeyCode = Keys.Down Then
                        e.Handled = True
                    End If
                    If GridViewListAstheneis.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then
                        GridViewListAstheneis.FocusedRowHandle = 0
                    End If
                    ' Enter also opens the record. DoEvents first lets pending messages run while
                    ' CtlReady reports the control as not ready.
                    If e.KeyCode = Keys.Enter Then
                        CtlReady = False
                        Application.DoEvents()
                        CtlReady = True
                        ShowAstheni()
                    End If
                End If
            End If
        Catch ex As System.Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub

    Private Sub GridViewListAstheneis_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgadeEventArgs) Handles GridViewListAstheneis.LayoutUpgrade
        ' Layouts saved under version 1.0 are reset: filters are cleared, the auto-filter row and
        ' quick column hiding are turned off, and EPONIMO can no longer be hidden.
        If e.PreviousVersion = "1.0" Then
            GridViewListAstheneis.ClearColumnsFilter()
            GridViewListAstheneis.OptionsView.ShowAutoFilterRow = False
            GridViewListAstheneis.OptionsCustomization.AllowQuickHideColumns = False
            colEPONIMO.OptionsColumn.AllowShowHide = False
        End If
    End Sub

    Private Sub GridViewListAstheneis_RowCountChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridViewListAstheneis.RowCountChanged
        If Not Me.ParentForm Is Nothing Then
            ' Example: 1,234 visible rows out of 1,500 loaded gives a title like "[1,234]*" after
            ' the localized caption. The asterisk appears only when filtering hides rows, and the
            ' thousands separator follows the current culture.
            Me.ParentForm.Text = rm.GetString("PATIENTS") & " [" & String.Format("{0:n0}", GridViewListAstheneis.RowCount) & "]" & CStr(IIf(GridViewListAstheneis.RowCount = BaseListAstheneis.ASTHENEIS_LIST.Rows.Count, "", "*"))
            UpdateButtonStates()
        End If
    End Sub

    Private Sub UpdateButtonStates()
        ' FocusedRowHandle >= 0 excludes the auto-filter row and group rows, which have negative
        ' handles, so the three buttons act only on a real data row.
        If GridViewListAstheneis.RowCount > 0 And GridViewListAstheneis.FocusedRowHandle >= 0 Then
            btnShow.Enabled = True
            btnDelete.Enabled = True
            btnEpilogi.Enabled = True
        Else
            btnShow.Enabled = False
            btnDelete.Enabled = False
            btnEpilogi.Enabled = False
        End If
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Try
            Cursor.Current = Cursors.WaitCursor
            ' True makes a click during a running load beep instead of starting a second load.
            LoadGridData(True)
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        Try
            Cursor.Current = Cursors.WaitCursor

            Dim xls_options As New DevExpress.XtraPrinting.XlsExportOptions()
            xls_options.ShowGridLines = True
            ' Text mode writes each cell's displayed text, so the unbound phone and gender columns
            ' export as shown in the grid.
            xls_options.TextExportMode = DevExpress.XtraPrinting.TextExportMode.Text

            Using sfd As New SaveFileDialog
                sfd.FileName = "Patients.xls"
                If sfd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' A blank file name ends the export without writing anything.
                    If sfd.FileName.Trim = "" Then Exit Sub
                    GridViewListAstheneis.ExportToXls(sfd.FileName, xls_options)
                End If
            End Using
            xls_options = Nothing
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        PrintableComponentLink1.Landscape = True
        ' Margins are in hundredths of an inch: about 0.39 in at the sides and 0.59 in at the top
        ' and bottom of the landscape A4 page.
        PrintableComponentLink1.Margins.Left = 39
        PrintableComponentLink1.Margins.Right = 39
        PrintableComponentLink1.Margins.Top = 59
        PrintableComponentLink1.Margins.Bottom = 59

        PrintableComponentLink1.PaperKind = System.Drawing.Printing.PaperKind.A4
        PrintableComponentLink1.PrintingSystem.ShowMarginsWarning = False

        ' The document is rebuilt on each click so it reflects the grid's current filter, sort and
        ' columns.
        PrintableComponentLink1.CreateDocument(Me.PrintingSystem1)
        PrintableComponentLink1.ShowRibbonPreview(LookAndFeel)
    End Sub

    Public Sub LoadControlLayout()
        ' InitControl runs this after setting the list type, so the loaded layout applies to a
        ' control already configured for its mode.
        LoadGridLayout(GridViewListAstheneis)

    End Sub
    Public Sub SaveControlLayout()
        ' Counterpart of LoadControlLayout; it is not called from inside this control.
        SaveGridLayout(GridViewListAstheneis)
    End Sub

    Private Sub btnEpilogi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEpilogi.Click
        Try
            Cursor.Current = Cursors.WaitCursor
            SelectAstheni()
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
    Public Property EpilegmenosAsthenis As cAsthenis
        Get
            Return _EpilegmenosAsthenis
        End Get
        Set(ByVal value As cAsthenis)
            ' Forwarding to ICaller, when one is set, is how the picked record reaches the caller
            ' before the form closes.
            _EpilegmenosAsthenis = value
            If Not ICaller Is Nothing Then ICaller.EpilegmenosAsthenis = value
        End Set
    End Property

    ''' <summary>
    ''' Builds a cAsthenis from the focused row. TK, PAYMENT_REMIND and PROVIDERID go through
    ''' ConvertDBNull with the defaults "", False and -1. PROVIDERID is read through ItemArray by
    ''' ordinal, so a null is converted to -1 instead of going through the typed property.
    ''' </summary>
    Private Sub SelectAstheni()
        If GridViewListAstheneis.SelectedRowsCount <= 0 Then
            Beep()
            Exit Sub
        End If

        Dim ID As String
        Dim oPat As New cAsthenis(PubObjDB)
        ID = GridViewListAstheneis.GetFocusedRowCellValue(colID)

        With oPat
            .ID = ID
            .Onoma = GridViewListAstheneis.GetFocusedRowCellValue(colONOMA)
            .Eponimo = GridViewListAstheneis.GetFocusedRowCellValue(colEPONIMO)
            .Patronimo = GridViewListAstheneis.GetFocusedRowCellValue(colPATRONIMO)
            .Epagelma = GridViewListAstheneis.GetFocusedRowCellValue(colEPAGELMA)
            .Dieftinsi = GridViewListAstheneis.GetFocusedRowCellValue(colDIEFTINSI)
            .Poli = GridViewListAstheneis.GetFocusedRowCellValue(colPOLI)
            .TK = ConvertDBNull(Of String)(GridViewListAstheneis.GetFocusedRowCellValue(colTK), "")
            .NomosPerioxi = GridViewListAstheneis.GetFocusedRowCellValue(colNOMOSPERIOXI)
            .AFM = GridViewListAstheneis.GetFocusedRowCellValue(colAFM)
            .PaymentRemind = ConvertDBNull(Of Boolean)(GridViewListAstheneis.GetFocusedRowCellValue(Me.BaseListAstheneis.ASTHENEIS_LIST.PAYMENT_REMINDColumn.ColumnName), False)
            .PerTil1 = DirectCast(GridViewListAstheneis.GetFocusedDataRow, BaseListAstheneis.ASTHENEIS_LISTRow).PERTIL1
            .PerTil2 = DirectCast(GridViewListAstheneis.GetFocusedDataRow, BaseListAstheneis.ASTHENEIS_LISTRow).PERTIL2
            .PerTil3 = DirectCast(GridViewListAstheneis.GetFocusedDataRow, BaseListAstheneis.ASTHENEIS_LISTRow).PERTIL3
            .PerTil4 = DirectCast(GridViewListAstheneis.GetFocusedDataRow, BaseListAstheneis.ASTHENEIS_LISTRow).PERTIL4
            .Til1 = DirectCast(GridViewListAstheneis.GetFocusedDataRow, BaseListAstheneis.ASTHENEIS_LISTRow).TIL1
            .Til2 = DirectCast(GridViewListAstheneis.GetFocusedDataRow, BaseListAstheneis.ASTHENEIS_LISTRow).TIL2
            .Til3 = DirectCast(GridViewListAstheneis.GetFocusedDataRow, BaseListAstheneis.ASTHENEIS_LISTRow).TIL3
            .Til4 = DirectCast(GridViewListAstheneis.GetFocusedDataRow, BaseListAstheneis.ASTHENEIS_LISTRow).TIL4
            .TheraponIatros = ConvertDBNull(Of Integer)(DirectCast(GridViewListAstheneis.GetFocusedDataRow, BaseListAstheneis.ASTHENEIS_LISTRow).ItemArray(BaseListAstheneis.ASTHENEIS_LIST.PROVIDERIDColumn.Ordinal), -1)
        End With

        ' The record must be assigned before the parent form closes, because the setter passes it
        ' to ICaller.
        EpilegmenosAsthenis = oPat

        oPat = Nothing
        ID = Nothing
        ' Closing the parent form ends the selection dialog.
        Me.ParentForm.Close()
    End Sub

    Public Property AstheneisListType As modEnums.ListType
        Get
            Return _ListType
        End Get
        Set(ByVal value As modEnums.ListType)
            _ListType = value
            ' Exactly one bottom panel is visible for Add_Delete or Select, and any other list
            ' type hides both.
            PanelBottomAddEditDelete.Visible = (value = modEnums.ListType.Add_Delete)
            PanelBottomSelect.Visible = (value = modEnums.ListType.Select)
        End Set
    End Property
    ''' <summary>
    ''' The field initializer does not run the property setter, so panel visibility stays as set in
    ''' the designer until AstheneisListType is assigned.
    ''' </summary>
    Private _ListType As modEnums.ListType = modEnums.ListType.Add_Delete
    Private _EpilegmenosAsthenis As cAsthenis
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.ParentForm.Close()
    End Sub
    Private m_ICaller As IEpilogiAstheni
    Public Property ICaller() As IEpilogiAstheni
        Get
            Return m_ICaller
        End Get
        Set(ByVal value As IEpilogiAstheni)
            m_ICaller = value
        End Set
    End Property

    Private Sub ctlListAstheneis_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' When the main form is absent, the skin lookup is skipped and PanelTop keeps its designer
        ' color.
        If PubFrmMain Is Nothing Then Exit Sub
        Dim GroupPanel As DevExpress.Skins.SkinElement
        Dim GroupColor As System.Drawing.Color
        GroupPanel = DevExpress.Skins.GridSkins.GetSkin(GridCtlListAstheneis.LookAndFeel)(DevExpress.Skins.GridSkins.SkinGridGroupPanel)
        GroupColor = GroupPanel.Color.BackColor2
        ' PanelTop takes the grid skin's group-panel color so it matches the area of the grid it
        ' sits over.
        PanelTop.BackColor = GroupColor
    End Sub


    Private Sub RepositoryItemMemoEditAutoHeight_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RepositoryItemMemoEditAutoHeight.KeyDown
        ' The in-cell memo editor forwards its keys so Enter and Down behave the same while a cell
        ' is being edited.
        GridAndReposiroty_KeyDown(e)
    End Sub


End Class
