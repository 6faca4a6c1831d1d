<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportAsthenisLogTreat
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
        Me.txtName = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtPeriodos = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.XrLabelHeaderDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelHeaderTooth = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelHeaderDescription = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelHeaderPrice = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelHeaderNotes = New DevExpress.XtraReports.UI.XRLabel()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrLabelDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelTooth = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelDescription = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelPrice = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelNotes = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooterYparxousaKatastasi = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.XrLabelYparxousa = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPicChartYparxousa = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.GroupFooterSxedioTherapeias = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.XrLabelSxedio = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPicChartSxedio = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.GroupFooterAllouIatrou = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.XrLabelAllouIatrou = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPicChartAllouIatrou = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.XrLabelXrewseis = New DevExpress.XtraReports.UI.XRLabel()
        Me.totalXrewseis = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelPlirwmes = New DevExpress.XtraReports.UI.XRLabel()
        Me.totalPlirwmes = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelYpoloipo = New DevExpress.XtraReports.UI.XRLabel()
        Me.totalYpoloipo = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.lblPageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTitle, Me.txtName, Me.txtPeriodos, Me.lblDate})
        Me.ReportHeader.HeightF = 112!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.LocationFloat = New DevExpress.Utils.PointFloat(0!, 0!)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.SizeF = New System.Drawing.SizeF(650!, 30!)
        Me.lblTitle.Text = "Patient's account and treatments"
        '
        'txtName
        '
        Me.txtName.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold)
        Me.txtName.LocationFloat = New DevExpress.Utils.PointFloat(0!, 35!)
        Me.txtName.Name = "txtName"
        Me.txtName.SizeF = New System.Drawing.SizeF(650!, 22!)
        '
        'txtPeriodos
        '
        Me.txtPeriodos.LocationFloat = New DevExpress.Utils.PointFloat(0!, 60!)
        Me.txtPeriodos.Name = "txtPeriodos"
        Me.txtPeriodos.SizeF = New System.Drawing.SizeF(650!, 20!)
        '
        'lblDate
        '
        Me.lblDate.LocationFloat = New DevExpress.Utils.PointFloat(0!, 82!)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.SizeF = New System.Drawing.SizeF(650!, 20!)
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabelHeaderDate, Me.XrLabelHeaderTooth, Me.XrLabelHeaderDescription, Me.XrLabelHeaderPrice, Me.XrLabelHeaderNotes})
        Me.PageHeader.HeightF = 25!
        Me.PageHeader.Name = "PageHeader"
        '
        'XrLabelHeaderDate
        '
        Me.XrLabelHeaderDate.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLabelHeaderDate.LocationFloat = New DevExpress.Utils.PointFloat(0!, 0!)
        Me.XrLabelHeaderDate.Name = "XrLabelHeaderDate"
        Me.XrLabelHeaderDate.SizeF = New System.Drawing.SizeF(90!, 20!)
        Me.XrLabelHeaderDate.Text = "Date"
        '
        'XrLabelHeaderTooth
        '
        Me.XrLabelHeaderTooth.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLabelHeaderTooth.LocationFloat = New DevExpress.Utils.PointFloat(90!, 0!)
        Me.XrLabelHeaderTooth.Name = "XrLabelHeaderTooth"
        Me.XrLabelHeaderTooth.SizeF = New System.Drawing.SizeF(60!, 20!)
        Me.XrLabelHeaderTooth.Text = "Tooth"
        '
        'XrLabelHeaderDescription
        '
        Me.XrLabelHeaderDescription.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLabelHeaderDescription.LocationFloat = New DevExpress.Utils.PointFloat(150!, 0!)
        Me.XrLabelHeaderDescription.Name = "XrLabelHeaderDescription"
        Me.XrLabelHeaderDescription.SizeF = New System.Drawing.SizeF(250!, 20!)
        Me.XrLabelHeaderDescription.Text = "Service"
        '
        'XrLabelHeaderPrice
        '
        Me.XrLabelHeaderPrice.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLabelHeaderPrice.LocationFloat = New DevExpress.Utils.PointFloat(400!, 0!)
        Me.XrLabelHeaderPrice.Name = "XrLabelHeaderPrice"
        Me.XrLabelHeaderPrice.SizeF = New System.Drawing.SizeF(90!, 20!)
        Me.XrLabelHeaderPrice.Text = "Price"
        Me.XrLabelHeaderPrice.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabelHeaderNotes
        '
        Me.XrLabelHeaderNotes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLabelHeaderNotes.LocationFloat = New DevExpress.Utils.PointFloat(490!, 0!)
        Me.XrLabelHeaderNotes.Name = "XrLabelHeaderNotes"
        Me.XrLabelHeaderNotes.SizeF = New System.Drawing.SizeF(160!, 20!)
        Me.XrLabelHeaderNotes.Text = "Notes"
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabelDate, Me.XrLabelTooth, Me.XrLabelDescription, Me.XrLabelPrice, Me.XrLabelNotes})
        Me.Detail.HeightF = 22!
        Me.Detail.Name = "Detail"
        '
        'XrLabelDate
        '
        Me.XrLabelDate.DataBindings.Add("Text", Nothing, "PatientTreatment.DATEADDED", "{0:d}")
        Me.XrLabelDate.LocationFloat = New DevExpress.Utils.PointFloat(0!, 0!)
        Me.XrLabelDate.Name = "XrLabelDate"
        Me.XrLabelDate.SizeF = New System.Drawing.SizeF(90!, 20!)
        '
        'XrLabelTooth
        '
        Me.XrLabelTooth.DataBindings.Add("Text", Nothing, "PatientTreatment.TOOTH")
        Me.XrLabelTooth.LocationFloat = New DevExpress.Utils.PointFloat(90!, 0!)
        Me.XrLabelTooth.Name = "XrLabelTooth"
        Me.XrLabelTooth.SizeF = New System.Drawing.SizeF(60!, 20!)
        '
        'XrLabelDescription
        '
        Me.XrLabelDescription.DataBindings.Add("Text", Nothing, "PatientTreatment.DESCRIPTION")
        Me.XrLabelDescription.LocationFloat = New DevExpress.Utils.PointFloat(150!, 0!)
        Me.XrLabelDescription.Name = "XrLabelDescription"
        Me.XrLabelDescription.SizeF = New System.Drawing.SizeF(250!, 20!)
        '
        'XrLabelPrice
        '
        Me.XrLabelPrice.DataBindings.Add("Text", Nothing, "PatientTreatment.PRICE", "{0:C}")
        Me.XrLabelPrice.LocationFloat = New DevExpress.Utils.PointFloat(400!, 0!)
        Me.XrLabelPrice.Name = "XrLabelPrice"
        Me.XrLabelPrice.SizeF = New System.Drawing.SizeF(90!, 20!)
        Me.XrLabelPrice.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabelNotes
        '
        Me.XrLabelNotes.DataBindings.Add("Text", Nothing, "PatientTreatment.NOTES")
        Me.XrLabelNotes.LocationFloat = New DevExpress.Utils.PointFloat(490!, 0!)
        Me.XrLabelNotes.Name = "XrLabelNotes"
        Me.XrLabelNotes.SizeF = New System.Drawing.SizeF(160!, 20!)
        '
        'GroupFooterYparxousaKatastasi
        '
        Me.GroupFooterYparxousaKatastasi.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabelYparxousa, Me.XrPicChartYparxousa})
        Me.GroupFooterYparxousaKatastasi.HeightF = 330!
        Me.GroupFooterYparxousaKatastasi.Level = 0
        Me.GroupFooterYparxousaKatastasi.Name = "GroupFooterYparxousaKatastasi"
        '
        'XrLabelYparxousa
        '
        Me.XrLabelYparxousa.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLabelYparxousa.LocationFloat = New DevExpress.Utils.PointFloat(0!, 5!)
        Me.XrLabelYparxousa.Name = "XrLabelYparxousa"
        Me.XrLabelYparxousa.SizeF = New System.Drawing.SizeF(650!, 20!)
        Me.XrLabelYparxousa.Text = "Existing state"
        '
        'XrPicChartYparxousa
        '
        Me.XrPicChartYparxousa.LocationFloat = New DevExpress.Utils.PointFloat(0!, 25!)
        Me.XrPicChartYparxousa.Name = "XrPicChartYparxousa"
        Me.XrPicChartYparxousa.SizeF = New System.Drawing.SizeF(650!, 300!)
        Me.XrPicChartYparxousa.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
        '
        'GroupFooterSxedioTherapeias
        '
        Me.GroupFooterSxedioTherapeias.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabelSxedio, Me.XrPicChartSxedio})
        Me.GroupFooterSxedioTherapeias.HeightF = 330!
        Me.GroupFooterSxedioTherapeias.Level = 1
        Me.GroupFooterSxedioTherapeias.Name = "GroupFooterSxedioTherapeias"
        '
        'XrLabelSxedio
        '
        Me.XrLabelSxedio.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLabelSxedio.LocationFloat = New DevExpress.Utils.PointFloat(0!, 5!)
        Me.XrLabelSxedio.Name = "XrLabelSxedio"
        Me.XrLabelSxedio.SizeF = New System.Drawing.SizeF(650!, 20!)
        Me.XrLabelSxedio.Text = "Treatment plan"
        '
        'XrPicChartSxedio
        '
        Me.XrPicChartSxedio.LocationFloat = New DevExpress.Utils.PointFloat(0!, 25!)
        Me.XrPicChartSxedio.Name = "XrPicChartSxedio"
        Me.XrPicChartSxedio.SizeF = New System.Drawing.SizeF(650!, 300!)
        Me.XrPicChartSxedio.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
        '
        'GroupFooterAllouIatrou
        '
        Me.GroupFooterAllouIatrou.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabelAllouIatrou, Me.XrPicChartAllouIatrou})
        Me.GroupFooterAllouIatrou.HeightF = 330!
        Me.GroupFooterAllouIatrou.Level = 2
        Me.GroupFooterAllouIatrou.Name = "GroupFooterAllouIatrou"
        '
        'XrLabelAllouIatrou
        '
        Me.XrLabelAllouIatrou.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLabelAllouIatrou.LocationFloat = New DevExpress.Utils.PointFloat(0!, 5!)
        Me.XrLabelAllouIatrou.Name = "XrLabelAllouIatrou"
        Me.XrLabelAllouIatrou.SizeF = New System.Drawing.SizeF(650!, 20!)
        Me.XrLabelAllouIatrou.Text = "Other doctor's work"
        '
        'XrPicChartAllouIatrou
        '
        Me.XrPicChartAllouIatrou.LocationFloat = New DevExpress.Utils.PointFloat(0!, 25!)
        Me.XrPicChartAllouIatrou.Name = "XrPicChartAllouIatrou"
        Me.XrPicChartAllouIatrou.SizeF = New System.Drawing.SizeF(650!, 300!)
        Me.XrPicChartAllouIatrou.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabelXrewseis, Me.totalXrewseis, Me.XrLabelPlirwmes, Me.totalPlirwmes, Me.XrLabelYpoloipo, Me.totalYpoloipo})
        Me.ReportFooter.HeightF = 75!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'XrLabelXrewseis
        '
        Me.XrLabelXrewseis.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLabelXrewseis.LocationFloat = New DevExpress.Utils.PointFloat(350!, 5!)
        Me.XrLabelXrewseis.Name = "XrLabelXrewseis"
        Me.XrLabelXrewseis.SizeF = New System.Drawing.SizeF(150!, 20!)
        Me.XrLabelXrewseis.Text = "Charges:"
        '
        'totalXrewseis
        '
        Me.totalXrewseis.LocationFloat = New DevExpress.Utils.PointFloat(500!, 5!)
        Me.totalXrewseis.Name = "totalXrewseis"
        Me.totalXrewseis.SizeF = New System.Drawing.SizeF(150!, 20!)
        Me.totalXrewseis.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabelPlirwmes
        '
        Me.XrLabelPlirwmes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLabelPlirwmes.LocationFloat = New DevExpress.Utils.PointFloat(350!, 27!)
        Me.XrLabelPlirwmes.Name = "XrLabelPlirwmes"
        Me.XrLabelPlirwmes.SizeF = New System.Drawing.SizeF(150!, 20!)
        Me.XrLabelPlirwmes.Text = "Payments:"
        '
        'totalPlirwmes
        '
        Me.totalPlirwmes.LocationFloat = New DevExpress.Utils.PointFloat(500!, 27!)
        Me.totalPlirwmes.Name = "totalPlirwmes"
        Me.totalPlirwmes.SizeF = New System.Drawing.SizeF(150!, 20!)
        Me.totalPlirwmes.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabelYpoloipo
        '
        Me.XrLabelYpoloipo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLabelYpoloipo.LocationFloat = New DevExpress.Utils.PointFloat(350!, 49!)
        Me.XrLabelYpoloipo.Name = "XrLabelYpoloipo"
        Me.XrLabelYpoloipo.SizeF = New System.Drawing.SizeF(150!, 20!)
        Me.XrLabelYpoloipo.Text = "Balance:"
        '
        'totalYpoloipo
        '
        Me.totalYpoloipo.LocationFloat = New DevExpress.Utils.PointFloat(500!, 49!)
        Me.totalYpoloipo.Name = "totalYpoloipo"
        Me.totalYpoloipo.SizeF = New System.Drawing.SizeF(150!, 20!)
        Me.totalYpoloipo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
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
        'ReportAsthenisLogTreat
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.ReportHeader, Me.PageHeader, Me.Detail, Me.GroupFooterYparxousaKatastasi, Me.GroupFooterSxedioTherapeias, Me.GroupFooterAllouIatrou, Me.ReportFooter, Me.PageFooter})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 60, 60)

    End Sub
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents lblTitle As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtName As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtPeriodos As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents XrLabelHeaderDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelHeaderTooth As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelHeaderDescription As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelHeaderPrice As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelHeaderNotes As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrLabelDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelTooth As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelDescription As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelPrice As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelNotes As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooterYparxousaKatastasi As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrLabelYparxousa As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPicChartYparxousa As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents GroupFooterSxedioTherapeias As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrLabelSxedio As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPicChartSxedio As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents GroupFooterAllouIatrou As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrLabelAllouIatrou As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPicChartAllouIatrou As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents XrLabelXrewseis As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents totalXrewseis As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelPlirwmes As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents totalPlirwmes As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelYpoloipo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents totalYpoloipo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents lblPageInfo As DevExpress.XtraReports.UI.XRPageInfo
End Class
