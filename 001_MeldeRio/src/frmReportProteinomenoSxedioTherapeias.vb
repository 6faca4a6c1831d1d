Option Explicit On

Imports MainWrk.modEnums
imports GenLib.modEnums
Imports MainWrk
imports GenLib
Imports DevExpress

''' <summary>
''' Print-preview form for a patient's treatment plan. It loads the patient's proposed treatments
''' into ReportProteinomenoSxedioTherapeias, shows or hides report sections according to the
''' checkboxes, and embeds tooth-chart images drawn on PicChart. The form implements IEpilogiAstheni
''' so that the patient picker can work with the selected patient through the EpilegmenosAsthenis
''' property.
''' </summary>
Public Class frmReportProteinomenoSxedioTherapeias
    Inherits DevExpress.XtraPrinting.Preview.PrintPreviewFormEx
    Implements IEpilogiAstheni

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

    ''' <summary>
    ''' One report instance is kept for the form's lifetime and rebuilt on each LoadReport call, so
    ''' state set on it (handlers, visibility, images) carries over between builds.
    ''' </summary>
    Private WithEvents Report As ReportProteinomenoSxedioTherapeias = New ReportProteinomenoSxedioTherapeias
    Private m_EpilegmenosAsthenis As cAsthenis

    ''' <summary>
    ''' The getter ignores intCaller. On set, only Source.Caller triggers a report rebuild. The
    ''' form's own code passes CallerObject or Other, so setting the patient internally never
    ''' re-enters cmdReportClick.
    ''' </summary>
    Public Property EpilegmenosAsthenis(Optional ByVal intCaller As modEnums.Source = modEnums.Source.NotSpecified) As cAsthenis Implements IEpilogiAstheni.EpilegmenosAsthenis
        Get
            Return m_EpilegmenosAsthenis
        End Get
        Set(ByVal Value As cAsthenis)
            m_EpilegmenosAsthenis = Value
            Try
                ' With no patient, the text box returns to its click-to-select prompt and saving
                ' as an image is disabled, because cmdCopyAsImage_Click needs a patient ID.
                If Value Is Nothing Then
                    txtProepilegmenosAsthenis.Text = rm.GetString("CLICK_HERE_SELECT_PATIENT")
                    Me.cmdCopyAsImage.Enabled = False
                Else
                    'Βάζω στην λίστα το Όνομα του Ασθενή
                    txtProepilegmenosAsthenis.Text = m_EpilegmenosAsthenis.Onoma & " " & m_EpilegmenosAsthenis.Eponimo
                    If intCaller = modEnums.Source.Caller Then
                        ' cmdReportClick sets this property again, but with CallerObject, so the
                        ' rebuild runs once rather than looping.
                        Call Me.cmdReportClick()
                    End If
                    Me.cmdCopyAsImage.Enabled = True
                End If
            Catch ex As Exception
                PubObjErr.ShowBadError(ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Description of an alternative treatment plan. It is passed to GetPatientTreatments to pick
    ''' which plan's rows are loaded. When it is empty, the report title shows the recommended plan.
    ''' </summary>
    Private mSelectedAltTreatDescription As String
    Public Property SelectedAltTreatDescription() As String
        Get
            Return mSelectedAltTreatDescription
        End Get
        Set(ByVal value As String)
            mSelectedAltTreatDescription = value
        End Set
    End Property

    ''' <summary>
    ''' While True, cmdReportClick and LoadReport return at once. Init holds it True while restoring
    ''' the checkboxes, because each checkbox's CheckedChanged calls cmdReportClick and would
    ''' otherwise build the report once per restored box.
    ''' </summary>
    Private flagDoNotLoadReport As Boolean = False
    ''' <summary>
    ''' Must run before the form is used: it binds the preview control to the report's printing
    ''' system and restores the checkbox choices saved by the FormClosed handler under the same
    ''' keys.
    ''' </summary>
    Public Sub Init()
        Me.flagDoNotLoadReport = True
        Me.PrintControl.PrintingSystem = Me.Report.PrintingSystem

        Me.chExistingTreatment.Checked = PubObjNINI.Configs("Settings").GetBoolean("ReportProteinomenoSxedioTherapeias_chExistingTreatment", False)
        Me.chOtherDoctorTreatment.Checked = PubObjNINI.Configs("Settings").GetBoolean("ReportProteinomenoSxedioTherapeias_chOtherDoctorTreatment", False)
        Me.chTreatmentPlan.Checked = PubObjNINI.Configs("Settings").GetBoolean("ReportProteinomenoSxedioTherapeias_chTreatmentPlan", True)
        Me.ChImerominia.Checked = PubObjNINI.Configs("Settings").GetBoolean("ReportProteinomenoSxedioTherapeias_ChImerominia", True)
        Me.ChNote.Checked = PubObjNINI.Configs("Settings").GetBoolean("ReportProteinomenoSxedioTherapeias_ChNote", True)
        Me.ChStoixeiaAstheni.Checked = PubObjNINI.Configs("Settings").GetBoolean("ReportProteinomenoSxedioTherapeias_ChStoixeiaAstheni", True)
        Me.ChStoixeiaIatreiou.Checked = PubObjNINI.Configs("Settings").GetBoolean("ReportProteinomenoSxedioTherapeias_ChStoixeiaIatreiou", True)
        Me.ChYpografiAstheni.Checked = PubObjNINI.Configs("Settings").GetBoolean("ReportProteinomenoSxedioTherapeias_ChYpografiAstheni", True)

        Me.PrintingSystem.ExportDefault = DevExpress.XtraPrinting.PrintingSystemCommand.SaveAs

        Me.flagDoNotLoadReport = False
    End Sub

    ''' <summary>
    ''' Attached to StartPrint in LoadReport so that every print job uses the copy count in the spin
    ''' editor, converted to a 16-bit integer as PrinterSettings.Copies expects.
    ''' </summary>
    Private Sub ReportOnStartPrint(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.PrintDocumentEventArgs)
        e.PrintDocument.PrinterSettings.Copies = Convert.ToInt16(Me.SpinEditCopies.Value)
    End Sub


    ''' <summary>
    ''' Builds the whole document: it loads data for the selected patient and date range, applies
    ''' the checkbox visibility, fills the practice header, hides export commands, attaches chart
    ''' images and finally creates the document. Nothing happens if validation fails.
    ''' </summary>
    Public Sub LoadReport()
        If flagDoNotLoadReport = True Then Exit Sub

        If Me.ValidateFields() = modEnums.Validation.NoError Then
            Dim RepTrea As New cReportProteinomenoSxedioTherapeias(PubObjDB)
            ' In the full-history mode the range is Date.MinValue to Date.MaxValue, so no
            ' treatment is excluded by date. Otherwise the two date pickers bound it.
            If optPliri.Checked Then
                Report.DataSource = RepTrea.GetPatientTreatments(CType(Me.EpilegmenosAsthenis(modEnums.Source.CallerObject), cAsthenis).ID, modEnums.TreatmentCategory.Proteinomeno, Date.MinValue, Date.MaxValue, Me.SelectedAltTreatDescription)
            Else
                Report.DataSource = RepTrea.GetPatientTreatments(CType(Me.EpilegmenosAsthenis(modEnums.Source.CallerObject), cAsthenis).ID, modEnums.TreatmentCategory.Proteinomeno, dateApo.Value, dateEws.Value, Me.SelectedAltTreatDescription)
            End If

            With Report

                ' Set the event handler for a PrintingSystem.StartPrint event.
                RemoveHandler .PrintingSystem.StartPrint, AddressOf ReportOnStartPrint
                AddHandler .PrintingSystem.StartPrint, AddressOf ReportOnStartPrint

                DirectCast(.XrTableStoixeiaIatreiou, DevExpress.XtraReports.UI.XRControl).Visible = Me.ChStoixeiaIatreiou.Checked
                DirectCast(.txtName, DevExpress.XtraReports.UI.XRControl).Visible = Me.ChStoixeiaAstheni.Checked
                DirectCast(.XrPageInfoDate, DevExpress.XtraReports.UI.XRControl).Visible = Me.ChImerominia.Checked
                DirectCast(.lblDate, DevExpress.XtraReports.UI.XRControl).Visible = Me.ChImerominia.Checked
                DirectCast(.XrLineDate, DevExpress.XtraReports.UI.XRControl).Visible = Me.ChImerominia.Checked
                DirectCast(.XrLineSignature, DevExpress.XtraReports.UI.XRControl).Visible = Me.ChYpografiAstheni.Checked
                DirectCast(.lblSignature, DevExpress.XtraReports.UI.XRControl).Visible = Me.ChYpografiAstheni.Checked
                DirectCast(.lblNote1, DevExpress.XtraReports.UI.XRControl).Visible = Me.ChNote.Checked
                DirectCast(.lblNote2, DevExpress.XtraReports.UI.XRControl).Visible = Me.ChNote.Checked

                ' Practice details are read from the database on every build, so edits to them
                ' show up on the next refresh.
                Dim oPracInfo As New cPracticeInfo(PubObjDB)
                oPracInfo.LoadPracticeInfoData()

                .XrTableCellIatros.Text = oPracInfo.Onoma & " " & oPracInfo.Eponimo
                .XrTableCellEidikotita.Text = oPracInfo.Eidikotita

                Dim strElements As String()
                Dim strSearator As String()
                ' Each element is paired by position with a label in strSearator; of these four,
                ' only the postcode gets a label.
                strElements = New String() {oPracInfo.Dieftinsi, oPracInfo.Poli, oPracInfo.TK, oPracInfo.NomosPerioxi}
                strSearator = New String() {"", "", rm.GetString("POSTCODE"), ""}
                .XrTableCellDieftinsi.Text = MakeSearatedString(strElements, strSearator, " : ", " - ")
                .XrTableCellEpikoinwnia.Text = oPracInfo.Alla

                strElements = New String() {oPracInfo.EMail, oPracInfo.Istoselida}
                strSearator = New String() {"E-Mail", rm.GetString("WEBPAGE")}
                .XrTableCellInternet.Text = MakeSearatedString(strElements, strSearator, " : ", " - ")

                ' The report prints surname first, while the selection text box shows first name
                ' then surname.
                Me.Report.txtName.Text = Me.EpilegmenosAsthenis(modEnums.Source.CallerObject).Eponimo & " " & Me.EpilegmenosAsthenis(modEnums.Source.CallerObject).Onoma

                ' In Visual Basic, comparing a String to Nothing with = is also True for an empty
                ' string, so "" gets the recommended-plan title too.
                If Me.SelectedAltTreatDescription = Nothing Then
                    Me.Report.XrLabelSxedioTherapeias.Text = rm.GetString("RECOMMENDED_TREATMENT_PLAN")
                Else
                    Me.Report.XrLabelSxedioTherapeias.Text = rm.GetString("ALTERNATE_TREATMENT_PLAN") & ": " & Me.SelectedAltTreatDescription
                End If

                ' Resets the preview zoom to 100% on each build.
                PrintControl.Zoom = 1.0F

                ' Hides the watermark, send-by-mail, orientation and all export commands from the
                ' preview; saving remains available through the SaveAs default set in Init.
                .PrintingSystem.SetCommandVisibility(DevExpress.XtraPrinting.PrintingSystemCommand.Watermark, DevExpress.XtraPrinting.CommandVisibility.None)
                .PrintingSystem.SetCommandVisibility(DevExpress.XtraPrinting.PrintingSystemCommand.SendGraphic, DevExpress.XtraPrinting.CommandVisibility.None)
                .PrintingSystem.SetCommandVisibility(DevExpress.XtraPrinting.PrintingSystemCommand.ExportPdf, DevExpress.XtraPrinting.CommandVisibility.None)
                .PrintingSystem.SetCommandVisibility(DevExpress.XtraPrinting.PrintingSystemCommand.ExportMht, DevExpress.XtraPrinting.CommandVisibility.None)
                .PrintingSystem.SetCommandVisibility(DevExpress.XtraPrinting.PrintingSystemCommand.ExportCsv, DevExpress.XtraPrinting.CommandVisibility.None)
                .PrintingSystem.SetCommandVisibility(DevExpress.XtraPrinting.PrintingSystemCommand.ExportTxt, DevExpress.XtraPrinting.CommandVisibility.None)
                .PrintingSystem.SetCommandVisibility(DevExpress.XtraPrinting.PrintingSystemCommand.ExportXls, DevExpress.XtraPrinting.CommandVisibility.None)
                .PrintingSystem.SetCommandVisibility(DevExpress.XtraPrinting.PrintingSystemCommand.ExportRtf, DevExpress.XtraPrinting.CommandVisibility.None)
                .PrintingSystem.SetCommandVisibility(DevExpress.XtraPrinting.PrintingSystemCommand.ExportImage, DevExpress.XtraPrinting.CommandVisibility.None)
                .PrintingSystem.SetCommandVisibility(DevExpress.XtraPrinting.PrintingSystemCommand.ExportHtm, DevExpress.XtraPrinting.CommandVisibility.None)
                .PrintingSystem.SetCommandVisibility(DevExpress.XtraPrinting.PrintingSystemCommand.ExportXps, DevExpress.XtraPrinting.CommandVisibility.None)
                .PrintingSystem.SetCommandVisibility(DevExpress.XtraPrinting.PrintingSystemCommand.ChangeOrientation, DevExpress.XtraPrinting.CommandVisibility.None)
                .PrintingSystem.ShowMarginsWarning = False

                .lblPageInfo.Format = rm.GetString("PAGE_NUMBER_OF")


            End With

            'Αφαίρεση Customization , MoveBar
            With Me.PrintBarManager
                .AllowCustomization = False
                .AllowMoveBarOnToolbar = False
                .AllowQuickCustomization = False
            End With

            ' Each group footer holds one treatment category's chart, so these three checkboxes
            ' decide which charts are printed. The matching blocks below only draw charts for
            ' visible footers.
            Report.GroupFooterYparxousaKatastasi.Visible = chExistingTreatment.Checked
            Report.GroupFooterSxedioTherapeias.Visible = chTreatmentPlan.Checked
            Report.GroupFooterAllouIatrou.Visible = chOtherDoctorTreatment.Checked


            ' TreatmentInit redraws the shared PicChart for a category, so its image has to be
            ' scaled and copied into the report before the next category overwrites it. For a
            ' 300x200 picture control the target size is 281x181.
            If chExistingTreatment.Checked Then
                'Design the TreatmentPlanContainer
                Me.TreatmentInit(TreatmentCategory.Yparxousa)
                Dim oBitmap As Bitmap = PicChart.Image
                Dim S As Size = New Size(Report.XrPicChartYparxousa.Width - 19, Report.XrPicChartYparxousa.Height - 19)
                ' Wrapping the scaled image in a new Bitmap gives the report its own image,
                ' separate from the one PicChart holds.
                Dim R As New Bitmap(CType(modShared.GetScaledBitmap(oBitmap, S), Image))
                Report.XrPicChartYparxousa.Image = R
            End If

            If chTreatmentPlan.Checked Then
                'Design the TreatmentPlanContainer
                Me.TreatmentInit(TreatmentCategory.Proteinomeno)
                Dim oBitmap As Bitmap = PicChart.Image
                Dim S As Size = New Size(Report.XrPicChartSxedio.Width - 19, Report.XrPicChartSxedio.Height - 19)
                Dim R As New Bitmap(CType(modShared.GetScaledBitmap(oBitmap, S), Image))
                Report.XrPicChartSxedio.Image = R
            End If

            If chOtherDoctorTreatment.Checked Then
                'Design the TreatmentPlanContainer
                Me.TreatmentInit(TreatmentCategory.AllouIatrou)
                Dim oBitmap As Bitmap = PicChart.Image
                Dim S As Size = New Size(Report.XrPicChartAllouIatrou.Width - 19, Report.XrPicChartAllouIatrou.Height - 19)
                Dim R As New Bitmap(CType(modShared.GetScaledBitmap(oBitmap, S), Image))
                Report.XrPicChartAllouIatrou.Image = R
            End If

            'Continuous Report
            Report.CreateDocument(True)
        End If

    End Sub

    ''' <summary>
    ''' Returns a non-NoError value and shows a message when no patient is selected or when, in
    ''' period mode, the end date is earlier than the start date. Callers build nothing unless
    ''' NoError comes back.
    ''' </summary>
    Private Function ValidateFields() As modEnums.Validation
        If Me.EpilegmenosAsthenis(modEnums.Source.CallerObject) Is Nothing Then
            MsgBox(rm.GetString("PLEASE_SELECT_PATIENT"), MsgBoxStyle.Exclamation, PubAppName)
            txtProepilegmenosAsthenis.Focus()
            Return 1
        ElseIf Not optPliri.Checked AndAlso CType(dateEws.Text, Date) < CType(dateApo.Text, Date) Then
            MsgBox(rm.GetString("END_BIG_EQUAL_THAN_START_DATE"), MsgBoxStyle.Exclamation, PubAppName)
            Return 1
        End If
        Return 0
    End Function

    Private Sub txtProepilegmenosAsthenis_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtProepilegmenosAsthenis.Click
        Try
            Call txtProepilegmenosAsthenisClick()
        Catch ex As Exception
            PubObjErr.ShowBadError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the patient list as a modal single-select dialog, passing this form as ICaller. The
    ''' dialog is disposed once it closes.
    ''' </summary>
    Sub txtProepilegmenosAsthenisClick()
        Try
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Dim oListPatientsFrm As New frmListAstheneis
            oListPatientsFrm.ICaller = Me
            oListPatientsFrm.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            oListPatientsFrm.CtlListAstheneis1.InitControl(MainWrk.modEnums.ListType.ComboboxSingleSelect)
            oListPatientsFrm.ShowDialog()
            oListPatientsFrm.Dispose()

        Catch ex As Exception
            PubObjErr.ShowBadError(ex)
        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Sub


    Private Sub cmdReport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdReport.Click
        Try
            Call cmdReportClick()
        Catch ex As Exception
            PubObjErr.ShowBadError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Common entry for the Report button, the patient setter and every checkbox. It reloads the
    ''' patient's data from the database and then rebuilds the report.
    ''' </summary>
    Private Sub cmdReportClick()

        If flagDoNotLoadReport = True Then Exit Sub
        Try
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            If Me.ValidateFields() = modEnums.Validation.NoError Then
                'Dτεθεί return στην περίπτωση που η καρτέλα έχει χαθεί
                If Me.EpilegmenosAsthenis(modEnums.Source.CallerObject).LipsiStixeiwn(Me.EpilegmenosAsthenis(modEnums.Source.CallerObject).ID) = False Then
                    Me.EpilegmenosAsthenis(modEnums.Source.CallerObject) = Nothing
                Else
                    ' Assigning the patient to itself reruns the setter, which refreshes the name
                    ' shown and re-enables copying after the reload; CallerObject keeps it from
                    ' triggering another rebuild.
                    Me.EpilegmenosAsthenis(modEnums.Source.CallerObject) = Me.EpilegmenosAsthenis(modEnums.Source.CallerObject)
                End If
                Me.LoadReport()

            End If

        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' The date pickers only apply in period mode, so they are disabled while the full-history
    ''' option is checked.
    ''' </summary>
    Private Sub VisibleControls()
        If Me.optPliri.Checked = True Then
            Me.dateApo.Enabled = False
            Me.dateEws.Enabled = False
        Else
            Me.dateApo.Enabled = True
            Me.dateEws.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Saves the checkbox states under the same keys Init reads, so a key renamed on one side must
    ''' be renamed on the other.
    ''' </summary>
    Private Sub frmReportProteinomenoSxedioTherapeias_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        PubObjNINI.Configs("Settings").Set("ReportProteinomenoSxedioTherapeias_chExistingTreatment", chExistingTreatment.Checked)
        PubObjNINI.Configs("Settings").Set("ReportProteinomenoSxedioTherapeias_chOtherDoctorTreatment", chOtherDoctorTreatment.Checked)
        PubObjNINI.Configs("Settings").Set("ReportProteinomenoSxedioTherapeias_chTreatmentPlan", chTreatmentPlan.Checked)
        PubObjNINI.Configs("Settings").Set("ReportProteinomenoSxedioTherapeias_ChImerominia", ChImerominia.Checked)
        PubObjNINI.Configs("Settings").Set("ReportProteinomenoSxedioTherapeias_ChNote", ChNote.Checked)
        PubObjNINI.Configs("Settings").Set("ReportProteinomenoSxedioTherapeias_ChStoixeiaAstheni", ChStoixeiaAstheni.Checked)
        PubObjNINI.Configs("Settings").Set("ReportProteinomenoSxedioTherapeias_ChStoixeiaIatreiou", ChStoixeiaIatreiou.Checked)
        PubObjNINI.Configs("Settings").Set("ReportProteinomenoSxedioTherapeias_ChYpografiAstheni", ChYpografiAstheni.Checked)
    End Sub

    ''' <summary>
    ''' Hides the preview's main menu, restores the saved window position and then restores the
    ''' full/period option from user settings.
    ''' </summary>
    Private Sub frmReportAsthenisLogTreat_XLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.PrintBarManager.MainMenu.Visible = False
        PubObjFrm.LoadFormPosition(Me)
        Me.LoadOptionsButtons()
    End Sub

    Private Sub LoadOptionsButtons()
        ' The two setting names are used as they stand; the first contains a different character
        ' from the second before "opt".
        Me.optPliri.Checked = My.Settings.frmReportAsthenisLogTreatΧoptPliri
        Me.optPeriod.Checked = My.Settings.frmReportAsthenisLogTreatXoptPeriod
    End Sub

    ''' <summary>
    ''' Handles both radio buttons, so one switch can run this twice. Each run updates the date
    ''' pickers and saves both options to user settings.
    ''' </summary>
    Private Sub opt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optPliri.CheckedChanged, optPeriod.CheckedChanged
        Call VisibleControls()
        My.Settings.frmReportAsthenisLogTreatΧoptPliri = Me.optPliri.Checked
        My.Settings.frmReportAsthenisLogTreatXoptPeriod = Me.optPeriod.Checked
        PubObjFrm.SaveSettings()
    End Sub

    Private Sub frmReportAsthenisLogTreatX_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        PubObjFrm.SaveFormPosition(Me)
    End Sub

    ''' <summary>
    ''' Draws the selected patient's chart for one treatment category onto PicChart. The designer's
    ''' steps run in a fixed order: load the base images from the Maps folder, create the image
    ''' objects and graphics, attach the patient, database and tooth collection, draw the
    ''' treatments, then scale to the picture box with the whole arch visible.
    ''' </summary>
    Public Sub TreatmentInit(ByVal TreatmentCategory As TreatmentCategory)
        Dim oPD As New cTreatmentDesigner(rm)
        oPD.SelectedTreatmentCategory = TreatmentCategory
        oPD.EpilegmenosFragmos = Me.EpilegmenosAsthenis(modEnums.Source.Other).EpilegmenosFragmos
        oPD.MapsPath = PubAppPath & "\Maps\"
        oPD.LoadAllWhole()
        oPD.PictureBox = Me.PicChart
        oPD.CanvasFileName = oPD.MapsPath & "Canvas"
        oPD.CreateImageObjects()
        oPD.CreateGraphics()
        oPD.Asthenis = Me.EpilegmenosAsthenis(modEnums.Source.Other)
        oPD.oDB = PubObjDB
        oPD.LoadToothCollection(PubToothCollection)
        oPD.DrawPatientTreatment()
        ' PicChart gets the drawn image before scaling, and LoadReport later reads that image back
        ' from PicChart.
        Me.PicChart.Image = oPD.ImageWithWorks
        oPD.ScalePictureBox(Me.PicChart.Width, Me.PicChart.Height, TreatmentPlanContainerStyle.AllArchVisible)
        oPD.DrawActiveImage()
    End Sub

    ''' <summary>
    ''' Every report-option checkbox rebuilds the report at once. Init suppresses these rebuilds
    ''' through flagDoNotLoadReport.
    ''' </summary>
    Private Sub chTreatment_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chExistingTreatment.CheckedChanged, chTreatmentPlan.CheckedChanged, chOtherDoctorTreatment.CheckedChanged, ChImerominia.CheckedChanged, ChStoixeiaAstheni.CheckedChanged, ChStoixeiaIatreiou.CheckedChanged, ChYpografiAstheni.CheckedChanged, ChNote.CheckedChanged
        Try
            Call cmdReportClick()
        Catch ex As Exception
            PubObjErr.ShowBadError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Exports the current report as JPEG pages at 120 dpi into one stream and stores the bytes as
    ''' a treatment-type image document linked to the selected patient. It does nothing if no
    ''' patient is selected.
    ''' </summary>
    Private Sub cmdCopyAsImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopyAsImage.Click
        Try
            If Me.EpilegmenosAsthenis(Source.Caller) IsNot Nothing Then
                System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                Dim stream As New IO.MemoryStream
                Dim options As New DevExpress.XtraPrinting.ImageExportOptions
                options.Format = System.Drawing.Imaging.ImageFormat.Jpeg
                options.Resolution = 120
                options.ExportMode = DevExpress.XtraPrinting.ImageExportMode.SingleFilePageByPage
                Me.Report.ExportToImage(stream, options)
                stream.Position = 0
                Dim oDoc As New cDocument
                With oDoc
                    .objDB = PubObjDB
                    .DocumentType = MainWrk.modEnums.Document.Treatment
                    .RelatedPatient.ID = Me.EpilegmenosAsthenis(Source.Caller).ID
                    .DocumentBLOB = stream.ToArray
                    .isImage = True
                    .FileNameWithoutExtension = "TreatmentPlan"
                    .FileExtension = MainWrk.cDocument.GetDefaultFileExtension()
                    .RelatedPatient = Me.EpilegmenosAsthenis(Source.Caller)
                    .Insert()
                End With
                MessageBox.Show(rm.GetString("SAVED_IN_PATIENT_IMAGES"), PubAppName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            PubObjErr.ShowBadError(ex)
        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Sub
End Class
