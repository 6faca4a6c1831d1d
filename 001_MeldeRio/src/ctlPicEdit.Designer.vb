<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlPicEdit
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
        Me.components = New System.ComponentModel.Container()
        Me.picDocument = New DevExpress.XtraEditors.PictureEdit()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.PopupMenu = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.BarShow = New DevExpress.XtraBars.BarButtonItem()
        Me.BarExport = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCopy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPaste = New DevExpress.XtraBars.BarButtonItem()
        Me.BarLoadFile = New DevExpress.XtraBars.BarButtonItem()
        Me.BarScan = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.BarProperties = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.picDocument.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picDocument
        '
        Me.picDocument.AllowDrop = True
        Me.picDocument.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picDocument.Location = New System.Drawing.Point(0, 0)
        Me.picDocument.MenuManager = Me.BarManager1
        Me.picDocument.Name = "picDocument"
        Me.picDocument.Size = New System.Drawing.Size(260, 284)
        Me.picDocument.TabIndex = 0
        '
        'BarManager1
        '
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarShow, Me.BarExport, Me.BarCopy, Me.BarPaste, Me.BarLoadFile, Me.BarScan, Me.BarDelete, Me.BarProperties})
        Me.BarManager1.MaxItemId = 8
        '
        'PopupMenu
        '
        Me.PopupMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarShow), New DevExpress.XtraBars.LinkPersistInfo(Me.BarExport), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCopy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarPaste, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarLoadFile), New DevExpress.XtraBars.LinkPersistInfo(Me.BarScan), New DevExpress.XtraBars.LinkPersistInfo(Me.BarDelete, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarProperties, True)})
        Me.PopupMenu.Manager = Me.BarManager1
        Me.PopupMenu.Name = "PopupMenu"
        '
        'BarShow
        '
        Me.BarShow.Caption = "Show"
        Me.BarShow.Id = 0
        Me.BarShow.Name = "BarShow"
        '
        'BarExport
        '
        Me.BarExport.Caption = "Export..."
        Me.BarExport.Id = 1
        Me.BarExport.Name = "BarExport"
        '
        'BarCopy
        '
        Me.BarCopy.Caption = "Copy"
        Me.BarCopy.Id = 2
        Me.BarCopy.Name = "BarCopy"
        '
        'BarPaste
        '
        Me.BarPaste.Caption = "Paste"
        Me.BarPaste.Id = 3
        Me.BarPaste.Name = "BarPaste"
        '
        'BarLoadFile
        '
        Me.BarLoadFile.Caption = "Load from file..."
        Me.BarLoadFile.Id = 4
        Me.BarLoadFile.Name = "BarLoadFile"
        '
        'BarScan
        '
        Me.BarScan.Caption = "Scan"
        Me.BarScan.Id = 5
        Me.BarScan.Name = "BarScan"
        '
        'BarDelete
        '
        Me.BarDelete.Caption = "Delete"
        Me.BarDelete.Id = 6
        Me.BarDelete.Name = "BarDelete"
        '
        'BarProperties
        '
        Me.BarProperties.Caption = "Properties..."
        Me.BarProperties.Id = 7
        Me.BarProperties.Name = "BarProperties"
        Me.BarProperties.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'ctlPicEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.picDocument)
        Me.Name = "ctlPicEdit"
        Me.Size = New System.Drawing.Size(260, 284)
        CType(Me.picDocument.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents picDocument As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents PopupMenu As DevExpress.XtraBars.PopupMenu
    Friend WithEvents BarShow As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarExport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCopy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPaste As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarLoadFile As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarScan As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarProperties As DevExpress.XtraBars.BarButtonItem
End Class
