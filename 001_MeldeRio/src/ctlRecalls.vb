' Lists patients who are due a reminder, plus open recall entries, in a grid, and lets the user
' open a patient, export, print or mark a reminder as done. InitControl sets up the filters from
' saved settings and starts the first load. LoadGridData builds one SQL query from the date range
' and the source filter, then runs it on a background thread through AsyncDataReciever. When the
' data arrives, AsyncDataReciever_onDatasetReturn copies it into DsRecalls1 and resets
' LoadingData. The LoadingData and DataLoaded flags keep filter-change events from starting a
' second load while one is running, or a load before initialization.
Imports MainWrk
Imports GenLib
Imports DataWrk.DataFunctions
Imports DevExpress.XtraGrid.Views.Base
Imports Nini.Config
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Columns

Public Class ctlRecalls
    ''' <summary>
    ''' Reentry guard for LoadGridData. Set just before the async query starts, and cleared only by
    ''' the dataset-return or database-exception handlers.
    ''' </summary>
    Private _LoadingData As Boolean = False
    Public Property LoadingData() As Boolean
        Get
            Return _LoadingData
        End Get
        Set(ByVal value As Boolean)
            _LoadingData = value
            ' The "loading" label follows the flag, so the user sees it for as long as a
            ' background query is running.
            lblLoadingData.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' Stays False until LoadGridData first runs, so the filter controls' change events that fire
    ''' while InitControl sets their values do not start extra loads.
    ''' </summary>
    Private Property DataLoaded() As Boolean
        Get
            Return _DataLoaded
        End Get
        Set(ByVal value As Boolean)
            _DataLoaded = value
        End Set
    End Property

