' Fills the settings form's editors from the "Settings" and "Database" configuration sections and,
' when LoadDatabaseObjects is set, from the practice record, which is then handed to the
' invoice-settings control. It replaces the radio-group captions with resource strings chosen by
' each item's Value. It lists the stored bridges when the database connection is open. The save
' button's state is kept across the whole load, and the Google sync UI is refreshed last. Closing
' the form saves its position and clears the shared form reference.
Imports DevExpress
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraReports.UI
Imports System.Resources
Imports System.Globalization
Imports GenLib
Imports MainWrk
Imports Bridges

Partial Public Class frmEpiloges
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Set only inside LoadSettings when LoadDatabaseObjects is true, so on a first call without it
    ''' this stays Nothing when passed to CtlInvoiceSettings1.
    ''' </summary>
    Private Property PracticeInfo As MainWrk.cPracticeInfo

    ''' <summary>
    ''' Clearing PubFrmEpiloges after saving the position drops the shared reference to this closed
    ''' form.
    ''' </summary>
    Private Sub frmEpiloges_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        PubObjFrm.SaveFormPosition(Me)
        PubFrmEpiloges = Nothing
    End Sub


    Public Sub LoadSettings()

        ' Assigning stored values raises the editors' change events, so the button's prior state
        ' is captured here and restored at the end.
        Dim blnIsBtnSaveEnabled As Boolean = btnSave.Enabled

        ' The stored integer is used directly as an item index; with no entry, index 1 (the second
        ' item) is selected.
        RadioStoixeiaAstheni.SelectedIndex = PubObjNINI.Configs("Settings").GetInt("StoixeiaAstheni", 1)
        RadioDiepafi.SelectedIndex = PubObjNINI.Configs("Settings").GetInt("UIStyle", 0)
        chLoadAppointments.Checked = PubObjNINI.Configs("Settings").GetBoolean("LoadAppointmentsOnStartup", True)
        chLoadPatients.Checked = PubObjNINI.Configs("Settings").GetBoolean("LoadPatientListOnStartup", False)
        chLoadInvoiceList.Checked = PubObjNINI.Configs("Settings").GetBoolean("LoadInvoiceListOnStartup", False)
        chPaymentRecall.Checked = PubObjNINI.Configs("Settings").GetBoolean("PaymentsRecall", False)
        ChRecall.Checked = PubObjNINI.Configs("Settings").GetBoolean("AppointmentsRecall", False)
        NumPaymentRecallDays.EditValue = PubObjNINI.Configs("Settings").GetInt("PaymentsRecallDays", 180)
        NumRecallDays.EditValue = PubObjNINI.Configs("Settings").GetInt("AppointmentsRecallDays", 180)
        chPlanoShowTreatments.Checked = PubObjNINI.Configs("Settings").GetBoolean("ShowTreatmentWokrsForNewPatient", True)
        chPlanoShowPerio.Checked = PubObjNINI.Configs("Settings").GetBoolean("ShowPerioForNewPatient", False)
        ' These string values must equal the radio items' Value strings ("0", "2" and so on) for
        ' an item to be selected.
        RadioEpilogiFragmou.EditValue = PubObjNINI.Configs("Settings").GetString("EpilogiFragmou", "0")
        RadioScrollbarsPlanoy.EditValue = PubObjNINI.Configs("Settings").GetString("ScrollbarsPlanoy", "0")
        ' The default is the enum member's name, matching the "Sxetikes" item value localized
        ' below.
        RadioProvoliOdontPraksewn.EditValue = PubObjNINI.Configs("Settings").GetString("ProvoliOdontiatrikwnPraksewn", ProvoliOdontiatrikwnPraksewn.Sxetikes.ToString)

        'Language
        Dim grItemGreek As New cGeneralObject("el-GR", rm.GetString("LANG_GREEK"))
        Dim grItemEnglish As New cGeneralObject("en-US", rm.GetString("LANG_ENGLISH"))

        ' Clearing first keeps repeated calls from listing each language twice.
        cboLanguage.Items.Clear()
        cboLanguage.Items.Add(grItemEnglish)
        cboLanguage.Items.Add(grItemGreek)

        Dim strLocale As String = PubObjNINI.Configs("Settings").GetString("Locale", "el-GR")
        ' Only an exact "el-GR" selects Greek; any other stored locale, such as "fr-FR", falls to
        ' English.
        If strLocale = "el-GR" Then
            cboLanguage.SelectedItem = grItemGreek
        Else
            cboLanguage.SelectedItem = grItemEnglish
        End If

        ' Any value other than "local", including a misspelling, selects the remote option.
        If PubObjNINI.Configs("Database").GetString("DatabaseLocation", "local") = "local" Then
            radioLocalDB.Checked = True
        Else
            radioRemoteDB.Checked = True
        End If
        txtRemoteDBPath.Text = PubObjNINI.Configs("Database").GetString("DatabaseRemotePath", "")
        txtHost.Text = PubObjNINI.Configs("Database").GetString("DatabaseHost", "")
        chAutoBackup.Checked = PubObjNINI.Configs("Database").GetBoolean("AutomaticBackup", True)

        'Google Calendar
        If LoadDatabaseObjects Then
            PracticeInfo = New cPracticeInfo(PubObjDB)
            PracticeInfo.LoadPracticeInfoData()

            txtGoogleRefreshToken.Text = PracticeInfo.GooglePassword
            chSyncGoogleCalendar.Checked = PracticeInfo.GoogleCalendarSyncFlag
            spinSyncGoogleCalDaysBefore.EditValue = PracticeInfo.GoogleCalendarDaysBefore
            spinSyncGoogleCalDaysAfter.EditValue = PracticeInfo.GoogleCalendarDaysAfter
            ' With a blank calendar name, the calendar combo is left as it was.
            If PracticeInfo.GoogleCalendarName.Trim <> "" Then
                Dim grItem As New cGeneralObject(PracticeInfo.GoogleCalendarGUID, PracticeInfo.GoogleCalendarName)
                ' Items.Add returns the new index, so the stored calendar is appended and selected
                ' in one step. The list is cleared first so a repeated call does not list it twice.
                cboGoogleCalendar.Properties.Items.Clear()
                cboGoogleCalendar.SelectedIndex = cboGoogleCalendar.Properties.Items.Add(grItem)
            End If
        End If

        ' Runs whether or not the practice record was reloaded above.
        CtlInvoiceSettings1.LoadSettings(PracticeInfo)

        Dim riStoixeiaAstheni As RadioGroupItem
        ' Items whose Value matches no case keep their existing caption; the same holds for every
        ' loop below.
        For Each riStoixeiaAstheni In RadioStoixeiaAstheni.Properties.Items
            Select Case riStoixeiaAstheni.Value.ToString
                Case "PrwtaOnoma"
                    riStoixeiaAstheni.Description = rm.GetString("EPIL_PRWTA_ONOMA")
                Case "PrwtaEponymo"
                    riStoixeiaAstheni.Description = rm.GetString("EPIL_PRWTA_EPONYMO")
            End Select
        Next

        Dim riDiepafi As RadioGroupItem
        For Each riDiepafi In RadioDiepafi.Properties.Items
            Select Case riDiepafi.Value.ToString
                Case "OptKarteles"
                    riDiepafi.Description = rm.GetString("EPIL_TABS")
                Case "OptWindows"
                    riDiepafi.Description = rm.GetString("EPIL_WINDOWS")
            End Select
        Next

        Dim riRadioEpilogiFragmou As RadioGroupItem
        For Each riRadioEpilogiFragmou In RadioEpilogiFragmou.Properties.Items
            Select Case riRadioEpilogiFragmou.Value.ToString
                Case "0"
                    riRadioEpilogiFragmou.Description = rm.GetString("SELECT_PERMANENT_DENTITION")
                Case "2"
                    riRadioEpilogiFragmou.Description = rm.GetString("SELECT_PRIMARY_DENTITION")
            End Select
        Next

        Dim riRadioScrollbarsPlanoy As RadioGroupItem
        For Each riRadioScrollbarsPlanoy In RadioScrollbarsPlanoy.Properties.Items
            Select Case riRadioScrollbarsPlanoy.Value.ToString
                Case "0"
                    riRadioScrollbarsPlanoy.Description = rm.GetString("WITHOUT_SCROLLBARS")
                Case "1"
                    riRadioScrollbarsPlanoy.Description = rm.GetString("WITH_SCROLLBARS")
                Case "2"
                    riRadioScrollbarsPlanoy.Description = rm.GetString("WITHOUT_SCROLLBARS_AND_PROPORTIONS")
            End Select
        Next

        Dim riProvoliOdont As RadioGroupItem
        For Each riProvoliOdont In RadioProvoliOdontPraksewn.Properties.Items
            Select Case riProvoliOdont.Value.ToString
                Case "Sxetikes"
                    riProvoliOdont.Description = rm.GetString("SXETIKES_ME_KATIGORIA")
                Case "AnaKatigoria"
                    riProvoliOdont.Description = rm.GetString("ANA_KATIGORIA")
                Case "OlesPanta"
                    riProvoliOdont.Description = rm.GetString("OLES_PANTA")
            End Select
        Next

        '----------------------------------------------------------------
        If PubObjDB.Connection.State = ConnectionState.Open Then

            'Γέφυρες
            lstBridges.Items.Clear()
            ' The "-1" key marks the first entry as the new-record choice, ahead of the stored
            ' bridges.
            Dim grItem As New cGeneralObject("-1", "-=" & rm.GetString("NEW_RECORD") & "=-")
            lstBridges.Items.Add(grItem)

            Dim objBridgeCollection As New cBridgesCollection
            With objBridgeCollection
                .oDB = PubObjDB
                .LoadObjectsInCollection(True)
            End With

            For Each objBridge As cBridge In objBridgeCollection
                With objBridge
                    ' The key is the bridge ID as text, and the caption is "title (application)";
                    ' a title "X" with application "Y" shows as "X (Y)".
                    Dim grItem2 As New cGeneralObject(.ID.ToString, String.Format("{0} ({1})", .ButtonTitle, .BridgeApplication))
                    ' The bridge object rides along on the list item, so a selected entry leads
                    ' straight back to its record.
                    grItem2.Obj = objBridge
                    lstBridges.Items.Add(grItem2)
                End With
            Next

        Else
            ' Without an open connection the bridge tab is hidden, since no bridges could be
            ' listed.
            TabGefyrwsi.PageVisible = False
        End If


        ' Puts back the state captured before loading, undoing any change the assignments above
        ' triggered.
        btnSave.Enabled = blnIsBtnSaveEnabled

        ' Cleared only after every editor has been filled.
        LoadingSettingsForFirstTime = False

        ' Called last so it sees the loaded sync checkbox and calendar selection.
        SetGoogleCalendarSyncUI()

    End Sub
End Class
