' Saves the options form and handles its events. UI choices go into the shared Nini config and
' into practice data, external-application bridges are stored through cBridge objects, and the
' Google Calendar sign-in and calendar choice are driven from here. SaveSettings is the main path:
' it checks for database changes, writes config keys and saves them, then handles bridges, Google
' sync fields, invoice settings and sync workers, in that order. The save button's Enabled state
' serves as the form's dirty flag. DataChanged sets it, a save clears it, failed validations set
' it again, and FormClosing asks the user when it is still on. A bridge list entry with Id "-1"
' stands for a bridge not yet saved.
Imports GenLib
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab
Imports MainWrk.TherapeiaWrk
Imports Nini.Config
Imports LidorSystems.Configuration.Ini
Imports LidorSystems.Configuration.Ini.Format
Imports Btech.Async
Imports LidorSystems.IntegralUI
Imports LidorSystems.IntegralUI.Lists
Imports LidorSystems.IntegralUI.Lists.ListView
Imports DevExpress.XtraEditors.Controls
Imports Bridges
Imports System.ComponentModel
Imports MainWrk
Imports System.IO.IsolatedStorage
Imports System.IO
Imports Google.Apis.Calendar.v3.Data
Imports Btech.Synchronization
Imports System.Configuration
Imports Google.Apis.Util.Store

