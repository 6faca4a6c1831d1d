' Shows a summary report in a print preview, either over all dates (optPliri) or over the range in
' dateApo and dateEws. Init binds the preview to the report's printing system and then calls
' LoadReport. LoadReport validates the range, passes it to objData with the report's
' ReportAsfalistikaTameiaSynolla1, sets up the toolbar and labels, and builds the document. The
' option buttons enable or disable the pickers and persist their state in My.Settings, which Load
' reads back.
#Region " Imports "

Imports DevExpress.XtraEditors
Imports GenLib.modEnums
Imports DevExpress.XtraReports.UI

#End Region

''' <summary>
''' Î¦ÏŒÏÎ¼Î± Ï€Î¿Ï… ÎµÎ¼Ï†Î±Î½Î¯Î¶ÎµÎ¹ Ï„Î·Î½ Î±Î½Î±Ï†Î¿ÏÎ¬ATX
''' </summary>
''' <remarks></remarks>
Public Class frmReportAsfalistikaTameiaSynolla
    Inherits DevExpress.XtraPrinting.Preview.PrintPreviewFormEx

    ''' <summary>
    ''' Report ÎµÎ¼Ï†Î¬Î½Î¹ÏƒÎ·Ï‚ Ï„Î·Ï‚ Î±Î½Î±Ï†Î¿ÏÎ¬Ï‚
    ''' </summary>
    ''' <remarks></remarks>
    Private WithEvents Report As New ReportAsfalistikaTameiaSynolla
    ''' <summary>
    ''' ÎœÎ·Ï‡Î±Î½Î¹ÏƒÎ¼ÏŒÏ‚ Ï„ÏÏ€Î¿Ï… Î±Î½Î±Ï†Î¿ÏÎ¬Ï‚ 
    ''' </summary>
    ''' <remarks></remarks>
    Private objData As New MainWrk.cReportAsfalistikaTameiaSynolla(PubObjDB)


    ''' <summary>
    ''' Î‘ÏÏ‡Î¹ÎºÎ¿Ï€Î¿Î¹ÎµÎ¯ Ï„Î¿ Î±Î½Ï„Î¹ÎºÎµÎ¯Î¼ÎµÎ½Î¿ Printing System Ï„Î¿Ï… print preview
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Init()
        Application.DoEvents()
        ' The preview must share the report's printing system before LoadReport runs, so that the
        ' document built by CreateDocument is the one shown.
        Me.PrintControl.PrintingSystem = Me.Report.PrintingSystem

        ' Î•Ï€Î¹Î»Î¿Î³Î® Ï„Î·Ï‚ ÎµÏ€Î¹Î¸Ï…Î¼Î·Ï„Î®Ï‚ Î±Î½Î±Ï†Î¿ÏÎ¬Ï‚
        LoadReport()


    End Sub


    ''' <summary>
    ''' Does nothing when ValidateFields fails, so callers need not check first. The range check
    ''' therefore runs again here even after cmdReportClick has passed it.
    ''' </summary>
    Public Sub LoadReport()

        If Me.ValidateFields = Validation.NO_ERROR Then

            If Me.optPliri.Checked Then
                ' With optPliri checked the pickers are ignored and a fixed range is used, from
                ' DateTime.MinValue to the parsed literal. Parsing a string ending in Z yields
                ' local time, so the end bound shifts by the machine's UTC offset.
                Me.objData.GetAsfalistikaTameiaSynolla(CDate(System.DateTime.MinValue), System.DateTime.Parse("2079-06-06T23:59:00Z"), Me.Report.ReportAsfalistikaTameiaSynolla1)
            Else
                ' Picker values are passed with any time of day, unlike the text comparison in
                ' ValidateFields.
                Me.objData.GetAsfalistikaTameiaSynolla(Me.dateApo.Value, Me.dateEws.Value, Me.Report.ReportAsfalistikaTameiaSynolla1)
            End If

            ' Zoom sits inside this With but addresses the preview control, not the report; 1
            ' means 100 percent.
            With Me.Report
                '<font Version>
                Me.PrintControl.Zoom = 1

                ' Hides each listed command, given as a numeric value cast to
                ' PrintingSystemCommand, from the preview toolbar; other commands stay visible.
                .PrintingSystem.SetCommandVisibility(CType(42, DevExpress.XtraPrinting.PrintingSystemCommand), DevExpress.XtraPrinting.CommandVisibility.None)
                .PrintingSystem.SetCommandVisibility(CType(28, DevExpress.XtraPrinting.PrintingSystemCommand), DevExpress.XtraPrinting.CommandVisibility.None)
                .PrintingSystem.SetCommandVisibility(CType(39, DevExpress.XtraPrinting.PrintingSystemCommand), DevExpress.XtraPrinting.CommandVisibility.None)
                .PrintingSystem.SetCommandVisibility(CType(43, DevExpress.XtraPrinting.PrintingSystemCommand), DevExpress.XtraPrinting.CommandVisibility.None)
                .PrintingSystem.SetCommandVisibility(CType(40, DevExpress.XtraPrinting.PrintingSystemCommand), DevExpress.XtraPrinting.CommandVisibility.None)
                .PrintingSystem.SetCommandVisibility(CType(46, DevExpress.XtraPrinting.PrintingSystemCommand), DevExpress.XtraPrinting.CommandVisibility.None)
                .PrintingSystem.SetCommandVisibility(CType(41, DevExpress.XtraPrinting.PrintingSystemCommand), DevExpress.XtraPrinting.CommandVisibility.None)
                .PrintingSystem.SetCommandVisibility(CType(44, DevExpress.XtraPrinting.PrintingSystemCommand), DevExpress.XtraPrinting.CommandVisibility.None)
                .PrintingSystem.SetCommandVisibility(CType(58, DevExpress.XtraPrinting.PrintingSystemCommand), DevExpress.XtraPrinting.CommandVisibility.None)
                .PrintingSystem.SetCommandVisibility(CType(24, DevExpress.XtraPrinting.PrintingSystemCommand), DevExpress.XtraPrinting.CommandVisibility.None)
                .PrintingSystem.SetCommandVisibility(CType(62, DevExpress.XtraPrinting.PrintingSystemCommand), DevExpress.XtraPrinting.CommandVisibility.None)
                .PrintingSystem.SetCommandVisibility(CType(63, DevExpress.XtraPrinting.PrintingSystemCommand), DevExpress.XtraPrinting.CommandVisibility.None)

                ' Suppresses the prompt shown when page margins fall outside the printable area.
                .PrintingSystem.ShowMarginsWarning = False
                ' Stamps the date in the current culture's long format when the report is loaded,
                ' not when it is printed.
                .lblDate.Text = Now.Date.ToLongDateString
                .lblPageInfo.Format = rm.GetString("PAGE_NUMBER_OF")
                '---------------------
            End With

            With Me.PrintBarManager
                .AllowCustomization = False
                .AllowMoveBarOnToolbar = False
                .AllowQuickCustomization = False

            End With


            ' Builds the pages from the data just loaded; they appear in the preview because Init
            ' bound its printing system to this report.
            Me.Report.CreateDocument(True)
        End If
    End Sub

    ''' <summary>
    ''' Î”Î¹Î±Ï‡ÎµÎ¯ÏÎ¹ÏƒÎ· load Ï„Î¿Ï… Ï€Î±ÏÎ¬Î¸Ï…ÏÎ¿Ï… frmListAsthenwn
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmListAsthenwnLogariasmoiX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.PrintBarManager.MainMenu.Visible = False

        '<font Version>
        Call PubObjFrm.LoadFormPosition(Me)
        ' Restoring the checks raises opt_CheckedChanged only when a value actually changes, and
        ' that handler updates the pickers and saves the settings. If both stored values match the
        ' designer state, VisibleControls does not run here.
        Call LoadOptionsButtons()
        '----------------------------
    End Sub


    Private Sub LoadOptionsButtons()
        ' The two flags are stored separately, so nothing here forces exactly one option to be
        ' checked.
        Me.optPliri.Checked = My.Settings.frmReportListAsthenwnLogariasmoiXPliri
        Me.optPeriod.Checked = My.Settings.frmReportListAsthenwnLogariasmoiXPeriod
    End Sub

    '<font Version>
    ''' <summary>
    ''' Î‘Ï€Î¿Î¸Î·ÎºÎµÏÎµÎ¹ Ï„Î· Î¸Î­ÏƒÎ· Ï„Î¿Ï… Ï€Î±ÏÎ±Î¸ÏÏÎ¿Ï… Frm Ï€Î±ÏÎ±Î³Î³ÎµÎ»Î¹ÏŽÎ½
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmListAsthenwnLogariasmoiX_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Closed
        Call PubObjFrm.SaveFormPosition(Me)
    End Sub
    '-------------------------------


    ''' <summary>
    ''' ÎˆÎ»ÎµÎ³Ï‡Î¿Ï‚ Î³Î¹Î± Ï„Î± Ï€ÎµÎ´Î¯Î± Ï„Î·Ï‚ Ï†ÏŒÏÎ¼Î±Ï‚
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ValidateFields() As Validation

        ' Compares the displayed picker texts rather than their values, so time of day is ignored
        ' and equal dates pass. The all-dates option reads no picker and skips the check.
        If Not Me.optPliri.Checked AndAlso CDate(Me.dateEws.Text) < CDate(Me.dateApo.Text) Then

            MsgBox(rm.GetString("END_BIG_EQUAL_THAN_START_DATE"), MsgBoxStyle.Exclamation, PubAppName)
            ' The message is shown here, so callers only skip the load on any result other than
            ' NO_ERROR.
            Return Validation.ERROR_NO_FOCUS_CONTROL
        Else

            Return Validation.NO_ERROR

        End If

    End Function


    ''' <summary>
    ''' Catches anything that escapes cmdReportClick, which already reports its own errors.
    ''' </summary>
    Private Sub cmdReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReport.Click
        Try

            Call Me.cmdReportClick()

        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Î¦Î¿ÏÏ„ÏŽÎ½ÎµÎ¹ Ï„Î¿ Report
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub cmdReportClick()
        Try

            ' The Finally block restores the cursor even when loading throws.
            Cursor.Current = Cursors.WaitCursor

            If Me.ValidateFields() = Validation.NO_ERROR Then
                Me.LoadReport()
            End If


        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            Cursor.Current = Cursors.Default


        End Try
    End Sub


    ''' <summary>
    ''' ÎŸÏÎ±Ï„ÏŒÏ„Î·Ï„Î± ÏƒÏ„Î± ÎºÎ¿Ï…Î¼Ï€Î¹Î¬ Ï‡Ï‰ÏÎ¯Ï‚ Ï‡ÏÎ®ÏƒÏ„Î·
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub VisibleControls()
        ' The pickers are disabled for optPliri because LoadReport then uses its fixed range.
        If Me.optPliri.Checked Then
            Me.dateApo.Enabled = False
            Me.dateEws.Enabled = False

        Else
            Me.dateApo.Enabled = True
            Me.dateEws.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Runs for both options, so one switch may fire twice; each run saves both flags.
    ''' </summary>
    Private Sub opt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optPliri.CheckedChanged, optPeriod.CheckedChanged
        Call Me.VisibleControls()
        My.Settings.frmReportListAsthenwnLogariasmoiXPliri = Me.optPliri.Checked
        My.Settings.frmReportListAsthenwnLogariasmoiXPeriod = Me.optPeriod.Checked
        PubObjFrm.SaveSettings()
    End Sub


End Class
