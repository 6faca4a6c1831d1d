<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportErgasiesAnaIatro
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
        Me.ReportErgasiesAnaIatroDataset1 = New MainWrk.ReportErgasiesAnaIatroDataset()
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.lblTitle = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelPlithosErgasiwn = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.XrTableHeader = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableHeaderRow1 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCellHeaderPatient = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCellHeaderTooth = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCellHeaderPrice = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCellHeaderProviderFullName = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCellHeaderConfProviderFullName = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrTableDetail = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableDetailRow1 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCellDate = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCellPatient = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCellTooth = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCellDescription = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCellPrice = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCellProviderFullName = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCellConfProviderFullName = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.lblPageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        CType(Me.ReportErgasiesAnaIatroDataset1, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTitle, Me.lblDate, Me.XrLabelPlithosErgasiwn})
        Me.ReportHeader.HeightF = 88!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.LocationFloat = New DevExpress.Utils.PointFloat(0!, 0!)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.SizeF = New System.Drawing.SizeF(650!, 30!)
        Me.lblTitle.Text = "Medical services per doctor"
        '
        'lblDate
        '
        Me.lblDate.LocationFloat = New DevExpress.Utils.PointFloat(0!, 35!)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.SizeF = New System.Drawing.SizeF(650!, 20!)
        '
        'XrLabelPlithosErgasiwn
        '
        Me.XrLabelPlithosErgasiwn.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLabelPlithosErgasiwn.LocationFloat = New DevExpress.Utils.PointFloat(0!, 58!)
        Me.XrLabelPlithosErgasiwn.Name = "XrLabelPlithosErgasiwn"
        Me.XrLabelPlithosErgasiwn.SizeF = New System.Drawing.SizeF(650!, 20!)
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTableHeader})
        Me.PageHeader.HeightF = 25!
        Me.PageHeader.Name = "PageHeader"
        '
        'XrTableHeader
        '
        Me.XrTableHeader.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.XrTableHeader.LocationFloat = New DevExpress.Utils.PointFloat(0!, 0!)
        Me.XrTableHeader.Name = "XrTableHeader"
        Me.XrTableHeader.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableHeaderRow1})
        Me.XrTableHeader.SizeF = New System.Drawing.SizeF(650!, 20!)
        '
        'XrTableHeaderRow1
        '
        Me.XrTableHeaderRow1.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell1, Me.XrTableCellHeaderPatient, Me.XrTableCellHeaderTooth, Me.XrTableCell2, Me.XrTableCellHeaderPrice, Me.XrTableCellHeaderProviderFullName, Me.XrTableCellHeaderConfProviderFullName})
        Me.XrTableHeaderRow1.Name = "XrTableHeaderRow1"
        Me.XrTableHeaderRow1.Weight = 1.0R
        '
        'XrTableCell1
        '
        Me.XrTableCell1.Name = "XrTableCell1"
        Me.XrTableCell1.Text = "DATE"
        Me.XrTableCell1.Weight = 0.3784615384615384R
        '
        'XrTableCellHeaderPatient
        '
        Me.XrTableCellHeaderPatient.Name = "XrTableCellHeaderPatient"
        Me.XrTableCellHeaderPatient.Text = "PATIENT"
        Me.XrTableCellHeaderPatient.Weight = 0.5076923076923077R
        '
        'XrTableCellHeaderTooth
        '
        Me.XrTableCellHeaderTooth.Name = "XrTableCellHeaderTooth"
        Me.XrTableCellHeaderTooth.Text = "TOOTH"
        Me.XrTableCellHeaderTooth.Weight = 0.25384615384615383R
        '
        'XrTableCell2
        '
        Me.XrTableCell2.Name = "XrTableCell2"
        Me.XrTableCell2.Text = "SERVICE"
        Me.XrTableCell2.Weight = 0.5907692307692307R
        '
        'XrTableCellHeaderPrice
        '
        Me.XrTableCellHeaderPrice.Name = "XrTableCellHeaderPrice"
        Me.XrTableCellHeaderPrice.Text = "PRICE"
        Me.XrTableCellHeaderPrice.Weight = 0.3230769230769231R
        '
        'XrTableCellHeaderProviderFullName
        '
        Me.XrTableCellHeaderProviderFullName.Name = "XrTableCellHeaderProviderFullName"
        Me.XrTableCellHeaderProviderFullName.Text = "DOCTOR"
        Me.XrTableCellHeaderProviderFullName.Weight = 0.46153846153846156R
        '
        'XrTableCellHeaderConfProviderFullName
        '
        Me.XrTableCellHeaderConfProviderFullName.Name = "XrTableCellHeaderConfProviderFullName"
        Me.XrTableCellHeaderConfProviderFullName.Text = "CONFIRMED BY"
        Me.XrTableCellHeaderConfProviderFullName.Weight = 0.48461538461538467R
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTableDetail})
        Me.Detail.HeightF = 22!
        Me.Detail.Name = "Detail"
        '
        'XrTableDetail
        '
        Me.XrTableDetail.LocationFloat = New DevExpress.Utils.PointFloat(0!, 0!)
        Me.XrTableDetail.Name = "XrTableDetail"
        Me.XrTableDetail.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableDetailRow1})
        Me.XrTableDetail.SizeF = New System.Drawing.SizeF(650!, 20!)
        '
        'XrTableDetailRow1
        '
        Me.XrTableDetailRow1.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCellDate, Me.XrTableCellPatient, Me.XrTableCellTooth, Me.XrTableCellDescription, Me.XrTableCellPrice, Me.XrTableCellProviderFullName, Me.XrTableCellConfProviderFullName})
        Me.XrTableDetailRow1.Name = "XrTableDetailRow1"
        Me.XrTableDetailRow1.Weight = 1.0R
        '
        'XrTableCellDate
        '
        Me.XrTableCellDate.DataBindings.Add("Text", Nothing, "ErgasiesAnaIatroDataTable.DATEADDED", "{0:d}")
        Me.XrTableCellDate.Name = "XrTableCellDate"
        Me.XrTableCellDate.Weight = 0.3784615384615384R
        '
        'XrTableCellPatient
        '
        Me.XrTableCellPatient.DataBindings.Add("Text", Nothing, "ErgasiesAnaIatroDataTable.PATIENT_FULL_NAME")
        Me.XrTableCellPatient.Name = "XrTableCellPatient"
        Me.XrTableCellPatient.Weight = 0.5076923076923077R
        '
        'XrTableCellTooth
        '
        Me.XrTableCellTooth.DataBindings.Add("Text", Nothing, "ErgasiesAnaIatroDataTable.TOOTHNUMBER")
        Me.XrTableCellTooth.Name = "XrTableCellTooth"
        Me.XrTableCellTooth.Weight = 0.25384615384615383R
        '
        'XrTableCellDescription
        '
        Me.XrTableCellDescription.DataBindings.Add("Text", Nothing, "ErgasiesAnaIatroDataTable.DESCRIPTION")
        Me.XrTableCellDescription.Name = "XrTableCellDescription"
        Me.XrTableCellDescription.Weight = 0.5907692307692307R
        '
        'XrTableCellPrice
        '
        Me.XrTableCellPrice.DataBindings.Add("Text", Nothing, "ErgasiesAnaIatroDataTable.PRICE", "{0:C}")
        Me.XrTableCellPrice.Name = "XrTableCellPrice"
        Me.XrTableCellPrice.Weight = 0.3230769230769231R
        '
        'XrTableCellProviderFullName
        '
        Me.XrTableCellProviderFullName.DataBindings.Add("Text", Nothing, "ErgasiesAnaIatroDataTable.PROVIDER_FULL_NAME")
        Me.XrTableCellProviderFullName.Name = "XrTableCellProviderFullName"
        Me.XrTableCellProviderFullName.Weight = 0.46153846153846156R
        '
        'XrTableCellConfProviderFullName
        '
        Me.XrTableCellConfProviderFullName.DataBindings.Add("Text", Nothing, "ErgasiesAnaIatroDataTable.CONF_PROVIDER_FULL_NAME")
        Me.XrTableCellConfProviderFullName.Name = "XrTableCellConfProviderFullName"
        Me.XrTableCellConfProviderFullName.Weight = 0.48461538461538467R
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
        'ReportErgasiesAnaIatro
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.ReportHeader, Me.PageHeader, Me.Detail, Me.PageFooter})
        Me.DataMember = "ErgasiesAnaIatroDataTable"
        Me.DataSource = Me.ReportErgasiesAnaIatroDataset1
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 60, 60)
        CType(Me.ReportErgasiesAnaIatroDataset1, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents ReportErgasiesAnaIatroDataset1 As MainWrk.ReportErgasiesAnaIatroDataset
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents lblTitle As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelPlithosErgasiwn As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents XrTableHeader As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableHeaderRow1 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCellHeaderPatient As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCellHeaderTooth As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCellHeaderPrice As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCellHeaderProviderFullName As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCellHeaderConfProviderFullName As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrTableDetail As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableDetailRow1 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCellDate As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCellPatient As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCellTooth As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCellDescription As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCellPrice As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCellProviderFullName As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCellConfProviderFullName As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents lblPageInfo As DevExpress.XtraReports.UI.XRPageInfo
End Class
