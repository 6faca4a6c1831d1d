''' <summary>The list of the patients (R13), by surname and name, with their address and phones.</summary>
Public Class frmReportListAstheneisX

    Private WithEvents Report As New ReportListAstheneis

    ''' <summary>Reads the patients; the caller sets its oDB before Init.</summary>
    Public colAstheneis As New MainWrk.cColAstheneis

    ''' <summary>Binds the preview to the report and builds it.</summary>
    Public Sub Init()
        Me.PrintControl.PrintingSystem = Me.Report.PrintingSystem
        Dim t As DataTable = colAstheneis.GetAstheneisMailMerge(False)
        t.TableName = "Astheneis"
        Report.DataSource = t
        ShowReport(Me, Report, Report.lblDate, Report.lblPageInfo)
    End Sub

    Private Sub frmReportListAstheneisX_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.PrintBarManager.MainMenu.Visible = False
        PubObjFrm.LoadFormPosition(Me)
    End Sub

    Private Sub frmReportListAstheneisX_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        PubObjFrm.SaveFormPosition(Me)
    End Sub
End Class
