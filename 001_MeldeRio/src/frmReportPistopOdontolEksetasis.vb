' Fills a printable dental-examination certificate from two text boxes and the practice's stored
' data, then shows it in a print preview control. Init binds the preview control to the report's
' printing system and then calls LoadReport, and the create button calls LoadReport again under a
' wait cursor. LoadReport does nothing when the patient box is blank; otherwise it sets the
' labels, hides a fixed set of preview commands, locks toolbar customization and builds the
' document. The form restores its position on load and saves it on close.
Imports DevExpress.XtraPrinting
Imports MainWrk

Public Class frmReportPistopOdontolEksetasis
    ''' <summary>
    ''' One report instance lives as long as the form, so each LoadReport call overwrites its labels
    ''' and rebuilds it.
    ''' </summary>
    Private WithEvents Report As ReportPistopOdontolExetasis = New ReportPistopOdontolExetasis
    Public Sub Init()
        ' Binding happens before LoadReport so the generated pages appear in this preview control.
        PrintControl.PrintingSystem = Report.PrintingSystem
        LoadReport()
    End Sub
    Public Sub LoadReport()
        ' When validation fails, the user has already been warned and focus moved to the patient
        ' box, and any earlier document stays on screen unchanged.
        If ValidateFields() <> GenLib.modEnums.Validation.OK Then Return
        Dim practinfo As New cPracticeInfo(PubObjDB)
        practinfo.LoadPracticeInfoData()
        With Report
            .lblO_Iatros_O.Text = rm.GetString("RPT_O-H")
            .lblO_Iatros.Text = rm.GetString("RPT_DOCTOR")
            .lblIatrosSign.Text = practinfo.Onoma & " " & practinfo.Eponimo
            .lblEidikotitaSign.Text = practinfo.Eidikotita
            ' The page info label is hidden unless the configuration setting is present and true.
            .lblPageInfo.Visible = PubObjNINI.Configs("Settings").GetBoolean("ReportPistopOdontolExetasis.lblPageInfo.Visible", False)
            ' The format string gets the patient details as placeholder 0, and the usage text,
            ' preceded by a line break, as placeholder 1.
            Dim details As String = String.Format(rm.GetString("RPT_DENT_EXAMINATION"), txtStoixeia.Text, vbNewLine & txtXrisi.Text)
            .lblDetail.Text = details
        End With
        With Report
            PrintControl.Zoom = 1
            ' The integers are cast to the printing command enum, and each listed command is
            ' hidden in the preview.
            .PrintingSystem.SetCommandVisibility(CType(42, PrintingSystemCommand), CommandVisibility.None)
            .PrintingSystem.SetCommandVisibility(CType(28, PrintingSystemCommand), CommandVisibility.None)
            .PrintingSystem.SetCommandVisibility(CType(39, PrintingSystemCommand), CommandVisibility.None)
            .PrintingSystem.SetCommandVisibility(CType(43, PrintingSystemCommand), CommandVisibility.None)
            .PrintingSystem.SetCommandVisibility(CType(40, PrintingSystemCommand), CommandVisibility.None)
            .PrintingSystem.SetCommandVisibility(CType(46, PrintingSystemCommand), CommandVisibility.None)
            .PrintingSystem.SetCommandVisibility(CType(41, PrintingSystemCommand), CommandVisibility.None)
            .PrintingSystem.SetCommandVisibility(CType(44, PrintingSystemCommand), CommandVisibility.None)
            .PrintingSystem.SetCommandVisibility(CType(58, PrintingSystemCommand), CommandVisibility.None)
            .PrintingSystem.SetCommandVisibility(CType(24, PrintingSystemCommand), CommandVisibility.None)
            .PrintingSystem.SetCommandVisibility(CType(62, PrintingSystemCommand), CommandVisibility.None)
            .PrintingSystem.SetCommandVisibility(CType(63, PrintingSystemCommand), CommandVisibility.None)
            .PrintingSystem.ShowMarginsWarning = False

            ' Prints today's date in the current culture's long date format.
            .lblDate.Text = Now.Date.ToLongDateString
            .lblPageInfo.Format = rm.GetString("PAGE_NUMBER_OF")
        End With
        With PrintBarManager
            .AllowCustomization = False
            .AllowMoveBarOnToolbar = False
            .AllowQuickCustomization = False
        End With
        ' This runs last so the generated pages reflect every label and setting made above.
        Report.CreateDocument()
    End Sub
    Private Function ValidateFields() As GenLib.modEnums.Validation
        Dim blnReturnValue As GenLib.modEnums.Validation
        If txtStoixeia.Text.Trim = "" Then
            MsgBox(rm.GetString("RPT_PLEASE_FILL_PATIENT"), MsgBoxStyle.Exclamation, PubAppName)
            txtStoixeia.Focus()
            blnReturnValue = GenLib.modEnums.Validation.Failed
        Else
            blnReturnValue = GenLib.modEnums.Validation.OK
        End If
        Return blnReturnValue
    End Function

    Private Sub frmReportPistopOdontolEksetasis_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PrintBarManager.MainMenu.Visible = False
        PubObjFrm.LoadFormPosition(Me)
    End Sub

    Private Sub frmReportPistopOdontolEksetasis_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        PubObjFrm.SaveFormPosition(Me)
    End Sub

    Private Sub btnCreateReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreateReport.Click
        Try
            Cursor.Current = Cursors.WaitCursor
            LoadReport()
        Catch ex As Exception
            ' Any exception raised while loading is reported, and Finally restores the cursor even
            ' then.
            PubObjErr.ShowBadError(ex, "")
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
End Class
