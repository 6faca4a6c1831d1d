<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlInvoiceItems
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colItemDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colQuantity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colItemNetPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDiscount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNetTotal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colVatTotal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGrossTotal = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.UseEmbeddedNavigator = True
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colItemDescription, Me.colQuantity, Me.colItemNetPrice, Me.colDiscount, Me.colNetTotal, Me.colVatTotal, Me.colGrossTotal})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'columns
        '
        Me.colItemDescription.Caption = "Description"
        Me.colItemDescription.FieldName = "ItemDescription"
        Me.colItemDescription.Name = "colItemDescription"
        Me.colItemDescription.Visible = True
        Me.colItemDescription.Width = 260
        Me.colQuantity.Caption = "Quantity"
        Me.colQuantity.FieldName = "Quantity"
        Me.colQuantity.Name = "colQuantity"
        Me.colQuantity.Visible = True
        Me.colItemNetPrice.Caption = "Price"
        Me.colItemNetPrice.FieldName = "ItemNetPrice"
        Me.colItemNetPrice.Name = "colItemNetPrice"
        Me.colItemNetPrice.Visible = True
        Me.colDiscount.Caption = "Discount"
        Me.colDiscount.FieldName = "Discount"
        Me.colDiscount.Name = "colDiscount"
        Me.colDiscount.Visible = True
        Me.colNetTotal.Caption = "Net"
        Me.colNetTotal.FieldName = "NetTotal"
        Me.colNetTotal.Name = "colNetTotal"
        Me.colNetTotal.Visible = True
        Me.colVatTotal.Caption = "VAT"
        Me.colVatTotal.FieldName = "VatTotal"
        Me.colVatTotal.Name = "colVatTotal"
        Me.colVatTotal.Visible = True
        Me.colGrossTotal.Caption = "Total"
        Me.colGrossTotal.FieldName = "GrossTotal"
        Me.colGrossTotal.Name = "colGrossTotal"
        Me.colGrossTotal.Visible = True
        '
        'ctlInvoiceItems
        '
        Me.Controls.Add(Me.GridControl1)
        Me.Name = "ctlInvoiceItems"
        Me.Size = New System.Drawing.Size(600, 200)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Public WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colItemDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colQuantity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItemNetPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDiscount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNetTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVatTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGrossTotal As DevExpress.XtraGrid.Columns.GridColumn

End Class
