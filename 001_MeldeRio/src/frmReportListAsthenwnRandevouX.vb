''' <summary>
''' The patients with appointments next week (R4): each appointment of the week, Monday to
''' Sunday, with the patient's phones; the dates can be changed to another range.
''' </summary>
Public Class frmReportListAsthenwnRandevouX

    Private WithEvents Report As New ReportListAsthenwnRandevou

    ''' <summary>Binds the preview to the report and builds it for next week.</summary>
    Public Sub Init()
        Me.PrintControl.PrintingSystem = Me.Report.PrintingSystem
        Dim dtMonday As Date = Today.AddDays(7 - (Today.DayOfWeek + 6) Mod 7)
        dateApo.Value = dtMonday
        dateEws.Value = dtMonday.AddDays(6)
        LoadReport()
    End Sub

    ''' <summary>Builds the report for the dates chosen.</summary>
    Public Sub LoadReport()
        If BadPeriod(dateApo, dateEws) Then Exit Sub
        Report.DataSource = ReportListAsthenwnRandevou.GetAsthenwnRandevou(PubObjDB, dateApo.Value.Date, PeriodEnd(dateEws.Value), "", False)
        Report.lblTitle.Text = Me.Text
        Report.txtPeriodos.Text = PeriodText(dateApo.Value, dateEws.Value)
        ShowReport(Me, Report, Report.lblDate, Report.lblPageInfo)
    End Sub

    Private Sub frmReportListAsthenwnRandevouX_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.PrintBarManager.MainMenu.Visible = False
        PubObjFrm.LoadFormPosition(Me)
    End Sub

    Private Sub frmReportListAsthenwnRandevouX_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        PubObjFrm.SaveFormPosition(Me)
    End Sub

    Private Sub cmdReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReport.Click
        Try
            Cursor.Current = Cursors.WaitCursor
            LoadReport()
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
End Class
