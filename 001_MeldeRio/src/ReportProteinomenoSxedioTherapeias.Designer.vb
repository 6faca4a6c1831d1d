<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportProteinomenoSxedioTherapeias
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
        Me.XrTableStoixeiaIatreiou = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableStoixeiaIatreiouRow1 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCellIatros = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableStoixeiaIatreiouRow2 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCellEidikotita = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableStoixeiaIatreiouRow3 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCellDieftinsi = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableStoixeiaIatreiouRow4 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCellEpikoinwnia = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableStoixeiaIatreiouRow5 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCellInternet = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrLabelSxedioTherapeias = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtName = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPageInfoDate = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.XrLineDate = New DevExpress.XtraReports.UI.XRLine()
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
        Me.lblNote1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNote2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLineSignature = New DevExpress.XtraReports.UI.XRLine()
        Me.lblSignature = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.lblPageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTableStoixeiaIatreiou, Me.XrLabelSxedioTherapeias, Me.txtName, Me.lblDate, Me.XrPageInfoDate, Me.XrLineDate})
        Me.ReportHeader.HeightF = 205!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'XrTableStoixeiaIatreiou
        '
        Me.XrTableStoixeiaIatreiou.LocationFloat = New DevExpress.Utils.PointFloat(0!, 0!)
        Me.XrTableStoixeiaIatreiou.Name = "XrTableStoixeiaIatreiou"
        Me.XrTableStoixeiaIatreiou.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableStoixeiaIatreiouRow1, Me.XrTableStoixeiaIatreiouRow2, Me.XrTableStoixeiaIatreiouRow3, Me.XrTableStoixeiaIatreiouRow4, Me.XrTableStoixeiaIatreiouRow5})
        Me.XrTableStoixeiaIatreiou.SizeF = New System.Drawing.SizeF(650!, 100!)
        '
        'XrTableStoixeiaIatreiouRow1
        '
        Me.XrTableStoixeiaIatreiouRow1.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCellIatros})
        Me.XrTableStoixeiaIatreiouRow1.Name = "XrTableStoixeiaIatreiouRow1"
        Me.XrTableStoixeiaIatreiouRow1.Weight = 1.0R
        '
        'XrTableCellIatros
        '
        Me.XrTableCellIatros.Name = "XrTableCellIatros"
        Me.XrTableCellIatros.Weight = 3.0R
        '
        'XrTableStoixeiaIatreiouRow2
        '
        Me.XrTableStoixeiaIatreiouRow2.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCellEidikotita})
        Me.XrTableStoixeiaIatreiouRow2.Name = "XrTableStoixeiaIatreiouRow2"
        Me.XrTableStoixeiaIatreiouRow2.Weight = 1.0R
        '
        'XrTableCellEidikotita
        '
        Me.XrTableCellEidikotita.Name = "XrTableCellEidikotita"
        Me.XrTableCellEidikotita.Weight = 3.0R
        '
        'XrTableStoixeiaIatreiouRow3
        '
        Me.XrTableStoixeiaIatreiouRow3.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCellDieftinsi})
        Me.XrTableStoixeiaIatreiouRow3.Name = "XrTableStoixeiaIatreiouRow3"
        Me.XrTableStoixeiaIatreiouRow3.Weight = 1.0R
        '
        'XrTableCellDieftinsi
        '
        Me.XrTableCellDieftinsi.Name = "XrTableCellDieftinsi"
        Me.XrTableCellDieftinsi.Weight = 3.0R
        '
        'XrTableStoixeiaIatreiouRow4
        '
        Me.XrTableStoixeiaIatreiouRow4.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCellEpikoinwnia})
        Me.XrTableStoixeiaIatreiouRow4.Name = "XrTableStoixeiaIatreiouRow4"
        Me.XrTableStoixeiaIatreiouRow4.Weight = 1.0R
        '
        'XrTableCellEpikoinwnia
        '
        Me.XrTableCellEpikoinwnia.Name = "XrTableCellEpikoinwnia"
        Me.XrTableCellEpikoinwnia.Weight = 3.0R
        '
        'XrTableStoixeiaIatreiouRow5
        '
        Me.XrTableStoixeiaIatreiouRow5.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCellInternet})
        Me.XrTableStoixeiaIatreiouRow5.Name = "XrTableStoixeiaIatreiouRow5"
        Me.XrTableStoixeiaIatreiouRow5.Weight = 1.0R
        '
        'XrTableCellInternet
        '
        Me.XrTableCellInternet.Name = "XrTableCellInternet"
        Me.XrTableCellInternet.Weight = 3.0R
        '
        'XrLabelSxedioTherapeias
        '
        Me.XrLabelSxedioTherapeias.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold)
        Me.XrLabelSxedioTherapeias.LocationFloat = New DevExpress.Utils.PointFloat(0!, 110!)
        Me.XrLabelSxedioTherapeias.Name = "XrLabelSxedioTherapeias"
        Me.XrLabelSxedioTherapeias.SizeF = New System.Drawing.SizeF(650!, 30!)
        '
        'txtName
        '
        Me.txtName.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Bold)
        Me.txtName.LocationFloat = New DevExpress.Utils.PointFloat(0!, 145!)
        Me.txtName.Name = "txtName"
        Me.txtName.SizeF = New System.Drawing.SizeF(650!, 22!)
        '
        'lblDate
        '
        Me.lblDate.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblDate.LocationFloat = New DevExpress.Utils.PointFloat(0!, 172!)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.SizeF = New System.Drawing.SizeF(60!, 20!)
        Me.lblDate.Text = "Date:"
        '
        'XrPageInfoDate
        '
        Me.XrPageInfoDate.LocationFloat = New DevExpress.Utils.PointFloat(60!, 172!)
        Me.XrPageInfoDate.Name = "XrPageInfoDate"
        Me.XrPageInfoDate.PageInfo = DevExpress.XtraPrinting.PageInfo.DateTime
        Me.XrPageInfoDate.Format = "{0:d}"
        Me.XrPageInfoDate.SizeF = New System.Drawing.SizeF(200!, 20!)
        '
        'XrLineDate
        '
        Me.XrLineDate.LocationFloat = New DevExpress.Utils.PointFloat(0!, 198!)
        Me.XrLineDate.Name = "XrLineDate"
        Me.XrLineDate.SizeF = New System.Drawing.SizeF(650!, 2!)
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
        Me.XrLabelTooth.DataBindings.Add("Text", Nothing, "PatientTreatment.TOOTHNUMBER")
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
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblNote1, Me.lblNote2, Me.XrLineSignature, Me.lblSignature})
        Me.ReportFooter.HeightF = 130!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'lblNote1
        '
        Me.lblNote1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblNote1.LocationFloat = New DevExpress.Utils.PointFloat(0!, 5!)
        Me.lblNote1.Name = "lblNote1"
        Me.lblNote1.SizeF = New System.Drawing.SizeF(650!, 20!)
        Me.lblNote1.Text = "Notes:"
        '
        'lblNote2
        '
        Me.lblNote2.LocationFloat = New DevExpress.Utils.PointFloat(0!, 27!)
        Me.lblNote2.Name = "lblNote2"
        Me.lblNote2.SizeF = New System.Drawing.SizeF(650!, 20!)
        Me.lblNote2.Text = "........................................................................................................................"
        '
        'XrLineSignature
        '
        Me.XrLineSignature.LocationFloat = New DevExpress.Utils.PointFloat(400!, 95!)
        Me.XrLineSignature.Name = "XrLineSignature"
        Me.XrLineSignature.SizeF = New System.Drawing.SizeF(250!, 2!)
        '
        'lblSignature
        '
        Me.lblSignature.LocationFloat = New DevExpress.Utils.PointFloat(400!, 100!)
        Me.lblSignature.Name = "lblSignature"
        Me.lblSignature.SizeF = New System.Drawing.SizeF(250!, 20!)
        Me.lblSignature.Text = "Patient's signature"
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
        'ReportProteinomenoSxedioTherapeias
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.ReportHeader, Me.PageHeader, Me.Detail, Me.GroupFooterYparxousaKatastasi, Me.GroupFooterSxedioTherapeias, Me.GroupFooterAllouIatrou, Me.ReportFooter, Me.PageFooter})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 60, 60)

    End Sub
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents XrTableStoixeiaIatreiou As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableStoixeiaIatreiouRow1 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCellIatros As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableStoixeiaIatreiouRow2 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCellEidikotita As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableStoixeiaIatreiouRow3 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCellDieftinsi As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableStoixeiaIatreiouRow4 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCellEpikoinwnia As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableStoixeiaIatreiouRow5 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCellInternet As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrLabelSxedioTherapeias As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtName As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfoDate As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents XrLineDate As DevExpress.XtraReports.UI.XRLine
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
    Friend WithEvents lblNote1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNote2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLineSignature As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents lblSignature As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents lblPageInfo As DevExpress.XtraReports.UI.XRPageInfo
End Class
