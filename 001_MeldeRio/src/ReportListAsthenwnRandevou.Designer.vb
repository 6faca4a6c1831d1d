<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportListAsthenwnRandevou
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Designer
    'It can be modified using the Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.lblTitle = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtPeriodos = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.XrLabelHeaderEnarksi = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelHeaderAsthenis = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelHeaderTilefono = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelHeaderLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelHeaderProvider = New DevExpress.XtraReports.UI.XRLabel()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrLabelEnarksi = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelAsthenis = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelTilefono = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelProvider = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.lblPageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTitle, Me.txtPeriodos, Me.lblDate})
        Me.ReportHeader.HeightF = 90!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.LocationFloat = New DevExpress.Utils.PointFloat(0!, 0!)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.SizeF = New System.Drawing.SizeF(650!, 30!)
        Me.lblTitle.Text = "Appointments"
        '
        'txtPeriodos
        '
        Me.txtPeriodos.LocationFloat = New DevExpress.Utils.PointFloat(0!, 35!)
        Me.txtPeriodos.Name = "txtPeriodos"
        Me.txtPeriodos.SizeF = New System.Drawing.SizeF(650!, 20!)
        '
        'lblDate
        '
        Me.lblDate.LocationFloat = New DevExpress.Utils.PointFloat(0!, 60!)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.SizeF = New System.Drawing.SizeF(650!, 20!)
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabelHeaderEnarksi, Me.XrLabelHeaderAsthenis, Me.XrLabelHeaderTilefono, Me.XrLabelHeaderLabel, Me.XrLabelHeaderProvider})
        Me.PageHeader.HeightF = 25!
        Me.PageHeader.Name = "PageHeader"
        '
        'XrLabelHeaderEnarksi
        '
        Me.XrLabelHeaderEnarksi.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLabelHeaderEnarksi.LocationFloat = New DevExpress.Utils.PointFloat(0!, 0!)
        Me.XrLabelHeaderEnarksi.Name = "XrLabelHeaderEnarksi"
        Me.XrLabelHeaderEnarksi.SizeF = New System.Drawing.SizeF(140!, 20!)
        Me.XrLabelHeaderEnarksi.Text = "Date and time"
        '
        'XrLabelHeaderAsthenis
        '
        Me.XrLabelHeaderAsthenis.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLabelHeaderAsthenis.LocationFloat = New DevExpress.Utils.PointFloat(140!, 0!)
        Me.XrLabelHeaderAsthenis.Name = "XrLabelHeaderAsthenis"
        Me.XrLabelHeaderAsthenis.SizeF = New System.Drawing.SizeF(150!, 20!)
        Me.XrLabelHeaderAsthenis.Text = "Patient"
        '
        'XrLabelHeaderTilefono
        '
        Me.XrLabelHeaderTilefono.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLabelHeaderTilefono.LocationFloat = New DevExpress.Utils.PointFloat(290!, 0!)
        Me.XrLabelHeaderTilefono.Name = "XrLabelHeaderTilefono"
        Me.XrLabelHeaderTilefono.SizeF = New System.Drawing.SizeF(120!, 20!)
        Me.XrLabelHeaderTilefono.Text = "Phones"
        '
        'XrLabelHeaderLabel
        '
        Me.XrLabelHeaderLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLabelHeaderLabel.LocationFloat = New DevExpress.Utils.PointFloat(410!, 0!)
        Me.XrLabelHeaderLabel.Name = "XrLabelHeaderLabel"
        Me.XrLabelHeaderLabel.SizeF = New System.Drawing.SizeF(100!, 20!)
        Me.XrLabelHeaderLabel.Text = "Label"
        '
        'XrLabelHeaderProvider
        '
        Me.XrLabelHeaderProvider.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLabelHeaderProvider.LocationFloat = New DevExpress.Utils.PointFloat(510!, 0!)
        Me.XrLabelHeaderProvider.Name = "XrLabelHeaderProvider"
        Me.XrLabelHeaderProvider.SizeF = New System.Drawing.SizeF(140!, 20!)
        Me.XrLabelHeaderProvider.Text = "Doctor"
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabelEnarksi, Me.XrLabelAsthenis, Me.XrLabelTilefono, Me.XrLabelLabel, Me.XrLabelProvider})
        Me.Detail.HeightF = 22!
        Me.Detail.Name = "Detail"
        '
        'XrLabelEnarksi
        '
        Me.XrLabelEnarksi.DataBindings.Add("Text", Nothing, "AsthenwnRandevou.ENARKSI", "{0:g}")
        Me.XrLabelEnarksi.LocationFloat = New DevExpress.Utils.PointFloat(0!, 0!)
        Me.XrLabelEnarksi.Name = "XrLabelEnarksi"
        Me.XrLabelEnarksi.SizeF = New System.Drawing.SizeF(140!, 20!)
        '
        'XrLabelAsthenis
        '
        Me.XrLabelAsthenis.DataBindings.Add("Text", Nothing, "AsthenwnRandevou.ASTHENIS")
        Me.XrLabelAsthenis.LocationFloat = New DevExpress.Utils.PointFloat(140!, 0!)
        Me.XrLabelAsthenis.Name = "XrLabelAsthenis"
        Me.XrLabelAsthenis.SizeF = New System.Drawing.SizeF(150!, 20!)
        '
        'XrLabelTilefono
        '
        Me.XrLabelTilefono.DataBindings.Add("Text", Nothing, "AsthenwnRandevou.TILEFONO")
        Me.XrLabelTilefono.LocationFloat = New DevExpress.Utils.PointFloat(290!, 0!)
        Me.XrLabelTilefono.Name = "XrLabelTilefono"
        Me.XrLabelTilefono.SizeF = New System.Drawing.SizeF(120!, 20!)
        '
        'XrLabelLabel
        '
        Me.XrLabelLabel.DataBindings.Add("Text", Nothing, "AsthenwnRandevou.LABEL")
        Me.XrLabelLabel.LocationFloat = New DevExpress.Utils.PointFloat(410!, 0!)
        Me.XrLabelLabel.Name = "XrLabelLabel"
        Me.XrLabelLabel.SizeF = New System.Drawing.SizeF(100!, 20!)
        '
        'XrLabelProvider
        '
        Me.XrLabelProvider.DataBindings.Add("Text", Nothing, "AsthenwnRandevou.PROVIDER")
        Me.XrLabelProvider.LocationFloat = New DevExpress.Utils.PointFloat(510!, 0!)
        Me.XrLabelProvider.Name = "XrLabelProvider"
        Me.XrLabelProvider.SizeF = New System.Drawing.SizeF(140!, 20!)
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblPageInfo})
        Me.PageFooter.HeightF = 30!
        Me.PageFooter.Name = "PageFooter"
        '
        'lblPageInfo
        '
        Me.lblPageInfo.LocationFloat = New DevExpress.Utils.PointFloat(450!, 5!)
        Me.lblPageInfo.Name = "lblPageInfo"
        Me.lblPageInfo.Format = "Page {0} of {1}"
        Me.lblPageInfo.SizeF = New System.Drawing.SizeF(200!, 20!)
        '
        'ReportListAsthenwnRandevou
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.ReportHeader, Me.PageHeader, Me.Detail, Me.PageFooter})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 60, 60)

    End Sub
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents lblTitle As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtPeriodos As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents XrLabelHeaderEnarksi As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelHeaderAsthenis As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelHeaderTilefono As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelHeaderLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelHeaderProvider As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrLabelEnarksi As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelAsthenis As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelTilefono As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelProvider As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents lblPageInfo As DevExpress.XtraReports.UI.XRPageInfo
End Class
