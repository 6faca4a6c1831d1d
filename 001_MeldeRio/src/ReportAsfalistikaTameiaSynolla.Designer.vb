<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportAsfalistikaTameiaSynolla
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
        Me.ReportAsfalistikaTameiaSynolla1 = New MainWrk.ReportAsfalistikaTameiaSynollaDataset()
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.lblTitle = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.XrLabelHeaderDescription = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelHeaderSumXrewseis = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelHeaderSumPlirwmes = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelHeaderBalance = New DevExpress.XtraReports.UI.XRLabel()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrLabelDescription = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelSumXrewseis = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelSumPlirwmes = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelBalance = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.lblPageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        CType(Me.ReportAsfalistikaTameiaSynolla1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.lblTitle.Text = "Insurance funds - totals"
        '
        'lblDate
        '
        Me.lblDate.LocationFloat = New DevExpress.Utils.PointFloat(0!, 35!)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.SizeF = New System.Drawing.SizeF(650!, 20!)
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabelHeaderDescription, Me.XrLabelHeaderSumXrewseis, Me.XrLabelHeaderSumPlirwmes, Me.XrLabelHeaderBalance})
        Me.PageHeader.HeightF = 25!
        Me.PageHeader.Name = "PageHeader"
        '
        'XrLabelHeaderDescription
        '
        Me.XrLabelHeaderDescription.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLabelHeaderDescription.LocationFloat = New DevExpress.Utils.PointFloat(0!, 0!)
        Me.XrLabelHeaderDescription.Name = "XrLabelHeaderDescription"
        Me.XrLabelHeaderDescription.SizeF = New System.Drawing.SizeF(250!, 20!)
        Me.XrLabelHeaderDescription.Text = "Insurance fund"
        '
        'XrLabelHeaderSumXrewseis
        '
        Me.XrLabelHeaderSumXrewseis.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLabelHeaderSumXrewseis.LocationFloat = New DevExpress.Utils.PointFloat(250!, 0!)
        Me.XrLabelHeaderSumXrewseis.Name = "XrLabelHeaderSumXrewseis"
        Me.XrLabelHeaderSumXrewseis.SizeF = New System.Drawing.SizeF(130!, 20!)
        Me.XrLabelHeaderSumXrewseis.Text = "Charges"
        Me.XrLabelHeaderSumXrewseis.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabelHeaderSumPlirwmes
        '
        Me.XrLabelHeaderSumPlirwmes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLabelHeaderSumPlirwmes.LocationFloat = New DevExpress.Utils.PointFloat(380!, 0!)
        Me.XrLabelHeaderSumPlirwmes.Name = "XrLabelHeaderSumPlirwmes"
        Me.XrLabelHeaderSumPlirwmes.SizeF = New System.Drawing.SizeF(130!, 20!)
        Me.XrLabelHeaderSumPlirwmes.Text = "Payments"
        Me.XrLabelHeaderSumPlirwmes.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabelHeaderBalance
        '
        Me.XrLabelHeaderBalance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLabelHeaderBalance.LocationFloat = New DevExpress.Utils.PointFloat(510!, 0!)
        Me.XrLabelHeaderBalance.Name = "XrLabelHeaderBalance"
        Me.XrLabelHeaderBalance.SizeF = New System.Drawing.SizeF(140!, 20!)
        Me.XrLabelHeaderBalance.Text = "Balance"
        Me.XrLabelHeaderBalance.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabelDescription, Me.XrLabelSumXrewseis, Me.XrLabelSumPlirwmes, Me.XrLabelBalance})
        Me.Detail.HeightF = 22!
        Me.Detail.Name = "Detail"
        '
        'XrLabelDescription
        '
        Me.XrLabelDescription.DataBindings.Add("Text", Nothing, "AsfalistikaTameiaSynolla.DESCRIPTION")
        Me.XrLabelDescription.LocationFloat = New DevExpress.Utils.PointFloat(0!, 0!)
        Me.XrLabelDescription.Name = "XrLabelDescription"
        Me.XrLabelDescription.SizeF = New System.Drawing.SizeF(250!, 20!)
        '
        'XrLabelSumXrewseis
        '
        Me.XrLabelSumXrewseis.DataBindings.Add("Text", Nothing, "AsfalistikaTameiaSynolla.SUMXREWSEIS", "{0:C}")
        Me.XrLabelSumXrewseis.LocationFloat = New DevExpress.Utils.PointFloat(250!, 0!)
        Me.XrLabelSumXrewseis.Name = "XrLabelSumXrewseis"
        Me.XrLabelSumXrewseis.SizeF = New System.Drawing.SizeF(130!, 20!)
        Me.XrLabelSumXrewseis.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabelSumPlirwmes
        '
        Me.XrLabelSumPlirwmes.DataBindings.Add("Text", Nothing, "AsfalistikaTameiaSynolla.SUMPLIRWMES", "{0:C}")
        Me.XrLabelSumPlirwmes.LocationFloat = New DevExpress.Utils.PointFloat(380!, 0!)
        Me.XrLabelSumPlirwmes.Name = "XrLabelSumPlirwmes"
        Me.XrLabelSumPlirwmes.SizeF = New System.Drawing.SizeF(130!, 20!)
        Me.XrLabelSumPlirwmes.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabelBalance
        '
        Me.XrLabelBalance.DataBindings.Add("Text", Nothing, "AsfalistikaTameiaSynolla.BALANCE", "{0:C}")
        Me.XrLabelBalance.LocationFloat = New DevExpress.Utils.PointFloat(510!, 0!)
        Me.XrLabelBalance.Name = "XrLabelBalance"
        Me.XrLabelBalance.SizeF = New System.Drawing.SizeF(140!, 20!)
        Me.XrLabelBalance.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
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
        'ReportAsfalistikaTameiaSynolla
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.ReportHeader, Me.PageHeader, Me.Detail, Me.PageFooter})
        Me.DataMember = "AsfalistikaTameiaSynolla"
        Me.DataSource = Me.ReportAsfalistikaTameiaSynolla1
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 60, 60)
        CType(Me.ReportAsfalistikaTameiaSynolla1, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents ReportAsfalistikaTameiaSynolla1 As MainWrk.ReportAsfalistikaTameiaSynollaDataset
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents lblTitle As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents XrLabelHeaderDescription As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelHeaderSumXrewseis As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelHeaderSumPlirwmes As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelHeaderBalance As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrLabelDescription As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelSumXrewseis As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelSumPlirwmes As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelBalance As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents lblPageInfo As DevExpress.XtraReports.UI.XRPageInfo
End Class
