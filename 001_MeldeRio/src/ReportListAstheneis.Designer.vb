<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportListAstheneis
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
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.XrLabelHeaderEponimo = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelHeaderOnoma = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelHeaderPatronimo = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelHeaderDieftinsi = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelHeaderPoli = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelHeaderTil1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelHeaderPerTil1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrLabelEponimo = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelOnoma = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelPatronimo = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelDieftinsi = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelPoli = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelTil1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelPerTil1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.lblPageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTitle, Me.lblDate})
        Me.ReportHeader.HeightF = 65!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.LocationFloat = New DevExpress.Utils.PointFloat(0!, 0!)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.SizeF = New System.Drawing.SizeF(650!, 30!)
        Me.lblTitle.Text = "Patient list"
        '
        'lblDate
        '
        Me.lblDate.LocationFloat = New DevExpress.Utils.PointFloat(0!, 35!)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.SizeF = New System.Drawing.SizeF(650!, 20!)
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabelHeaderEponimo, Me.XrLabelHeaderOnoma, Me.XrLabelHeaderPatronimo, Me.XrLabelHeaderDieftinsi, Me.XrLabelHeaderPoli, Me.XrLabelHeaderTil1, Me.XrLabelHeaderPerTil1})
        Me.PageHeader.HeightF = 25!
        Me.PageHeader.Name = "PageHeader"
        '
        'XrLabelHeaderEponimo
        '
        Me.XrLabelHeaderEponimo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLabelHeaderEponimo.LocationFloat = New DevExpress.Utils.PointFloat(0!, 0!)
        Me.XrLabelHeaderEponimo.Name = "XrLabelHeaderEponimo"
        Me.XrLabelHeaderEponimo.SizeF = New System.Drawing.SizeF(110!, 20!)
        Me.XrLabelHeaderEponimo.Text = "Surname"
        '
        'XrLabelHeaderOnoma
        '
        Me.XrLabelHeaderOnoma.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLabelHeaderOnoma.LocationFloat = New DevExpress.Utils.PointFloat(110!, 0!)
        Me.XrLabelHeaderOnoma.Name = "XrLabelHeaderOnoma"
        Me.XrLabelHeaderOnoma.SizeF = New System.Drawing.SizeF(90!, 20!)
        Me.XrLabelHeaderOnoma.Text = "Name"
        '
        'XrLabelHeaderPatronimo
        '
        Me.XrLabelHeaderPatronimo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLabelHeaderPatronimo.LocationFloat = New DevExpress.Utils.PointFloat(200!, 0!)
        Me.XrLabelHeaderPatronimo.Name = "XrLabelHeaderPatronimo"
        Me.XrLabelHeaderPatronimo.SizeF = New System.Drawing.SizeF(80!, 20!)
        Me.XrLabelHeaderPatronimo.Text = "Father's name"
        '
        'XrLabelHeaderDieftinsi
        '
        Me.XrLabelHeaderDieftinsi.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLabelHeaderDieftinsi.LocationFloat = New DevExpress.Utils.PointFloat(280!, 0!)
        Me.XrLabelHeaderDieftinsi.Name = "XrLabelHeaderDieftinsi"
        Me.XrLabelHeaderDieftinsi.SizeF = New System.Drawing.SizeF(150!, 20!)
        Me.XrLabelHeaderDieftinsi.Text = "Address"
        '
        'XrLabelHeaderPoli
        '
        Me.XrLabelHeaderPoli.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLabelHeaderPoli.LocationFloat = New DevExpress.Utils.PointFloat(430!, 0!)
        Me.XrLabelHeaderPoli.Name = "XrLabelHeaderPoli"
        Me.XrLabelHeaderPoli.SizeF = New System.Drawing.SizeF(80!, 20!)
        Me.XrLabelHeaderPoli.Text = "City"
        '
        'XrLabelHeaderTil1
        '
        Me.XrLabelHeaderTil1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLabelHeaderTil1.LocationFloat = New DevExpress.Utils.PointFloat(510!, 0!)
        Me.XrLabelHeaderTil1.Name = "XrLabelHeaderTil1"
        Me.XrLabelHeaderTil1.SizeF = New System.Drawing.SizeF(70!, 20!)
        Me.XrLabelHeaderTil1.Text = "Phone"
        '
        'XrLabelHeaderPerTil1
        '
        Me.XrLabelHeaderPerTil1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLabelHeaderPerTil1.LocationFloat = New DevExpress.Utils.PointFloat(580!, 0!)
        Me.XrLabelHeaderPerTil1.Name = "XrLabelHeaderPerTil1"
        Me.XrLabelHeaderPerTil1.SizeF = New System.Drawing.SizeF(70!, 20!)
        Me.XrLabelHeaderPerTil1.Text = "Mobile"
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabelEponimo, Me.XrLabelOnoma, Me.XrLabelPatronimo, Me.XrLabelDieftinsi, Me.XrLabelPoli, Me.XrLabelTil1, Me.XrLabelPerTil1})
        Me.Detail.HeightF = 22!
        Me.Detail.Name = "Detail"
        '
        'XrLabelEponimo
        '
        Me.XrLabelEponimo.DataBindings.Add("Text", Nothing, "Astheneis.Eponimo")
        Me.XrLabelEponimo.LocationFloat = New DevExpress.Utils.PointFloat(0!, 0!)
        Me.XrLabelEponimo.Name = "XrLabelEponimo"
        Me.XrLabelEponimo.SizeF = New System.Drawing.SizeF(110!, 20!)
        '
        'XrLabelOnoma
        '
        Me.XrLabelOnoma.DataBindings.Add("Text", Nothing, "Astheneis.Onoma")
        Me.XrLabelOnoma.LocationFloat = New DevExpress.Utils.PointFloat(110!, 0!)
        Me.XrLabelOnoma.Name = "XrLabelOnoma"
        Me.XrLabelOnoma.SizeF = New System.Drawing.SizeF(90!, 20!)
        '
        'XrLabelPatronimo
        '
        Me.XrLabelPatronimo.DataBindings.Add("Text", Nothing, "Astheneis.Patronimo")
        Me.XrLabelPatronimo.LocationFloat = New DevExpress.Utils.PointFloat(200!, 0!)
        Me.XrLabelPatronimo.Name = "XrLabelPatronimo"
        Me.XrLabelPatronimo.SizeF = New System.Drawing.SizeF(80!, 20!)
        '
        'XrLabelDieftinsi
        '
        Me.XrLabelDieftinsi.DataBindings.Add("Text", Nothing, "Astheneis.Dieftinsi")
        Me.XrLabelDieftinsi.LocationFloat = New DevExpress.Utils.PointFloat(280!, 0!)
        Me.XrLabelDieftinsi.Name = "XrLabelDieftinsi"
        Me.XrLabelDieftinsi.SizeF = New System.Drawing.SizeF(150!, 20!)
        '
        'XrLabelPoli
        '
        Me.XrLabelPoli.DataBindings.Add("Text", Nothing, "Astheneis.Poli")
        Me.XrLabelPoli.LocationFloat = New DevExpress.Utils.PointFloat(430!, 0!)
        Me.XrLabelPoli.Name = "XrLabelPoli"
        Me.XrLabelPoli.SizeF = New System.Drawing.SizeF(80!, 20!)
        '
        'XrLabelTil1
        '
        Me.XrLabelTil1.DataBindings.Add("Text", Nothing, "Astheneis.Til1")
        Me.XrLabelTil1.LocationFloat = New DevExpress.Utils.PointFloat(510!, 0!)
        Me.XrLabelTil1.Name = "XrLabelTil1"
        Me.XrLabelTil1.SizeF = New System.Drawing.SizeF(70!, 20!)
        '
        'XrLabelPerTil1
        '
        Me.XrLabelPerTil1.DataBindings.Add("Text", Nothing, "Astheneis.PerTil1")
        Me.XrLabelPerTil1.LocationFloat = New DevExpress.Utils.PointFloat(580!, 0!)
        Me.XrLabelPerTil1.Name = "XrLabelPerTil1"
        Me.XrLabelPerTil1.SizeF = New System.Drawing.SizeF(70!, 20!)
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
        'ReportListAstheneis
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.ReportHeader, Me.PageHeader, Me.Detail, Me.PageFooter})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 60, 60)

    End Sub
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents lblTitle As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents XrLabelHeaderEponimo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelHeaderOnoma As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelHeaderPatronimo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelHeaderDieftinsi As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelHeaderPoli As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelHeaderTil1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelHeaderPerTil1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrLabelEponimo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelOnoma As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelPatronimo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelDieftinsi As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelPoli As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelTil1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelPerTil1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents lblPageInfo As DevExpress.XtraReports.UI.XRPageInfo
End Class
