' Loads monthly income and expense totals in the background, shows them in a pivot grid, and
' reports both the loaded table and the period the user focuses to the host through events.
' LoadGridData builds an aggregate query and hands it to the async receiver. Its onDatasetReturn
' handler copies the result into ListDataset, pads it with twelve placeholder month rows, picks a
' selected year and raises DataLoaded. The LoadingData flag is shared by the request and by the
' completion and error handlers, so overlapping loads are dropped. Focus changes recompute
' SelectedDate and raise SelectedDateChanged.
Imports DevExpress.XtraPivotGrid
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports MainWrk

Public Class ctlEsodaEksodaPivot
    ''' <summary>
    ''' Raised from the Finally block of every completed load, so the host is notified even when
    ''' copying the result failed.
    ''' </summary>
    Public Event DataLoaded(ByVal dtEsodaEksodaTotals As dsEsodaEksoda.ESODA_EKSODA_TOTALSDataTable, ByVal selectedDate As Nullable(Of Date))
    Public Event SelectedDateChanged(ByVal dtEsodaEksodaTotals As dsEsodaEksoda.ESODA_EKSODA_TOTALSDataTable, ByVal selectedDate As Nullable(Of Date))
    Public Event PrintChartClicked()
    Public Event PivotRefreshClicked()

#Region "Properties"

    Private WithEvents AsyncDataReciever As New cAsyncDataReceiver

    ''' <summary>
    ''' Nothing when the table is empty or the focused cell has no year; otherwise a point inside
    ''' the chosen year, month or quarter.
    ''' </summary>
    Property SelectedDate As Nullable(Of Date) = Nothing

    ''' <summary>
    ''' Set by InitControl once the first request has been issued; nothing in this class reads it.
    ''' </summary>
    Property CtlReady As Boolean = False

    Private _LoadingData As Boolean = False

    ''' <summary>
    ''' The setter also shows or hides the loading label, so the flag and the label never disagree.
    ''' </summary>
    Property LoadingData As Boolean
        Set(value As Boolean)
            _LoadingData = value
            lblLoadingData.Visible = value
        End Set
        Get
            Return _LoadingData
        End Get
    End Property

