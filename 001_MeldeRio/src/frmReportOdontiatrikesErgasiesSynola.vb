Imports FirebirdSql.Data.FirebirdClient

''' <summary>
''' The totals of the medical services (R8): how many of each service the practice did and their
''' total price, over the whole history or a period. The choice is kept in the Nini settings.
''' </summary>
Public Class frmReportOdontiatrikesErgasiesSynola

    Private WithEvents Report As New ReportOdontiatrikesErgasiesSynola

    ''' <summary>Binds the preview to the report and builds it.</summary>
    Public Sub Init()
        Me.PrintControl.PrintingSystem = Me.Report.PrintingSystem
        LoadReport()
    End Sub

    ''' <summary>Builds the report for the chosen range.</summary>
    Public Sub LoadReport()
        If Not optPliri.Checked AndAlso BadPeriod(dateApo, dateEws) Then Exit Sub
        If optPliri.Checked Then
            Report.DataSource = GetOdontiatrikesErgasiesSynola(PubObjDB, Date.MinValue, Date.MaxValue)
            Report.txtPeriodos.Text = ""
        Else
            Report.DataSource = GetOdontiatrikesErgasiesSynola(PubObjDB, dateApo.Value.Date, PeriodEnd(dateEws.Value))
            Report.txtPeriodos.Text = PeriodText(dateApo.Value, dateEws.Value)
        End If
        ShowReport(Me, Report, Report.lblDate, Report.lblPageInfo)
    End Sub

    ''' <summary>
    ''' The services of the works dated Apo to Ews (works of another doctor left out), by name:
    ''' DESCRIPTION, PLITHOS (how many) and SYNOLO (their prices' sum).
    ''' </summary>
    Public Shared Function GetOdontiatrikesErgasiesSynola(ByVal oDB As DataWrk.cData, ByVal Apo As Date, ByVal Ews As Date) As DataTable
        Dim t As DataTable = oDB.GetDataSet("SELECT W.DESCRIPTION, COUNT(*) AS PLITHOS, COALESCE(SUM(T.PRICE), 0) AS SYNOLO FROM PATIENTTREATMENT T " &
                                            "JOIN TREATMENTWORKS W ON W.ID = T.TREATMENTWORK WHERE T.DATEADDED BETWEEN @APO AND @EWS AND COALESCE(T.TREATMENTCATEGORY, 0) <> @OTHER " &
                                            "GROUP BY W.DESCRIPTION ORDER BY W.DESCRIPTION",
                                            {New FbParameter("@APO", Apo), New FbParameter("@EWS", Ews), New FbParameter("@OTHER", CInt(MainWrk.modEnums.TreatmentCategory.AllouIatrou))}).Tables(0)
        t.TableName = "OdontiatrikesErgasiesSynola"
        Return t
    End Function

    Private Sub frmReportOdontiatrikesErgasiesSynola_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.PrintBarManager.MainMenu.Visible = False
        PubObjFrm.LoadFormPosition(Me)
        ' Setting Checked raises opt_CheckedChanged, which enables the dates and saves the choice.
        optPeriod.Checked = PubObjNINI.Configs("Settings").GetBoolean("frmReportOdontiatrikesErgasiesSynola_optPeriod", False)
        optPliri.Checked = Not optPeriod.Checked
    End Sub

    Private Sub frmReportOdontiatrikesErgasiesSynola_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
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
        PubObjNINI.Configs("Settings").Set("frmReportOdontiatrikesErgasiesSynola_optPeriod", optPeriod.Checked)
    End Sub
End Class
