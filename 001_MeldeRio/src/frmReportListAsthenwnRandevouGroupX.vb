''' <summary>
''' The patients by appointment label (R5): the appointments of the whole history or of a period,
''' by label and time, with the patient's phones. The choice is kept in My.Settings.
''' </summary>
Public Class frmReportListAsthenwnRandevouGroupX

    Private WithEvents Report As New ReportListAsthenwnRandevou

    ''' <summary>Binds the preview to the report and builds it.</summary>
    Public Sub Init()
        Me.PrintControl.PrintingSystem = Me.Report.PrintingSystem
        LoadReport()
    End Sub

    ''' <summary>Builds the report for the chosen range.</summary>
    Public Sub LoadReport()
        If Not optPliri.Checked AndAlso BadPeriod(dateApo, dateEws) Then Exit Sub
        If optPliri.Checked Then
            Report.DataSource = ReportListAsthenwnRandevou.GetAsthenwnRandevou(PubObjDB, Date.MinValue, Date.MaxValue, "", True)
            Report.txtPeriodos.Text = ""
        Else
            Report.DataSource = ReportListAsthenwnRandevou.GetAsthenwnRandevou(PubObjDB, dateApo.Value.Date, PeriodEnd(dateEws.Value), "", True)
            Report.txtPeriodos.Text = PeriodText(dateApo.Value, dateEws.Value)
        End If
        Report.lblTitle.Text = Me.Text
        ShowReport(Me, Report, Report.lblDate, Report.lblPageInfo)
    End Sub

    Private Sub frmReportListAsthenwnRandevouGroupX_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.PrintBarManager.MainMenu.Visible = False
        PubObjFrm.LoadFormPosition(Me)
        ' Setting Checked raises opt_CheckedChanged, which enables the dates and saves the choice.
        optPliri.Checked = My.Settings.frmReportListAsthenwnRandevouGroupXPliri
        optPeriod.Checked = My.Settings.frmReportListAsthenwnRandevouGroupXPeriod
    End Sub

    Private Sub frmReportListAsthenwnRandevouGroupX_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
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

    Private Sub opt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optPliri.CheckedChanged, optPeriod.CheckedChanged
        dateApo.Enabled = Not optPliri.Checked
        dateEws.Enabled = Not optPliri.Checked
        My.Settings.frmReportListAsthenwnRandevouGroupXPliri = optPliri.Checked
        My.Settings.frmReportListAsthenwnRandevouGroupXPeriod = optPeriod.Checked
        PubObjFrm.SaveSettings()
    End Sub
End Class
