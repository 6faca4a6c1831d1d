' Lists invoices in a DevExpress grid, loading them on a background thread for either the latest
' seven days or a chosen From/Until range. InitControl must run first: it sets the default range,
' restores the saved layout and starts the first load, and only after it sets InitDone do the
' range controls trigger reloads. LoadGridData builds the SQL and hands it to the async receiver.
' onDatasetReturn merges the rows into DsInvoices, restores focus and clears LoadingData, the flag
' that blocks overlapping loads. Grid events then colour rows by status, total only Finalized and
' Proforma amounts, and keep the form title and Show button current.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Data
Imports DevExpress.Skins
Imports MainWrk.modEnums

Public Class ctlListInvoices

#Region "Properties"

    ''' <summary>
    ''' Runs the query away from the calling code and raises onDatasetReturn, onConnectionRetry or
    ''' onDatabaseException, all handled below; LoadGridData sets its objDB and Ctl before each
    ''' request.
    ''' </summary>
    WithEvents AsyncDataReciever As New MainWrk.cAsyncDataReceiver
    ''' <summary>
    ''' Stays False until InitControl finishes, so setting the dates and period option during setup
    ''' does not start extra loads.
    ''' </summary>
    Private Property InitDone As Boolean = False
    Private _LoadingData As Boolean = False

    ''' <summary>
    ''' Doubles as the reentrancy guard for LoadGridData and drives the loading label; it is set at
    ''' the start of a load and cleared by onDatasetReturn or onDatabaseException.
    ''' </summary>
    Public Property LoadingData() As Boolean
        Get
            Return _LoadingData
        End Get
        Set(ByVal value As Boolean)
            _LoadingData = value
            lblLoadingData.Visible = value
        End Set
    End Property

#End Region

    Public Sub InitControl()

        ' The range must be filled before LoadGridData reads dtFrom/dtUntil; the EditValueChanged
        ' this fires is ignored because InitDone is still False.
        InitPeriodDateRange()

        ' Batches the layout restore and first load into one redraw, closed by the EndUpdate
        ' below.
        GridCtlList.BeginUpdate()

        LoadControlLayout()

        LoadGridData(False)

        ' Hooks the grid's vertical scrollbar so PanelTop moves when the bar appears or hides,
        ' then calls the handler once to place the panel for the current state.
        Dim VSB As DevExpress.XtraEditors.VScrollBar = GetXtraGirdVScrollBar(GridCtlList)
        AddHandler VSB.VisibleChanged, AddressOf VScrollBar_VisibleChanged
        VScrollBar_VisibleChanged(VSB, Nothing)

        GridCtlList.EndUpdate()

        SetControlsState()

        InitDone = True

    End Sub

    ''' <summary>
    ''' Shows the period option and its date pickers only when PubActiveUserRole.EsodaEksoda is 0,
    ''' and enables the pickers only while rbPeriod is checked.
    ''' </summary>
    Private Sub SetControlsState()

        rbPeriod.Visible = (PubActiveUserRole.EsodaEksoda = 0)
        dtFrom.Visible = rbPeriod.Visible
        lblEws.Visible = rbPeriod.Visible
        dtUntil.Visible = rbPeriod.Visible

        dtFrom.Enabled = rbPeriod.Checked
        lblEws.Enabled = rbPeriod.Checked
        dtUntil.Enabled = rbPeriod.Checked

    End Sub

    Private Sub InitPeriodDateRange()

        ' Defaults to the whole current calendar month; DaysInMonth gives the last day, so in
        ' February of a leap year the end is the 29th.
        dtFrom.DateTime = New Date(Now.Year, Now.Month, 1)
        dtUntil.DateTime = New Date(Now.Year, Now.Month, Date.DaysInMonth(Now.Year, Now.Month))

    End Sub

    Private Sub VScrollBar_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim VSB As DevExpress.XtraEditors.VScrollBar = DirectCast(sender, DevExpress.XtraEditors.VScrollBar)

        ' Keeps PanelTop right-aligned inside the grid with a 5-pixel gap: with a 17-pixel
        ' scrollbar visible, a 200-wide panel and a grid right edge at 800, Left = 800 - 200 - 22
        ' = 578.
        PanelTop.Left = GridCtlList.Right - PanelTop.Width - CInt(IIf(VSB.Visible, VSB.Width + 5, 5))

    End Sub

    ''' <summary>
    ''' Starts a load and returns at once; rows arrive later in AsyncDataReciever_onDatasetReturn.
    ''' While a load is pending, a further call is dropped, with a beep when BeepIfStillLoading is
    ''' True (user-triggered reloads) and silently for the initial load.
    ''' </summary>
    Public Sub LoadGridData(ByVal BeepIfStillLoading As Boolean)

        Try

            If LoadingData Then
                If BeepIfStillLoading Then
                    Beep()
                End If
                Exit Sub
            End If

            ' Set before the request so any reload triggered while this one is pending is
            ' rejected.
            LoadingData = True

            Dim objDateFuncs As New GenLib.cDateFuncs

            Dim dtLb As Date
            Dim dtUb As Date
            ' Latest 7 days means exactly seven days before now up to now; otherwise the picked
            ' dates are used. Both bounds then pass through objDateFuncs.MinDate and MaxDate
            ' before formatting.
            If rbLatest7Days.Checked Then
                dtLb = Now.AddDays(-7)
                dtUb = Now
            Else
                dtLb = dtFrom.DateTime
                dtUb = dtUntil.DateTime
            End If

            ' Builds an inclusive ISSUE_DATE range, wrapping each date text from
            ' getMySQLDateAndTime in the character returned by GetDateSQLChar.
            Dim strSQLInterval As String = _
                "ISSUE_DATE >= " & PubObjDB.DBFace.GetDateSQLChar & _
                DataWrk.DataFunctions.getMySQLDateAndTime(objDateFuncs.MinDate(dtLb)) & _
                PubObjDB.DBFace.GetDateSQLChar & _
                " AND ISSUE_DATE <= " & PubObjDB.DBFace.GetDateSQLChar & _
                DataWrk.DataFunctions.getMySQLDateAndTime(objDateFuncs.MaxDate(dtUb)) & _
                PubObjDB.DBFace.GetDateSQLChar

            ' The derived table sums GROSS_TOTAL per INVOICE_ID; the LEFT OUTER JOIN keeps
            ' invoices with no lines, whose GROSS_TOTAL_SUM comes back null, which the custom
            ' summary skips. Newest IDs come first.
            Dim strSQL As String = String.Format("SELECT " & _
                "  INVOICES.ID, " & _
                "INVOICES.SERIAL_NUMBER, " & _
                "INVOICES.ISSUE_DATE, " & _
                "INVOICES.PRIVATE_NOTES, " & _
                "INVOICES.PATIENT_FULL_NAME, " & _
                "INVOICES.PATIENT_VAT_NUMBER, " & _
                "INVOICES.SERIES_ABBREVIATION, " & _
                "INVOICES.PAYMENT_METHOD_NAME, " & _
                "INVOICES.EINVOICE_MARK, " & _
                "INVOICES.STATUS, " & _
                "INVOICE_LINES_TOTALS.GROSS_TOTAL_SUM " & _
                "FROM INVOICES  " & _
                "LEFT OUTER JOIN ( " & _
                "SELECT SUM(INVOICE_LINES.GROSS_TOTAL) AS GROSS_TOTAL_SUM, INVOICE_LINES.INVOICE_ID FROM INVOICE_LINES GROUP BY INVOICE_ID " & _
                ") INVOICE_LINES_TOTALS " & _
                " ON INVOICE_LINES_TOTALS.INVOICE_ID = INVOICES.ID  " & _
                " WHERE {0} " & _
                "  ORDER BY ID DESC ", _
                strSQLInterval)

            ' A fresh dsInvoices is passed in, so the bound DsInvoices is only changed when the
            ' result is merged in onDatasetReturn.
            AsyncDataReciever.objDB = PubObjDB
            AsyncDataReciever.Ctl = Me
            Dim oDataset As New MainWrk.dsInvoices
            AsyncDataReciever.GetDatasetInNewThread(strSQL, oDataset, DsInvoices.INVOICES.TableName, True, 0, False)

        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try

    End Sub

    ''' <summary>
    ''' Replaces the grid rows with the returned INVOICES table while keeping the user's place: the
    ''' focused ID is read before Clear and refocused after Merge; with nothing focused, focus is
    ''' moved off any row onto the ID column.
    ''' </summary>
    Private Sub AsyncDataReciever_onDatasetReturn(ByVal oDataset As System.Data.DataSet) Handles AsyncDataReciever.onDatasetReturn

        Try

            GridCtlList.BeginUpdate()

            Dim intLastSelectedProvider As Integer = 0
            ' Read before the Clear, because afterwards the focused row no longer exists.
            If GridViewList.GetFocusedRowCellValue(colID) IsNot Nothing Then
                intLastSelectedProvider = CInt(GridViewList.GetFocusedRowCellValue(colID))
            End If

            DsInvoices.INVOICES.Clear()
            ' The cast relies on the dataset being the dsInvoices passed in LoadGridData.
            DsInvoices.INVOICES.Merge(TryCast(oDataset, MainWrk.dsInvoices).INVOICES)

            ' IDs are taken as positive, so 0 means nothing was focused; if the previous ID is
            ' outside the new range, LocateByValue finds no row.
            If intLastSelectedProvider > 0 Then
                SelectRowByUserID(intLastSelectedProvider)
            Else
                If GridViewList.FocusedRowHandle <> GridControl.InvalidRowHandle Then
                    GridViewList.FocusedRowHandle = GridControl.InvalidRowHandle
                    GridViewList.FocusedColumn = colID
                    If Me.ParentForm.ContainsFocus Then
                        GridViewList.ShowEditor()
                    End If
                End If
            End If

        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            ' Ends the update batch and clears LoadingData even when the merge fails, so the next
            ' LoadGridData is allowed.
            GridCtlList.EndUpdate()
            LoadingData = False
        End Try

    End Sub

    ''' <summary>
    ''' Delegates the retry decision to the shared PubObjDB_onConnectionError, passing Retry by
    ''' reference so that handler can set it.
    ''' </summary>
    Private Sub AsyncDataReciever_onConnectionRetry(ByVal ex As System.Exception, ByVal sSQL As String, ByRef Retry As Boolean) Handles AsyncDataReciever.onConnectionRetry
        PubObjDB_onConnectionError(ex, sSQL, Retry)
    End Sub

    ''' <summary>
    ''' Clears LoadingData before showing the error so a failed query does not block later reloads.
    ''' </summary>
    Private Sub AsyncDataReciever_onDatabaseException(ByVal ex As System.Exception) Handles AsyncDataReciever.onDatabaseException
        LoadingData = False
        PubObjErr.ShowBadError(ex, "")
    End Sub

    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click

        ShowItem()

    End Sub

    ''' <summary>
    ''' Does nothing when no row is selected; otherwise opens the focused invoice by its ID through
    ''' LoadInvoice with the hosting form.
    ''' </summary>
    Private Sub ShowItem()

        If GridViewList.SelectedRowsCount <= 0 Then
            Exit Sub
        End If

        Try

            Cursor.Current = Cursors.WaitCursor

            LoadInvoice(FindForm(), CInt(GridViewList.GetFocusedRowCellValue(colID)))

        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewInvoice.Click

        Try

            Cursor.Current = Cursors.WaitCursor

            ' The list is not reloaded here; a new invoice appears after the next LoadGridData.
            CreateInvoice(FindForm(), Nothing)

        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Running total shared between the Start, Calculate and Finalize calls of one custom summary
    ''' pass.
    ''' </summary>
    Private grand_total_sum As Decimal = 0
    ''' <summary>
    ''' Computes the GROSS_TOTAL_SUM footer so only Finalized and Proforma invoices count; other
    ''' summary items return at once. Example: Finalized 100, Cancelled 50, Proforma 20 and a
    ''' Finalized invoice with a null sum give 120.
    ''' </summary>
    Private Sub GridViewList_CustomSummaryCalculate(ByVal sender As Object, ByVal e As DevExpress.Data.CustomSummaryEventArgs) Handles GridViewList.CustomSummaryCalculate

        Dim item As GridColumnSummaryItem = TryCast(e.Item, GridColumnSummaryItem)
        If item.FieldName <> colGROSS_TOTAL_SUM.FieldName Then
            Return
        End If

        If e.SummaryProcess = CustomSummaryProcess.Start Then
            grand_total_sum = 0
        End If

        If e.SummaryProcess = CustomSummaryProcess.Calculate Then
            Dim objInvoiceStatus As InvoiceStatus = CType(GridViewList.GetRowCellValue(e.RowHandle, colSTATUS), InvoiceStatus)
            If objInvoiceStatus = InvoiceStatus.Finalized OrElse objInvoiceStatus = InvoiceStatus.Proforma Then
                If e.FieldValue IsNot Nothing AndAlso Not IsDBNull(e.FieldValue) Then
                    grand_total_sum += CType(e.FieldValue, Decimal)
                End If
            End If
        End If

        If e.SummaryProcess = CustomSummaryProcess.Finalize Then
            e.TotalValue = grand_total_sum
        End If

    End Sub

    ''' <summary>
    ''' Converts the screen cursor position to grid coordinates and opens the invoice only when the
    ''' double-click lands on a data row, so headers and other non-data areas are ignored.
    ''' </summary>
    Private Sub GridViewList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridViewList.DoubleClick

        Dim View As GridView = TryCast(sender, GridView)
        Dim rowHandle As Integer = getClickedRow(View, GridCtlList.PointToClient(Cursor.Position))
        If View.IsDataRow(rowHandle) Then
            ShowItem()
        End If

    End Sub

    Private Function getClickedRow(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView, ByVal pt As Point) As Integer
        ' Create an object that will contain information about 
        ' the point specified by the mouse cursor. 
        Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = view.CalcHitInfo(pt)
        Return info.RowHandle
    End Function

    Public Sub SelectRowByUserID(ByVal UserID As Integer)

        ' Searches colID from row 0; when no row matches, LocateByValue returns an invalid handle,
        ' which leaves no row focused.
        GridViewList.FocusedRowHandle = GridViewList.LocateByValue(0, colID, UserID)

    End Sub

    Private Sub GridViewList_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridViewList.FocusedRowChanged

        UpdateButtonStates()

    End Sub

    Private Sub GridViewList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridViewList.KeyDown

        GridAndReposiroty_KeyDown(e)

    End Sub

    ''' <summary>
    ''' Shared by the grid and the memo repository editor. With rows present, Return or Down with
    ''' nothing focused focuses row 0; Down is then marked handled so it does not also move on to
    ''' row 1. Return opens the focused invoice.
    ''' </summary>
    Public Sub GridAndReposiroty_KeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)

        Try

            If (e.KeyCode = Keys.Return _
                Or e.KeyCode = Keys.Down) _
                AndAlso GridViewList.RowCount > 0 Then

                If GridViewList.FocusedRowHandle = GridControl.InvalidRowHandle AndAlso e.KeyCode = Keys.Down Then
                    e.Handled = True
                End If

                If GridViewList.FocusedRowHandle = GridControl.InvalidRowHandle Then
                    GridViewList.FocusedRowHandle = 0
                End If

                If e.KeyCode = Keys.Return Then
                    ShowItem()
                End If

            End If

        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try

    End Sub

    Private Sub GridViewList_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgadeEventArgs) Handles GridViewList.LayoutUpgrade

        ' Runs when a restored layout carries a different version; only layouts saved as version
        ' 1.0 are adjusted.
        If e.PreviousVersion = "1.0" Then
            '// Version 1.0 didn't support storing filters.
            '// So in the previous version of the layout a filter could occur which cannot be seen now.
            GridViewList.ClearColumnsFilter()
            '// Version 1.0 didn't support Filter Row.
            GridViewList.OptionsView.ShowAutoFilterRow = False
            '// Version 1.0 didn't support the Column Customization form.
            GridViewList.OptionsCustomization.AllowQuickHideColumns = False
        End If

    End Sub

    Private Sub GridViewList_CustomColumnDisplayText(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridViewList.CustomColumnDisplayText

        ' Status cells hold the enum value; the shown text comes from
        ' cInvoice.GetInvoiceStatusString using the resource manager rm.
        If e.Column Is colSTATUS Then
            e.DisplayText = MainWrk.cInvoice.GetInvoiceStatusString(e.Value, rm)
        End If

    End Sub

    ''' <summary>
    ''' Bold font created on first use for Cancelled status cells, reused for each such cell, and
    ''' released when the control is disposed.
    ''' </summary>
    Private _CancelledStatusFont As Font = Nothing

    Private Sub ctlListInvoices_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If _CancelledStatusFont IsNot Nothing Then
            _CancelledStatusFont.Dispose()
            _CancelledStatusFont = Nothing
        End If
    End Sub

    Private Sub GridViewList_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridViewList.RowCellStyle

        ' Colours the status cell per InvoiceStatus; any other value keeps the default appearance.
        If e.Column Is colSTATUS Then
            Select Case CType(e.CellValue, InvoiceStatus)
                Case InvoiceStatus.Finalized
                    e.Appearance.ForeColor = Color.Blue
                Case InvoiceStatus.Active
                    e.Appearance.ForeColor = Color.Green
                Case InvoiceStatus.Cancelled
                    e.Appearance.ForeColor = Color.Red
                    If _CancelledStatusFont Is Nothing Then
                        _CancelledStatusFont = New Font(e.Appearance.Font, FontStyle.Bold)
                    End If
                    e.Appearance.Font = _CancelledStatusFont
                Case InvoiceStatus.Proforma
                    e.Appearance.ForeColor = Color.Green
                Case InvoiceStatus.ReciptDraft
                    e.Appearance.ForeColor = Color.Gray
            End Select
        End If

    End Sub

    Private Sub GridViewList_RowStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles GridViewList.RowStyle

        ' Negative handles (group and other non-data rows) are skipped. Cancelled rows get a light
        ' pink background; other rows with odd handles take the painted EvenRow back colour.
        If e.RowHandle >= 0 Then

            Dim objStatus As InvoiceStatus = CType(GridViewList.GetRowCellValue(e.RowHandle, colSTATUS), InvoiceStatus)

            If objStatus = InvoiceStatus.Cancelled Then
                e.CombineAppearance(e.Appearance)
                e.Appearance.BackColor = Color.LightPink
            Else
                If e.RowHandle Mod 2 <> 0 Then
                    e.Appearance.BackColor = GridViewList.PaintAppearance.EvenRow.BackColor
                End If
            End If

        End If

    End Sub

    Private Sub GridViewList_RowCountChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridViewList.RowCountChanged

        If ParentForm IsNot Nothing Then

            ' Title shows the visible row count, with an asterisk when it differs from the rows in
            ' DsInvoices, as when a filter leaves 12 of 40 rows: "[12]*".
            FindForm.Text = String.Format("{0} [{1}]{2}", _
                rm.GetString("INVOICES"), _
                String.Format("{0:n0}", GridViewList.RowCount), _
                IIf(GridViewList.RowCount <> DsInvoices.INVOICES.Rows.Count, "*", ""))

            UpdateButtonStates()

        End If

    End Sub

    Private Sub UpdateButtonStates()

        ' Show is enabled only when there are rows and a data row (non-negative handle) is
        ' focused.
        If GridViewList.RowCount > 0 And GridViewList.FocusedRowHandle >= 0 Then
            btnShow.Enabled = True
        Else
            btnShow.Enabled = False
        End If

    End Sub

    Public Sub LoadControlLayout()

        LoadGridLayout(GridViewList)

    End Sub

    Public Sub SaveControlLayout()

        SaveGridLayout(GridViewList)

    End Sub

#Region "Theme Support"

    Private Sub ctlList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Theme colouring is skipped when PubFrmMain is Nothing.
        If PubFrmMain Is Nothing Then
            Exit Sub
        End If

        ' Takes the second back colour of the skin's grid group panel so PanelTop blends with the
        ' grid.
        Dim BackColor As Color = GridSkins.GetSkin(GridCtlList.LookAndFeel)(GridSkins.SkinGridGroupPanel).Color.BackColor2
        PanelTop.BackColor = BackColor

    End Sub

#End Region

    Private Sub RepositoryItemMemoEditAutoHeight_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RepositoryItemMemoEditAutoHeight.KeyDown

        GridAndReposiroty_KeyDown(e)

    End Sub

    ''' <summary>
    ''' Updates the pickers' state and, after initialisation, reloads, beeping if a load is still
    ''' pending.
    ''' </summary>
    Private Sub rbLatest_Period_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbPeriod.CheckedChanged

        SetControlsState()

        If InitDone Then
            LoadGridData(True)
        End If

    End Sub

    ''' <summary>
    ''' Each picker change reloads after init; changing both dates quickly can hit the LoadingData
    ''' guard and beep instead.
    ''' </summary>
    Private Sub dtFrom_dtUntil_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtUntil.EditValueChanged, dtFrom.EditValueChanged

        If InitDone Then
            LoadGridData(True)
        End If

    End Sub

    Private Sub btnRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefresh.Click

        Try

            Cursor.Current = Cursors.WaitCursor

            LoadGridData(True)

        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    Private Sub btnExport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExport.Click

        Try

            Cursor.Current = Cursors.WaitCursor

            ' PRIVATE_NOTES is hidden for the export and shown again in Finally whether or not the
            ' export succeeds.
            colPRIVATE_NOTES.Visible = False

            Dim opts As New DevExpress.XtraPrinting.XlsExportOptions
            opts.ShowGridLines = True
            ' Exports cell display text rather than raw values, so status appears as its text.
            opts.TextExportMode = DevExpress.XtraPrinting.TextExportMode.Text

            Using sfd As New SaveFileDialog
                sfd.FileName = "Invoices.xls"

                ' Cancelling the dialog or leaving a blank name writes nothing.
                If sfd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    If sfd.FileName.Trim <> "" Then
                        GridViewList.ExportToXls(sfd.FileName, opts)
                    End If
                End If
            End Using

            opts = Nothing

        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            colPRIVATE_NOTES.Visible = True
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        Try

            Cursor.Current = Cursors.WaitCursor

            ' Same PRIVATE_NOTES hiding as the export, restored in Finally after the preview
            ' dialog returns.
            colPRIVATE_NOTES.Visible = False

            ' Prints A4 landscape with fixed margins and no margins warning, building the document
            ' before opening the ribbon preview.
            PrintableComponentLink1.Landscape = True

            PrintableComponentLink1.Margins.Left = 29
            PrintableComponentLink1.Margins.Right = 29
            PrintableComponentLink1.Margins.Top = 49
            PrintableComponentLink1.Margins.Bottom = 49
            PrintableComponentLink1.PaperKind = System.Drawing.Printing.PaperKind.A4
            PrintableComponentLink1.PrintingSystem.ShowMarginsWarning = False

            PrintableComponentLink1.CreateDocument(PrintingSystem1)
            PrintableComponentLink1.ShowRibbonPreviewDialog(LookAndFeel)

        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            colPRIVATE_NOTES.Visible = True
            Cursor.Current = Cursors.Default
        End Try

    End Sub

End Class