Partial Class frmEpiloges
    Inherits DevExpress.XtraEditors.XtraForm

    'MUST be called from some UI element as a single iteration procedure and NOT as part of another iteration
    Public Sub SaveSettings()
        ' The Finally block turns the appointment check timer back on on every path, including
        ' both early Exit Sub returns, so the timer stays off only for the length of this call.
        Try

            '------------------------------DATABASE settings
            Dim boolDBSettingsChanged As Boolean = False
            Dim strDatabaseLocation As String
            ' Database keys are written only when the radio and text boxes differ from what is
            ' stored. If OpenForms(Me) returns True, the whole save is abandoned before any key is
            ' written.
            If DatabaseSettingsChanged() Then
                If Not OpenForms(Me) Then
                    ' The timer is paused before the database keys change; the Finally block
                    ' resumes it.
                    If Not PubFrmMain Is Nothing Then PubFrmMain.CheckRandevouTimer.Enabled = False

                    If radioLocalDB.Checked Then
                        strDatabaseLocation = "local"
                    Else
                        strDatabaseLocation = "remote"
                    End If
                    PubObjNini.Configs("Database").Set("DatabaseLocation", strDatabaseLocation)
                    PubObjNini.Configs("Database").Set("DatabaseRemotePath", txtRemoteDBPath.Text)
                    PubObjNini.Configs("Database").Set("DatabaseHost", txtHost.Text)

                    ' Marks that the connection must be rebuilt further down, after the config has
                    ' been saved.
                    boolDBSettingsChanged = True
                Else
                    Exit Sub
                End If
            End If

            '-------------AutomaticBackup-----------------------------------
            PubObjNini.Configs("Database").Set("AutomaticBackup", chAutoBackup.Checked)

            '-------------StoixeiaAstheni---------------------------------
            PubObjNini.Configs("Settings").Set("StoixeiaAstheni", RadioStoixeiaAstheni.SelectedIndex)

            '-----------------------Language-----------------------------------------------
            PubObjNini.Configs("Settings").Set("Locale", CType(cboLanguage.SelectedItem, cGeneralObject).Id)

            '--------------------UIStyle Kolpo & Gramma Englisi-------------------------------------
            PubObjNini.Configs("Settings").Set("UIStyle", RadioDiepafi.SelectedIndex)

            '------------LoadAppointmentsOnStartup
            PubObjNini.Configs("Settings").Set("LoadAppointmentsOnStartup", chLoadAppointments.Checked)

            '--------------LoadPatientListOnStartup
            PubObjNini.Configs("Settings").Set("LoadPatientListOnStartup", chLoadPatients.Checked)

            '------------LoadInvoiceListOnStartup
            PubObjNini.Configs("Settings").Set("LoadInvoiceListOnStartup", chLoadInvoiceList.Checked)

            '------------PaymentsRecall
            PubObjNini.Configs("Settings").Set("PaymentsRecall", chPaymentRecall.Checked)

            '------------AppointmentsRecall
            PubObjNini.Configs("Settings").Set("AppointmentsRecall", ChRecall.Checked)

            '------------AppointmentsRecallDays
            PubObjNini.Configs("Settings").Set("PaymentsRecallDays", NumPaymentRecallDays.EditValue)
            PubObjNini.Configs("Settings").Set("AppointmentsRecallDays", NumRecallDays.EditValue)

            '--------------ShowTreatmentWokrsForNewPatient
            PubObjNini.Configs("Settings").Set("ShowTreatmentWokrsForNewPatient", chPlanoShowTreatments.Checked)

            '--------------ShowPerioForNewPatient
            PubObjNini.Configs("Settings").Set("ShowPerioForNewPatient", chPlanoShowPerio.Checked)

            '--------------EpilogiFragmou
            PubObjNini.Configs("Settings").Set("EpilogiFragmou", RadioEpilogiFragmou.EditValue.ToString)

            '-----------ScrollbarsPlanoy
            PubObjNini.Configs("Settings").Set("ScrollbarsPlanoy", RadioScrollbarsPlanoy.EditValue.ToString)

            '-----------ProvoliOdontiatrikwnPraksewn
            PubObjNini.Configs("Settings").Set("ProvoliOdontiatrikwnPraksewn", RadioProvoliOdontPraksewn.EditValue.ToString)

            ' The treatment-plan controls hidden in the Load handler are still written above, so
            ' their keys take whatever values those hidden controls hold.
            PubObjNini.Save()
            ' Cleared here, before the bridge and Google steps, so a validation failure below only
            ' has to re-enable it to leave the form marked dirty.
            btnSave.Enabled = False

            ' The connection is rebuilt only when the database keys changed above, and only after
            ' PubObjNini.Save has run.
            If boolDBSettingsChanged Then CreateDBConnection()

            'Bridge stuff
            Dim bridgeValidation As DialogResult = ValidateBridgeData()
            ' ValidateBridgeData returns OK when the bridge can be saved. It returns No when a
            ' required field is missing, after it has already shown a message. It returns Abort
            ' when all bridge fields are empty, and in that case this block does nothing.
            If bridgeValidation = Windows.Forms.DialogResult.OK Then
                Dim oBrg As cGeneralObject = CType(lstBridges.SelectedItem, cGeneralObject)
                Dim oBridge As cBridge = Nothing
                Dim oNewBrgGeneralObject As cGeneralObject

                ' Id "-1" is the placeholder entry for a new bridge; any other entry carries its
                ' cBridge in Obj.
                If oBrg.Id = "-1" Then
                    'NEW BRIDGE
                    oBridge = New cBridge
                    oBridge.objDB = PubObjDB
                    FillBridgeObjectWithFormData(oBridge)
                    oBridge.Insert()

                    ' After Insert, the new ID becomes the list entry's Id, and the description is
                    ' "title (application path)". For example, title "Scan" and path "C:\scan.exe"
                    ' give "Scan (C:\scan.exe)".
                    oNewBrgGeneralObject = New cGeneralObject(oBridge.ID.ToString, String.Format("{0} ({1})", oBridge.ButtonTitle, oBridge.BridgeApplication))
                    oNewBrgGeneralObject.Obj = oBridge

                    ' Items.Add returns the index of the added entry, so the new bridge becomes
                    ' the selected item and the selection moves off the "-1" placeholder.
                    lstBridges.SelectedIndex = lstBridges.Items.Add(oNewBrgGeneralObject)
                Else
                    'EXISTING BRIDGE
                    oBridge = CType(oBrg.Obj, cBridge)
                    FillBridgeObjectWithFormData(oBridge)
                    ' Update writes the edited fields. The entry's description is then rebuilt so
                    ' the list shows the new title and path.
                    oBridge.Update()

                    oBrg.Obj = oBridge
                    oBrg.Description = String.Format("{0} ({1})", oBridge.ButtonTitle, oBridge.BridgeApplication)

                    lstBridges.SelectedValue = oBrg
                    lstBridges.Refresh()

                End If

                ' The bridge buttons are rebuilt after every insert or update so they match what
                ' was just stored.
                LoadBridgeButtons()
            ElseIf bridgeValidation = Windows.Forms.DialogResult.No Then
                ' A missing bridge field re-enables the save button, but the method does not
                ' return; it carries on with the Google and invoice steps.
                btnSave.Enabled = True
            End If

            ' Google sync and practice data are handled only when LoadDatabaseObjects is set, the
            ' same flag the Load handler uses to show the sync and invoice tabs.
            If LoadDatabaseObjects Then

                'Google Sync
                If ValidateGoogleSync() = Windows.Forms.DialogResult.OK Then
                    PracticeInfo.GooglePassword = txtGoogleRefreshToken.Text
                    PracticeInfo.GoogleCalendarSyncFlag = chSyncGoogleCalendar.Checked
                    PracticeInfo.GoogleCalendarDaysBefore = CInt(spinSyncGoogleCalDaysBefore.EditValue)
                    PracticeInfo.GoogleCalendarDaysAfter = CInt(spinSyncGoogleCalDaysAfter.EditValue)
                    ' The calendar GUID and name are replaced only when a calendar with a
                    ' non-blank Id is selected; otherwise PracticeInfo keeps its previous
                    ' calendar.
                    If Not cboGoogleCalendar.EditValue Is Nothing AndAlso CType(cboGoogleCalendar.EditValue, cGeneralObject).Id.Trim <> "" Then
                        PracticeInfo.GoogleCalendarGUID = CType(cboGoogleCalendar.EditValue, cGeneralObject).Id
                        PracticeInfo.GoogleCalendarName = CType(cboGoogleCalendar.EditValue, cGeneralObject).Description
                    End If
                Else
                    btnSave.Enabled = True
                    ' A failed Google check returns with the save button re-enabled. It skips
                    ' storing practice data, the invoice settings and the sync worker step, while
                    ' the config keys and bridge saved above stay saved.
                    Exit Sub
                End If

                ' PracticeInfo is stored first, then the shared PubPracticeInfo reloads so it
                ' reads the stored values.
                PracticeInfo.ApothikefsiStoixeiwn()
                PubPracticeInfo.LoadPracticeInfoData()

            End If

            '---------------------invoice stuff
            'Save the invoice settings, if changed.
            If CtlInvoiceSettings1.IsDirty Then
                ' Invoice settings are written only when their control reports unsaved changes.
                CtlInvoiceSettings1.SaveSettings(PracticeInfo)
            End If


            ' Reloaded again because the invoice step may have just changed practice data. The
            ' null check covers a shared object that was never created.
            If Not PubPracticeInfo Is Nothing Then PubPracticeInfo.LoadPracticeInfoData()

            'Start workers if Sync is turned on or stop sync if turned off.
            StartOrStopGoogleSyncWorkers(PracticeInfo)


        Catch ex As Exception
            ' Any exception shows the error dialog. The save button keeps whatever state it had
            ' when the failure happened.
            PubObjErr.ShowBadError(ex, "")
        Finally
            If Not PubFrmMain Is Nothing Then PubFrmMain.CheckRandevouTimer.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' Sets the Database AutomaticBackup key in the shared config object from the checkbox. It is
    ''' called both when the checkbox changes and after the form closes.
    ''' </summary>
    Private Sub AutoSaveSettingsOnClose()
        '----------------------------Auto Backup
        PubObjNini.Configs("Database").Set("AutomaticBackup", chAutoBackup.Checked)

    End Sub

    ''' <summary>
    ''' Shared handler for the Google sync, invoice and invoice-list edits. Any of them marks the
    ''' form dirty through the save button. The remote path, host and connection-test controls are
    ''' enabled only while the local database radio is unchecked.
    ''' </summary>
    Public Sub DataChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGoogleCalendar.EditValueChanged, chSyncGoogleCalendar.EditValueChanged, txtGoogleRefreshToken.EditValueChanged, spinSyncGoogleCalDaysAfter.EditValueChanged, spinSyncGoogleCalDaysBefore.EditValueChanged, CtlInvoiceSettings1.DataChanged, chLoadInvoiceList.CheckedChanged
        btnSave.Enabled = True
        txtRemoteDBPath.Enabled = Not radioLocalDB.Checked
        btnCheckDBConnection.Enabled = Not radioLocalDB.Checked
        txtHost.Enabled = Not radioLocalDB.Checked
    End Sub

    ''' <summary>
    ''' Copies the bridge edit fields into a cBridge. The application path is trimmed, and a timeout
    ''' that is not numeric becomes 0.
    ''' </summary>
    Private Sub FillBridgeObjectWithFormData(ByVal oBrg As cBridge)
        With oBrg
            .ButtonTitle = txtBridgeButtonTitle.Text
            .BridgeApplication = txtBridgeApplicationPath.Text.Trim
            .BridgeParameters = txtBridgeParameters.Text
            .BridgeHide = chBridgeHide.Checked
            .ProcessName = txtBridgeProcessName.Text
            ' For example, "abc" gives 0 and "15" gives 15. "2.5" passes IsNumeric and CInt rounds
            ' half to even, giving 2.
            .Timeout = CInt(IIf(IsNumeric(txtBridgeTimeout.Text), txtBridgeTimeout.Text, "0"))
        End With
    End Sub

    ''' <summary>
    ''' Does the reverse of FillBridgeObjectWithFormData, writing the timeout back as text, so 15
    ''' becomes "15".
    ''' </summary>
    Private Sub FillFormWithBridgeObject(ByVal oBrg As cBridge)
        With oBrg
            txtBridgeButtonTitle.Text = .ButtonTitle
            txtBridgeApplicationPath.Text = .BridgeApplication
            txtBridgeParameters.Text = .BridgeParameters
            chBridgeHide.Checked = .BridgeHide
            txtBridgeProcessName.Text = .ProcessName
            txtBridgeTimeout.Text = CStr(.Timeout)
        End With
    End Sub

    ''' <summary>
    ''' The first test uses untrimmed text, so a title of only spaces counts as content. The trimmed
    ''' checks then reject it: with title "  " and path "", the first test passes and the blank
    ''' title returns No. Before returning No, it switches to the bridge tab and names the empty
    ''' field.
    ''' </summary>
    Private Function ValidateBridgeData() As DialogResult
        If txtBridgeApplicationPath.Text <> "" Or txtBridgeButtonTitle.Text <> "" Or txtBridgeParameters.Text <> "" Then
            If txtBridgeButtonTitle.Text.Trim = "" Then
                TabGefyrwsi.Show()
                MessageBox.Show(String.Format(rm.GetString("PLEASE_FILL_IN_FIELD"), lblBridgeButtonTitle.Text), rm.GetString("CANNOT_SAVE"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return Windows.Forms.DialogResult.No
            ElseIf txtBridgeApplicationPath.Text.Trim = "" Then
                TabGefyrwsi.Show()
                MessageBox.Show(String.Format(rm.GetString("PLEASE_FILL_IN_FIELD"), lblBridgeApplicationPath.Text), rm.GetString("CANNOT_SAVE"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return Windows.Forms.DialogResult.No
            Else
                Return Windows.Forms.DialogResult.OK
            End If
        Else
            Return Windows.Forms.DialogResult.Abort
        End If
    End Function

    ''' <summary>
    ''' Blocks the save only when a token is present, sync is checked and no calendar is selected.
    ''' In that case it shows a message and opens the calendar list, which raises QueryPopUp to load
    ''' the calendars. Every other combination passes, including sync checked with no token.
    ''' </summary>
    Private Function ValidateGoogleSync() As DialogResult
        If txtGoogleRefreshToken.Text <> "" And chSyncGoogleCalendar.Checked And cboGoogleCalendar.EditValue Is Nothing Then
            MessageBox.Show(rm.GetString("PLEASE_SELECT_SYNC_CALENDAR"), "Google", MessageBoxButtons.OK)
            cboGoogleCalendar.ShowPopup()
            Return Windows.Forms.DialogResult.No
        Else
            Return Windows.Forms.DialogResult.OK
        End If
    End Function

    ''' <summary>
    ''' Compares the UI with the stored Database keys, using "local", "" and "" when a key is
    ''' missing. For example, a config with no Database keys, the local radio checked and empty
    ''' boxes gives False, so no connection rebuild is triggered.
    ''' </summary>
    Private Function DatabaseSettingsChanged() As Boolean
        Dim strDatabaseLocation As String
        If radioLocalDB.Checked Then
            strDatabaseLocation = "local"
        Else
            strDatabaseLocation = "remote"
        End If

        If strDatabaseLocation <> PubObjNini.Configs("Database").GetString("DatabaseLocation", "local") Or txtRemoteDBPath.Text <> PubObjNini.Configs("Database").GetString("DatabaseRemotePath", "") Or txtHost.Text <> PubObjNini.Configs("Database").GetString("DatabaseHost", "") Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The check must run before SaveSettings, because SaveSettings overwrites Locale and
        ' UIStyle and the stored values would then always match the UI.
        Try

            'Γλώσσα & Στυλ άλλαξε
            If CType(cboLanguage.SelectedItem, cGeneralObject).Id <> PubObjNini.Configs("Settings").GetString("Locale", "") Or RadioDiepafi.SelectedIndex <> PubObjNini.Configs("Settings").GetInt("UIStyle", 0) Then
                MessageBox.Show(rm.GetString("ALLAGES_META_EPANEKINISI"), PubAppName, MessageBoxButtons.OK)
            End If

            SaveSettings()
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub


    ''' <summary>
    ''' Runs after the form has closed by any route, so the auto-backup key is set from the checkbox
    ''' every time.
    ''' </summary>
    Private Sub frmEpiloges_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'MOVED TO PLACE FORM CLOSED THROUGH TEH X RATHER THAN CLOSE BUTTON
        AutoSaveSettingsOnClose()
    End Sub

    ''' <summary>
    ''' Asks only while the save button is enabled. Yes lets the form close without calling
    ''' SaveSettings; No cancels the close and keeps the unsaved edits on screen.
    ''' </summary>
    Private Sub frmEpiloges_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim bbtn As Microsoft.VisualBasic.MsgBoxStyle = MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo
        If btnSave.Enabled = True Then
            Select Case MsgBox(rm.GetString("Q_SAVE_CLOSE_WINDOW"), bbtn, PubAppName)
                Case MsgBoxResult.Yes
                    e.Cancel = False
                    Exit Sub
                Case MsgBoxResult.No
                    e.Cancel = True
                    Exit Sub
            End Select
        End If
    End Sub

    Private Sub frmEpiloges_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Every character the form receives in KeyPress is appended to PubUpdateBETA, which the
        ' Load handler clears each time the form opens.
        PubUpdateBETA = PubUpdateBETA & e.KeyChar
    End Sub

    Private Sub frmEpiloges_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        PubUpdateBETA = ""
        PubObjFrm.LoadFormPosition(Me)

        ' The sync and invoice tabs show only when database objects are loaded and the active
        ' user's role allows each one.
        TabSync.PageVisible = LoadDatabaseObjects AndAlso PubActiveUserRole.DisplayGoogleCalendarSyncSettings
        TabInvoices.PageVisible = LoadDatabaseObjects AndAlso PubActiveUserRole.DisplayInvoiceSettings

        ' The treatment-plan tab is removed and its three controls hidden on every load, yet
        ' SaveSettings still writes their values.
        XtraTabControl1.TabPages.Remove(TabPlanoTherapeias)

        chPlanoShowTreatments.Visible = False
        chPlanoShowPerio.Visible = False
        RadioEpilogiFragmou.Visible = False

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub btnSettingsPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            'Get full path to user.config
            Dim cfg As System.Configuration.Configuration = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.PerUserRoamingAndLocal)
            Dim fi As New IO.FileInfo(cfg.FilePath)

            'Open folder with user.config
            Process.Start("""" & fi.Directory.ToString & """")
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub

    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If MessageBox.Show(rm.GetString("SURE_RESET_PROEPILOGES"), PubAppName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' My.Settings.Reset restores the application settings to their defaults, and
                ' PubObjFrm.SaveSettings is called after it.
                My.Settings.Reset()
                PubObjFrm.SaveSettings()
            End If
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub

    Private Sub txtRemoteDBPath_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Only the first editor button opens the picker. The dialog result is not checked; a
            ' cancelled new dialog leaves FileName empty, so the box keeps its old text.
            If e.Button.Index = 0 Then
                Dim dlg As New OpenFileDialog
                dlg.Title = rm.GetString("SELECT_DATABASE")
                dlg.Filter = rm.GetString("DB_FILE_TYPE")
                dlg.ShowDialog()
                Dim strpath As String = dlg.FileName
                If strpath <> "" Then
                    txtRemoteDBPath.Text = strpath
                End If
            End If
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try

    End Sub

    Private Sub btnCheckDBConnection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheckDBConnection.Click
        Try
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            btnCheckDBConnection.Enabled = False
            ' DoEvents lets the disabled button and wait cursor repaint before the check blocks
            ' the UI thread. The success message shows only if CheckDatabaseConnection does not
            ' throw; it tests the values typed in the boxes, not the saved config.
            System.Windows.Forms.Application.DoEvents()
            CheckDatabaseConnection(txtHost.Text, txtRemoteDBPath.Text, radioLocalDB.Checked)
            MessageBox.Show(rm.GetString("DATABASE_CONNECTION_SUCCEEDED"), rm.GetString("DATABASE"), MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, rm.GetString("DATABASE_CONNECTION_FAILED"))
        Finally
            btnCheckDBConnection.Enabled = True
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub btnTerminate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Cleanup runs first. End then stops the process at once, so neither FormClosing nor
        ' FormClosed runs and unsaved edits are dropped.
        Cleanup()
        End
    End Sub

    Private Sub txtBridgeApplicationPath_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Uses the same picker pattern as the database path, with a filter for all file types.
            If e.Button.Index = 0 Then
                Dim dlg As New OpenFileDialog
                dlg.Filter = rm.GetString("ALL_FILE_TYPES")
                dlg.ShowDialog()
                Dim strpath As String = dlg.FileName
                If strpath <> "" Then
                    txtBridgeApplicationPath.Text = strpath
                End If
            End If
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub

    Private Sub lstBridges_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

    End Sub

    Private Sub lstBridges_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Delete removes the selected bridge after confirmation, ignoring an empty selection and
        ' the "-1" placeholder. It deletes from the database, then removes the list entry, then
        ' rebuilds the bridge buttons.
        If e.KeyCode = Keys.Delete Then
            Dim oBrg As cGeneralObject = CType(lstBridges.SelectedValue, cGeneralObject)
            If oBrg IsNot Nothing AndAlso oBrg.Id <> "-1" Then
                'CONFIRM
                If MessageBox.Show(rm.GetString("Q_DELETE"), rm.GetString("DELETE"), MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                    Dim oBridge As cBridge = CType(oBrg.Obj, cBridge)
                    oBridge.objDB = PubObjDB
                    oBridge.Delete()
                    lstBridges.Items.RemoveAt(lstBridges.SelectedIndex)
                    LoadBridgeButtons()
                End If
            End If
        End If
    End Sub

    Private Sub lstBridges_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'When the user selects a bridge from the list, 
        'the bridge fields should be loaded with bridge settings

        If lstBridges.SelectedItem Is Nothing Then Exit Sub
        ' Filling the fields can raise edit events. The button state is captured here and restored
        ' at the end, so merely selecting a bridge leaves the dirty state as it was.
        Dim saveButtonEnabled As Boolean = btnSave.Enabled
        Dim oBrg As cGeneralObject = CType(lstBridges.SelectedItem, cGeneralObject)
        ' The "-1" placeholder clears the fields for a new bridge, with the timeout set to "0"; a
        ' real entry loads from the cBridge in its Obj.
        If oBrg.Id = "-1" Then
            'NEW BRIDGE

            txtBridgeButtonTitle.Text = ""
            txtBridgeParameters.Text = ""
            txtBridgeApplicationPath.Text = ""
            chBridgeHide.Checked = False
            txtBridgeProcessName.Text = ""
            txtBridgeTimeout.Text = "0"
        Else
            'EXISTING Bridge

            Dim oBridge As New cBridge

            oBridge = CType(oBrg.Obj, cBridge)
            FillFormWithBridgeObject(oBridge)

        End If
        btnSave.Enabled = saveButtonEnabled

    End Sub


    Private Sub btnRestoreDatabase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestoreDatabase.Click
        Try
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            ' A new restore form is created and shown modally only when PubFrmRestore is Nothing;
            ' otherwise the existing one is activated.
            If PubFrmRestore Is Nothing Then
                PubFrmRestore = New frmRestore
                PubFrmRestore.StartPosition = FormStartPosition.CenterScreen
                PubFrmRestore.ShowDialog()
            Else
                PubFrmRestore.Activate()
            End If

        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try

    End Sub

    Private Sub btnBackupDatabase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackupDatabase.Click
        Try
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            ' Follows the same single-instance pattern as the restore button, through
            ' PubFrmBackup.
            If PubFrmBackup Is Nothing Then
                PubFrmBackup = New frmBackup
                PubFrmBackup.StartPosition = FormStartPosition.CenterScreen
                PubFrmBackup.ShowDialog()
            Else
                PubFrmBackup.Activate()
            End If

        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Each committed change of the checkbox copies its new state into the config key; a change
    ''' cancelled in EditValueChanging never reaches here.
    ''' </summary>
    Private Sub chAutoBackup_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chAutoBackup.CheckedChanged
        AutoSaveSettingsOnClose()

    End Sub

    Private Sub chAutoBackup_EditValueChanging(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles chAutoBackup.EditValueChanging

        ' During the first settings load, the handler returns without prompting or touching the
        ' backup workers.
        If LoadingSettingsForFirstTime Then Exit Sub

        ' EditValueChanging fires before the value changes, so Checked still holds the old state.
        ' True means the user is switching backups off; False means they are switching on and a
        ' worker is added at once.
        If chAutoBackup.Checked Then
            'Automatic backups are running now.
            'Deactivate automatic backups.

            If MessageBox.Show(rm.GetString("AUTOMATIC_BACKUP_DEACTIVATION_WARNING"), rm.GetString("AUTOMATIC_BACKUP"), MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                ' The worker is removed only on Yes, and No is the default button. Setting
                ' e.Cancel otherwise keeps the box checked and the backups running.
                RemoveBackupWorker()
            Else
                'If the user does not confirm the cancelation of the 
                'automatic backups then the automatic backups need to be running.
                e.Cancel = True
            End If

        Else
            'Automatic backup is not running now.
            'Start it.
            AddBackupWorker()

        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the list every time the popup opens. The list is cleared, a synchronizer is
    ''' authenticated with the token currently in the box, and each calendar whose access role is
    ''' not "reader" is added as cGeneralObject(Id, Summary). SaveSettings later reads these as the
    ''' GUID and name. On an error, the list keeps whatever was added before it.
    ''' </summary>
    Private Sub cboGoogleCalendar_QueryPopUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles cboGoogleCalendar.QueryPopUp
        Try
            Cursor.Current = Cursors.WaitCursor
            cboGoogleCalendar.Properties.Items.Clear()

            'Create the calendar synchronizer
            Dim oSync As New MeldeRioGoogleCalendarSynchronizer
            oSync.SetSyncronizationSettings()
            oSync.RefreshToken = txtGoogleRefreshToken.Text
            oSync.Authenticate()

            For Each calendar As CalendarListEntry In oSync.GetCalendarList()
                'We want to retrieve only the calendars that we cann actually write on.
                If calendar.AccessRole <> "reader" Then
                    cboGoogleCalendar.Properties.Items.Add(New cGeneralObject(calendar.Id, calendar.Summary))
                End If


            Next

        Catch ex As Exception
            HangleGoogleCalendarSyncExceptions(ex, True)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>"Token received" shows only with a token in its box.</summary>
    Private Sub txtGoogleRefreshToken_EditValueChanged(sender As Object, e As System.EventArgs) Handles txtGoogleRefreshToken.EditValueChanged
        lblTokenRecieved.Visible = txtGoogleRefreshToken.Text <> ""
    End Sub

    ''' <summary>Signs in to Google for a new refresh token and then opens the list of its calendars.</summary>
    Private Sub btnGetRefreshToken_Click(sender As Object, e As System.EventArgs) Handles btnGetRefreshToken.Click
        Try
            Cursor.Current = Cursors.WaitCursor
            txtGoogleRefreshToken.Text = Google.Apis.Auth.OAuth2.GoogleSignIn.GetRefreshToken()
            ' Opening the popup raises QueryPopUp, which loads the calendars using the token just
            ' written to the box.
            cboGoogleCalendar.ShowPopup()
        Catch ex As Exception
            HangleGoogleCalendarSyncExceptions(ex, True)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Public Sub chSyncGoogleCalendar_CheckedChanged(sender As Object, e As System.EventArgs) Handles chSyncGoogleCalendar.CheckedChanged
        ' Each change of the sync checkbox refreshes the related controls through
        ' SetGoogleCalendarSyncUI.
        SetGoogleCalendarSyncUI()
    End Sub

End Class