#Region "Init control"
    ''' <summary>
    ''' Order matters: the layout, dates, checkboxes and combo are all set before the first
    ''' LoadGridData. Each of those assignments fires change handlers, and DataLoaded is still False
    ''' at that point, so they skip loading.
    ''' </summary>
    Public Sub InitControl(ByVal bCloseWindowIfNoRecalls As Boolean)
        PanelTop.BackColor = DevExpress.LookAndFeel.LookAndFeelHelper.GetSystemColor(PubFrmMain.DefaultLookAndFeelGlobal.LookAndFeel, Drawing.SystemColors.Control)
        PanelControlTop.BackColor = DevExpress.LookAndFeel.LookAndFeelHelper.GetSystemColor(PubFrmMain.DefaultLookAndFeelGlobal.LookAndFeel, Drawing.SystemColors.Control)

        CloseWindowIfNoRecalls = bCloseWindowIfNoRecalls

        GridCtlRecalls.BeginUpdate()
        LoadControlLayout()


        ' Defaults the custom period to the whole current month. For example, a 30-day month gives
        ' day 1 to day 30.
        dtFrom.DateTime = New DateTime(Now.Year, Now.Month, 1)
        dtUntil.DateTime = New DateTime(Now.Year, Now.Month, DateTime.DaysInMonth(Now.Year, Now.Month))

        chTrexouses.Checked = PubObjNINI.Configs("Settings").GetBoolean("RecallsTrexousesEidop", True)
        ' chTrexouses and chPeriodos act as a pair: exactly one of them starts checked.
        chPeriodos.Checked = Not chTrexouses.Checked

        LoadComboEidopoiiseisFilter()

        ' The saved index only makes sense while the item order from LoadComboEidopoiiseisFilter
        ' stays the same.
        cboEidopoiiseisFilter.SelectedIndex = PubObjNINI.Configs("Settings").GetInt("RecallsCboEidopoiiseisFilterSelectedIndex", 0)

        LoadGridData(True)

        Dim c As DevExpress.XtraEditors.VScrollBar
        c = GetXtraGirdVScrollBar(GridCtlRecalls)

        ' The top panel has to move whenever the grid's vertical scrollbar appears or disappears.
        AddHandler c.VisibleChanged, AddressOf VScrollBar_VisibleChanged

        ' Called once by hand so the panel starts in the right place for the scrollbar's current
        ' visibility.
        VScrollBar_VisibleChanged(c, Nothing)

        GridCtlRecalls.EndUpdate()
    End Sub

    ''' <summary>
    ''' The Ids here are the values that LoadGridData's Select Case tests. Id -1 matches no case, so
    ''' "all" leaves every source in the query.
    ''' </summary>
    Private Sub LoadComboEidopoiiseisFilter()
        cboEidopoiiseisFilter.Properties.BeginUpdate()
        Dim obj As New GenLib.cGeneralObject(-1, rm.GetString("ALL"))
        cboEidopoiiseisFilter.Properties.Items.Add(obj)

        obj = New GenLib.cGeneralObject(0, rm.GetString("FROM_APPOINTMENTS"))
        cboEidopoiiseisFilter.Properties.Items.Add(obj)

        obj = New GenLib.cGeneralObject(1, rm.GetString("FROM_PAYMENTS"))
        cboEidopoiiseisFilter.Properties.Items.Add(obj)

        obj = New GenLib.cGeneralObject(2, rm.GetString("FROM_RECALLS"))
        cboEidopoiiseisFilter.Properties.Items.Add(obj)

        cboEidopoiiseisFilter.Properties.EndUpdate()
    End Sub

    Private Sub VScrollBar_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim ctl As DevExpress.XtraEditors.VScrollBar = CType(sender, DevExpress.XtraEditors.VScrollBar)
        ' Right-aligns the panel inside the grid, clear of the scrollbar. For example, with
        ' Right=800 and Width=300: a visible 17-pixel bar gives Left=478, and a hidden bar gives
        ' Left=495.
        PanelTop.Left = GridCtlRecalls.Right - PanelTop.Width - IIf(ctl.Visible, ctl.Width + 5, 5)
    End Sub

    ''' <summary>
    ''' When True, the first data return either shows the parent form (rows found) or closes it (no
    ''' rows). The flag is then switched off once rows have been shown.
    ''' </summary>
    Public Property CloseWindowIfNoRecalls() As Boolean
        Get
            Return _CloseWindowIfNoRecalls
        End Get
        Set(ByVal value As Boolean)
            _CloseWindowIfNoRecalls = value

        End Set
    End Property

#End Region


#Region "Load data"
    Private _DataLoaded As Boolean
    Private _CloseWindowIfNoRecalls As Boolean = False
    ''' <summary>
    ''' Runs the query off the UI thread and raises onDatasetReturn, onConnectionRetry or
    ''' onDatabaseException back on this control.
    ''' </summary>
    Private WithEvents AsyncDataReciever As New cAsyncDataReceiver

    ''' <summary>
    ''' Starts a background query and returns at once; the grid is filled later by
    ''' AsyncDataReciever_onDatasetReturn. A call made while a load is still running is dropped,
    ''' with a beep if BeepIfStillLoading is True.
    ''' </summary>
    Public Sub LoadGridData(ByVal BeepIfStillLoading As Boolean)
        Try
            ' Set before the guard, so the filter handlers start reloading from now on even if
            ' this particular call exits early.
            DataLoaded = True
            If LoadingData Then
                If BeepIfStillLoading Then Beep()
                Exit Sub
            End If

            Dim oDate As New GenLib.cDateFuncs

            LoadingData = True

            Dim dateMin As DateTime
            Dim dateMax As DateTime

            ' With "pending" checked, the lower bound is Date.MinValue, so every overdue item up
            ' to the upper bound from Now is included.
            If chTrexouses.Checked Then
                dateMin = Date.MinValue
                dateMax = oDate.MaxDate(Now)
            Else
                ' A reversed period is swapped instead of rejected. For example, From = 20th and
                ' Until = 5th queries 5th to 20th.
                If dtFrom.DateTime > dtUntil.DateTime Then
                    dateMin = dtUntil.DateTime
                    dateMax = oDate.MaxDate(dtFrom.DateTime)
                Else
                    dateMin = dtFrom.DateTime
                    dateMax = oDate.MaxDate(dtUntil.DateTime)
                End If
            End If

            Dim sPre As String = ""
            Dim sSuf As String = ""
            Dim sSuf_inner As String = ""

            ' Each source (appointments, payments, open recalls) is one branch of the query. The
            ' chosen source leaves its own placeholder empty and puts "AND ID=-1" into the other
            ' two branches' WHERE clauses, which narrows those branches to ID -1.
            Select Case CInt(CType(cboEidopoiiseisFilter.SelectedItem, GenLib.cGeneralObject).Id)
                Case 0
                    sSuf = "AND ID=-1"
                    sSuf_inner = "AND ID=-1"
                Case 1
                    sPre = "AND ID=-1"
                    sSuf_inner = "AND ID=-1"
                Case 2
                    sPre = "AND ID=-1"
                    sSuf = "AND ID=-1"
            End Select

            ' Appointment branch: the latest completed appointment per patient (KATASTASI=1).
            ' Payment branch: the latest payment per patient. Both are capped at {1} and joined
            ' with that patient's latest completed recall. The recalls branch adds open recalls
            ' (RECALLED=0) dated from {0} to {1}. The outer WHERE keeps an appointment or payment
            ' row only if last date plus the patient's reminder days falls in range and no recall
            ' is dated on or after that due date. Example: last appointment on the 10th with 30
            ' days gives a due date of the 40th day.
            Dim sSQL As String = String.Format("SELECT APR.ID, APR.OBJECT_ID, ASTHENEIS.EPONIMO, ASTHENEIS.ONOMA, ASTHENEIS.DIEFTINSI, ASTHENEIS.NOMOSPERIOXI, ASTHENEIS.POLI, ASTHENEIS.TK, " & _
                "ASTHENEIS.PERTIL1, ASTHENEIS.PERTIL2, ASTHENEIS.PERTIL3, ASTHENEIS.PERTIL4, ASTHENEIS.TIL1, ASTHENEIS.TIL2, ASTHENEIS.TIL3, ASTHENEIS.TIL4, " & _
                "ASTHENEIS.GENISI, ASTHENEIS.EMAIL, APR.REMIND_TYPE, ASTHENEIS.REMIND, " & _
                " CASE APR.REMIND_TYPE WHEN 0 THEN ASTHENEIS.REMINDDAYS WHEN 1 THEN ASTHENEIS.PAYMENT_REMINDDAYS ELSE NULL END AS REMINDDAYS, " & _
                " APR.TRANSACTIONDATE, " & _
                " CASE WHEN APR.REMIND_TYPE=0 THEN DATEADD(day, ASTHENEIS.REMINDDAYS, APR.TRANSACTIONDATE) WHEN APR.REMIND_TYPE=1 THEN DATEADD(day, ASTHENEIS.PAYMENT_REMINDDAYS, APR.TRANSACTIONDATE) WHEN APR.REMIND_TYPE=2 THEN APR.TRANSACTIONDATE END AS REMINDDAYS_PLUS_TRANSACTIONDATE, " & _
                " APR.MAX_RECALL_DATE, APR.NOTES FROM ASTHENEIS " & _
                " RIGHT JOIN " & _
                " ( SELECT OBJECT_ID, ID, TRANSACTIONDATE, NOTES, REMIND_TYPE, MAX_RECALL_DATE " & _
                " FROM ( " & _
                " SELECT * FROM ( SELECT NULL AS OBJECT_ID, ASTHENWNRANDEVOU.IDASTHENI AS ID, MAX(ASTHENWNRANDEVOU.LIKSI) AS TRANSACTIONDATE, NULL AS NOTES, 0 AS REMIND_TYPE FROM ASTHENWNRANDEVOU WHERE ASTHENWNRANDEVOU.KATASTASI=1 AND ASTHENWNRANDEVOU.LIKSI <= '{1}' {2} GROUP BY ASTHENWNRANDEVOU.IDASTHENI " & _
                " UNION " & _
                " SELECT NULL AS OBJECT_ID, PAYMENTS.HOSTID as ID, MAX(PAYMENTS.TRANSACTIONDATE) AS TRANSACTIONDATE, NULL AS NOTES, 1 AS REMIND_TYPE FROM PAYMENTS WHERE PAYMENTS.TRANSACTIONDATE <= '{1}' {3} GROUP BY PAYMENTS.HOSTID, NOTES ) T1 " & _
                " LEFT JOIN ( SELECT RECALLS.HOSTID, MAX(RECALLS.RECALLDATE) AS MAX_RECALL_DATE FROM RECALLS WHERE RECALLS.RECALLED=1 GROUP BY RECALLS.HOSTID ) AS RECALLS ON T1.ID = RECALLS.HOSTID " & _
                ") UNION " & _
                " SELECT RECALLS.ID AS OBJECT_ID, RECALLS.HOSTID AS ID, RECALLS.RECALLDATE AS TRANSACTIONDATE, RECALLS.RECALLNOTES AS NOTES, 2 AS REMIND_TYPE, NULL AS MAX_RECALL_DATE FROM RECALLS WHERE RECALLS.RECALLED=0 AND RECALLS.RECALLDATE >= '{0}' AND RECALLS.RECALLDATE <= '{1}' {4}" & _
                " ) APR " & _
                " ON ASTHENEIS.ID=APR.ID " & _
                " WHERE  " & _
                " ( REMIND = 1 AND REMIND_TYPE = 0 AND ( DATEADD(day, ASTHENEIS.REMINDDAYS, APR.TRANSACTIONDATE) >= '{0}' AND DATEADD(day, ASTHENEIS.REMINDDAYS, APR.TRANSACTIONDATE) <= '{1}' ) AND ( APR.MAX_RECALL_DATE IS NULL OR APR.MAX_RECALL_DATE < CAST(DATEADD(day, ASTHENEIS.REMINDDAYS, APR.TRANSACTIONDATE) AS DATE) ) ) " & _
                "   OR " & _
                "   ( PAYMENT_REMIND = 1 AND REMIND_TYPE = 1 AND ( DATEADD(day, ASTHENEIS.PAYMENT_REMINDDAYS, APR.TRANSACTIONDATE) >= '{0}' AND DATEADD(day, ASTHENEIS.PAYMENT_REMINDDAYS, APR.TRANSACTIONDATE) <= '{1}' ) AND ( APR.MAX_RECALL_DATE IS NULL OR APR.MAX_RECALL_DATE < DATEADD(day, ASTHENEIS.PAYMENT_REMINDDAYS, APR.TRANSACTIONDATE) ) ) " & _
                "  OR " & _
                "  ( REMIND_TYPE=2 ) ", getMySQLDateAndTime(dateMin), getMySQLDateAndTime(dateMax), sPre, sSuf, sSuf_inner)

            ' The receiver needs the database and a UI control before each run. PubFrmMain is
            ' presumably used to bring the result back to the UI thread.
            AsyncDataReciever.objDB = PubObjDB
            AsyncDataReciever.Ctl = PubFrmMain
            Dim ds As New dsRecalls
            ' A fresh dsRecalls is filled in the background, so DsRecalls1, which the grid is
            ' bound to, is only touched in the return handler.
            AsyncDataReciever.GetDatasetInNewThread(sSQL, ds, ds.RECALLS.TableName, True, 0, False)
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the background query finishes. It replaces the grid rows, handles close-if-empty
    ''' mode, and restores focus. LoadingData is cleared in Finally, so a failure here still allows
    ''' later loads.
    ''' </summary>
    Private Sub AsyncDataReciever_onDatasetReturn(ByVal oDataset As System.Data.DataSet) Handles AsyncDataReciever.onDatasetReturn
        Try
            GridCtlRecalls.BeginUpdate()
            Dim iFocusedRow As Integer = DevExpress.XtraGrid.GridControl.InvalidRowHandle
            ' The focused row handle is kept only if it points at a real data row with an ID.
            ' After the refill, the same handle position is focused again.
            If GridViewRecalls.GetFocusedRowCellValue(colID) IsNot Nothing Then
                iFocusedRow = GridViewRecalls.FocusedRowHandle
            End If

            DsRecalls1.RECALLS.Clear()
            ' Clearing first and then merging replaces the old rows completely instead of adding
            ' to them.
            DsRecalls1.RECALLS.Merge(TryCast(oDataset, dsRecalls).RECALLS)
            If CloseWindowIfNoRecalls Then
                If DsRecalls1.RECALLS.Rows.Count > 0 Then
                    CloseWindowIfNoRecalls = False
                    ParentForm.Show()
                Else
                    ParentForm.Close()
                    ' Clears the global reference so that nothing keeps using the closed form.
                    PubFrmRecalls = Nothing
                End If
            End If


            If iFocusedRow >= 0 Then
                GridViewRecalls.FocusedRowHandle = iFocusedRow
            Else
                If GridViewRecalls.FocusedRowHandle <> DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then
                    GridViewRecalls.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle
                    GridViewRecalls.FocusedColumn = colEPONIMO
                    GridViewRecalls.ShowEditor()

                End If
            End If
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            GridCtlRecalls.EndUpdate()
            LoadingData = False
        End Try
    End Sub

    Private Sub AsyncDataReciever_onConnectionRetry(ByVal ex As System.Exception, ByVal sSQL As String, ByRef Retry As Boolean) Handles AsyncDataReciever.onConnectionRetry
        ' Hands the retry decision to the shared connection-error handler. Retry is ByRef, so that
        ' handler's choice reaches the receiver.
        PubObjDB_onConnectionError(ex, sSQL, Retry)
    End Sub

    Private Sub AsyncDataReciever_onDatabaseException(ByVal ex As System.Exception) Handles AsyncDataReciever.onDatabaseException
        ' LoadingData must be reset here because onDatasetReturn never runs after a database
        ' failure. Without this, every later load would be refused.
        LoadingData = False
        PubObjErr.ShowBadError(ex, "")
    End Sub
#End Region

    Private Sub GridViewRecalls_CustomColumnDisplayText(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridViewRecalls.CustomColumnDisplayText
        ' Only real list rows are handled; a negative ListSourceRowIndex (for example, group rows)
        ' is skipped.
        If e.Column Is colREMIND_TYPE And e.ListSourceRowIndex >= 0 Then
            ' REMINDDAYS is read from the underlying table row, because the SQL already picked the
            ' appointment or payment day count for each row's type. A null becomes 0.
            Dim days As Integer = ConvertDBNull(DsRecalls1.RECALLS.Rows(e.ListSourceRowIndex)(colREMINDDAYS.FieldName), 0)
            Dim sRemindDays As String
            If days = 1 Then
                sRemindDays = rm.GetString("DAY")
            Else
                sRemindDays = rm.GetString("DAYS")
            End If
            ' Example: type 1 with days=30 shows "30" followed by the plural DAYS text and
            ' FROM_LAST_PAYMENT. Type 2 shows only the FROM_RECALL text, because open recalls have
            ' no day count.
            Select Case CInt(e.Value)
                Case 0
                    e.DisplayText = String.Format("{0} {1} {2}", days.ToString, sRemindDays, rm.GetString("FROM_LAST_APPOINTMENT"))
                Case 1
                    e.DisplayText = String.Format("{0} {1} {2}", days.ToString, sRemindDays, rm.GetString("FROM_LAST_PAYMENT"))
                Case 2
                    e.DisplayText = rm.GetString("FROM_RECALL")
            End Select
        End If
    End Sub

    Private Sub GridViewRecalls_CustomUnboundColumnData(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles GridViewRecalls.CustomUnboundColumnData
        If e.Column Is colUnboundAsthenis And e.IsGetData Then
            ' LTrim removes the leading space when the surname is null. For example, a null
            ' surname and the name "Anna" gives "Anna", not " Anna".
            e.Value = LTrim(ConvertDBNull(DsRecalls1.RECALLS.Rows(e.ListSourceRowIndex)(colEPONIMO.FieldName), "") & " " & ConvertDBNull(DsRecalls1.RECALLS.Rows(e.ListSourceRowIndex)(colONOMA.FieldName), ""))
        ElseIf e.Column Is colUnboundPhone AndAlso e.IsGetData Then
            Dim aPer(3) As String
            aPer(0) = DsRecalls1.RECALLS.Rows(e.ListSourceRowIndex)("PerTil1").ToString
            aPer(1) = DsRecalls1.RECALLS.Rows(e.ListSourceRowIndex)("PerTil2").ToString
            aPer(2) = DsRecalls1.RECALLS.Rows(e.ListSourceRowIndex)("PerTil3").ToString
            aPer(3) = DsRecalls1.RECALLS.Rows(e.ListSourceRowIndex)("PerTil4").ToString

            Dim aNum(3) As String
            aNum(0) = DsRecalls1.RECALLS.Rows(e.ListSourceRowIndex)("Til1").ToString
            aNum(1) = DsRecalls1.RECALLS.Rows(e.ListSourceRowIndex)("Til2").ToString
            aNum(2) = DsRecalls1.RECALLS.Rows(e.ListSourceRowIndex)("Til3").ToString
            aNum(3) = DsRecalls1.RECALLS.Rows(e.ListSourceRowIndex)("Til4").ToString

            ' Passes the four phone numbers together with their four matching labels (PerTil1..4
            ' with Til1..4). Null fields become empty strings through ToString.
            e.Value = MakeSearatedString(aNum, aPer, "", " , ")
        End If
    End Sub


    Private Sub GridViewRecalls_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridViewRecalls.DoubleClick
        Dim view As GridView = TryCast(sender, GridView)

        ' The hit test makes sure the double-click landed on a data row, not on a header, the
        ' filter row or empty space. The patient that opens is the one in the focused row.
        Dim rowHandle As Integer = getClickedRow(view, GridCtlRecalls.PointToClient(Control.MousePosition))
        If view.IsDataRow(rowHandle) Then
            LoadPatient(GridViewRecalls.GetFocusedRowCellValue(colID), True, False, Nothing)
        End If
    End Sub
    Private Function getClickedRow(ByVal view As GridView, ByVal pt As Point) As Integer
        Dim hitInfo As GridHitInfo = view.CalcHitInfo(pt)
        Return hitInfo.RowHandle
    End Function

    Private Sub GridViewRecalls_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridViewRecalls.FocusedRowChanged
        UpdateButtonStates()

    End Sub

    Private Sub GridViewRecalls_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridViewRecalls.KeyDown
        Try
            If e.KeyCode = Keys.Enter AndAlso GridViewRecalls.RowCount > 0 Then
                ' When focus is on a non-data row, such as the auto-filter row, Enter opens the
                ' first row.
                If GridViewRecalls.FocusedRowHandle < 0 Then GridViewRecalls.FocusedRowHandle = 0
                LoadPatient(GridViewRecalls.GetFocusedRowCellValue(colID), True, False, Nothing)
            End If
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub

    Private Sub GridViewRecalls_RowCountChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridViewRecalls.RowCountChanged
        If Not ParentForm Is Nothing Then
            ' The title shows the visible row count. An asterisk is added when the grid shows
            ' fewer rows than were loaded, for example "[12]*" when 12 of 15 rows pass the filter.
            ParentForm.Text = String.Format("{0} [{1}]{2}", rm.GetString("RECALLS"), String.Format("{0:n0}", GridViewRecalls.RowCount), IIf(GridViewRecalls.RowCount <> DsRecalls1.RECALLS.Rows.Count, "*", ""))
            UpdateButtonStates()
        End If
    End Sub

#Region "Button clicks"
    Private Sub UpdateButtonStates()
        ' Both buttons need a focused data row; negative handles (the filter row or group rows)
        ' disable them.
        btnShow.Enabled = (GridViewRecalls.RowCount > 0 And GridViewRecalls.FocusedRowHandle >= 0)
        btnRecalled.Enabled = (GridViewRecalls.RowCount > 0 And GridViewRecalls.FocusedRowHandle >= 0)
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Try
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            LoadGridData(True)
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        Dim popCols As New Dictionary(Of GridColumn, Boolean)
        Try
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Dim options As New DevExpress.XtraPrinting.XlsExportOptions
            options.ShowGridLines = True
            options.TextExportMode = DevExpress.XtraPrinting.TextExportMode.Text
            Using sfd As New SaveFileDialog
                sfd.FileName = "Recalls.xls"
                Dim dr As System.Windows.Forms.DialogResult = sfd.ShowDialog()

                If dr = Windows.Forms.DialogResult.OK Then
                    If sfd.FileName.Trim <> "" Then

                        'Make invisible columns visible
                        For Each Col As GridColumn In GridViewRecalls.Columns
                            If Not Col.Visible Then
                                ' The original FixedWidth of each hidden column is stored, so the
                                ' Finally block can undo this temporary change.
                                popCols.Add(Col, Col.OptionsColumn.FixedWidth)
                                Col.Visible = True




                                ' Hidden columns get a fixed width of 100 so they have a usable
                                ' width in the exported sheet.
                                Col.OptionsColumn.FixedWidth = True
                                Col.Width = 100

                            End If
                        Next

                        GridViewRecalls.ExportToXls(sfd.FileName, options)
                    End If
                End If
            End Using

            options = Nothing
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            'Make invisible columns invisible again
            For Each Col As KeyValuePair(Of GridColumn, Boolean) In popCols
                Col.Key.Visible = False
                Col.Key.OptionsColumn.FixedWidth = Col.Value
            Next
            popCols = Nothing
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' Builds the print document from PrintableComponentLink1 in A4 landscape, then opens it in
        ' a ribbon preview instead of printing directly.
        PrintableComponentLink1.Landscape = True
        PrintableComponentLink1.Margins.Left = 39
        PrintableComponentLink1.Margins.Right = 39
        PrintableComponentLink1.Margins.Top = 59
        PrintableComponentLink1.Margins.Bottom = 59
        PrintableComponentLink1.PaperKind = System.Drawing.Printing.PaperKind.A4
        PrintableComponentLink1.PrintingSystem.ShowMarginsWarning = False
        PrintableComponentLink1.CreateDocument(Me.PrintingSystem1)

        PrintableComponentLink1.ShowRibbonPreview(Me.LookAndFeel)
    End Sub

    Public Sub LoadControlLayout()
        LoadGridLayout(GridViewRecalls)
    End Sub

    Public Sub SaveControlLayout()
        SaveGridLayout(GridViewRecalls)
    End Sub

    Private Sub chkStartup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStartup.CheckedChanged
        ' Saved to disk at once, so the startup choice lasts even if the window closes without
        ' saving.
        PubObjNINI.Configs("Settings").Set("RecallsCheckAtStartup", chkStartup.Checked)
        PubObjNINI.Save()

    End Sub

    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        LoadPatient(GridViewRecalls.GetFocusedRowCellValue(colID), True, False, Nothing)
    End Sub

    Private Sub chPeriodos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chPeriodos.CheckedChanged
        ' Reloads only after initialization. The date editors are enabled only in period mode,
        ' because pending mode ignores them.
        If DataLoaded Then
            LoadGridData(True)
        End If
        lblApo.Enabled = chPeriodos.Checked
        lblEws.Enabled = chPeriodos.Checked
        dtFrom.Enabled = chPeriodos.Checked
        dtUntil.Enabled = chPeriodos.Checked

        ' Stores the pending-mode choice under the key that InitControl reads, so the mode is
        ' restored next time.
        PubObjNINI.Configs("Settings").Set("RecallsTrexousesEidop", chTrexouses.Checked)
    End Sub

    Private Sub dtFrom_dtUntil_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtFrom.EditValueChanged, dtUntil.EditValueChanged
        If DataLoaded Then
            LoadGridData(True)
        End If
    End Sub

    Private Sub cboEidopoiiseisFilter_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboEidopoiiseisFilter.EditValueChanged
        'Prevent infinite loop caused by dataSource clear (on async data received)
        If cboEidopoiiseisFilter.SelectedIndex = -1 Then Exit Sub

        ' Each filter change starts a reload. While a load is running, LoadGridData refuses the
        ' call and beeps.
        If DataLoaded Then
            LoadGridData(True)
        End If

        ' Kept in the settings so InitControl selects the same source next time.
        PubObjNINI.Configs("Settings").Set("RecallsCboEidopoiiseisFilterSelectedIndex", cboEidopoiiseisFilter.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Marks the focused reminder as done, updates any open form for that patient, then reloads the
    ''' grid.
    ''' </summary>
    Private Sub btnRecalled_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecalled.Click
        Try
            Cursor.Current = Cursors.WaitCursor

            Dim oRecall As New MainWrk.cRecall(PubObjDB)
            Dim sHostKey As String = GridViewRecalls.GetFocusedRowCellValue(colID)
            ' Type 2 rows are existing open recalls, so that recall record is loaded by OBJECT_ID
            ' and flagged recalled with the current time. No new record is created for it.
            If CInt(GridViewRecalls.GetFocusedRowCellValue(colREMIND_TYPE)) = 2 Then
                oRecall.LoadObjectWithData(DsRecalls1.RECALLS(GridViewRecalls.GetFocusedDataSourceRowIndex).OBJECT_ID)
                oRecall.RecallDate = getMySQLDateAndTime(Now)
                oRecall.Recalled = True
                oRecall.Modify()
            Else
                oRecall.HostID = CStr(sHostKey)
                oRecall.Host = MainWrk.modEnums.Hosts.asthenis
                ' The recall date is the later of now and the due date. The query hides a reminder
                ' only when a completed recall is dated on or after its due date, so this removes
                ' the row even when it is marked early.
                If Now >= DsRecalls1.RECALLS(GridViewRecalls.GetFocusedDataSourceRowIndex).REMINDDAYS_PLUS_TRANSACTIONDATE Then
                    oRecall.RecallDate = getMySQLDateAndTime(Now)
                Else
                    oRecall.RecallDate = getMySQLDateAndTime(DsRecalls1.RECALLS(GridViewRecalls.GetFocusedDataSourceRowIndex).REMINDDAYS_PLUS_TRANSACTIONDATE)
                End If

                oRecall.Recalled = True
                ' The notes keep the reminder text, last date and due date as they are shown in
                ' the grid, for example "30 DAYS FROM_LAST_APPOINTMENT [last > due]".
                oRecall.RecallNotes = String.Format("{0} [{1} > {2}]", GridViewRecalls.GetFocusedRowCellDisplayText(colREMIND_TYPE), GridViewRecalls.GetFocusedRowCellDisplayText(colTRANSACTIONDATE), GridViewRecalls.GetFocusedRowCellDisplayText(colREMINDDAYS_PLUS_TRANSACTIONDATE))
                oRecall.Insert()
            End If

            ' Reloads the recalls of the first open patient form whose patient ID matches the
            ' focused row, so that form shows the new recall.
            For Each frm As frmAsthenis In PubFormsCollection
                If frm.frmPatientID = sHostKey Then
                    frm.LoadRecalls(False)
                    Exit For
                End If
            Next

            ' Reloads the grid so that the row just marked as recalled drops out of the list.
            LoadGridData(True)
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
#End Region

End Class