#End Region

    ''' <summary>
    ''' BeginUpdate/EndUpdate wrap only the issuing of the request; the rows arrive later in
    ''' AsyncDataReciever_onDatasetReturn, which does its own update block.
    ''' </summary>
    Public Sub InitControl()
        Me.Grid.BeginUpdate()
        Me.LoadGridData(False)

        Me.CtlReady = True

        Me.Grid.EndUpdate()
    End Sub

    Public Sub LoadGridData(ByVal BeepIfStillLoading As Boolean)
        Try

            ' A request made while one is outstanding is dropped. The flag is cleared only in the
            ' onDatasetReturn Finally block or in onDatabaseException.
            If Me.LoadingData Then
                'Allready loading data
                If BeepIfStillLoading Then Beep()
                Exit Sub
            End If

            Me.LoadingData = True

            ' UNION ALL merges four tables, each filling only the income or the expense column and
            ' leaving the other NULL, then groups by year and month and rebuilds a first-of-month
            ' date. COALESCE keeps the profit defined when one side is missing: income 500 and
            ' expenses 200 gives 300, while expenses 200 alone gives -200 rather than NULL.
            Dim SQL As String = " SELECT CAST(EXTRACT(YEAR from TRANSACTION_DATE) || '-' || EXTRACT(MONTH from TRANSACTION_DATE) || '-01' AS DATE) AS TRANSACTION_DATE, " & _
                    "SUM(ESODA_AMOUNT) AS ESODA_AMOUNT , SUM(EKSODA_AMOUNT) AS EKSODA_AMOUNT, (COALESCE(SUM(ESODA_AMOUNT),0)-COALESCE(SUM(EKSODA_AMOUNT),0)) AS KERDOS_AMOUNT " & _
                    "FROM  (" & _
                            "SELECT TRANSACTION_DATE, ESODA_AMOUNT, EKSODA_AMOUNT FROM ESODA_EKSODA  " & _
                            "UNION ALL SELECT IMEROMINIAKATAXWRISIS AS TRANSACTION_DATE, NULL AS ESODA_AMOUNT, POSO AS EKSODA_AMOUNT FROM ODONTOTEXNITIPLIRWMES  " & _
                            "UNION ALL SELECT IMEROMINIAKATAXWRISIS AS TRANSACTION_DATE, NULL AS ESODA_AMOUNT, POSO AS EKSODA_AMOUNT FROM PROMITHEFTIPLIRWMES  " & _
                            "UNION ALL SELECT TRANSACTIONDATE AS TRANSACTION_DATE, THEVALUE AS ESODA_AMOUNT, NULL AS EKSODA_AMOUNT FROM PAYMENTS " & _
                        ")" & _
                    "GROUP BY EXTRACT(YEAR from TRANSACTION_DATE),EXTRACT(MONTH from TRANSACTION_DATE)"
            Me.AsyncDataReciever.objDB = PubObjDB
            AsyncDataReciever.Ctl = Me

            Dim dsEsodaEksoda As New dsEsodaEksoda
            AsyncDataReciever.GetDatasetInNewThread(SQL, dsEsodaEksoda, dsEsodaEksoda.ESODA_EKSODA_TOTALS.TableName, True, 0, False)

        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub
    Private Sub AsyncDataReciever_onDatasetReturn(ByVal oDataset As System.Data.DataSet) Handles AsyncDataReciever.onDatasetReturn
        Try
            Me.Grid.BeginUpdate()

            ' Clearing before Merge replaces the previous load instead of adding to it.
            Me.ListDataset.ESODA_EKSODA_TOTALS.Clear()
            Me.ListDataset.ESODA_EKSODA_TOTALS.Merge(TryCast(oDataset, dsEsodaEksoda).ESODA_EKSODA_TOTALS)

            ' Adds twelve empty rows for the first row's year so every month column appears even
            ' when months have no data; their empty amounts are shown as 0 by
            ' Grid_CustomCellValue.
            ctlEsodaEksodaPivot.AddAllMonthsToDataset(ListDataset.ESODA_EKSODA_TOTALS)

            Me.SetSelectedYear(ListDataset.ESODA_EKSODA_TOTALS)

        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            ' Runs on failure too, so LoadingData is cleared and the next refresh is not blocked.
            Me.Grid.EndUpdate()
            Me.Grid.BestFit()

            Me.SetYearColumnWidth()


            Me.RaiseDataLoaded()

            Me.LoadingData = False

            Me.Grid.LeftTopCoord = New Drawing.Point(Now.Month - 4, 0)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the previously selected year (or the current year if none) when the table has rows in
    ''' it. After AddAllMonthsToDataset the last row is the December placeholder of the first row's
    ''' year, so the fallback selects that year.
    ''' </summary>
    Private Sub SetSelectedYear(ByRef totalsTable As dsEsodaEksoda.ESODA_EKSODA_TOTALSDataTable)
        If totalsTable.Rows.Count = 0 Then
            Me.SelectedDate = Nothing

        Else

            Dim selectedYear As Integer = If(Me.SelectedDate Is Nothing, Now.Year, Me.SelectedDate.Value.Year)

            Dim dateFromStr As String = $"{selectedYear}/01/01 00:00:00"
            Dim dateToStr As String = $"{selectedYear}/12/31 23:59:59"

            ' The filter names the date column by its Caption and uses the #...# date literal
            ' syntax of DataTable.Select; an upper bound above -1 means at least one row matched.
            If totalsTable.Select($"{totalsTable.TRANSACTION_DATEColumn.Caption} >= #{dateFromStr}# AND {totalsTable.TRANSACTION_DATEColumn.Caption} <= #{dateToStr}#").GetUpperBound(0) > -1 Then
                Me.SelectedDate = New Date(selectedYear, 1, 1, 0, 0, 0)
            Else
                Me.SelectedDate = New Date(CType(totalsTable.Rows(totalsTable.Rows.Count - 1)(totalsTable.TRANSACTION_DATEColumn.Caption), Date).Year, 1, 1, 0, 0, 0)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Placeholder IDs run -1 to -12 with month 1 to 12, in that order at the end of the table. An
    ''' empty table gets no placeholders.
    ''' </summary>
    Public Shared Sub AddAllMonthsToDataset(ByRef totalsTable As dsEsodaEksoda.ESODA_EKSODA_TOTALSDataTable)

        If totalsTable.Rows.Count > 0 Then

            Dim rows As dsEsodaEksoda.ESODA_EKSODA_TOTALSRow
            Dim year = CType(totalsTable.Rows(0)(totalsTable.TRANSACTION_DATEColumn.Caption), Date).Year

            For i = 1 To 12
                rows = totalsTable.NewESODA_EKSODA_TOTALSRow
                rows.ID = 0 - i
                rows.TRANSACTION_DATE = New Date(year, i, 1)
                totalsTable.Rows.Add(rows)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Precondition: the twelve placeholder rows must sit together in AddAllMonthsToDataset's
    ''' order. The row with ID -12 is found, then it and the eleven rows before it receive months 12
    ''' down to 1 of the given year; without that row the index is -1.
    ''' </summary>
    Public Shared Sub UpdateAllMonthsToDataset(ByRef totalsTable As dsEsodaEksoda.ESODA_EKSODA_TOTALSDataTable, year As Integer)

        If totalsTable.Rows.Count > 0 Then
            Dim firstMonthRowFound As Integer = FindByID(totalsTable, -12)
            For i = 0 To 11
                totalsTable.Rows(firstMonthRowFound - i).Item(totalsTable.TRANSACTION_DATEColumn) = New Date(year, 12 - i, 1)
            Next
        End If
    End Sub

    Public Shared Function FindByID(ByRef totalsTable As dsEsodaEksoda.ESODA_EKSODA_TOTALSDataTable, id As Integer) As Integer

        Dim result As Integer
        Dim value As Object

        ' Integer.Equals(Object) matches only a boxed Integer of the same value, so DBNull or
        ' another numeric type never matches. Returns -1 when nothing is found.
        For result = totalsTable.Count - 1 To 0 Step -1 'We proabably will find them at the end

            value = totalsTable.Rows(result).Item(totalsTable.IDColumn)

            If id.Equals(value) Then Return result
        Next

        Return -1
    End Function

    Private Sub AsyncDataReciever_onConnectionRetry(ByVal ex As Exception, sSQL As String, ByRef Retry As Boolean) Handles AsyncDataReciever.onConnectionRetry
        ' The shared handler decides through the ByRef Retry flag whether the receiver tries the
        ' query again.
        PubObjDB_onConnectionError(ex, sSQL, Retry)
    End Sub
    Private Sub AsyncDataReciever_onDatabaseException(ByVal ex As System.Exception) Handles AsyncDataReciever.onDatabaseException
        ' Clearing the flag here is what allows a later load after a database failure.
        Me.LoadingData = False
        PubObjErr.ShowBadError(ex, "")
    End Sub


    ''' <summary>
    ''' Passes True to LoadGridData, so a click while a load is still running only beeps.
    ''' </summary>
    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        Me.LoadData()
        RaiseEvent PivotRefreshClicked()
    End Sub

    Public Sub LoadData()
        Try
            ' The wait cursor covers only issuing the request; the query itself finishes later on
            ' the receiver's thread.
            Cursor.Current = Cursors.WaitCursor
            Me.LoadGridData(True)

        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            Cursor.Current = Cursors.Default

        End Try
    End Sub

    Private Sub Grid_CustomCellValue(sender As Object, e As PivotCellValueEventArgs) Handles Grid.CustomCellValue

        ' Empty cells of the three amount fields, such as placeholder months, display 0 instead of
        ' blank.
        If e.Value Is Nothing AndAlso (e.DataField Is fieldESODAAMOUNT1 Or e.DataField Is fieldEKSODAAMOUNT1 Or e.DataField Is fieldKERDOS_AMOUNT) Then
            e.Value = 0
        End If
    End Sub

    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        Try

            Cursor.Current = Cursors.WaitCursor


            Dim xlOptions As New XlsExportOptions
            xlOptions.ShowGridLines = True
            ' Text mode writes cells as their displayed text rather than raw values.
            xlOptions.TextExportMode = TextExportMode.Text

            Using sfdEsodaEksodaPivot As New SaveFileDialog
                sfdEsodaEksodaPivot.FileName = "ExpensesAndIncomesPivotTable.xls"
                Dim result As DialogResult = sfdEsodaEksodaPivot.ShowDialog

                If result = Windows.Forms.DialogResult.OK AndAlso sfdEsodaEksodaPivot.FileName.Trim <> "" Then
                    Me.Grid.ExportToXls(sfdEsodaEksodaPivot.FileName, xlOptions)
                End If
            End Using

            xlOptions = Nothing

        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally

            Cursor.Current = Cursors.Default
        End Try

    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        RaiseEvent PrintChartClicked()
    End Sub

    ''' <summary>
    ''' Values and totals of PivotGridField2 are formatted through resource strings, with e.Value as
    ''' argument {0}.
    ''' </summary>
    Private Sub Grid_FieldValueDisplayText(sender As Object, e As PivotFieldDisplayTextEventArgs) Handles Grid.FieldValueDisplayText

        If e.Field Is Me.PivotGridField2 AndAlso e.ValueType = PivotGridValueType.Value Then ' check the field prop
            e.DisplayText = String.Format(rm.GetString("ESODA_EKSODA_VALUE_FORMAT"), e.Value)

        ElseIf e.Field Is Me.PivotGridField2 AndAlso e.ValueType = PivotGridValueType.Total Then
            e.DisplayText = String.Format(rm.GetString("ESODA_EKSODA_TOTAL_VALUE_FORMAT"), e.Value)

        End If
    End Sub

    Private Sub Grid_FocusedCellChanged(sender As Object, e As EventArgs) Handles Grid.FocusedCellChanged
        Try

            ' GetFieldValue returns Nothing on total rows and columns, which drives the cases
            ' below.
            Dim rowYear As Integer? = Me.Grid.GetFieldValue(Me.PivotGridField1, Me.Grid.Cells.FocusedCell.Y)
            Dim colMonth As Integer? = Me.Grid.GetFieldValue(Me.fieldTRANSACTIONDATE1, Me.Grid.Cells.FocusedCell.X)
            Dim colQuarter As Integer? = Me.Grid.GetFieldValue(Me.PivotGridField2, Me.Grid.Cells.FocusedCell.X)

            ' A year with neither month nor quarter is the year total and maps to the last second
            ' of the year. A month is checked before a quarter. A quarter maps to its first month:
            ' quarter 3 gives 3*3-2 = 7, July.
            If rowYear.HasValue AndAlso Not colQuarter.HasValue AndAlso Not colMonth.HasValue Then
                Me.SelectedDate = New Date(rowYear, 12, 31, 23, 59, 59)
            ElseIf rowYear.HasValue AndAlso colMonth.HasValue Then
                Me.SelectedDate = New Date(rowYear, colMonth, 1, 0, 0, 0)
            ElseIf rowYear.HasValue AndAlso colQuarter.HasValue Then
                Me.SelectedDate = New Date(rowYear, colQuarter * 3 - 2, 1, 0, 0, 0)
            Else
                Me.SelectedDate = Nothing
            End If

            ' Raised on every focus change, even when the date is unchanged.
            RaiseEvent SelectedDateChanged(ListDataset.ESODA_EKSODA_TOTALS, Me.SelectedDate)

        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub

    Private Sub RaiseDataLoaded()

        Try
            RaiseEvent DataLoaded(ListDataset.ESODA_EKSODA_TOTALS, SelectedDate)

        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub

    Private Sub Grid_KeyDown(sender As Object, e As KeyEventArgs) Handles Grid.KeyDown

        ' Escape detaches the grid and closes the host form.
        If e.KeyCode = Keys.Escape Then
            Me.Controls.Remove(Me.Grid)
            Me.ParentForm.Close()
            ' Taken out of the form, the grid is not disposed with it; it is disposed once its own
            ' key handling is over.
            Me.Grid.BeginInvoke(New MethodInvoker(AddressOf Me.Grid.Dispose))
        End If

    End Sub

    Private Sub Grid_PopupMenuShowing(sender As Object, e As PopupMenuShowingEventArgs) Handles Grid.PopupMenuShowing
        ' The grid's context menu is suppressed entirely.
        e.Allow = False
    End Sub

    Private Sub ctlEsodaEksodaPivot_Load(sender As Object, e As EventArgs) Handles Me.Load
        SetYearColumnWidth()
    End Sub

    Private Sub SetYearColumnWidth()
        ' Stretches the year column to PanelTop's right edge. It is called on Load and again after
        ' each load, because BestFit resizes the columns.
        Me.PivotGridField1.Width = PanelTop.Width + PanelTop.Left
    End Sub
End Class
