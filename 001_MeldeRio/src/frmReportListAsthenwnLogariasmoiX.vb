Imports FirebirdSql.Data.FirebirdClient

''' <summary>
''' The patients' accounts (R3): each patient's charges, payments and balance over the whole
''' history or a period. The choice is kept in the Nini settings, since the My.Settings pair named
''' after this form is the insurance-fund totals report's.
''' </summary>
Public Class frmReportListAsthenwnLogariasmoiX

    Private WithEvents Report As New ReportListAsthenwnLogariasmoi

    ''' <summary>Binds the preview to the report and builds it.</summary>
    Public Sub Init()
        Me.PrintControl.PrintingSystem = Me.Report.PrintingSystem
        LoadReport()
    End Sub

    ''' <summary>Builds the report for the chosen range.</summary>
    Public Sub LoadReport()
        If Not optPliri.Checked AndAlso BadPeriod(dateApo, dateEws) Then Exit Sub
        If optPliri.Checked Then
            Report.DataSource = GetAsthenwnLogariasmoi(PubObjDB, Date.MinValue, Date.MaxValue)
            Report.txtPeriodos.Text = ""
        Else
            Report.DataSource = GetAsthenwnLogariasmoi(PubObjDB, dateApo.Value.Date, PeriodEnd(dateEws.Value))
            Report.txtPeriodos.Text = PeriodText(dateApo.Value, dateEws.Value)
        End If
        ShowReport(Me, Report, Report.lblDate, Report.lblPageInfo)
    End Sub

    ''' <summary>
    ''' The patients with charges or payments dated Apo to Ews, by surname and name: ID, EPONIMO,
    ''' ONOMA, SUMXREWSEIS, SUMPLIRWMES and BALANCE (charges less payments).
    ''' </summary>
    Public Shared Function GetAsthenwnLogariasmoi(ByVal oDB As DataWrk.cData, ByVal Apo As Date, ByVal Ews As Date) As DataTable
        Dim Sum As String = "COALESCE((SELECT SUM(THEVALUE) FROM {0} WHERE ""HOST"" = @HOST AND HOSTID = A.ID AND TRANSACTIONDATE BETWEEN @APO AND @EWS), 0)"
        Dim t As DataTable = oDB.GetDataSet("SELECT ID, EPONIMO, ONOMA, SUMXREWSEIS, SUMPLIRWMES, SUMXREWSEIS - SUMPLIRWMES AS BALANCE FROM " &
                                            "(SELECT A.ID, A.EPONIMO, A.ONOMA, " & String.Format(Sum, "CHARGES") & " AS SUMXREWSEIS, " & String.Format(Sum, "PAYMENTS") & " AS SUMPLIRWMES FROM ASTHENEIS A) " &
                                            "WHERE SUMXREWSEIS <> 0 OR SUMPLIRWMES <> 0 ORDER BY EPONIMO, ONOMA",
                                            {New FbParameter("@HOST", CInt(MainWrk.modEnums.Hosts.Asthenis)), New FbParameter("@APO", Apo), New FbParameter("@EWS", Ews)}).Tables(0)
        t.TableName = "AsthenwnLogariasmoi"
        Return t
    End Function

    Private Sub frmReportListAsthenwnLogariasmoiX_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.PrintBarManager.MainMenu.Visible = False
        PubObjFrm.LoadFormPosition(Me)
        ' Setting Checked raises opt_CheckedChanged, which enables the dates and saves the choice.
        optPeriod.Checked = PubObjNINI.Configs("Settings").GetBoolean("frmReportListAsthenwnLogariasmoiX_optPeriod", False)
        optPliri.Checked = Not optPeriod.Checked
    End Sub

    Private Sub frmReportListAsthenwnLogariasmoiX_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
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
        PubObjNINI.Configs("Settings").Set("frmReportListAsthenwnLogariasmoiX_optPeriod", optPeriod.Checked)
    End Sub
End Class
