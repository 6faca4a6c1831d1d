<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUpdater
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents lblAnimation As System.Windows.Forms.Label
    Friend WithEvents tmrAnimation As System.Windows.Forms.Timer
    Friend WithEvents lblCheckUpdate As System.Windows.Forms.Label
    Friend WithEvents lblPleaseWait As System.Windows.Forms.Label
    Friend WithEvents txtNewVersion As System.Windows.Forms.TextBox
    Friend WithEvents txtFileSize As System.Windows.Forms.TextBox
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents lblNewVersion As System.Windows.Forms.Label
    Friend WithEvents lblFileSize As System.Windows.Forms.Label
    Friend WithEvents lblNotes As System.Windows.Forms.Label
    Friend WithEvents CdUnZipNET1 As CDUnZipNET
    Friend WithEvents lblReiceived As System.Windows.Forms.Label
    Friend WithEvents lblSpeed As System.Windows.Forms.Label
    Friend WithEvents tmrSpeed As System.Windows.Forms.Timer
    Friend WithEvents lblBeta As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUpdater))
        Me.lblCheckUpdate = New System.Windows.Forms.Label
        Me.lblPleaseWait = New System.Windows.Forms.Label
        Me.lblNewVersion = New System.Windows.Forms.Label
        Me.lblFileSize = New System.Windows.Forms.Label
        Me.lblNotes = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtNewVersion = New System.Windows.Forms.TextBox
        Me.txtFileSize = New System.Windows.Forms.TextBox
        Me.txtNotes = New System.Windows.Forms.TextBox
        Me.lblReiceived = New System.Windows.Forms.Label
        Me.lblSpeed = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnUpdate = New System.Windows.Forms.Button
        Me.lblAnimation = New System.Windows.Forms.Label
        Me.tmrAnimation = New System.Windows.Forms.Timer(Me.components)
        Me.CdUnZipNET1 = New CDUnZipNET(Me.components)
        Me.tmrSpeed = New System.Windows.Forms.Timer(Me.components)
        Me.lblBeta = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblCheckUpdate
        '
        resources.ApplyResources(Me.lblCheckUpdate, "lblCheckUpdate")
        Me.lblCheckUpdate.Name = "lblCheckUpdate"
        '
        'lblPleaseWait
        '
        resources.ApplyResources(Me.lblPleaseWait, "lblPleaseWait")
        Me.lblPleaseWait.Name = "lblPleaseWait"
        '
        'lblNewVersion
        '
        resources.ApplyResources(Me.lblNewVersion, "lblNewVersion")
        Me.lblNewVersion.Name = "lblNewVersion"
        '
        'lblFileSize
        '
        resources.ApplyResources(Me.lblFileSize, "lblFileSize")
        Me.lblFileSize.Name = "lblFileSize"
        '
        'lblNotes
        '
        resources.ApplyResources(Me.lblNotes, "lblNotes")
        Me.lblNotes.Name = "lblNotes"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'txtNewVersion
        '
        resources.ApplyResources(Me.txtNewVersion, "txtNewVersion")
        Me.txtNewVersion.Name = "txtNewVersion"
        Me.txtNewVersion.ReadOnly = True
        '
        'txtFileSize
        '
        resources.ApplyResources(Me.txtFileSize, "txtFileSize")
        Me.txtFileSize.Name = "txtFileSize"
        Me.txtFileSize.ReadOnly = True
        '
        'txtNotes
        '
        resources.ApplyResources(Me.txtNotes, "txtNotes")
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ReadOnly = True
        '
        'lblReiceived
        '
        resources.ApplyResources(Me.lblReiceived, "lblReiceived")
        Me.lblReiceived.BackColor = System.Drawing.SystemColors.Control
        Me.lblReiceived.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblReiceived.Name = "lblReiceived"
        '
        'lblSpeed
        '
        resources.ApplyResources(Me.lblSpeed, "lblSpeed")
        Me.lblSpeed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSpeed.Name = "lblSpeed"
        '
        'ProgressBar1
        '
        resources.ApplyResources(Me.ProgressBar1, "ProgressBar1")
        Me.ProgressBar1.Name = "ProgressBar1"
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'btnCancel
        '
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.btnCancel.Name = "btnCancel"
        '
        'btnUpdate
        '
        resources.ApplyResources(Me.btnUpdate, "btnUpdate")
        Me.btnUpdate.Name = "btnUpdate"
        '
        'lblAnimation
        '
        resources.ApplyResources(Me.lblAnimation, "lblAnimation")
        Me.lblAnimation.Name = "lblAnimation"
        '
        'tmrAnimation
        '
        Me.tmrAnimation.Enabled = True
        Me.tmrAnimation.Interval = 500
        '
        'CdUnZipNET1
        '
        Me.CdUnZipNET1.ActionDZ = CDUnZipNET.DUZACTION.DUZ_AZ_none
        Me.CdUnZipNET1.AllQuiet = False
        Me.CdUnZipNET1.BackgroundProcessFlag = False
        Me.CdUnZipNET1.ConvertLFToCRLFFlag = False
        Me.CdUnZipNET1.DecryptCode = ""
        Me.CdUnZipNET1.DecryptFlag = False
        Me.CdUnZipNET1.Destination = ""
        Me.CdUnZipNET1.DiagnosticFlag = False
        Me.CdUnZipNET1.ErrorCode = CDUnZipNET.UNZIPRESPONSE.NON
        Me.CdUnZipNET1.ExtProgTitle = ""
        Me.CdUnZipNET1.Filespec = ""
        Me.CdUnZipNET1.FreshenFlag = False
        Me.CdUnZipNET1.MajorStatusFlag = False
        Me.CdUnZipNET1.MemoryBlock = Nothing
        Me.CdUnZipNET1.MemoryBlockSize = CType(0, Long)
        Me.CdUnZipNET1.MessageCallbackFlag = False
        Me.CdUnZipNET1.MinorStatusFlag = False
        Me.CdUnZipNET1.NoDirectoryItemsFlag = False
        Me.CdUnZipNET1.NoDirectoryNamesFlag = False
        Me.CdUnZipNET1.OverwriteFlag = False
        Me.CdUnZipNET1.QuietFlag = False
        Me.CdUnZipNET1.RecurseFlag = False
        Me.CdUnZipNET1.RenameCallbackFlag = False
        Me.CdUnZipNET1.ReturnCount = CType(0, Long)
        Me.CdUnZipNET1.ReturnString = ""
        Me.CdUnZipNET1.StartingOffset = CType(0, Long)
        Me.CdUnZipNET1.TestFlag = False
        Me.CdUnZipNET1.UnZIPIndex = -1
        Me.CdUnZipNET1.UnZIPString = ""
        Me.CdUnZipNET1.UnZIPStringOffset = CType(0, Long)
        Me.CdUnZipNET1.UnZIPStringSize = CType(0, Long)
        Me.CdUnZipNET1.UnzipSubOptions = CDUnZipNET.UNZIPSUBOPTION.NullString
        Me.CdUnZipNET1.UpdateFlag = False
        Me.CdUnZipNET1.UseEncodedBinary = False
        Me.CdUnZipNET1.WaitSeconds = CType(0, Long)
        Me.CdUnZipNET1.zi_attr = CType(0, Long)
        Me.CdUnZipNET1.zi_cMethod = CType(0, Short)
        Me.CdUnZipNET1.zi_cOption = CType(0, Short)
        Me.CdUnZipNET1.zi_cPathType = CType(0, Short)
        Me.CdUnZipNET1.zi_crc_32 = CType(0, Long)
        Me.CdUnZipNET1.zi_cSize = CType(0, Long)
        Me.CdUnZipNET1.zi_cSizeHighPart = CType(0, Long)
        Me.CdUnZipNET1.zi_DateTime = ""
        Me.CdUnZipNET1.zi_DateTimeEx = ""
        Me.CdUnZipNET1.zi_FileName = ""
        Me.CdUnZipNET1.zi_Index = CType(0, Long)
        Me.CdUnZipNET1.zi_oSize = CType(0, Long)
        Me.CdUnZipNET1.zi_oSizeHighPart = CType(0, Long)
        Me.CdUnZipNET1.zi_resv1 = CType(0, Long)
        Me.CdUnZipNET1.zi_resv2 = CType(0, Long)
        Me.CdUnZipNET1.ZIPFile = ""
        '
        'tmrSpeed
        '
        Me.tmrSpeed.Interval = 2000
        '
        'lblBeta
        '
        resources.ApplyResources(Me.lblBeta, "lblBeta")
        Me.lblBeta.Name = "lblBeta"
        '
        'frmUpdater
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblBeta)
        Me.Controls.Add(Me.lblAnimation)
        Me.Controls.Add(Me.btnUpdate)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.lblSpeed)
        Me.Controls.Add(Me.lblReiceived)
        Me.Controls.Add(Me.txtNotes)
        Me.Controls.Add(Me.txtFileSize)
        Me.Controls.Add(Me.txtNewVersion)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lblNotes)
        Me.Controls.Add(Me.lblFileSize)
        Me.Controls.Add(Me.lblNewVersion)
        Me.Controls.Add(Me.lblPleaseWait)
        Me.Controls.Add(Me.lblCheckUpdate)
        Me.Name = "frmUpdater"
        Me.ShowInTaskbar = False
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
