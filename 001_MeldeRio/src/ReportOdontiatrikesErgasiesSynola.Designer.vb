<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportOdontiatrikesErgasiesSynola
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
        Me.XrLabelHeaderDescription = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelHeaderPlithos = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelHeaderSynolo = New DevExpress.XtraReports.UI.XRLabel()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrLabelDescription = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelPlithos = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelSynolo = New DevExpress.XtraReports.UI.XRLabel()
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
        Me.lblTitle.Text = "Medical services - totals"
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
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabelHeaderDescription, Me.XrLabelHeaderPlithos, Me.XrLabelHeaderSynolo})
        Me.PageHeader.HeightF = 25!
        Me.PageHeader.Name = "PageHeader"
        '
        'XrLabelHeaderDescription
        '
        Me.XrLabelHeaderDescription.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLabelHeaderDescription.LocationFloat = New DevExpress.Utils.PointFloat(0!, 0!)
        Me.XrLabelHeaderDescription.Name = "XrLabelHeaderDescription"
        Me.XrLabelHeaderDescription.SizeF = New System.Drawing.SizeF(370!, 20!)
        Me.XrLabelHeaderDescription.Text = "Service"
        '
        'XrLabelHeaderPlithos
        '
        Me.XrLabelHeaderPlithos.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLabelHeaderPlithos.LocationFloat = New DevExpress.Utils.PointFloat(370!, 0!)
        Me.XrLabelHeaderPlithos.Name = "XrLabelHeaderPlithos"
        Me.XrLabelHeaderPlithos.SizeF = New System.Drawing.SizeF(120!, 20!)
        Me.XrLabelHeaderPlithos.Text = "Count"
        Me.XrLabelHeaderPlithos.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabelHeaderSynolo
        '
        Me.XrLabelHeaderSynolo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLabelHeaderSynolo.LocationFloat = New DevExpress.Utils.PointFloat(490!, 0!)
        Me.XrLabelHeaderSynolo.Name = "XrLabelHeaderSynolo"
        Me.XrLabelHeaderSynolo.SizeF = New System.Drawing.SizeF(160!, 20!)
        Me.XrLabelHeaderSynolo.Text = "Total"
        Me.XrLabelHeaderSynolo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabelDescription, Me.XrLabelPlithos, Me.XrLabelSynolo})
        Me.Detail.HeightF = 22!
        Me.Detail.Name = "Detail"
        '
        'XrLabelDescription
        '
        Me.XrLabelDescription.DataBindings.Add("Text", Nothing, "OdontiatrikesErgasiesSynola.DESCRIPTION")
        Me.XrLabelDescription.LocationFloat = New DevExpress.Utils.PointFloat(0!, 0!)
        Me.XrLabelDescription.Name = "XrLabelDescription"
        Me.XrLabelDescription.SizeF = New System.Drawing.SizeF(370!, 20!)
        '
        'XrLabelPlithos
        '
        Me.XrLabelPlithos.DataBindings.Add("Text", Nothing, "OdontiatrikesErgasiesSynola.PLITHOS")
        Me.XrLabelPlithos.LocationFloat = New DevExpress.Utils.PointFloat(370!, 0!)
        Me.XrLabelPlithos.Name = "XrLabelPlithos"
        Me.XrLabelPlithos.SizeF = New System.Drawing.SizeF(120!, 20!)
        Me.XrLabelPlithos.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabelSynolo
        '
        Me.XrLabelSynolo.DataBindings.Add("Text", Nothing, "OdontiatrikesErgasiesSynola.SYNOLO", "{0:C}")
        Me.XrLabelSynolo.LocationFloat = New DevExpress.Utils.PointFloat(490!, 0!)
        Me.XrLabelSynolo.Name = "XrLabelSynolo"
        Me.XrLabelSynolo.SizeF = New System.Drawing.SizeF(160!, 20!)
        Me.XrLabelSynolo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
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
        'ReportOdontiatrikesErgasiesSynola
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.ReportHeader, Me.PageHeader, Me.Detail, Me.PageFooter})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 60, 60)

    End Sub
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents lblTitle As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtPeriodos As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents XrLabelHeaderDescription As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelHeaderPlithos As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelHeaderSynolo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrLabelDescription As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelPlithos As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelSynolo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents lblPageInfo As DevExpress.XtraReports.UI.XRPageInfo
End Class
