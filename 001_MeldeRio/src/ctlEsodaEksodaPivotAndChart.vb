Imports MainWrk

''' <summary>
''' The top of the income and expenses dashboard: the monthly totals pivot and, below it, a chart of
''' the income and expenses of each month of the selected year.
''' </summary>
Public Class ctlEsodaEksodaPivotAndChart

    Public Event PivotRefreshClicked()
    Public Event SelectedDateChanged(ByVal dtEsodaEksodaTotals As dsEsodaEksoda.ESODA_EKSODA_TOTALSDataTable, ByVal selectedDate As Date?)

    ''' <summary>The height of one pivot row; the pivot is made as high as its rows need.</summary>
    Public Property PivotRowHeight As Integer = 20

    ''' <summary>The height of the pivot's horizontal scroll bar, added to its rows.</summary>
    Public Property PivotHScrollBarHeight As Integer = 17

    ''' <summary>A date of the year the chart shows.</summary>
    Public Property SelectedDate As Date?

    Private Totals As dsEsodaEksoda.ESODA_EKSODA_TOTALSDataTable

    Public Sub LoadData()
        CtlEsodaEksodaPivot1.LoadData()
    End Sub

    Private Sub CtlEsodaEksodaPivot1_DataLoaded(ByVal dtEsodaEksodaTotals As dsEsodaEksoda.ESODA_EKSODA_TOTALSDataTable, ByVal selectedDate As Date?) Handles CtlEsodaEksodaPivot1.DataLoaded
        Totals = dtEsodaEksodaTotals
        Me.SelectedDate = selectedDate
        ' What the control holds beside the pivot grid, the grid's column headers, the grand total and the year rows.
        Dim iYears As Integer = Totals.Rows.Cast(Of DataRow).Where(Function(r) Not IsDBNull(r("TRANSACTION_DATE"))).Select(Function(r) CDate(r("TRANSACTION_DATE")).Year).Distinct.Count
        CtlEsodaEksodaPivot1.Height = Math.Max(100, Math.Min(Height \ 2, CtlEsodaEksodaPivot1.Height - CtlEsodaEksodaPivot1.Grid.Height + PivotRowHeight * (iYears + 3) + PivotHScrollBarHeight))
        picChart.Invalidate()
    End Sub

    Private Sub CtlEsodaEksodaPivot1_SelectedDateChanged(ByVal dtEsodaEksodaTotals As dsEsodaEksoda.ESODA_EKSODA_TOTALSDataTable, ByVal selectedDate As Date?) Handles CtlEsodaEksodaPivot1.SelectedDateChanged
        Totals = dtEsodaEksodaTotals
        Me.SelectedDate = selectedDate
        picChart.Invalidate()
        RaiseEvent SelectedDateChanged(dtEsodaEksodaTotals, selectedDate)
    End Sub

    Private Sub CtlEsodaEksodaPivot1_PivotRefreshClicked() Handles CtlEsodaEksodaPivot1.PivotRefreshClicked
        RaiseEvent PivotRefreshClicked()
    End Sub

    Private Sub picChart_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picChart.Paint
        DrawChart(e.Graphics, picChart.ClientRectangle)
    End Sub

    Private Sub picChart_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles picChart.Resize
        picChart.Invalidate()
    End Sub

    ''' <summary>
    ''' Two bars a month, income (green) and expenses (red), scaled to the year's largest amount,
    ''' with the year and the scale's top written above.
    ''' </summary>
    Private Sub DrawChart(ByVal g As Graphics, ByVal r As Rectangle)
        g.Clear(Color.White)
        If Totals Is Nothing OrElse r.Width < 100 OrElse r.Height < 60 Then Exit Sub
        Dim iYear As Integer = If(SelectedDate.HasValue, SelectedDate.Value.Year, Today.Year)
        Dim dEsoda(11), dEksoda(11) As Double
        For Each row As DataRow In Totals.Rows
            If IsDBNull(row("TRANSACTION_DATE")) Then Continue For
            Dim d As Date = CDate(row("TRANSACTION_DATE"))
            If d.Year <> iYear Then Continue For
            If Not IsDBNull(row("ESODA_AMOUNT")) Then dEsoda(d.Month - 1) += CDbl(row("ESODA_AMOUNT"))
            If Not IsDBNull(row("EKSODA_AMOUNT")) Then dEksoda(d.Month - 1) += CDbl(row("EKSODA_AMOUNT"))
        Next
        Dim dMax As Double = Math.Max(1, Math.Max(dEsoda.Max, dEksoda.Max))
        Using f As New Font("Tahoma", 8.25F), brEsoda As New SolidBrush(Color.SeaGreen), brEksoda As New SolidBrush(Color.IndianRed)
            g.DrawString(String.Format("{0}    max {1:n2}", iYear, dMax), f, Brushes.Black, r.Left + 4, r.Top + 2)
            Dim rPlot As New Rectangle(r.Left + 4, r.Top + 20, r.Width - 8, r.Height - 40)
            g.DrawLine(Pens.Gray, rPlot.Left, rPlot.Bottom, rPlot.Right, rPlot.Bottom)
            Dim wMonth As Single = rPlot.Width / 12.0F
            Dim wBar As Single = wMonth * 0.35F
            For m As Integer = 0 To 11
                Dim x As Single = rPlot.Left + m * wMonth + wMonth * 0.15F
                Dim hEsoda As Single = CSng(rPlot.Height * dEsoda(m) / dMax)
                Dim hEksoda As Single = CSng(rPlot.Height * dEksoda(m) / dMax)
                g.FillRectangle(brEsoda, x, rPlot.Bottom - hEsoda, wBar, hEsoda)
                g.FillRectangle(brEksoda, x + wBar, rPlot.Bottom - hEksoda, wBar, hEksoda)
                g.DrawString(Globalization.CultureInfo.CurrentCulture.DateTimeFormat.GetAbbreviatedMonthName(m + 1), f, Brushes.Black, x, rPlot.Bottom + 2)
            Next
        End Using
    End Sub

    ''' <summary>The pivot's print button prints the chart, across an A4 page, through the print preview the reports use.</summary>
    Private Sub CtlEsodaEksodaPivot1_PrintChartClicked() Handles CtlEsodaEksodaPivot1.PrintChartClicked
        Try
            Using bmp As New Bitmap(1100, 700), rpt As New DevExpress.XtraReports.UI.XtraReport, frm As New DevExpress.XtraPrinting.Preview.PrintPreviewFormEx With {.Size = New Size(1000, 760)}
                Using g As Graphics = Graphics.FromImage(bmp)
                    DrawChart(g, New Rectangle(0, 0, bmp.Width, bmp.Height))
                End Using
                Dim band As New DevExpress.XtraReports.UI.DetailBand With {.HeightF = 430}
                band.Controls.Add(New DevExpress.XtraReports.UI.XRPictureBox With {.Image = bmp, .Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage, .SizeF = New SizeF(627, 430)})
                rpt.Bands.Add(band)
                rpt.CreateDocument()
                frm.PrintingSystem = rpt.PrintingSystem
                frm.ShowDialog(Me)
            End Using
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub

End Class
