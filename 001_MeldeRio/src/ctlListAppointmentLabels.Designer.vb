<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlListAppointmentLabels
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GridCtlListAptLabels = New DevExpress.XtraGrid.GridControl()
        Me.GridViewListAptLabels = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colNAME = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCOLOR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DsAppointmentLabels1 = New MainWrk.dsAppointmentLabels()
        Me.Adapter = New MainWrk.dsAppointmentLabelsTableAdapters.APPOINTMENT_LABELS_FIREBIRD_TableAdapter()
        Me.PanelTop = New DevExpress.XtraEditors.PanelControl()
        Me.btnRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.lblLoadingData = New DevExpress.XtraEditors.LabelControl()
        CType(Me.GridCtlListAptLabels, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewListAptLabels, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridCtlListAptLabels
        '
        Me.GridCtlListAptLabels.DataSource = Me.DsAppointmentLabels1.APPOINTMENT_LABELS
        Me.GridCtlListAptLabels.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridCtlListAptLabels.Location = New System.Drawing.Point(0, 30)
        Me.GridCtlListAptLabels.MainView = Me.GridViewListAptLabels
        Me.GridCtlListAptLabels.Name = "GridCtlListAptLabels"
        Me.GridCtlListAptLabels.Size = New System.Drawing.Size(400, 320)
        Me.GridCtlListAptLabels.TabIndex = 0
        Me.GridCtlListAptLabels.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewListAptLabels})
        '
        'GridViewListAptLabels
        '
        Me.GridViewListAptLabels.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colNAME, Me.colCOLOR})
        Me.GridViewListAptLabels.GridControl = Me.GridCtlListAptLabels
        Me.GridViewListAptLabels.Name = "GridViewListAptLabels"
        Me.GridViewListAptLabels.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Top
        Me.GridViewListAptLabels.OptionsView.ShowGroupPanel = False
        '
        'colNAME
        '
        Me.colNAME.Caption = "Label"
        Me.colNAME.FieldName = "NAME"
        Me.colNAME.Name = "colNAME"
        Me.colNAME.Visible = True
        Me.colNAME.VisibleIndex = 0
        Me.colNAME.Width = 260
        '
        'colCOLOR
        '
        Me.colCOLOR.Caption = "Colour"
        Me.colCOLOR.FieldName = "COLOR"
        Me.colCOLOR.Name = "colCOLOR"
        Me.colCOLOR.Visible = True
        Me.colCOLOR.VisibleIndex = 1
        Me.colCOLOR.Width = 100
        '
        'PanelTop
        '
        Me.PanelTop.Controls.Add(Me.btnRefresh)
        Me.PanelTop.Controls.Add(Me.lblLoadingData)
        Me.PanelTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTop.Location = New System.Drawing.Point(0, 0)
        Me.PanelTop.Name = "PanelTop"
        Me.PanelTop.Size = New System.Drawing.Size(400, 30)
        Me.PanelTop.TabIndex = 1
        '
        'btnRefresh
        '
        Me.btnRefresh.Location = New System.Drawing.Point(3, 3)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(75, 23)
        Me.btnRefresh.TabIndex = 0
        Me.btnRefresh.Text = "Refresh"
        '
        'lblLoadingData
        '
        Me.lblLoadingData.Location = New System.Drawing.Point(90, 8)
        Me.lblLoadingData.Name = "lblLoadingData"
        Me.lblLoadingData.Size = New System.Drawing.Size(80, 13)
        Me.lblLoadingData.TabIndex = 1
        Me.lblLoadingData.Text = "Loading..."
        Me.lblLoadingData.Visible = False
        '
        'ctlListAppointmentLabels
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridCtlListAptLabels)
        Me.Controls.Add(Me.PanelTop)
        Me.Name = "ctlListAppointmentLabels"
        Me.Size = New System.Drawing.Size(400, 350)
        CType(Me.GridCtlListAptLabels, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewListAptLabels, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTop.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridCtlListAptLabels As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewListAptLabels As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colNAME As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCOLOR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DsAppointmentLabels1 As MainWrk.dsAppointmentLabels
    Friend WithEvents Adapter As MainWrk.dsAppointmentLabelsTableAdapters.APPOINTMENT_LABELS_FIREBIRD_TableAdapter
    Friend WithEvents PanelTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblLoadingData As DevExpress.XtraEditors.LabelControl
End Class
