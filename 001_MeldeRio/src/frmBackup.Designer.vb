Partial Class frmBackup
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdChooseDestination As System.Windows.Forms.Button
    Friend WithEvents cmdCreateBackup As System.Windows.Forms.Button
    Friend WithEvents CdZipNET As CDZipNET
    Friend WithEvents ProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents txtSelectedPath As System.Windows.Forms.TextBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBackup))
        Me.ProgressBar = New System.Windows.Forms.ProgressBar()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdChooseDestination = New System.Windows.Forms.Button()
        Me.txtSelectedPath = New System.Windows.Forms.TextBox()
        Me.cmdCreateBackup = New System.Windows.Forms.Button()
        Me.CdZipNET = New CDZipNET(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.SuspendLayout()
        '
        'ProgressBar
        '
        resources.ApplyResources(Me.ProgressBar, "ProgressBar")
        Me.ProgressBar.Name = "ProgressBar"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'cmdChooseDestination
        '
        resources.ApplyResources(Me.cmdChooseDestination, "cmdChooseDestination")
        Me.cmdChooseDestination.Name = "cmdChooseDestination"
        '
        'txtSelectedPath
        '
        resources.ApplyResources(Me.txtSelectedPath, "txtSelectedPath")
        Me.txtSelectedPath.Name = "txtSelectedPath"
        Me.txtSelectedPath.ReadOnly = True
        '
        'cmdCreateBackup
        '
        resources.ApplyResources(Me.cmdCreateBackup, "cmdCreateBackup")
        Me.cmdCreateBackup.Name = "cmdCreateBackup"
        '
        'CdZipNET
        '
        Me.CdZipNET.ActionDZ = CDZipNET.DZACTION.DZ_ACTION_NoAction
        Me.CdZipNET.AddCommentFlag = false
        Me.CdZipNET.AfterDateFlag = false
        Me.CdZipNET.AllQuiet = false
        Me.CdZipNET.BackgroundProcessFlag = true
        Me.CdZipNET.Comment = ""
        Me.CdZipNET.CompressionFactor = 5
        Me.CdZipNET.ConvertLFToCRLFFlag = false
        Me.CdZipNET.Date = ""
        Me.CdZipNET.DeleteOriginalFlag = false
        Me.CdZipNET.DiagnosticFlag = false
        Me.CdZipNET.DontCompressTheseSuffixesFlag = false
        Me.CdZipNET.DosifyFlag = false
        Me.CdZipNET.EncryptCode = ""
        Me.CdZipNET.EncryptFlag = false
        Me.CdZipNET.ErrorCode = CDZipNET.ZIPRESPONSE.ZR_OK
        Me.CdZipNET.ExcludeFollowing = ""
        Me.CdZipNET.ExcludeFollowingFlag = false
        Me.CdZipNET.ExtProgTitle = ""
        Me.CdZipNET.FileSizeArray = Nothing
        Me.CdZipNET.FixFlag = false
        Me.CdZipNET.FixHarderFlag = false
        Me.CdZipNET.GrowExistingFlag = false
        Me.CdZipNET.IncludeFollowing = ""
        Me.CdZipNET.IncludeOnlyFollowingFlag = false
        Me.CdZipNET.IncludeSysandHiddenFlag = false
        Me.CdZipNET.IncludeVolumeFlag = false
        Me.CdZipNET.ItemList = ""
        Me.CdZipNET.LargeZIPFilesFlag = False
        Me.CdZipNET.MajorStatusFlag = false
        Me.CdZipNET.MemoryBlock = Nothing
        Me.CdZipNET.MemoryBlockSize = 0
        Me.CdZipNET.MessageCallbackFlag = false
        Me.CdZipNET.MinorStatusFlag = false
        Me.CdZipNET.MultiVolumeControl = CDZipNET.MULTIVOLCONTROL.DZMV_Default
        Me.CdZipNET.NoDirectoryEntriesFlag = false
        Me.CdZipNET.NoDirectoryNamesFlag = false
        Me.CdZipNET.OldAsLatestFlag = false
        Me.CdZipNET.PathForTempFlag = false
        Me.CdZipNET.QuietFlag = false
        Me.CdZipNET.RecurseFlag = false
        Me.CdZipNET.RenameCallbackFlag = false
        Me.CdZipNET.StoreSuffixes = ""
        Me.CdZipNET.TempPath = ""
        Me.CdZipNET.UseEncodedBinary = false
        Me.CdZipNET.WaitSeconds = 0
        Me.CdZipNET.ZIPFile = ""
        Me.CdZipNET.ZIPString = ""
        Me.CdZipNET.ZipSubOptions = CDZipNET.ZIPSUBOPTION.ZS_NoSubOptions
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = false
        '
        'frmBackup
        '
        Me.AcceptButton = Me.cmdCreateBackup
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmdCreateBackup)
        Me.Controls.Add(Me.txtSelectedPath)
        Me.Controls.Add(Me.cmdChooseDestination)
        Me.Controls.Add(Me.ProgressBar)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmBackup"
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub

End Class
