''' <summary>
''' One patient's appointments (R6), opened from his record: all of them or those of a period.
''' The choice is kept in the Nini settings.
''' </summary>
Public Class frmReportListAstheniRandevouX

    Private WithEvents Report As New ReportListAsthenwnRandevou

    ''' <summary>The patient whose appointments the report lists; set before Init.</summary>
    Public Property EpilegmenosAsthenis As MainWrk.cAsthenis

    ''' <summary>Binds the preview to the report and builds it.</summary>
    Public Sub Init()
        Me.PrintControl.PrintingSystem = Me.Report.PrintingSystem
        LoadReport()
    End Sub

    ''' <summary>Builds the report for the chosen range.</summary>
    Public Sub LoadReport()
        If EpilegmenosAsthenis Is Nothing OrElse (Not optPliri.Checked AndAlso BadPeriod(dateApo, dateEws)) Then Exit Sub
        If optPliri.Checked Then
            Report.DataSource = ReportListAsthenwnRandevou.GetAsthenwnRandevou(PubObjDB, Date.MinValue, Date.MaxValue, EpilegmenosAsthenis.ID, False)
            Report.txtPeriodos.Text = ""
        Else
            Report.DataSource = ReportListAsthenwnRandevou.GetAsthenwnRandevou(PubObjDB, dateApo.Value.Date, PeriodEnd(dateEws.Value), EpilegmenosAsthenis.ID, False)
            Report.txtPeriodos.Text = PeriodText(dateApo.Value, dateEws.Value)
        End If
        Report.lblTitle.Text = Me.Text & ": " & EpilegmenosAsthenis.Eponimo & " " & EpilegmenosAsthenis.Onoma
        ShowReport(Me, Report, Report.lblDate, Report.lblPageInfo)
    End Sub

    Private Sub frmReportListAstheniRandevouX_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.PrintBarManager.MainMenu.Visible = False
        PubObjFrm.LoadFormPosition(Me)
        ' Setting Checked raises opt_CheckedChanged, which enables the dates and saves the choice.
        optPeriod.Checked = PubObjNINI.Configs("Settings").GetBoolean("frmReportListAstheniRandevouX_optPeriod", False)
        optPliri.Checked = Not optPeriod.Checked
    End Sub

    Private Sub frmReportListAstheniRandevouX_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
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
        dateApo.Enabled = optPeriod.Checked
        dateEws.Enabled = optPeriod.Checked
        PubObjNINI.Configs("Settings").Set("frmReportListAstheniRandevouX_optPeriod", optPeriod.Checked)
    End Sub
End Class
