' Shows a print preview of a report on medical services per doctor, filtered by a date period and
' by provider and confirming-provider combos. Init binds the preview to the report, sets the
' default period, fills the combos, sets which controls are shown or enabled, and then sets
' initDone before the first LoadReport. After that, any change to the dates, combos or period
' option calls LoadReport again. LoadReport refills the report's dataset through objData, sets
' labels, hides some preview commands and rebuilds the document. The period radio choice is kept
' in My.Settings between sessions.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Preview
Imports DevExpress.XtraReports.UI

Imports GenLib

Imports MainWrk
Imports MainWrk.modEnums

Public Class frmReportErgasiesAnaIatro
    Private WithEvents Report As New ReportErgasiesAnaIatro

    Private objData As New cReportErgasiesAnaIatro(PubObjDB)

    ''' <summary>
    ''' Guards LoadReport; the setup steps in Init raise change events that would otherwise load the
    ''' report before the combos have items.
    ''' </summary>
    Private Property initDone As Boolean = False

    Public Sub Init()
        PrintControl.PrintingSystem = Report.PrintingSystem
        Report.XrLabelPlithosErgasiwn.Text = ""

        LoadReportPeriodDefaults()
        LoadProvidersCombos()
        SetToolbarControlsState()

        SetControlsVisibility()

        initDone = True

        LoadReport()
    End Sub

    Private Sub SetControlsVisibility()
        ' The confirmer filter is shown only to users who may update EpikirwsiErgasiwn; LoadReport
        ' blanks the matching column header for everyone else.
        lblConfirmedBy.Visible = HasPermission(PubActiveUserRole.EpikirwsiErgasiwn, Permission.Update)
        cboConfirmationProviders.Visible = HasPermission(PubActiveUserRole.EpikirwsiErgasiwn, Permission.Update)
    End Sub

    Private Sub SetToolbarControlsState()
        dtFrom.Enabled = rdPeriod.Checked
        dtUntil.Enabled = rdPeriod.Checked
        lblEws.Enabled = rdPeriod.Checked
    End Sub

    Private Sub LoadReportPeriodDefaults()
        ' From is the first day of the previous month and Until is the last day of the current
        ' one; for a current month of March, that is 1 February to 31 March.
        dtFrom.DateTime = New DateTime(Now.Year, Now.Month, 1).AddMonths(-1)
        dtUntil.DateTime = New Date(Now.Year, Now.Month, Date.DaysInMonth(Now.Year, Now.Month))
    End Sub

    Private Sub LoadProvidersCombos()
        Dim providerEmpty As New cProvider
        providerEmpty.ID = -1
        providerEmpty.Name = rm.GetString("WITHOUT_SELECTION")
        ' The one empty item, with ID -1, is added to both combos, and its index from Add is
        ' selected, so each combo starts at 'without selection'.
        Dim itemEmpty = New cGeneralObject(CStr(providerEmpty.ID), providerEmpty.Name)
        cboProviders.SelectedIndex = cboProviders.Properties.Items.Add(itemEmpty)
        cboConfirmationProviders.SelectedIndex = cboConfirmationProviders.Properties.Items.Add(itemEmpty)

        For Each Provider In objData.GetAllProviders(cProvider.ProviderStatus.Active)
            Dim item As New cGeneralObject(Provider.ID.ToString, Provider.GetFullName)
            cboProviders.Properties.Items.Add(item)

            ' Only providers whose Role equals 2 are also offered as confirmers; every active
            ' provider is listed in cboProviders.
            If Provider.Role = 2 Then cboConfirmationProviders.Properties.Items.Add(item)
        Next

        ' Non-administrators are limited to their own provider: the combo is set to the active
        ' provider's ID and then disabled.
        If Not PubActiveUserRole.IsAdministrator Then
            SelectItemInCombo(PubActiveProvider.ID.ToString, cboProviders)
            cboProviders.Enabled = False
        End If
    End Sub

    Public Sub LoadReport()
        Try
            ' The wait cursor is set before the initDone check, and the Finally block resets it
            ' even on the early exit.
            Cursor.Current = Cursors.WaitCursor

            If Not initDone Then Exit Sub

            LoadReportData()

            ' The count is the number of rows just loaded into the data table, formatted with
            ' group separators.
            Report.XrLabelPlithosErgasiwn.Text = String.Format(rm.GetString("MEDICAL_SERVICES_COUNT"), Report.ReportErgasiesAnaIatroDataset1.ErgasiesAnaIatroDataTable.Count.ToString("N0"))
            Report.XrTableCell2.Text = rm.GetString("MEDICAL_SERVICE_UPPERCASE")


            With Report
                Me.PrintControl.Zoom = 1

                ' Hides a fixed set of preview commands, chosen by numeric PrintingSystemCommand
                ' values.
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

                .lblDate.Text = Now.Date.ToLongDateString
                .lblPageInfo.Format = rm.GetString("PAGE_NUMBER_OF")

                If HasNoPermission(PubActiveUserRole.EpikirwsiErgasiwn, Permission.Update) Then
                    .XrTableCellHeaderConfProviderFullName.Text = ""
                End If
            End With

            With Me.PrintBarManager
                .AllowCustomization = False
                .AllowMoveBarOnToolbar = False
                .AllowQuickCustomization = False
            End With

            Me.Text = rm.GetString("MEDICAL_SERVICES_PER_DOCTOR_REPORT")
            Report.lblTitle.Text = rm.GetString("MEDICAL_SERVICES_PER_DOCTOR_REPORT")

            ' Passing True builds the pages in the background, so the preview can show while the
            ' rest of the pages are still being made.
            Report.CreateDocument(True)
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub LoadReportData()
        ' The dataset is cleared first so that rows from the previous filter don't mix with the
        ' new ones.
        Report.ReportErgasiesAnaIatroDataset1.Clear()

        ' In full mode, the whole Date range is passed in place of the pickers' dates. The combo
        ' Ids, which are -1 for the empty item, are passed on as they are.
        objData.FillErgasiesAnaIatroDataset(
          Report.ReportErgasiesAnaIatroDataset1,
          If(rdPliri.Checked, Date.MinValue, dtFrom.DateTime),
          If(rdPliri.Checked, Date.MaxValue, dtUntil.DateTime),
          CType(cboProviders.EditValue, cGeneralObject).Id,
          CType(cboConfirmationProviders.EditValue, cGeneralObject).Id)
    End Sub

    Private Sub frmReportErgasiesAnaIatro_Load(sender As Object, e As EventArgs) Handles Me.Load
        PrintBarManager.MainMenu.Visible = False

        PubObjFrm.LoadFormPosition(Me)

        LoadOptionsButtons()
    End Sub

    Private Sub LoadOptionsButtons()
        ' Setting the radios can raise rdPeriod_CheckedChanged, which saves the settings again and
        ' calls LoadReport; LoadReport does nothing until initDone is set.
        rdPliri.Checked = My.Settings.frmReportErgasiesAnaIatro_rdPliri
        rdPeriod.Checked = My.Settings.frmReportErgasiesAnaIatro_rdPeriodos
    End Sub

    Private Sub frmReportErgasiesAnaIatroClosed(sender As Object, e As EventArgs) Handles Me.Closed
        PubObjFrm.SaveFormPosition(Me)
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        LoadReport()
    End Sub
    Private Sub rdPeriod_CheckedChanged(sender As Object, e As EventArgs) Handles rdPeriod.CheckedChanged
        ' Both radio states are saved together, so the next LoadOptionsButtons restores the same
        ' pair.
        My.Settings.frmReportErgasiesAnaIatro_rdPliri = rdPliri.Checked
        My.Settings.frmReportErgasiesAnaIatro_rdPeriodos = rdPeriod.Checked
        PubObjFrm.SaveSettings()

        SetToolbarControlsState()

        LoadReport()
    End Sub

    ''' <summary>
    ''' One handler for all four filter controls: any change reloads the whole report.
    ''' </summary>
    Private Sub dtFromUntil_EditValueChanged(sender As Object, e As EventArgs) Handles dtFrom.EditValueChanged,
                                                                                      dtUntil.EditValueChanged,
                                                                                      cboProviders.EditValueChanged,
                                                                                      cboConfirmationProviders.EditValueChanged
        LoadReport()
    End Sub
End Class
