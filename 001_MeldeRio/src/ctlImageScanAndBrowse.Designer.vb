Imports LidorSystems.IntegralUI
Imports LidorSystems.IntegralUI.Lists

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlImageScanAndBrowse
    Inherits System.Windows.Forms.UserControl

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlImageScanAndBrowse))
        Dim listcolumnformatstyle1 As LidorSystems.IntegralUI.Lists.Style.ListColumnFormatStyle = New LidorSystems.IntegralUI.Lists.Style.ListColumnFormatStyle
        Dim controlformatstyle1 As LidorSystems.IntegralUI.Style.ControlFormatStyle = New LidorSystems.IntegralUI.Style.ControlFormatStyle
        Dim borderCornerShape1 As LidorSystems.IntegralUI.Style.BorderCornerShape = New LidorSystems.IntegralUI.Style.BorderCornerShape
        Dim superTooltip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim toolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim tooltipitem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim serializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject
        Dim superTooltip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim toolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim serializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject
        Dim superTooltip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim toolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim serializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject
        Me.ListViewImages = New LidorSystems.IntegralUI.Lists.ListView
        Me.CtlPicEdit = New MeldeRio.ctlPicEdit
        Me.BackgroundWorkerImgLoad = New System.ComponentModel.BackgroundWorker
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar
        Me.BarZoomTrackLstView = New DevExpress.XtraBars.BarEditItem
        Me.RepositoryItemZoomTrackBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemZoomTrackBar
        Me.BarSelectedPatient = New DevExpress.XtraBars.BarEditItem
        Me.RepositoryBarSelectedPatient = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
        Me.BarBtnScanXRay = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenuScan = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.BarLoadFromFile = New DevExpress.XtraBars.BarButtonItem
        Me.BarScan = New DevExpress.XtraBars.BarButtonItem
        Me.BarSelectScanner = New DevExpress.XtraBars.BarButtonItem
        Me.BarBtnScanImage = New DevExpress.XtraBars.BarButtonItem
        Me.BarBtnInsertDocument = New DevExpress.XtraBars.BarButtonItem
        Me.Bar3 = New DevExpress.XtraBars.Bar
        Me.BarDropDownLast = New DevExpress.XtraBars.BarEditItem
        Me.RepositoryBarDropDownLast = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Me.BarEditProgressBar2 = New DevExpress.XtraBars.BarEditItem
        Me.RepositoryItemProgressBar2 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
        Me.BarEditItemQueue = New DevExpress.XtraBars.BarStaticItem
        Me.BarStaticItemInsertingFile = New DevExpress.XtraBars.BarStaticItem
        Me.BarEditMarquee = New DevExpress.XtraBars.BarEditItem
        Me.RepositoryItemMarqueeProgressBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemMarqueeProgressBar
        Me.BarButtonItemCancel = New DevExpress.XtraBars.BarButtonItem
        Me.BarAndDockingController1 = New DevExpress.XtraBars.BarAndDockingController(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        Me.BarProgress = New DevExpress.XtraBars.BarEditItem
        Me.RepositoryItemProgressBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem
        Me.BarEditItem1 = New DevExpress.XtraBars.BarEditItem
        Me.RepositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.RepositoryItemTextEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.BackgroundWorkerFileAdd = New System.ComponentModel.BackgroundWorker
        CType(Me.ListViewImages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemZoomTrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryBarSelectedPatient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenuScan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryBarDropDownLast, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMarqueeProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarAndDockingController1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ListViewImages
        '
        resources.ApplyResources(Me.ListViewImages, "ListViewImages")
        Me.ListViewImages.AllowDrop = True
        listcolumnformatstyle1.ContentAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ListViewImages.ColumnFormatStyle = listcolumnformatstyle1
        Me.ListViewImages.ContentPanel.AccessibleDescription = resources.GetString("ListViewImages.ContentPanel.AccessibleDescription")
        Me.ListViewImages.ContentPanel.AccessibleName = resources.GetString("ListViewImages.ContentPanel.AccessibleName")
        Me.ListViewImages.ContentPanel.Anchor = CType(resources.GetObject("ListViewImages.ContentPanel.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ListViewImages.ContentPanel.BackColor = System.Drawing.Color.Transparent
        Me.ListViewImages.ContentPanel.BackgroundImage = CType(resources.GetObject("ListViewImages.ContentPanel.BackgroundImage"), System.Drawing.Image)
        Me.ListViewImages.ContentPanel.BackgroundImageLayout = CType(resources.GetObject("ListViewImages.ContentPanel.BackgroundImageLayout"), System.Windows.Forms.ImageLayout)
        Me.ListViewImages.ContentPanel.Dock = CType(resources.GetObject("ListViewImages.ContentPanel.Dock"), System.Windows.Forms.DockStyle)
        Me.ListViewImages.ContentPanel.Font = CType(resources.GetObject("ListViewImages.ContentPanel.Font"), System.Drawing.Font)
        Me.ListViewImages.ContentPanel.ImeMode = CType(resources.GetObject("ListViewImages.ContentPanel.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ListViewImages.ContentPanel.Location = CType(resources.GetObject("ListViewImages.ContentPanel.Location"), System.Drawing.Point)
        Me.ListViewImages.ContentPanel.MaximumSize = CType(resources.GetObject("ListViewImages.ContentPanel.MaximumSize"), System.Drawing.Size)
        Me.ListViewImages.ContentPanel.Name = ""
        Me.ListViewImages.ContentPanel.RightToLeft = CType(resources.GetObject("ListViewImages.ContentPanel.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ListViewImages.ContentPanel.Size = CType(resources.GetObject("ListViewImages.ContentPanel.Size"), System.Drawing.Size)
        Me.ListViewImages.ContentPanel.TabIndex = CType(resources.GetObject("ListViewImages.ContentPanel.TabIndex"), Integer)
        Me.ListViewImages.ContentPanel.TabStop = False
        Me.ListViewImages.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListViewImages.DragDropMode = CType(1, LidorSystems.IntegralUI.DragDropMode)
        borderCornerShape1.BottomLeft = CType(2, LidorSystems.IntegralUI.Style.CornerShape)
        borderCornerShape1.BottomRight = CType(2, LidorSystems.IntegralUI.Style.CornerShape)
        borderCornerShape1.TopLeft = CType(2, LidorSystems.IntegralUI.Style.CornerShape)
        borderCornerShape1.TopRight = CType(2, LidorSystems.IntegralUI.Style.CornerShape)
        controlformatstyle1.BorderCornerShape = borderCornerShape1
        Me.ListViewImages.FormatStyle = controlformatstyle1
        Me.ListViewImages.Name = "ListViewImages"
        Me.ListViewImages.ScrollBarUseTheme = True
        Me.ListViewImages.TextLines = 2
        Me.ListViewImages.UseTheme = True
        '
        'CtlPicEdit
        '
        Me.CtlPicEdit.AcceptOnlyImages = False
        resources.ApplyResources(Me.CtlPicEdit, "CtlPicEdit")
        Me.CtlPicEdit.isImage = True
        Me.CtlPicEdit.LookAndFeel.SkinName = "Office 2007 Blue"
        Me.CtlPicEdit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.CtlPicEdit.Name = "CtlPicEdit"
        Me.CtlPicEdit.SelectedFile = Nothing
        '
        'BackgroundWorkerImgLoad
        '
        Me.BackgroundWorkerImgLoad.WorkerReportsProgress = True
        Me.BackgroundWorkerImgLoad.WorkerSupportsCancellation = True
        '
        'BarManager1
        ' 
        Me.BarManager1.AllowCustomization = False
        Me.BarManager1.AllowMoveBarOnToolbar = False
        Me.BarManager1.AllowQuickCustomization = False
        Me.BarManager1.AllowShowToolbarsPopup = False
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1, Me.Bar3})
        Me.BarManager1.Controller = Me.BarAndDockingController1
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarBtnScanXRay, Me.BarZoomTrackLstView, Me.BarProgress, Me.BarEditProgressBar2, Me.BarDropDownLast, Me.BarSelectedPatient, Me.BarBtnScanImage, Me.BarBtnInsertDocument, Me.BarScan, Me.BarSelectScanner, Me.BarLoadFromFile, Me.BarEditMarquee, Me.BarButtonItem1, Me.BarButtonItemCancel, Me.BarEditItem1, Me.BarStaticItemInsertingFile, Me.BarEditItemQueue})
        Me.BarManager1.MaxItemId = 20
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemZoomTrackBar1, Me.RepositoryItemProgressBar1, Me.RepositoryItemProgressBar2, Me.RepositoryBarDropDownLast, Me.RepositoryBarSelectedPatient, Me.RepositoryItemMarqueeProgressBar1, Me.RepositoryItemTextEdit1, Me.RepositoryItemTextEdit2, Me.RepositoryItemTextEdit3})
        Me.BarManager1.StatusBar = Me.Bar3
        '
        'Bar1
        '
        Me.Bar1.BarItemHorzIndent = 4
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarZoomTrackLstView, "", False, True, True, 137), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarSelectedPatient, "", True, True, True, 252), New DevExpress.XtraBars.LinkPersistInfo(Me.BarBtnScanXRay, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarBtnScanImage), New DevExpress.XtraBars.LinkPersistInfo(Me.BarBtnInsertDocument)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.MultiLine = True
        Me.Bar1.OptionsBar.UseWholeRow = True
        resources.ApplyResources(Me.Bar1, "Bar1")
        '
        'BarZoomTrackLstView
        '
        resources.ApplyResources(Me.BarZoomTrackLstView, "BarZoomTrackLstView")
        Me.BarZoomTrackLstView.Edit = Me.RepositoryItemZoomTrackBar1
        Me.BarZoomTrackLstView.Id = 1
        Me.BarZoomTrackLstView.Name = "BarZoomTrackLstView"
        '
        'RepositoryItemZoomTrackBar1
        '
        resources.ApplyResources(Me.RepositoryItemZoomTrackBar1, "RepositoryItemZoomTrackBar1")
        Me.RepositoryItemZoomTrackBar1.BorderStyle = CType(0, DevExpress.XtraEditors.Controls.BorderStyles)
        Me.RepositoryItemZoomTrackBar1.Maximum = 140
        Me.RepositoryItemZoomTrackBar1.Name = "RepositoryItemZoomTrackBar1"
        Me.RepositoryItemZoomTrackBar1.ScrollThumbStyle = DevExpress.XtraEditors.Repository.ScrollThumbStyle.ArrowDownRight
        '
        'BarSelectedPatient
        '
        resources.ApplyResources(Me.BarSelectedPatient, "BarSelectedPatient")
        Me.BarSelectedPatient.Edit = Me.RepositoryBarSelectedPatient
        Me.BarSelectedPatient.EditValue = " -- Click here to select a patient -- "
        Me.BarSelectedPatient.Id = 5
        Me.BarSelectedPatient.Name = "BarSelectedPatient"
        resources.ApplyResources(toolTipTitleItem3, "ToolTipTitleItem3")
        resources.ApplyResources(tooltipitem1, "ToolTipItem1")
        tooltipitem1.LeftIndent = 6
        superTooltip1.Items.Add(toolTipTitleItem3)
        superTooltip1.Items.Add(tooltipitem1)
        Me.BarSelectedPatient.SuperTip = superTooltip1
        '
        'RepositoryBarSelectedPatient
        '
        resources.ApplyResources(Me.RepositoryBarSelectedPatient, "RepositoryBarSelectedPatient")
        resources.ApplyResources(serializableAppearanceObject1, "SerializableAppearanceObject1")
        resources.ApplyResources(toolTipTitleItem1, "ToolTipTitleItem1")
        superTooltip2.Items.Add(toolTipTitleItem1)
        resources.ApplyResources(serializableAppearanceObject2, "SerializableAppearanceObject2")
        resources.ApplyResources(toolTipTitleItem2, "ToolTipTitleItem2")
        superTooltip3.Items.Add(toolTipTitleItem2)
        Me.RepositoryBarSelectedPatient.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryBarSelectedPatient.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("RepositoryBarSelectedPatient.Buttons1"), CType(resources.GetObject("RepositoryBarSelectedPatient.Buttons2"), Integer), CType(resources.GetObject("RepositoryBarSelectedPatient.Buttons3"), Boolean), CType(resources.GetObject("RepositoryBarSelectedPatient.Buttons4"), Boolean), CType(resources.GetObject("RepositoryBarSelectedPatient.Buttons5"), Boolean), CType(resources.GetObject("RepositoryBarSelectedPatient.Buttons6"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("RepositoryBarSelectedPatient.Buttons7"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), serializableAppearanceObject1, resources.GetString("RepositoryBarSelectedPatient.Buttons8"), resources.GetObject("RepositoryBarSelectedPatient.Buttons9"), superTooltip2, CType(resources.GetObject("RepositoryBarSelectedPatient.Buttons10"), Boolean)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryBarSelectedPatient.Buttons11"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("RepositoryBarSelectedPatient.Buttons12"), CType(resources.GetObject("RepositoryBarSelectedPatient.Buttons13"), Integer), CType(resources.GetObject("RepositoryBarSelectedPatient.Buttons14"), Boolean), CType(resources.GetObject("RepositoryBarSelectedPatient.Buttons15"), Boolean), CType(resources.GetObject("RepositoryBarSelectedPatient.Buttons16"), Boolean), CType(resources.GetObject("RepositoryBarSelectedPatient.Buttons17"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("RepositoryBarSelectedPatient.Buttons18"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), serializableAppearanceObject2, resources.GetString("RepositoryBarSelectedPatient.Buttons19"), resources.GetObject("RepositoryBarSelectedPatient.Buttons20"), superTooltip3, CType(resources.GetObject("RepositoryBarSelectedPatient.Buttons21"), Boolean))})
        Me.RepositoryBarSelectedPatient.Mask.AutoComplete = CType(resources.GetObject("RepositoryBarSelectedPatient.Mask.AutoComplete"), DevExpress.XtraEditors.Mask.AutoCompleteType)
        Me.RepositoryBarSelectedPatient.Mask.BeepOnError = CType(resources.GetObject("RepositoryBarSelectedPatient.Mask.BeepOnError"), Boolean)
        Me.RepositoryBarSelectedPatient.Mask.EditMask = resources.GetString("RepositoryBarSelectedPatient.Mask.EditMask")
        Me.RepositoryBarSelectedPatient.Mask.IgnoreMaskBlank = CType(resources.GetObject("RepositoryBarSelectedPatient.Mask.IgnoreMaskBlank"), Boolean)
        Me.RepositoryBarSelectedPatient.Mask.MaskType = CType(resources.GetObject("RepositoryBarSelectedPatient.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.RepositoryBarSelectedPatient.Mask.PlaceHolder = CType(resources.GetObject("RepositoryBarSelectedPatient.Mask.PlaceHolder"), Char)
        Me.RepositoryBarSelectedPatient.Mask.SaveLiteral = CType(resources.GetObject("RepositoryBarSelectedPatient.Mask.SaveLiteral"), Boolean)
        Me.RepositoryBarSelectedPatient.Mask.ShowPlaceHolders = CType(resources.GetObject("RepositoryBarSelectedPatient.Mask.ShowPlaceHolders"), Boolean)
        Me.RepositoryBarSelectedPatient.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("RepositoryBarSelectedPatient.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.RepositoryBarSelectedPatient.Name = "RepositoryBarSelectedPatient"
        Me.RepositoryBarSelectedPatient.ReadOnly = True
        Me.RepositoryBarSelectedPatient.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'BarBtnScanXRay
        '
        resources.ApplyResources(Me.BarBtnScanXRay, "BarBtnScanXRay")
        Me.BarBtnScanXRay.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.BarBtnScanXRay.DropDownControl = Me.PopupMenuScan
        Me.BarBtnScanXRay.Id = 0
        Me.BarBtnScanXRay.Name = "BarBtnScanXRay"
        '
        'PopupMenuScan
        '
        Me.PopupMenuScan.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarLoadFromFile), New DevExpress.XtraBars.LinkPersistInfo(Me.BarScan, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSelectScanner)})
        Me.PopupMenuScan.Manager = Me.BarManager1
        Me.PopupMenuScan.Name = "PopupMenuScan"
        '
        'BarLoadFromFile
        '
        resources.ApplyResources(Me.BarLoadFromFile, "BarLoadFromFile")
        Me.BarLoadFromFile.Id = 10
        Me.BarLoadFromFile.Name = "BarLoadFromFile"
        '
        'BarScan
        '
        resources.ApplyResources(Me.BarScan, "BarScan")
        Me.BarScan.Id = 8
        Me.BarScan.Name = "BarScan"
        '
        'BarSelectScanner
        '
        resources.ApplyResources(Me.BarSelectScanner, "BarSelectScanner")
        Me.BarSelectScanner.Id = 9
        Me.BarSelectScanner.Name = "BarSelectScanner"
        '
        'BarBtnScanImage
        '
        resources.ApplyResources(Me.BarBtnScanImage, "BarBtnScanImage")
        Me.BarBtnScanImage.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.BarBtnScanImage.DropDownControl = Me.PopupMenuScan
        Me.BarBtnScanImage.Id = 6
        Me.BarBtnScanImage.Name = "BarBtnScanImage"
        '
        'BarBtnInsertDocument
        '
        resources.ApplyResources(Me.BarBtnInsertDocument, "BarBtnInsertDocument")
        Me.BarBtnInsertDocument.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.BarBtnInsertDocument.DropDownControl = Me.PopupMenuScan
        Me.BarBtnInsertDocument.Id = 7
        Me.BarBtnInsertDocument.Name = "BarBtnInsertDocument"
        '
        'Bar3
        '
        Me.Bar3.BarName = "Status bar"
        Me.Bar3.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarDropDownLast, "", False, True, True, 187), New DevExpress.XtraBars.LinkPersistInfo(Me.BarEditProgressBar2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarEditItemQueue), New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItemInsertingFile), New DevExpress.XtraBars.LinkPersistInfo(Me.BarEditMarquee), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemCancel)})
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.UseWholeRow = True
        resources.ApplyResources(Me.Bar3, "Bar3")
        '
        'BarDropDownLast
        '
        resources.ApplyResources(Me.BarDropDownLast, "BarDropDownLast")
        Me.BarDropDownLast.Edit = Me.RepositoryBarDropDownLast
        Me.BarDropDownLast.Id = 4
        Me.BarDropDownLast.Name = "BarDropDownLast"
        '
        'RepositoryBarDropDownLast
        '
        resources.ApplyResources(Me.RepositoryBarDropDownLast, "RepositoryBarDropDownLast")
        resources.ApplyResources(serializableAppearanceObject3, "SerializableAppearanceObject3")
        Me.RepositoryBarDropDownLast.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryBarDropDownLast.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryBarDropDownLast.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("RepositoryBarDropDownLast.Buttons2"), CType(resources.GetObject("RepositoryBarDropDownLast.Buttons3"), Integer), CType(resources.GetObject("RepositoryBarDropDownLast.Buttons4"), Boolean), CType(resources.GetObject("RepositoryBarDropDownLast.Buttons5"), Boolean), CType(resources.GetObject("RepositoryBarDropDownLast.Buttons6"), Boolean), CType(resources.GetObject("RepositoryBarDropDownLast.Buttons7"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("RepositoryBarDropDownLast.Buttons8"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), serializableAppearanceObject3, resources.GetString("RepositoryBarDropDownLast.Buttons9"), resources.GetString("RepositoryBarDropDownLast.Buttons10"), CType(resources.GetObject("RepositoryBarDropDownLast.Buttons11"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("RepositoryBarDropDownLast.Buttons12"), Boolean))})
        Me.RepositoryBarDropDownLast.Name = "RepositoryBarDropDownLast"
        Me.RepositoryBarDropDownLast.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'BarEditProgressBar2
        '
        resources.ApplyResources(Me.BarEditProgressBar2, "BarEditProgressBar2")
        Me.BarEditProgressBar2.AutoFillWidth = True
        Me.BarEditProgressBar2.Edit = Me.RepositoryItemProgressBar2
        Me.BarEditProgressBar2.Id = 3
        Me.BarEditProgressBar2.Name = "BarEditProgressBar2"
        Me.BarEditProgressBar2.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'RepositoryItemProgressBar2
        '
        resources.ApplyResources(Me.RepositoryItemProgressBar2, "RepositoryItemProgressBar2")
        Me.RepositoryItemProgressBar2.Appearance.GradientMode = CType(resources.GetObject("RepositoryItemProgressBar2.Appearance.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.RepositoryItemProgressBar2.Appearance.Image = CType(resources.GetObject("RepositoryItemProgressBar2.Appearance.Image"), System.Drawing.Image)
        Me.RepositoryItemProgressBar2.AppearanceDisabled.GradientMode = CType(resources.GetObject("RepositoryItemProgressBar2.AppearanceDisabled.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.RepositoryItemProgressBar2.AppearanceDisabled.Image = CType(resources.GetObject("RepositoryItemProgressBar2.AppearanceDisabled.Image"), System.Drawing.Image)
        Me.RepositoryItemProgressBar2.AppearanceFocused.GradientMode = CType(resources.GetObject("RepositoryItemProgressBar2.AppearanceFocused.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.RepositoryItemProgressBar2.AppearanceFocused.Image = CType(resources.GetObject("RepositoryItemProgressBar2.AppearanceFocused.Image"), System.Drawing.Image)
        Me.RepositoryItemProgressBar2.AppearanceReadOnly.GradientMode = CType(resources.GetObject("RepositoryItemProgressBar2.AppearanceReadOnly.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.RepositoryItemProgressBar2.AppearanceReadOnly.Image = CType(resources.GetObject("RepositoryItemProgressBar2.AppearanceReadOnly.Image"), System.Drawing.Image)
        Me.RepositoryItemProgressBar2.Name = "RepositoryItemProgressBar2"
        Me.RepositoryItemProgressBar2.ShowTitle = True
        '
        'BarEditItemQueue
        '
        resources.ApplyResources(Me.BarEditItemQueue, "BarEditItemQueue")
        Me.BarEditItemQueue.Border = CType(1, DevExpress.XtraEditors.Controls.BorderStyles)
        Me.BarEditItemQueue.Id = 19
        Me.BarEditItemQueue.Name = "BarEditItemQueue"
        Me.BarEditItemQueue.TextAlignment = System.Drawing.StringAlignment.Near
        Me.BarEditItemQueue.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarStaticItemInsertingFile
        '
        resources.ApplyResources(Me.BarStaticItemInsertingFile, "BarStaticItemInsertingFile")
        Me.BarStaticItemInsertingFile.Border = CType(1, DevExpress.XtraEditors.Controls.BorderStyles)
        Me.BarStaticItemInsertingFile.Id = 18
        Me.BarStaticItemInsertingFile.Name = "BarStaticItemInsertingFile"
        Me.BarStaticItemInsertingFile.TextAlignment = System.Drawing.StringAlignment.Near
        Me.BarStaticItemInsertingFile.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarEditMarquee
        '
        resources.ApplyResources(Me.BarEditMarquee, "BarEditMarquee")
        Me.BarEditMarquee.AutoFillWidth = True
        Me.BarEditMarquee.Edit = Me.RepositoryItemMarqueeProgressBar1
        Me.BarEditMarquee.EditHeight = 20
        Me.BarEditMarquee.Id = 11
        Me.BarEditMarquee.Name = "BarEditMarquee"
        '
        'RepositoryItemMarqueeProgressBar1
        '
        resources.ApplyResources(Me.RepositoryItemMarqueeProgressBar1, "RepositoryItemMarqueeProgressBar1")
        Me.RepositoryItemMarqueeProgressBar1.Name = "RepositoryItemMarqueeProgressBar1"
        '
        'BarButtonItemCancel
        '
        resources.ApplyResources(Me.BarButtonItemCancel, "BarButtonItemCancel")
        Me.BarButtonItemCancel.Id = 13
        Me.BarButtonItemCancel.Name = "BarButtonItemCancel"
        Me.BarButtonItemCancel.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarAndDockingController1
        '
        Me.BarAndDockingController1.LookAndFeel.SkinName = "iMaginary"
        Me.BarAndDockingController1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BarAndDockingController1.PropertiesBar.AllowLinkLighting = False
        '
        'barDockControlTop
        '
        resources.ApplyResources(Me.barDockControlTop, "barDockControlTop")
        Me.barDockControlTop.Appearance.GradientMode = CType(resources.GetObject("barDockControlTop.Appearance.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.barDockControlTop.Appearance.Image = CType(resources.GetObject("barDockControlTop.Appearance.Image"), System.Drawing.Image)
        Me.barDockControlTop.CausesValidation = False
        '
        'barDockControlBottom
        '
        resources.ApplyResources(Me.barDockControlBottom, "barDockControlBottom")
        Me.barDockControlBottom.Appearance.GradientMode = CType(resources.GetObject("barDockControlBottom.Appearance.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.barDockControlBottom.Appearance.Image = CType(resources.GetObject("barDockControlBottom.Appearance.Image"), System.Drawing.Image)
        Me.barDockControlBottom.CausesValidation = False
        '
        'barDockControlLeft
        '
        resources.ApplyResources(Me.barDockControlLeft, "barDockControlLeft")
        Me.barDockControlLeft.Appearance.GradientMode = CType(resources.GetObject("barDockControlLeft.Appearance.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.barDockControlLeft.Appearance.Image = CType(resources.GetObject("barDockControlLeft.Appearance.Image"), System.Drawing.Image)
        Me.barDockControlLeft.CausesValidation = False
        '
        'barDockControlRight
        '
        resources.ApplyResources(Me.barDockControlRight, "barDockControlRight")
        Me.barDockControlRight.Appearance.GradientMode = CType(resources.GetObject("barDockControlRight.Appearance.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.barDockControlRight.Appearance.Image = CType(resources.GetObject("barDockControlRight.Appearance.Image"), System.Drawing.Image)
        Me.barDockControlRight.CausesValidation = False
        '
        'BarProgress
        '
        resources.ApplyResources(Me.BarProgress, "BarProgress")
        Me.BarProgress.Edit = Me.RepositoryItemProgressBar1
        Me.BarProgress.Id = 2
        Me.BarProgress.Name = "BarProgress"
        '
        'RepositoryItemProgressBar1
        '
        resources.ApplyResources(Me.RepositoryItemProgressBar1, "RepositoryItemProgressBar1")
        Me.RepositoryItemProgressBar1.Appearance.GradientMode = CType(resources.GetObject("RepositoryItemProgressBar1.Appearance.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.RepositoryItemProgressBar1.Appearance.Image = CType(resources.GetObject("RepositoryItemProgressBar1.Appearance.Image"), System.Drawing.Image)
        Me.RepositoryItemProgressBar1.AppearanceDisabled.GradientMode = CType(resources.GetObject("RepositoryItemProgressBar1.AppearanceDisabled.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.RepositoryItemProgressBar1.AppearanceDisabled.Image = CType(resources.GetObject("RepositoryItemProgressBar1.AppearanceDisabled.Image"), System.Drawing.Image)
        Me.RepositoryItemProgressBar1.AppearanceFocused.GradientMode = CType(resources.GetObject("RepositoryItemProgressBar1.AppearanceFocused.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.RepositoryItemProgressBar1.AppearanceFocused.Image = CType(resources.GetObject("RepositoryItemProgressBar1.AppearanceFocused.Image"), System.Drawing.Image)
        Me.RepositoryItemProgressBar1.AppearanceReadOnly.GradientMode = CType(resources.GetObject("RepositoryItemProgressBar1.AppearanceReadOnly.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.RepositoryItemProgressBar1.AppearanceReadOnly.Image = CType(resources.GetObject("RepositoryItemProgressBar1.AppearanceReadOnly.Image"), System.Drawing.Image)
        Me.RepositoryItemProgressBar1.Name = "RepositoryItemProgressBar1"
        '
        'BarButtonItem1
        '
        resources.ApplyResources(Me.BarButtonItem1, "BarButtonItem1")
        Me.BarButtonItem1.Id = 12
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarEditItem1
        '
        resources.ApplyResources(Me.BarEditItem1, "BarEditItem1")
        Me.BarEditItem1.Edit = Me.RepositoryItemTextEdit2
        Me.BarEditItem1.Id = 16
        Me.BarEditItem1.Name = "BarEditItem1"
        '
        'RepositoryItemTextEdit2
        '
        resources.ApplyResources(Me.RepositoryItemTextEdit2, "RepositoryItemTextEdit2")
        Me.RepositoryItemTextEdit2.Mask.AutoComplete = CType(resources.GetObject("RepositoryItemTextEdit2.Mask.AutoComplete"), DevExpress.XtraEditors.Mask.AutoCompleteType)
        Me.RepositoryItemTextEdit2.Mask.BeepOnError = CType(resources.GetObject("RepositoryItemTextEdit2.Mask.BeepOnError"), Boolean)
        Me.RepositoryItemTextEdit2.Mask.EditMask = resources.GetString("RepositoryItemTextEdit2.Mask.EditMask")
        Me.RepositoryItemTextEdit2.Mask.IgnoreMaskBlank = CType(resources.GetObject("RepositoryItemTextEdit2.Mask.IgnoreMaskBlank"), Boolean)
        Me.RepositoryItemTextEdit2.Mask.MaskType = CType(resources.GetObject("RepositoryItemTextEdit2.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.RepositoryItemTextEdit2.Mask.PlaceHolder = CType(resources.GetObject("RepositoryItemTextEdit2.Mask.PlaceHolder"), Char)
        Me.RepositoryItemTextEdit2.Mask.SaveLiteral = CType(resources.GetObject("RepositoryItemTextEdit2.Mask.SaveLiteral"), Boolean)
        Me.RepositoryItemTextEdit2.Mask.ShowPlaceHolders = CType(resources.GetObject("RepositoryItemTextEdit2.Mask.ShowPlaceHolders"), Boolean)
        Me.RepositoryItemTextEdit2.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("RepositoryItemTextEdit2.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.RepositoryItemTextEdit2.Name = "RepositoryItemTextEdit2"
        '
        'RepositoryItemTextEdit1
        '
        resources.ApplyResources(Me.RepositoryItemTextEdit1, "RepositoryItemTextEdit1")
        Me.RepositoryItemTextEdit1.Appearance.GradientMode = CType(resources.GetObject("RepositoryItemTextEdit1.Appearance.GradientMode"), System.Drawing.Drawing2D.LinearGradientMode)
        Me.RepositoryItemTextEdit1.Appearance.Image = CType(resources.GetObject("RepositoryItemTextEdit1.Appearance.Image"), System.Drawing.Image)
        Me.RepositoryItemTextEdit1.Appearance.Options.UseTextOptions = True
        Me.RepositoryItemTextEdit1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.RepositoryItemTextEdit1.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        Me.RepositoryItemTextEdit1.Mask.AutoComplete = CType(resources.GetObject("RepositoryItemTextEdit1.Mask.AutoComplete"), DevExpress.XtraEditors.Mask.AutoCompleteType)
        Me.RepositoryItemTextEdit1.Mask.BeepOnError = CType(resources.GetObject("RepositoryItemTextEdit1.Mask.BeepOnError"), Boolean)
        Me.RepositoryItemTextEdit1.Mask.EditMask = resources.GetString("RepositoryItemTextEdit1.Mask.EditMask")
        Me.RepositoryItemTextEdit1.Mask.IgnoreMaskBlank = CType(resources.GetObject("RepositoryItemTextEdit1.Mask.IgnoreMaskBlank"), Boolean)
        Me.RepositoryItemTextEdit1.Mask.MaskType = CType(resources.GetObject("RepositoryItemTextEdit1.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.RepositoryItemTextEdit1.Mask.PlaceHolder = CType(resources.GetObject("RepositoryItemTextEdit1.Mask.PlaceHolder"), Char)
        Me.RepositoryItemTextEdit1.Mask.SaveLiteral = CType(resources.GetObject("RepositoryItemTextEdit1.Mask.SaveLiteral"), Boolean)
        Me.RepositoryItemTextEdit1.Mask.ShowPlaceHolders = CType(resources.GetObject("RepositoryItemTextEdit1.Mask.ShowPlaceHolders"), Boolean)
        Me.RepositoryItemTextEdit1.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("RepositoryItemTextEdit1.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        Me.RepositoryItemTextEdit1.ReadOnly = True
        '
        'RepositoryItemTextEdit3
        '
        resources.ApplyResources(Me.RepositoryItemTextEdit3, "RepositoryItemTextEdit3")
        Me.RepositoryItemTextEdit3.Mask.AutoComplete = CType(resources.GetObject("RepositoryItemTextEdit3.Mask.AutoComplete"), DevExpress.XtraEditors.Mask.AutoCompleteType)
        Me.RepositoryItemTextEdit3.Mask.BeepOnError = CType(resources.GetObject("RepositoryItemTextEdit3.Mask.BeepOnError"), Boolean)
        Me.RepositoryItemTextEdit3.Mask.EditMask = resources.GetString("RepositoryItemTextEdit3.Mask.EditMask")
        Me.RepositoryItemTextEdit3.Mask.IgnoreMaskBlank = CType(resources.GetObject("RepositoryItemTextEdit3.Mask.IgnoreMaskBlank"), Boolean)
        Me.RepositoryItemTextEdit3.Mask.MaskType = CType(resources.GetObject("RepositoryItemTextEdit3.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.RepositoryItemTextEdit3.Mask.PlaceHolder = CType(resources.GetObject("RepositoryItemTextEdit3.Mask.PlaceHolder"), Char)
        Me.RepositoryItemTextEdit3.Mask.SaveLiteral = CType(resources.GetObject("RepositoryItemTextEdit3.Mask.SaveLiteral"), Boolean)
        Me.RepositoryItemTextEdit3.Mask.ShowPlaceHolders = CType(resources.GetObject("RepositoryItemTextEdit3.Mask.ShowPlaceHolders"), Boolean)
        Me.RepositoryItemTextEdit3.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("RepositoryItemTextEdit3.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.RepositoryItemTextEdit3.Name = "RepositoryItemTextEdit3"
        Me.RepositoryItemTextEdit3.ReadOnly = True
        '
        'BackgroundWorkerFileAdd
        '
        Me.BackgroundWorkerFileAdd.WorkerReportsProgress = True
        Me.BackgroundWorkerFileAdd.WorkerSupportsCancellation = True
        '
        'ctlImageScanAndBrowse
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ListViewImages)
        Me.Controls.Add(Me.CtlPicEdit)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "ctlImageScanAndBrowse"
        CType(Me.ListViewImages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemZoomTrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryBarSelectedPatient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenuScan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryBarDropDownLast, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMarqueeProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarAndDockingController1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListViewImages As LidorSystems.IntegralUI.Lists.ListView
    Friend WithEvents BackgroundWorkerImgLoad As System.ComponentModel.BackgroundWorker
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarZoomTrackLstView As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemZoomTrackBar1 As DevExpress.XtraEditors.Repository.RepositoryItemZoomTrackBar
    Friend WithEvents BarBtnScanXRay As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarProgress As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemProgressBar1 As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents BarDropDownLast As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryBarDropDownLast As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BarEditProgressBar2 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemProgressBar2 As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents BarSelectedPatient As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryBarSelectedPatient As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents BarBtnScanImage As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarBtnInsertDocument As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CtlPicEdit As MeldeRio.ctlPicEdit
    Friend WithEvents BarScan As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSelectScanner As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarLoadFromFile As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenuScan As DevExpress.XtraBars.PopupMenu
    Friend WithEvents BarAndDockingController1 As DevExpress.XtraBars.BarAndDockingController
    Friend WithEvents BarEditMarquee As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemMarqueeProgressBar1 As DevExpress.XtraEditors.Repository.RepositoryItemMarqueeProgressBar
    Friend WithEvents BackgroundWorkerFileAdd As System.ComponentModel.BackgroundWorker
    Friend WithEvents BarButtonItemCancel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents BarEditItem1 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemTextEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents BarStaticItemInsertingFile As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarEditItemQueue As DevExpress.XtraBars.BarStaticItem

End Class
