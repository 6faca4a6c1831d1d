<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlEsodaEksodaDashBoard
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlEsodaEksodaDashBoard))
        Me.CtlListEsodaEksoda1 = New MeldeRio.ctlListEsodaEksoda()
        Me.RepositoryItemCustomPopupEdit1 = New MeldeRio.RepositoryItemCategoryPopupContainerEdit()
        Me.CtlEsodaEksodaPivotAndChart1 = New MeldeRio.ctlEsodaEksodaPivotAndChart()
        CType(Me.RepositoryItemCustomPopupEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CtlListEsodaEksoda1
        '
        Me.CtlListEsodaEksoda1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.CtlListEsodaEksoda1.CtlReady = True
        Me.CtlListEsodaEksoda1.LoadingData = False
        Me.CtlListEsodaEksoda1.Location = New System.Drawing.Point(0, 402)
        Me.CtlListEsodaEksoda1.Name = "CtlListEsodaEksoda1"
        Me.CtlListEsodaEksoda1.rep = Me.RepositoryItemCustomPopupEdit1
        Me.CtlListEsodaEksoda1.SelectedDate = Nothing
        Me.CtlListEsodaEksoda1.Size = New System.Drawing.Size(854, 266)
        Me.CtlListEsodaEksoda1.TabIndex = 1
        '
        'RepositoryItemCustomPopupEdit1
        '
        Me.RepositoryItemCustomPopupEdit1.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepositoryItemCustomPopupEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCustomPopupEdit1.DataSource = Nothing
        Me.RepositoryItemCustomPopupEdit1.DisplayMember = "CATEGORY"
        Me.RepositoryItemCustomPopupEdit1.MyId = 4
        Me.RepositoryItemCustomPopupEdit1.myRepo = Nothing
        Me.RepositoryItemCustomPopupEdit1.Name = "RepositoryItemCustomPopupEdit1"
        Me.RepositoryItemCustomPopupEdit1.PopupSizeable = False
        Me.RepositoryItemCustomPopupEdit1.ResultsIndexPosition = 0
        Me.RepositoryItemCustomPopupEdit1.ResultsList = CType(resources.GetObject("RepositoryItemCustomPopupEdit1.ResultsList"), System.Collections.Specialized.OrderedDictionary)
        Me.RepositoryItemCustomPopupEdit1.ShowPopupCloseButton = False
        Me.RepositoryItemCustomPopupEdit1.Tag = Me.RepositoryItemCustomPopupEdit1
        Me.RepositoryItemCustomPopupEdit1.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.RepositoryItemCustomPopupEdit1.ValueMember = "ID"
        '
        'CtlEsodaEksodaPivotAndChart1
        '
        Me.CtlEsodaEksodaPivotAndChart1.Location = New System.Drawing.Point(0, 3)
        Me.CtlEsodaEksodaPivotAndChart1.Name = "CtlEsodaEksodaPivotAndChart1"
        Me.CtlEsodaEksodaPivotAndChart1.PivotHScrollBarHeight = 17
        Me.CtlEsodaEksodaPivotAndChart1.PivotRowHeight = 20
        Me.CtlEsodaEksodaPivotAndChart1.SelectedDate = Nothing
        Me.CtlEsodaEksodaPivotAndChart1.Size = New System.Drawing.Size(854, 393)
        Me.CtlEsodaEksodaPivotAndChart1.TabIndex = 0
        '
        'ctlEsodaEksodaDashBoard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.CtlListEsodaEksoda1)
        Me.Controls.Add(Me.CtlEsodaEksodaPivotAndChart1)
        Me.Name = "ctlEsodaEksodaDashBoard"
        Me.Size = New System.Drawing.Size(854, 671)
        CType(Me.RepositoryItemCustomPopupEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CtlEsodaEksodaPivotAndChart1 As MeldeRio.ctlEsodaEksodaPivotAndChart
    Friend WithEvents CtlListEsodaEksoda1 As MeldeRio.ctlListEsodaEksoda
    Friend WithEvents RepositoryItemCustomPopupEdit1 As MeldeRio.RepositoryItemCategoryPopupContainerEdit

End Class
