<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlIstorikoIatriko
    Inherits MeldeRio.ctlIstorikoBase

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
        Me.KARDIOPATHEIA = New MeldeRio.ctlYesNoLabel()
        Me.YPERTASI = New MeldeRio.ctlYesNoLabel()
        Me.DIAVITIS = New MeldeRio.ctlYesNoLabel()
        Me.AIMORRAGIES = New MeldeRio.ctlYesNoLabel()
        Me.IPATITIDA = New MeldeRio.ctlYesNoLabel()
        Me.EGKYMOSYNI = New MeldeRio.ctlYesNoLabel()
        Me.KAPNISMA = New MeldeRio.ctlYesNoLabel()
        Me.ALLERGIES = New MeldeRio.ctlLabelMemo()
        Me.FARMAKA = New MeldeRio.ctlLabelMemo()
        Me.SIMEIOSEIS = New MeldeRio.ctlLabelMemo()
        Me.SuspendLayout()
        '
        'KARDIOPATHEIA
        '
        Me.KARDIOPATHEIA.LabelText = "Heart disease"
        Me.KARDIOPATHEIA.Location = New System.Drawing.Point(8, 8)
        Me.KARDIOPATHEIA.Name = "KARDIOPATHEIA"
        Me.KARDIOPATHEIA.Size = New System.Drawing.Size(420, 36)
        Me.KARDIOPATHEIA.TabIndex = 0
        '
        'YPERTASI
        '
        Me.YPERTASI.LabelText = "High blood pressure"
        Me.YPERTASI.Location = New System.Drawing.Point(8, 48)
        Me.YPERTASI.Name = "YPERTASI"
        Me.YPERTASI.Size = New System.Drawing.Size(420, 36)
        Me.YPERTASI.TabIndex = 1
        '
        'DIAVITIS
        '
        Me.DIAVITIS.LabelText = "Diabetes"
        Me.DIAVITIS.Location = New System.Drawing.Point(8, 88)
        Me.DIAVITIS.Name = "DIAVITIS"
        Me.DIAVITIS.Size = New System.Drawing.Size(420, 36)
        Me.DIAVITIS.TabIndex = 2
        '
        'AIMORRAGIES
        '
        Me.AIMORRAGIES.LabelText = "Bleeding disorder"
        Me.AIMORRAGIES.Location = New System.Drawing.Point(8, 128)
        Me.AIMORRAGIES.Name = "AIMORRAGIES"
        Me.AIMORRAGIES.Size = New System.Drawing.Size(420, 36)
        Me.AIMORRAGIES.TabIndex = 3
        '
        'IPATITIDA
        '
        Me.IPATITIDA.LabelText = "Hepatitis"
        Me.IPATITIDA.Location = New System.Drawing.Point(8, 168)
        Me.IPATITIDA.Name = "IPATITIDA"
        Me.IPATITIDA.Size = New System.Drawing.Size(420, 36)
        Me.IPATITIDA.TabIndex = 4
        '
        'EGKYMOSYNI
        '
        Me.EGKYMOSYNI.LabelText = "Pregnancy"
        Me.EGKYMOSYNI.Location = New System.Drawing.Point(8, 208)
        Me.EGKYMOSYNI.Name = "EGKYMOSYNI"
        Me.EGKYMOSYNI.Size = New System.Drawing.Size(420, 36)
        Me.EGKYMOSYNI.TabIndex = 5
        '
        'KAPNISMA
        '
        Me.KAPNISMA.LabelText = "Smoking"
        Me.KAPNISMA.Location = New System.Drawing.Point(8, 248)
        Me.KAPNISMA.Name = "KAPNISMA"
        Me.KAPNISMA.Size = New System.Drawing.Size(420, 36)
        Me.KAPNISMA.TabIndex = 6
        '
        'ALLERGIES
        '
        Me.ALLERGIES.LabelText = "Allergies"
        Me.ALLERGIES.Location = New System.Drawing.Point(8, 288)
        Me.ALLERGIES.Name = "ALLERGIES"
        Me.ALLERGIES.Size = New System.Drawing.Size(420, 63)
        Me.ALLERGIES.TabIndex = 7
        '
        'FARMAKA
        '
        Me.FARMAKA.LabelText = "Medicines taken"
        Me.FARMAKA.Location = New System.Drawing.Point(8, 356)
        Me.FARMAKA.Name = "FARMAKA"
        Me.FARMAKA.Size = New System.Drawing.Size(420, 63)
        Me.FARMAKA.TabIndex = 8
        '
        'SIMEIOSEIS
        '
        Me.SIMEIOSEIS.LabelText = "Other notes"
        Me.SIMEIOSEIS.Location = New System.Drawing.Point(8, 424)
        Me.SIMEIOSEIS.Name = "SIMEIOSEIS"
        Me.SIMEIOSEIS.Size = New System.Drawing.Size(420, 63)
        Me.SIMEIOSEIS.TabIndex = 9
        '
        'ctlIstorikoIatriko
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.KARDIOPATHEIA)
        Me.Controls.Add(Me.YPERTASI)
        Me.Controls.Add(Me.DIAVITIS)
        Me.Controls.Add(Me.AIMORRAGIES)
        Me.Controls.Add(Me.IPATITIDA)
        Me.Controls.Add(Me.EGKYMOSYNI)
        Me.Controls.Add(Me.KAPNISMA)
        Me.Controls.Add(Me.ALLERGIES)
        Me.Controls.Add(Me.FARMAKA)
        Me.Controls.Add(Me.SIMEIOSEIS)
        Me.Name = "ctlIstorikoIatriko"
        Me.Size = New System.Drawing.Size(440, 500)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents KARDIOPATHEIA As MeldeRio.ctlYesNoLabel
    Friend WithEvents YPERTASI As MeldeRio.ctlYesNoLabel
    Friend WithEvents DIAVITIS As MeldeRio.ctlYesNoLabel
    Friend WithEvents AIMORRAGIES As MeldeRio.ctlYesNoLabel
    Friend WithEvents IPATITIDA As MeldeRio.ctlYesNoLabel
    Friend WithEvents EGKYMOSYNI As MeldeRio.ctlYesNoLabel
    Friend WithEvents KAPNISMA As MeldeRio.ctlYesNoLabel
    Friend WithEvents ALLERGIES As MeldeRio.ctlLabelMemo
    Friend WithEvents FARMAKA As MeldeRio.ctlLabelMemo
    Friend WithEvents SIMEIOSEIS As MeldeRio.ctlLabelMemo
End Class
