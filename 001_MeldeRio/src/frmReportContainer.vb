''' <summary>The print preview of a report made elsewhere (e.g. the invoice ctlInvoice prints).</summary>
Public Class frmReportContainer

    Private Report As DevExpress.XtraReports.UI.XtraReport

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>The report the preview shows.</summary>
    Public Sub SetReport(ByVal oReport As DevExpress.XtraReports.UI.XtraReport)
        Report = oReport
        Me.PrintControl.PrintingSystem = Report.PrintingSystem
    End Sub

    ''' <summary>Builds the report's pages into the preview.</summary>
    Public Sub CreateReport()
        Report.CreateDocument()
    End Sub

    Private Sub frmReportContainer_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        PubObjFrm.SaveFormPosition(Me)
    End Sub

    Private Sub frmReportContainer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PubObjFrm.LoadFormPosition(Me)
    End Sub
End Class
