<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportProsarmosimi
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
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblTitle = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDetail = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblO_Iatros_O = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblO_Iatros = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblIatrosSign = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblEidikotitaSign = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.lblPageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTitle, Me.lblDetail, Me.lblDate, Me.lblO_Iatros_O, Me.lblO_Iatros, Me.lblIatrosSign, Me.lblEidikotitaSign})
        Me.Detail.HeightF = 480!
        Me.Detail.Name = "Detail"
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.LocationFloat = New DevExpress.Utils.PointFloat(0!, 0!)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.SizeF = New System.Drawing.SizeF(650!, 30!)
        '
        'lblDetail
        '
        Me.lblDetail.LocationFloat = New DevExpress.Utils.PointFloat(0!, 60!)
        Me.lblDetail.Name = "lblDetail"
        Me.lblDetail.SizeF = New System.Drawing.SizeF(650!, 200!)
        '
        'lblDate
        '
        Me.lblDate.LocationFloat = New DevExpress.Utils.PointFloat(0!, 280!)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.SizeF = New System.Drawing.SizeF(650!, 20!)
        '
        'lblO_Iatros_O
        '
        Me.lblO_Iatros_O.LocationFloat = New DevExpress.Utils.PointFloat(400!, 320!)
        Me.lblO_Iatros_O.Name = "lblO_Iatros_O"
        Me.lblO_Iatros_O.SizeF = New System.Drawing.SizeF(250!, 20!)
        '
        'lblO_Iatros
        '
        Me.lblO_Iatros.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblO_Iatros.LocationFloat = New DevExpress.Utils.PointFloat(400!, 340!)
        Me.lblO_Iatros.Name = "lblO_Iatros"
        Me.lblO_Iatros.SizeF = New System.Drawing.SizeF(250!, 20!)
        '
        'lblIatrosSign
        '
        Me.lblIatrosSign.LocationFloat = New DevExpress.Utils.PointFloat(400!, 400!)
        Me.lblIatrosSign.Name = "lblIatrosSign"
        Me.lblIatrosSign.SizeF = New System.Drawing.SizeF(250!, 20!)
        '
        'lblEidikotitaSign
        '
        Me.lblEidikotitaSign.LocationFloat = New DevExpress.Utils.PointFloat(400!, 420!)
        Me.lblEidikotitaSign.Name = "lblEidikotitaSign"
        Me.lblEidikotitaSign.SizeF = New System.Drawing.SizeF(250!, 20!)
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
        'ReportProsarmosimi
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageFooter})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 60, 60)

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblTitle As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDetail As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblO_Iatros_O As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblO_Iatros As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblIatrosSign As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEidikotitaSign As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents lblPageInfo As DevExpress.XtraReports.UI.XRPageInfo
End Class
