' Lets the user pick a patient and build a print preview of that patient's treatment log, with
' charge and payment totals and optional dental-chart images. The patient is chosen through a
' modal list dialog; the property setter then shows the name and, for form-sourced selections,
' builds the report. The date range comes from the radio buttons: full history or a chosen period.
' cmdReportClick validates the input, reloads the patient and calls LoadReport, which fills the
' report and draws one chart per ticked category. All of these paths share the single Report
' instance and the PicChart picture box.
Imports MainWrk
Imports MainWrk.modEnums
Imports GenLib.modShared
Imports GenLib.modEnums
Imports DevExpress.XtraPrinting
Public Class frmReportAsthenisLogTreatΧ
  Implements MainWrk.IEpilogiAstheni

  ''' <summary>
  ''' Backing field for the selected patient; Nothing means no patient is chosen, which makes
  ''' ValidateFields fail.
  ''' </summary>
  Private m_EpilegmenosAsthenis As cAsthenis

  ''' <summary>
  ''' A single report object is kept for the form's lifetime and refilled on each run; Init binds
  ''' its PrintingSystem to PrintControl once.
  ''' </summary>
  Private WithEvents Report As New ReportAsthenisLogTreat

  ''' <summary>
  ''' The getter ignores intCaller and always returns the field; only the setter looks at it.
  ''' </summary>
  Public Property EpilegmenosAsthenis(Optional ByVal intCaller As MainWrk.modEnums.Source = MainWrk.modEnums.Source.NotSpecified) As MainWrk.cAsthenis Implements MainWrk.IEpilogiAstheni.EpilegmenosAsthenis
    Get
      Return m_EpilegmenosAsthenis
    End Get
    Set(Value As MainWrk.cAsthenis)
      ' The field is stored before the Try, so a failure while updating the text box still leaves
      ' the new patient selected.
      m_EpilegmenosAsthenis = Value
      Try
        If Value Is Nothing Then
          txtProepilegmenosAsthenis.Text = rm.GetString("CLICK_HERE_SELECT_PATIENT")
        Else
          txtProepilegmenosAsthenis.Text = m_EpilegmenosAsthenis.Onoma & " " & m_EpilegmenosAsthenis.Eponimo

          ' Only Source.Form regenerates the report. cmdReportClick reassigns with Source.Report,
          ' which keeps the setter from calling back into cmdReportClick in a loop.
          If intCaller = MainWrk.modEnums.Source.Form Then
            cmdReportClick()
          End If
        End If

      Catch ex As Exception
        PubObjErr.ShowBadError(ex, "")
      End Try
    End Set
  End Property

  ''' <summary>
  ''' With the three chart check boxes and their label hidden, the user cannot toggle them here, so
  ''' LoadReport's footers and charts follow whatever Checked state the boxes already hold.
  ''' </summary>
  Public Sub Init()
    'PROSOXH: prin arxikopoihsei to antikeimeno cReportAsthenisLogTreat. Alliws douleuei mono otan
    'xrisimopoiite o disainer gia tin anaptiksi tou report
    Me.PrintControl.PrintingSystem = Report.PrintingSystem

    Label1.Visible = False
    chExistingTreatment.Visible = False
    chTreatmentPlan.Visible = False
    chOtherDoctorTreatment.Visible = False

  End Sub

  Public Sub LoadReport()
    ' LoadReport is public, so it validates again rather than relying on cmdReportClick having
    ' done so.
    If ValidateFields() = GenLib.modEnums.Validation.Failed Then Exit Sub

    Dim ListsDs As ReportAstheneisXrewseisPlirwmesDataset
    Dim cRep As New cReportAsthenisLogTreat(PubObjDB)

    If optPliri.Checked Then
      ' Full history passes DateTime.MinValue and DateTime.MaxValue as an open-ended range, so
      ' every log entry for the patient falls inside it.
      Report.DataSource = cRep.GetAsthenisLogTreat(EpilegmenosAsthenis(MainWrk.modEnums.Source.Report).ID, DateTime.MinValue, DateTime.MaxValue, PubToothCollection, rm)
    Else
      Report.DataSource = cRep.GetAsthenisLogTreat(EpilegmenosAsthenis(MainWrk.modEnums.Source.Report).ID, dateApo.Value, dateEws.Value, PubToothCollection, rm)
    End If

    ' The period caption is set only when optPeriod is checked; otherwise it is cleared so no
    ' stale range from a previous run remains.
    If optPeriod.Checked Then
      Report.txtPeriodos.Text = rm.GetString("RPT_PERIOD_FROM") & dateApo.Value.ToLongDateString & rm.GetString("RPT_PERIOD_UNTIL") & dateEws.Value.ToLongDateString
    Else
      Report.txtPeriodos.Text = ""
    End If

    Report.txtName.Text = EpilegmenosAsthenis(MainWrk.modEnums.Source.Report).Onoma & " " & EpilegmenosAsthenis(MainWrk.modEnums.Source.Report).Eponimo

    With Report 'me xrisi With to quick access stus properties.
      Me.PrintControl.Zoom = 1
      ' Hides a fixed set of preview toolbar commands, named by their numeric
      ' PrintingSystemCommand values, so the user cannot use them in this preview.
      .PrintingSystem.SetCommandVisibility(CType(42, PrintingSystemCommand), DevExpress.XtraPrinting.CommandVisibility.None)
      .PrintingSystem.SetCommandVisibility(CType(28, PrintingSystemCommand), DevExpress.XtraPrinting.CommandVisibility.None)
      .PrintingSystem.SetCommandVisibility(CType(39, PrintingSystemCommand), DevExpress.XtraPrinting.CommandVisibility.None)
      .PrintingSystem.SetCommandVisibility(CType(43, PrintingSystemCommand), DevExpress.XtraPrinting.CommandVisibility.None)
      .PrintingSystem.SetCommandVisibility(CType(40, PrintingSystemCommand), DevExpress.XtraPrinting.CommandVisibility.None)
      .PrintingSystem.SetCommandVisibility(CType(46, PrintingSystemCommand), DevExpress.XtraPrinting.CommandVisibility.None)
      .PrintingSystem.SetCommandVisibility(CType(41, PrintingSystemCommand), DevExpress.XtraPrinting.CommandVisibility.None)
      .PrintingSystem.SetCommandVisibility(CType(44, PrintingSystemCommand), DevExpress.XtraPrinting.CommandVisibility.None)
      .PrintingSystem.SetCommandVisibility(CType(58, PrintingSystemCommand), DevExpress.XtraPrinting.CommandVisibility.None)
      .PrintingSystem.SetCommandVisibility(CType(24, PrintingSystemCommand), DevExpress.XtraPrinting.CommandVisibility.None)
      .PrintingSystem.SetCommandVisibility(CType(62, PrintingSystemCommand), DevExpress.XtraPrinting.CommandVisibility.None)
      .PrintingSystem.SetCommandVisibility(CType(63, PrintingSystemCommand), DevExpress.XtraPrinting.CommandVisibility.None)
      .PrintingSystem.ShowMarginsWarning = False 'Aporiptoume to periorismo simfwna me ta perithwria toy ektypwti
      .lblDate.Text = Now.Date.ToLongDateString 'August 28, 2007
      .lblPageInfo.Format = rm.GetString("PAGE_NUMBER_OF")
    End With

    With PrintBarManager
      .AllowCustomization = False
      .AllowMoveBarOnToolbar = False
      .AllowQuickCustomization = False
    End With

    Dim dtApo As DateTime
    Dim dtEws As DateTime

    ' Same range rule as the log query: a chosen period, or MinValue to MaxValue for full history.
    If optPeriod.Checked Then
      dtApo = dateApo.Value
      dtEws = dateEws.Value
    Else
      dtApo = DateTime.MinValue
      dtEws = DateTime.MaxValue
    End If

    Dim cList As New cReportAstheneisXrewseisPlirwmes(PubObjDB)

    ListsDs = New ReportAstheneisXrewseisPlirwmesDataset()

    ' Fills a fresh dataset with both charge and payment accounts for the same patient and range;
    ' only its first row is read below.
    cList.FillAsthenisXrewseisPlirwmesDataset(CInt(EpilegmenosAsthenis(MainWrk.modEnums.Source.Form).ID), dtApo, dtEws, ListsDs, MainWrk.modEnums.LogariasmoiFilter.Both)

    'edo elegxoume an o pinakas me to synolo twn xrewsewn einai kenos h oxi, diladi an exei 
    'ginei xrewsi mesa sto diastima poy exei epilexthei.

    If ListsDs.ReportAstheneisXrewseisPlirwmes.Rows.Count > 0 Then

      ' Columns are looked up by their Caption, and the values are formatted with "C", the
      ' currency format of the current culture.
      Report.totalXrewseis.Text = Format(ListsDs.ReportAstheneisXrewseisPlirwmes.Rows(0)(ListsDs.ReportAstheneisXrewseisPlirwmes.SUMXREWSEISColumn.Caption), "C").ToString
      Report.totalPlirwmes.Text = Format(ListsDs.ReportAstheneisXrewseisPlirwmes.Rows(0)(ListsDs.ReportAstheneisXrewseisPlirwmes.SUMPLIRWMESColumn.Caption), "C").ToString
      Report.totalYpoloipo.Text = Format(ListsDs.ReportAstheneisXrewseisPlirwmes.Rows(0)(ListsDs.ReportAstheneisXrewseisPlirwmes.BALANCEColumn.Caption), "C").ToString

    Else
      ' No row means nothing was charged in the range, so the totals show a plain "0" without
      ' currency formatting.
      Report.totalXrewseis.Text = "0"
      Report.totalPlirwmes.Text = "0"
      Report.totalYpoloipo.Text = "0"
    End If

    Report.GroupFooterYparxousaKatastasi.Visible = chExistingTreatment.Checked
    Report.GroupFooterSxedioTherapeias.Visible = chTreatmentPlan.Checked
    Report.GroupFooterAllouIatrou.Visible = chOtherDoctorTreatment.Checked

    Dim ChartImage1, ChartImage2, ChartImage3 As Bitmap 
    Dim NewSize As Size

    ' PicChart is reused for every category. Each image is copied into a new Bitmap before the
    ' next TreatmentInit redraws PicChart, so the order of these blocks must keep copy-after-draw.
    ' The target is 19 pixels smaller in each dimension, for example a 300x200 report picture gets
    ' a 281x181 image.
    If chExistingTreatment.Checked Then
      TreatmentInit(TreatmentCategory.Existing)
      NewSize = New Size(Report.XrPicChartYparxousa.Width - 19, Report.XrPicChartYparxousa.Height - 19)
      ChartImage1 = New Bitmap(GetScaledBitmap(PicChart.Image, NewSize))
      Report.XrPicChartYparxousa.Image = ChartImage1
    End If

    If chTreatmentPlan.Checked Then
      TreatmentInit(TreatmentCategory.Treatment)
      NewSize = New Size(Report.XrPicChartSxedio.Width - 19, Report.XrPicChartSxedio.Height - 19)
      ChartImage2 = New Bitmap(GetScaledBitmap(PicChart.Image, NewSize))
      Report.XrPicChartSxedio.Image = ChartImage2
    End If

    If chOtherDoctorTreatment.Checked Then
      TreatmentInit(TreatmentCategory.OtherDoctor)
      NewSize = New Size(Report.XrPicChartAllouIatrou.Width - 19, Report.XrPicChartAllouIatrou.Height - 19)
      ChartImage3 = New Bitmap(GetScaledBitmap(PicChart.Image, NewSize))
      Report.XrPicChartAllouIatrou.Image = ChartImage3
    End If

    ' Builds the preview pages only after every text field, footer and image above has been set.
    Report.CreateDocument(True)

  End Sub

  Private Function ValidateFields() As GenLib.modEnums.Validation
    If EpilegmenosAsthenis(MainWrk.modEnums.Source.Report) Is Nothing Then
      MsgBox(rm.GetString("PLEASE_SELECT_PATIENT"), MsgBoxStyle.Exclamation, PubAppName)
      txtProepilegmenosAsthenis.Focus()
      Return GenLib.modEnums.Validation.Failed
    ElseIf Not optPliri.Checked AndAlso CDate(dateEws.Text) < CDate(dateApo.Text) Then
      MsgBox(rm.GetString("END_BIG_EQUAL_THAN_START_DATE"), MsgBoxStyle.Exclamation, PubAppName)
      Return GenLib.modEnums.Validation.Failed
    End If
    Return GenLib.modEnums.Validation.Succeeded
  End Function

  Private Sub txtProepilegmenosAsthenis_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtProepilegmenosAsthenis.Click
    Try
      txtProepilegmenosAsthenisClick()
    Catch ex As Exception
      PubObjErr.ShowBadError(ex, "")
    End Try
  End Sub

  ''' <summary>
  ''' Public so other code can open the patient chooser. The dialog is modal and gets this form as
  ''' ICaller; it is disposed once it closes.
  ''' </summary>
  Public Sub txtProepilegmenosAsthenisClick()
    Try
      Cursor.Current = Cursors.WaitCursor

      Dim oForm As New frmListAstheneis
      oForm.ICaller = Me
      oForm.StartPosition = FormStartPosition.CenterScreen
      oForm.CtlListAstheneis1.InitControl(MainWrk.modEnums.ListType.ForPatientList)
      oForm.ShowDialog()
      oForm.Dispose()

    Catch ex As Exception
      PubObjErr.ShowBadError(ex, "")
    Finally
      Cursor.Current = Cursors.Default
    End Try
  End Sub

  Private Sub cmdReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReport.Click
    Try
      cmdReportClick()
    Catch ex As Exception
      PubObjErr.ShowBadError(ex, "")
    End Try
  End Sub

  ''' <summary>
  ''' Validates, reloads the patient's data by ID, then calls LoadReport. If the reload returns
  ''' False the patient is cleared, so LoadReport's own validation stops with the select-patient
  ''' message.
  ''' </summary>
  Private Sub cmdReportClick()
    Try
      Cursor.Current = Cursors.WaitCursor

      If ValidateFields() = GenLib.modEnums.Validation.Failed Then Exit Sub

      If Not EpilegmenosAsthenis(MainWrk.modEnums.Source.Report).LipsiStixeiwn(EpilegmenosAsthenis(MainWrk.modEnums.Source.Report).ID) Then
        EpilegmenosAsthenis(MainWrk.modEnums.Source.Report) = Nothing
      Else
        ' Assigning the property to itself runs the setter again, refreshing the name in the text
        ' box from the reloaded object without triggering another report.
        EpilegmenosAsthenis(MainWrk.modEnums.Source.Report) = EpilegmenosAsthenis(MainWrk.modEnums.Source.Report)
      End If

      LoadReport()

    Catch ex As Exception
      PubObjErr.ShowBadError(ex, "")
    Finally
      Cursor.Current = Cursors.Default
    End Try
  End Sub

  ''' <summary>
  ''' The date pickers can be edited only in period mode; in full-history mode their values are not
  ''' used for the log query.
  ''' </summary>
  Private Sub VisibleControls()
    If optPliri.Checked Then
      dateApo.Enabled = False
      dateEws.Enabled = False
    Else
      dateApo.Enabled = True
      dateEws.Enabled = True
    End If
  End Sub

  Private Sub frmReportAsthenisLogTreat_XLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    PrintBarManager.MainMenu.Visible = False
    PubObjFrm.LoadFormPosition(Me)
    ' Setting Checked here can raise opt_CheckedChanged, which updates the date pickers' enabled
    ' state and writes the settings back during load.
    LoadOptionsButtons()

  End Sub

  Private Sub LoadOptionsButtons()
    optPliri.Checked = My.Settings.frmReportAsthenisLogTreatΧoptPliri
    optPeriod.Checked = My.Settings.frmReportAsthenisLogTreatXoptPeriod
  End Sub

  ''' <summary>
  ''' Shared handler for both radio buttons: updates the date pickers and saves the current choice
  ''' to user settings on every change.
  ''' </summary>
  Private Sub opt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optPeriod.CheckedChanged, optPliri.CheckedChanged
    VisibleControls()
    My.Settings.frmReportAsthenisLogTreatΧoptPliri = optPliri.Checked
    My.Settings.frmReportAsthenisLogTreatXoptPeriod = optPeriod.Checked
    PubObjFrm.SaveSettings()
  End Sub

  Private Sub frmReportAsthenisLogTreatX_Closed(sender As Object, e As System.EventArgs) Handles Me.Closed
    PubObjFrm.SaveFormPosition(Me)
  End Sub
  ''' <summary>
  ''' Builds a new chart designer on each call, loads the map images from the Maps folder under the
  ''' application path, binds it to PicChart and draws the patient's treatment for the given
  ''' category. LoadReport reads PicChart.Image right after this returns, so the image left in
  ''' PicChart at the end is what the report gets.
  ''' </summary>
  Public Sub TreatmentInit(ByVal TreatmentCategory As MainWrk.modEnums.TreatmentCategory)


    Dim mTreatmentDesigner As New MainWrk.cTreatmentDesigner(rm)

    mTreatmentDesigner.EpilegmenosFragmos = EpilegmenosAsthenis(MainWrk.modEnums.Source.Form).EpilegmenosFragmos
    mTreatmentDesigner.SelectedTreatmentCategory = TreatmentCategory


    '====================================================================================================
    ' Paradosi dedomenwn pou apaitountai gia to picturebox control.
    '====================================================================================================
    mTreatmentDesigner.MapsPath = PubAppPath & "\Maps\"
    mTreatmentDesigner.LoadAllWhole()
    mTreatmentDesigner.PictureBox = PicChart

    mTreatmentDesigner.CanvasFileName = mTreatmentDesigner.MapsPath & "Canvas"
    mTreatmentDesigner.CreateImageObjects()

    mTreatmentDesigner.CreateGraphics()      'Ftiaksimo Graphic antikeimenwn.

    mTreatmentDesigner.Asthenis = EpilegmenosAsthenis(MainWrk.modEnums.Source.Form)

    mTreatmentDesigner.oDB = PubObjDB

    '====================================================================================================
    ' Fortose ta dontia apo thn vasi dedomenwn
    '====================================================================================================
    mTreatmentDesigner.LoadToothCollection(PubToothCollection)

    mTreatmentDesigner.DrawPatientTreatment()


    ' The drawn image is placed in PicChart before scaling and the final DrawActiveImage step.
    PicChart.Image = mTreatmentDesigner.ImageWithWorks
    mTreatmentDesigner.ScalePictureBox(PicChart.Width, PicChart.Height, TreatmentPlanContainerStyle.Treatment)
    mTreatmentDesigner.DrawActiveImage()

  End Sub

  ''' <summary>
  ''' Ticking or unticking any of the three chart options rebuilds the whole report, including the
  ''' patient reload and validation.
  ''' </summary>
  Private Sub chTreatment_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chExistingTreatment.CheckedChanged, chOtherDoctorTreatment.CheckedChanged, chTreatmentPlan.CheckedChanged
    Try
      cmdReportClick()
    Catch ex As Exception
      PubObjErr.ShowBadError(ex, "")
    End Try
  End Sub
End Class
