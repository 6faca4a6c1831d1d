Imports Bridges
Imports Eortologio
Imports MainWrk
Imports GenLib
Imports DevExpress.XtraReports.UI
Imports System.Threading.Thread
Imports DotNetOpenAuth
Imports System.Text
Imports System.Windows

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form
    Implements IEpilogiAstheni

#Region " MAIN MENU MEMBERS "

    ''' <summary>
    ''' Runs one main-menu command, chosen by the Name of the bar item. BarManager1_ItemClick passes
    ''' the clicked item's Name, IRCNickError passes BarRithmiseisSyzitisewn.Name, and bridge items
    ''' arrive as the literal key "Bridge". A key that matches no Case does nothing. Most windows
    ''' follow one pattern: if the Pub* variable is Nothing, a new form is built, parented to this
    ''' MDI frame and shown; otherwise the existing window is only activated.
    ''' </summary>
    Public Sub menuClick(ByVal Key As String)
        ' While a database restore is flagged, every command is refused with a beep. This includes
        ' Exit and the chat settings that a nick error opens.
        If PubRestoringDatabase Then
            Beep()
            Exit Sub
        End If
        ' The Cases compare strings in order, so if two bar items ever shared a Name, only the
        ' first matching Case would run. The "Bridge" key depends on this, because every bridge
        ' item carries that one Name.
        Select Case Key
            Case BarPlirofories_Iatriou.Name
                'ΣΤΟΙΧΕΙΑ ΙΑΤΡΟΥ
                Try
                    ' The permission check comes before the wait cursor. Exit Sub inside the Try
                    ' still runs the Finally, so the cursor is restored either way.
                    If Not PubActiveUserRole.DisplayPracticeInfo Then
                        MessageBox.Show(rm.GetString("NO_PERMISSION"), PubAppName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                    Cursor.Current = Cursors.WaitCursor
                    'GET LAST PRACTICE SETTINGS FROM DATABASE
                    If PubFrmPractice Is Nothing Then
                        ' The practice window is kept in PubFrmPractice, so a second click
                        ' activates it instead of opening a copy.
                        PubFrmPractice = New frmPracticeInfo
                        PubFrmPractice.MdiParent = Me
                        ' The controls are filled from the database before Show, so the window
                        ' first appears with its values already in place.
                        PubFrmPractice.InitControlValues()
                        PubFrmPractice.Show()
                    Else
                        PubFrmPractice.Activate()
                    End If
                Catch ex As Exception
                    PubObjErr.ShowBadError(ex, "")
                Finally
                    Cursor.Current = Cursors.Default
                End Try
            Case BarUserPermissions.Name
                'ΔΙΑΧΕΙΡΗΣΗ ΧΡΗΣΤΩΝ
                Try
                    Cursor.Current = Cursors.WaitCursor
                    ' This uses the same single-instance pattern, keyed on PubFrmUserPermissions.
                    If PubFrmUserPermissions Is Nothing Then
                        PubFrmUserPermissions = New frmUserPermissions
                        PubFrmUserPermissions.MdiParent = Me
                        PubFrmUserPermissions.StartPosition = FormStartPosition.CenterScreen
                        PubFrmUserPermissions.Show()
                        ' The user list is initialised only after the window is shown. A failure
                        ' here lands in the Catch below with the form already created and visible.
                        PubFrmUserPermissions.CtlUserPermissionsTabContainer.CtlListUsers.InitControl()
                    Else
                        PubFrmUserPermissions.Activate()
                    End If

                Catch ex As Exception
                    PubObjErr.ShowBadError(ex, "")
                    ' The half-built window is disposed and the variable cleared. Without this,
                    ' the next click would take the Else branch and activate the broken form
                    ' instead of building a new one.
                    If PubFrmUserPermissions IsNot Nothing Then
                        PubFrmUserPermissions.Dispose()
                        PubFrmUserPermissions = Nothing
                    End If
                Finally
                    Cursor.Current = Cursors.Default
                End Try
            Case BarBackup.Name
                'ΑΝΤΙΓΡΑΦΗ ΑΣΦΑΛΕΙΑΣ 
                Try
                    Cursor.Current = Cursors.WaitCursor
                    ' The backup window is a single instance held in PubFrmBackup, and it is
                    ' activated if it is already open.
                    If PubFrmBackup Is Nothing Then
                        PubFrmBackup = New frmBackup
                        PubFrmBackup.MdiParent = Me
                        PubFrmBackup.StartPosition = FormStartPosition.CenterScreen
                        PubFrmBackup.Show()
                    Else
                        PubFrmBackup.Activate()
                    End If
                Catch ex As Exception
                    PubObjErr.ShowBadError(ex, "")
                Finally
                    Cursor.Current = Cursors.Default
                End Try
            Case BarRestore.Name
                'ΕΠΑΝΑΦΟΡΑ ΑΠΟ ΑΝΤΙΓΡΑΦΟ ΑΣΦΑΛΕΙΑΣ
                Try
                    Cursor.Current = Cursors.WaitCursor
                    ' The restore window is a single instance held in PubFrmRestore, opened the
                    ' same way as the backup window.
                    If PubFrmRestore Is Nothing Then
                        PubFrmRestore = New frmRestore
                        PubFrmRestore.MdiParent = Me
                        PubFrmRestore.StartPosition = FormStartPosition.CenterScreen
                        PubFrmRestore.Show()
                    Else
                        PubFrmRestore.Activate()
                    End If
                Catch ex As Exception
                    PubObjErr.ShowBadError(ex, "")
                Finally
                    Cursor.Current = Cursors.Default
                End Try
            Case BarCompact.Name
                'ΣΥΜΠΑΓΟΠΟΙΗΣΗ ΔΕΔΟΜΕΝΩΝ
                Try
                    Cursor.Current = Cursors.WaitCursor
                    ' The compact window is a single instance held in PubFrmCompactDB.
                    If PubFrmCompactDB Is Nothing Then
                        PubFrmCompactDB = New frmCompactDB
                        PubFrmCompactDB.MdiParent = Me
                        PubFrmCompactDB.StartPosition = FormStartPosition.CenterScreen
                        PubFrmCompactDB.Show()
                    Else
                        PubFrmCompactDB.Activate()
                    End If
                Catch ex As Exception
                    PubObjErr.ShowBadError(ex, "")
                Finally
                    Cursor.Current = Cursors.Default
                End Try
            Case BarExportData.Name
                'ΕΞΑΓΩΓΗ ΔΕΔΟΜΕΝΩΝ ΣΤΟ OUTLOOK
                Try
                    Cursor.Current = Cursors.WaitCursor
                    If PubFrmExport Is Nothing Then
                        PubFrmExport = New frmExport
                        ' Unlike most windows here, the export form runs InitControls before
                        ' MdiParent and Show, so an initialisation failure means the window is
                        ' never shown.
                        PubFrmExport.InitControls()
                        PubFrmExport.MdiParent = Me
                        PubFrmExport.StartPosition = FormStartPosition.CenterScreen
                        PubFrmExport.Show()
                    Else
                        PubFrmExport.Activate()
                    End If
                Catch ex As Exception
                    ' Any failure is reported with the OUTLOOK_NOT_FOUND text, whatever the actual
                    ' cause of the exception.
                    PubObjErr.ShowBadError(ex, rm.GetString("OUTLOOK_NOT_FOUND"))
                    ' The variable is cleared without Dispose, so the next click tries to create
                    ' the form again instead of activating the failed one.
                    PubFrmExport = Nothing
                Finally
                    Cursor.Current = Cursors.Default
                End Try
            ' Closing the main form goes through its normal Close path, the same as the window's
            ' close button.
            Case BarExit.Name
                'ΕΞΟΔΟΣ   
                Me.Close()
            Case BarPatients.Name
                'ΑΣΘΕΝΕΙΣ  
                Try
                    ' No wait cursor is set before this call, but the Finally still resets it to
                    ' the default.
                    LoadListAstheneis(Me)
                Catch ex As Exception
                    PubObjErr.ShowBadError(ex, "")
                Finally
                    Cursor.Current = Cursors.Default
                End Try
            Case BarAppointments.Name
                'ΠΡΟΓΡΑΜΜΑ 
                Try
                    ' The Boolean True and Date.MinValue are passed to LoadAppointments unchanged.
                    LoadAppointments(Me, True, Date.MinValue)
                Catch ex As Exception
                    PubObjErr.ShowBadError(ex, "")
                Finally
                    Cursor.Current = Cursors.Default
                End Try
            ' The False argument marks this as a user request rather than the start-up call. Per
            ' EidopoiiseisClick, only the start-up call closes the recalls window when there is
            ' nothing to show. This Case has no Try, so an exception goes to the caller.
            Case BarRecalls.Name
                'ΕΙΔΟΠΟΙΗΣΕΙΣ
                EidopoiiseisClick(False)
            Case BarEsodaEksoda.Name
                'ΕΙΣΠΡΑΞΕΙΣ - ΕΞΟΔΑ
                Try
                    LoadEsodaEksoda(Me)
                Catch ex As Exception
                    PubObjErr.ShowBadError(ex, "")
                Finally
                    Cursor.Current = Cursors.Default
                End Try
            Case BarContacts.Name
                'ΕΠΑΦΕΣ
                Try
                    LoadListContacts(Me)
                Catch ex As Exception
                    PubObjErr.ShowBadError(ex, "")
                Finally
                    Cursor.Current = Cursors.Default
                End Try

            Case BarInvoices.Name
                'ΑΠΟΔΕΙΞΕΙΣ
                Try
                    Cursor.Current = Cursors.WaitCursor
                    LoadInvoiceList(Me)
                Catch ex As Exception
                    PubObjErr.ShowBadError(ex, "")
                    ' The invoice list variable is cleared on failure, so the next click starts a
                    ' fresh load.
                    PubFrmListInvoices = Nothing
                Finally
                    Cursor.Current = Cursors.Default
                End Try
            Case BarImagesAndScan.Name
                'ΕΙΚΟΝΕΣ - ΣΑΡΩΤΗΣ
                Try
                    Cursor.Current = Cursors.WaitCursor
                    If PubFrmImgAndScan Is Nothing Then
                        PubFrmImgAndScan = New frmImagesScanerAndBrowser
                        PubFrmImgAndScan.MdiParent = Me
                        PubFrmImgAndScan.Show()
                        ' DoEvents processes pending window messages, so the new window can paint
                        ' before LoadDocuments does its slower work.
                        Application.DoEvents()
                        PubFrmImgAndScan.CtlImageScanAndBrowse1.LoadDocuments()
                    Else
                        PubFrmImgAndScan.Activate()
                    End If
                Catch ex As Exception
                    PubObjErr.ShowBadError(ex, "")
                Finally
                    Cursor.Current = Cursors.Default
                End Try

            Case BarOdontotexnites.Name
                'ΟΔΟΝΤΟΤΕΧΝΙΤΕΣ 
                Try
                    Cursor.Current = Cursors.WaitCursor
                    ' The dental technicians list is a single instance held in
                    ' PubFrmLstOdontotexnites.
                    If PubFrmLstOdontotexnites Is Nothing Then
                        PubFrmLstOdontotexnites = New frmListOdontotexnites
                        PubFrmLstOdontotexnites.MdiParent = Me
                        PubFrmLstOdontotexnites.StartPosition = FormStartPosition.CenterScreen
                        PubFrmLstOdontotexnites.Show()
                    Else
                        PubFrmLstOdontotexnites.Activate()
                    End If
                Catch ex As Exception
                    PubObjErr.ShowBadError(ex, "")
                Finally
                    Cursor.Current = Cursors.Default
                End Try
            Case BarPromitheftes.Name
                'ΠΡΟΜΗΘΕΥΤΕΣ
                Try
                    Cursor.Current = Cursors.WaitCursor
                    ' The suppliers list is a single instance held in PubFrmLstPromitheftes.
                    If PubFrmLstPromitheftes Is Nothing Then
                        PubFrmLstPromitheftes = New frmListPromitheftes
                        PubFrmLstPromitheftes.MdiParent = Me
                        PubFrmLstPromitheftes.StartPosition = FormStartPosition.CenterScreen
                        PubFrmLstPromitheftes.Show()
                    Else
                        PubFrmLstPromitheftes.Activate()
                    End If
                Catch ex As Exception
                    PubObjErr.ShowBadError(ex, "")
                Finally
                    Cursor.Current = Cursors.Default
                End Try
            Case BarFarmaka.Name
                'ΦΑΡΜΑΚΑ
                Try
                    Cursor.Current = Cursors.WaitCursor
                    ' The medicines list is a single instance held in PubFrmLstFarmaka.
                    If PubFrmLstFarmaka Is Nothing Then
                        PubFrmLstFarmaka = New frmListFarmaka
                        PubFrmLstFarmaka.MdiParent = Me
                        PubFrmLstFarmaka.StartPosition = FormStartPosition.CenterScreen
                        PubFrmLstFarmaka.Show()
                    Else
                        PubFrmLstFarmaka.Activate()
                    End If
                Catch ex As Exception
                    PubObjErr.ShowBadError(ex, "")
                Finally
                    Cursor.Current = Cursors.Default
                End Try
            Case BarAsfalistikoiForeis.Name
                'ΑΣΦΑΛΙΣΤΙΚΑ ΤΑΜΕΙΑ 
                Try
                    Cursor.Current = Cursors.WaitCursor
                    If PubFrmLstAsfalistikaTameia Is Nothing Then
                        PubFrmLstAsfalistikaTameia = New frmListAsfalistikaTameia
                        PubFrmLstAsfalistikaTameia.MdiParent = Me
                        PubFrmLstAsfalistikaTameia.StartPosition = FormStartPosition.CenterScreen
                        PubFrmLstAsfalistikaTameia.Show()
                    Else
                        PubFrmLstAsfalistikaTameia.Activate()
                    End If
                Catch ex As Exception
                    PubObjErr.ShowBadError(ex, "")
                    ' As with user permissions, a failed insurance-funds window is disposed and
                    ' its variable cleared, so the next click rebuilds it.
                    If PubFrmLstAsfalistikaTameia IsNot Nothing Then
                        PubFrmLstAsfalistikaTameia.Dispose()
                        PubFrmLstAsfalistikaTameia = Nothing
                    End If

                Finally
                    Cursor.Current = Cursors.Default
                End Try
            Case BarAppointmentLabels.Name
                'ΟΜΑΔΕΣ ΡΑΝΤΕΒΟΥ
                Try
                    LoadListAppointmentLabels(Me)
                Catch ex As Exception
                    PubObjErr.ShowBadError(ex, "")
                Finally
                    Cursor.Current = Cursors.Default
                End Try
            Case BarEortologio.Name
                'ΗΜΕΡΟΛΟΓΙΟ
                Try
                    Cursor.Current = Cursors.WaitCursor
                    If PubfrmEortologio Is Nothing Then
                        ' The calendar library's shared state must be set up before its form is
                        ' created. That means the error handler, the app path taken from the
                        ' calendar file's folder, the settings file and its controller, and then
                        ' the calendar data file.
                        Eortologio.modPub.PubErr = PubObjErr
                        Eortologio.modPub.PubAppPath = pubEortologioFile.Directory.ToString
                        Eortologio.modPub.CreateSettingsFile()
                        Eortologio.modPub.PubSettings = New cSettingsControler
                        Eortologio.modPub.PubSettings.DatabaseFile = Eortologio.modPub.pubSettingsFile
                        ' The calendar file is chosen by the two-letter UI language. For example,
                        ' an el-GR culture gives "el" and an en-US culture gives "en".
                        Eortologio.modPub.CreateEortologioFileByISOLang(My.Application.UICulture.TwoLetterISOLanguageName)
                        Dim oEortes As New cEortesControler
                        Eortologio.modPub.PubEortes = oEortes
                        Eortologio.modPub.PubEortes.DatabaseFile = Eortologio.modPub.pubEortologioFile
                        PubfrmEortologio = New frmEortologio
                        PubfrmEortologio.OverrideSaveLoad = True
                        PubfrmEortologio.bLoadWindowState = False
                        PubfrmEortologio.MdiParent = Me
                        Eortologio.modPub.PubEortes = oEortes
                        ' The close event reaches frmEortologioEvents, which sets PubfrmEortologio
                        ' to Nothing. That is what lets a later click create a new calendar
                        ' instead of activating a closed one.
                        PubfrmEortologio.frmEortologioEventsDel = New frmEortologio.frmEortologioEventsDelegate(AddressOf frmEortologioEvents)
                        PubfrmEortologio.StartPosition = FormStartPosition.CenterScreen
                        ' The save button, programmer info and more-link are switched off, and the
                        ' month is painted, all before Show.
                        PubfrmEortologio.btnSaveEnabled(False)
                        PubfrmEortologio.PaintMonthDays()
                        PubfrmEortologio.ProgrammerInfo(False)
                        PubfrmEortologio.MoreLink(False)
                        PubfrmEortologio.Show()
                        ' Today's date becomes active only after the window is shown. Now.Date
                        ' drops the time part.
                        PubfrmEortologio.SetActiveDate(Now.Date)
                    Else
                        PubfrmEortologio.Activate()
                    End If
                Catch ex As Exception
                    PubObjErr.ShowBadError(ex, "")
                    If PubfrmEortologio IsNot Nothing Then
                        ' If any setup step fails, the form is disposed and the variable cleared,
                        ' so the Else branch never activates a half-configured calendar.
                        PubfrmEortologio.Dispose()
                        PubfrmEortologio = Nothing
                    End If

                Finally
                    Cursor.Current = Cursors.Default
                End Try
            Case BarOdontiatrikesErgasies.Name
                'ΟΔΟΝΤΙΑΤΡΙΚΕΣ ΕΡΓΑΣΙΕΣ
                Try
                    LoadListTreatmentWorks(Me)
                Catch ex As Exception
                    PubObjErr.ShowBadError(ex, "")
                Finally
                    Cursor.Current = Cursors.Default
                End Try
            Case BarTreatmentCategories.Name
                'ΚΑΤΗΓΟΡΙΕΣ ΘΕΡΑΠΕΙΑΣ   
                Try
                    LoadListTreatmentCategories(Me)
                Catch ex As Exception
                    PubObjErr.ShowBadError(ex, "")
                Finally
                    Cursor.Current = Cursors.Default
                End Try
            Case BarEpiloges.Name
                Try
                    Cursor.Current = Cursors.WaitCursor
                    If PubFrmEpiloges Is Nothing Then
                        PubFrmEpiloges = New frmEpiloges
                        PubFrmEpiloges.MdiParent = Me
                        PubFrmEpiloges.Show()
                        ' Settings are loaded after Show, so the window is already visible while
                        ' they load.
                        PubFrmEpiloges.LoadSettings()
                    Else
                        PubFrmEpiloges.Activate()
                    End If
                Catch ex As Exception
                    PubObjErr.ShowBadError(ex, "")
                Finally
                    Cursor.Current = Cursors.Default
                End Try
            Case BarAnaforaProteinomenoSxedioTHerapeias.Name
                'ΠΡΟΤΕΙΝΟΜΕΝΟ ΣΧΕΔΙΟ ΘΕΡΑΠΕΙΑΣ
                Try
                    ' The current patient is passed as is. It is Nothing when none was picked, or
                    ' after the Delete button cleared it.
                    ShowFrmProteinomenoSxedioTherapeias(PubEpilegmenosAsthenis, Nothing)
                Catch ex As Exception
                    PubObjErr.ShowBadError(ex, "")
                Finally
                    Cursor.Current = Cursors.Default
                End Try
            Case BarAnaforaProsarmosimi.Name
                'ΕΚΤΥΠΩΣΗ ΑΝΑΦΟΡΩΝ - ΠΡΟΣΑΡΜΟΣΗΜΗ ΑΝΑΦΟΡΑ
                Try
                    Cursor.Current = Cursors.WaitCursor
                    ' Report windows are not kept in any variable, so each click opens another
                    ' instance. Every report form here is shown first and then given Init.
                    Dim frmReportProsarmosimi As New frmReportProsarmosimi
                    frmReportProsarmosimi.MdiParent = Me
                    frmReportProsarmosimi.StartPosition = FormStartPosition.CenterScreen
                    frmReportProsarmosimi.Show()
                    frmReportProsarmosimi.Init()
                Catch ex As Exception
                    PubObjErr.ShowBadError(ex, "")
                Finally
                    Cursor.Current = Cursors.Default
                End Try
            Case BarAnaforaPistopOdontolEksetasis.Name
                'ΕΚΤΥΠΩΣΗ ΑΝΑΦΟΡΩΝ - ΠΙΣΤΟΠΟΙΗΤΙΚΟ ΟΔΟΝΤΟΛΟΓΙΚΗΣ ΕΞΕΤΑΣΗΣ 
                Try
                    Cursor.Current = Cursors.WaitCursor
                    Dim frmReportPistopOdontolEksetasis As New frmReportPistopOdontolEksetasis
                    frmReportPistopOdontolEksetasis.MdiParent = Me
                    frmReportPistopOdontolEksetasis.StartPosition = FormStartPosition.CenterScreen
                    frmReportPistopOdontolEksetasis.Show()
                    frmReportPistopOdontolEksetasis.Init()
                Catch ex As Exception
                    PubObjErr.ShowBadError(ex, "")
                Finally
                    Cursor.Current = Cursors.Default
                End Try
            Case BarAnaforaGnomatefsi.Name
                'ΕΚΤΥΠΩΣΗ ΑΝΑΦΟΡΩΝ -  ΓΝΩΜΑΤΕΥΣΗ   
                Try
                    Cursor.Current = Cursors.WaitCursor
                    Dim frmReportGnwmatefsi As New frmReportGnwmatefsi
                    frmReportGnwmatefsi.MdiParent = Me
                    frmReportGnwmatefsi.StartPosition = FormStartPosition.CenterScreen
                    frmReportGnwmatefsi.Show()
                    frmReportGnwmatefsi.Init()
                Catch ex As Exception
                    PubObjErr.ShowBadError(ex, "")
                Finally
                    Cursor.Current = Cursors.Default
                End Try
            Case BarAnaforaListaAsthenwn.Name
                'ΕΚΤΥΠΩΣΗ ΑΝΑΦΟΡΩΝ - ΛΙΣΤΑ ΑΣΘΕΝΩΝ  
                Try
                    Cursor.Current = Cursors.WaitCursor
                    Dim frmReportListAstheneisX As New frmReportListAstheneisX
                    frmReportListAstheneisX.MdiParent = Me
                    frmReportListAstheneisX.StartPosition = FormStartPosition.CenterScreen
                    frmReportListAstheneisX.Show()
                    ' The database is set on the report's patient collection before Init runs.
                    frmReportListAstheneisX.colAstheneis.oDB = PubObjDB
                    frmReportListAstheneisX.Init()
                Catch ex As Exception
                    PubObjErr.ShowBadError(ex, "")
                Finally
                    Cursor.Current = Cursors.Default
                End Try
            Case BarAnaforaListaAsthenwnLogariasmwn.Name
                'ΕΚΤΥΠΩΣΗ ΑΝΑΦΟΡΩΝ - LIST AΣΘΕΝΕΙΣ X - ΛΟΓΑΡΙΑΣΜΟΙ ΑΣΘΕΝΟΥΣ ΓΙΑ ΠΡΟΕΠΙΛΕΓΜΕΝΟ ΑΣΘΕΝΗ
                Try
                    Cursor.Current = Cursors.WaitCursor
                    Dim frmReportAsthenisLogTreatΧ As New frmReportAsthenisLogTreatΧ
                    frmReportAsthenisLogTreatΧ.MdiParent = Me
                    frmReportAsthenisLogTreatΧ.StartPosition = FormStartPosition.CenterScreen
                    frmReportAsthenisLogTreatΧ.Show()
                    frmReportAsthenisLogTreatΧ.Init()
                    ' txtProepilegmenosAsthenisClick runs only after Init, so it acts on an
                    ' already initialised report.
                    frmReportAsthenisLogTreatΧ.txtProepilegmenosAsthenisClick()
                Catch ex As Exception
                    PubObjErr.ShowBadError(ex, "")
                Finally
                    Cursor.Current = Cursors.Default
                End Try
            Case BarAnaforaListAstheneisXrewseisPlirwmes.Name
                'ΕΚΤΥΠΩΣΗ ΑΝΑΦΟΡΩΝ - LIST AΣΘΕΝΕΙΣ X - ΕΙΣΠΡΑΞΕΙΣ ΠΑΝΤΩΝ
                Try
                    Cursor.Current = Cursors.WaitCursor
                    Dim frmReportListAsthenwnLogariasmoiX As New frmReportListAsthenwnLogariasmoiX
                    frmReportListAsthenwnLogariasmoiX.MdiParent = Me
                    frmReportListAsthenwnLogariasmoiX.StartPosition = FormStartPosition.CenterScreen
                    frmReportListAsthenwnLogariasmoiX.Show()
                    frmReportListAsthenwnLogariasmoiX.Init()
                Catch ex As Exception
                    PubObjErr.ShowBadError(ex, "")
                Finally
                    Cursor.Current = Cursors.Default
                End Try
            Case BarAnaforaListAstheneisRandevou.Name
                'ΕΚΤΥΠΩΣΗ ΑΝΑΦΟΡΩΝ - ΑΣΘΕΝΕΙΣ ΤΗΣ ΕΠΟΜΕΝΗΣ ΕΒΔΟΜΑΔΑΣ 
                Try
                    Cursor.Current = Cursors.WaitCursor

                    ' This report is not kept in a variable either, so each click opens another
                    ' instance, shown first and then initialised.
                    Dim frmReportListAsthenwnRandevouX As New frmReportListAsthenwnRandevouX
                    frmReportListAsthenwnRandevouX.MdiParent = Me
                    frmReportListAsthenwnRandevouX.StartPosition = FormStartPosition.CenterScreen
                    frmReportListAsthenwnRandevouX.Show()
                    frmReportListAsthenwnRandevouX.Init()
                Catch ex As Exception
                    PubObjErr.ShowBadError(ex, "")
                Finally
                    Cursor.Current = Cursors.Default
                End Try

            Case BarAnaforaListAstheneisRandevouGroup.Name
                'ΕΚΤΥΠΩΣΗ ΑΝΑΦΟΡΩΝ - ΑΣΘΕΝΕΙΣ ΑΝΑ ΟΜΑΔΑ ΡΑΝΤΕΒΟΥ 
                Try
                    Cursor.Current = Cursors.WaitCursor

                    ' Each click opens a new instance of this report, shown first and then
                    ' initialised.
                    Dim frmReportListAsthenwnRandevouGroupX As New frmReportListAsthenwnRandevouGroupX
                    frmReportListAsthenwnRandevouGroupX.MdiParent = Me
                    frmReportListAsthenwnRandevouGroupX.StartPosition = FormStartPosition.CenterScreen
                    frmReportListAsthenwnRandevouGroupX.Show()
                    frmReportListAsthenwnRandevouGroupX.Init()

                Catch ex As Exception
                    PubObjErr.ShowBadError(ex, "")
                Finally
                    Cursor.Current = Cursors.Default
                End Try

            Case BarAnaforaErgasiwnAnaIatro.Name
                'ΕΚΤΥΠΩΣΗ ΑΝΑΦΟΡΩΝ - ΟΔΟΝΤΙΑΤΡΙΚΕΣ ΕΡΓΑΣΙΕΣ ΑΝΑ ΙΑΤΡΟ 
                Try
                    Cursor.Current = Cursors.WaitCursor
                    ' Each click opens a new instance of this report, shown first and then
                    ' initialised.
                    Dim frmReportErgasiesAnaIatro As New frmReportErgasiesAnaIatro
                    frmReportErgasiesAnaIatro.MdiParent = Me
                    frmReportErgasiesAnaIatro.StartPosition = FormStartPosition.CenterScreen
                    frmReportErgasiesAnaIatro.Show()
                    frmReportErgasiesAnaIatro.Init()
                Catch ex As Exception
                    PubObjErr.ShowBadError(ex, "")
                Finally
                    Cursor.Current = Cursors.Default
                End Try
            Case BarAnaforaOdontiatrikesErgasiesSynola.Name
                'ΕΚΤΥΠΩΣΗ ΑΝΑΦΟΡΩΝ - ΟΔΟΝΤΙΑΤΡΙΚΕΣ ΕΡΓΑΣΙΕΣ - ΣΥΝΟΛΑ
                Try
                    Cursor.Current = Cursors.WaitCursor
                    ' Each click opens a new instance of this report, shown first and then
                    ' initialised.
                    Dim frmReportOdontiatrikesErgasiesSynola As New frmReportOdontiatrikesErgasiesSynola
                    frmReportOdontiatrikesErgasiesSynola.MdiParent = Me
                    frmReportOdontiatrikesErgasiesSynola.StartPosition = FormStartPosition.CenterScreen
                    frmReportOdontiatrikesErgasiesSynola.Show()
                    frmReportOdontiatrikesErgasiesSynola.Init()
                Catch ex As Exception
                    PubObjErr.ShowBadError(ex, "")
                Finally
                    Cursor.Current = Cursors.Default
                End Try
            Case BarAnaforaAsfalistikwnTameiwnSynolla.Name
                'ΕΚΤΥΠΩΣΗ ΑΝΑΦΟΡΩΝ - ΑΣΦΑΛΙΣΤΙΚΑ ΤΑΜΕΙΑ - ΣΥΝΟΛΑ
                Try
                    Cursor.Current = Cursors.WaitCursor
                    ' Each click opens a new instance of this report, shown first and then
                    ' initialised.
                    Dim frmReportAsfalistikaTameiaSynolla As New frmReportAsfalistikaTameiaSynolla
                    frmReportAsfalistikaTameiaSynolla.MdiParent = Me
                    frmReportAsfalistikaTameiaSynolla.StartPosition = FormStartPosition.CenterScreen
                    frmReportAsfalistikaTameiaSynolla.Show()
                    frmReportAsfalistikaTameiaSynolla.Init()
                Catch ex As Exception
                    PubObjErr.ShowBadError(ex, "")
                Finally
                    Cursor.Current = Cursors.Default
                End Try
            Case BarMailMerge.Name
                'ΜΑΖΙΚΗ ΑΛΛΗΛΟΓΡΑΦΙΑ
                Dim pProgress As Process = Nothing
                ' pProgress is declared outside the Try, so the Finally can kill and dispose the
                ' progress window on every path, including failures.
                Try
                    Using SFD As New SaveFileDialog
                        With SFD
                            ' The suggested file name is AddDateAndTimeToString applied to
                            ' "MailMerge", followed by ".csv".
                            .FileName = AddDateAndTimeToString("MailMerge") & ".csv"
                            .Filter = rm.GetString("CSV_FILE_TYPE")
                            ' Cancelling the dialog does nothing. No progress window is started
                            ' and no file is written.
                            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                                ' DoEvents lets the closing dialog repaint before the long export
                                ' begins.
                                Application.DoEvents()
                                Cursor.Current = Cursors.WaitCursor
                                pProgress = New Process
                                pProgress.StartInfo.FileName = My.Computer.FileSystem.CombinePath(PubAppPath, "Progress.exe")
                                ' The UI culture name is passed as the language. For el-GR, for
                                ' example, the argument line is "/lang el-GR /timeout 180000
                                ' /showmarquee".
                                pProgress.StartInfo.Arguments = String.Format("/lang {0} /timeout 180000 /showmarquee", Threading.Thread.CurrentThread.CurrentUICulture.Name)
                                pProgress.Start()
                                Dim colAstheneis As New cColAstheneis()
                                colAstheneis.oDB = PubObjDB
                                Dim MailMergeDataTable As DataTable
                                ' Only a NoPermission right for income and expenses selects
                                ' GetAstheneisMailMerge(False). Every other right selects True.
                                If PubActiveUserRole.EsodaEksoda = cUserRole.EsodaEksodaRights.NoPermission Then
                                    MailMergeDataTable = colAstheneis.GetAstheneisMailMerge(False)
                                Else
                                    MailMergeDataTable = colAstheneis.GetAstheneisMailMerge(True)
                                End If
                                ' The dictionary pairs each source column with another name, for
                                ' example TK with PostalCode, and is passed to CreateCSVFile.
                                ' Dictionary.Add throws on a repeated key, so each source column
                                ' may appear only once.
                                Dim Columns As New Dictionary(Of String, String)
                                Columns.Add("Onoma", "FirstName")
                                Columns.Add("Eponimo", "LastName")
                                Columns.Add("Patronimo", "MiddleName")
                                Columns.Add("Dieftinsi", "Address")
                                Columns.Add("NomosPerioxi", "StateOrRegion")
                                Columns.Add("Poli", "City")
                                Columns.Add("TK", "PostalCode")
                                Columns.Add("Fylo", "Sex")
                                Columns.Add("Epagelma", "Profession")
                                Columns.Add("Taftotita", "IdentityNumber")
                                Columns.Add("Genisi", "BirthDate")
                                Columns.Add("PerTil1", "PhoneDescription1")
                                Columns.Add("PerTil2", "PhoneDescription2")
                                Columns.Add("PerTil3", "PhoneDescription3")
                                Columns.Add("PerTil4", "PhoneDescription4")
                                Columns.Add("Til1", "PhoneNumber1")
                                Columns.Add("Til2", "PhoneNumber2")
                                Columns.Add("Til3", "PhoneNumber3")
                                Columns.Add("Til4", "PhoneNumber4")
                                Columns.Add("Istoselida", "WebPage")
                                Columns.Add("Sistisas", "Referrer")
                                Columns.Add("Remind", "Recall")
                                CreateCSVFile(MailMergeDataTable, .FileName, Columns)
                                ' The progress window is closed as soon as the file is written,
                                ' before the completion message is shown.
                                If pProgress.HasExited = False Then
                                    pProgress.Kill()
                                End If
                                ' Focus returns to the main form after the external progress
                                ' window, so the message box appears over it.
                                Me.Focus()
                                MessageBox.Show(rm.GetString("EXPORT_COMPLETED"), PubAppName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                        End With
                    End Using
                Catch ex As Exception
                    PubObjErr.ShowBadError(ex, "")
                Finally
                    If pProgress IsNot Nothing Then
                        ' The second kill has its own Try, because the process can exit between
                        ' HasExited and Kill, which would make Kill throw.
                        Try
                            If pProgress.HasExited = False Then
                                pProgress.Kill()
                            End If
                        Catch
                        End Try
                        ' The process is disposed on every path once it has been started.
                        pProgress.Dispose()
                    End If
                    Cursor.Current = Cursors.Default
                End Try
            Case BarStatistika_Randevou_Asthenwn.Name
                'ΣΤΑΤΙΣΤΙΚΗ ΡΑΝΤΕΒΟΥ - ΑΣΘΕΝΩΝ
                Try
                    Cursor.Current = Cursors.WaitCursor
                    Dim oCStatistikaRandevou As New cStatistikaRandevou(PubObjDB)
                    ' An empty year means there is no appointment to report on. Exit Sub still
                    ' runs the Finally that resets the cursor.
                    If oCStatistikaRandevou.GetYearOfFirstRandevou = "" Then
                        MessageBox.Show(rm.GetString("STATISTICS_NOT_EXIST"), PubAppName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                    Dim frmS As New frmStatistikaRandevou
                    frmS.MdiParent = Me
                    frmS.StartPosition = FormStartPosition.CenterScreen
                    ' Unlike the reports, the statistics form loads its combos and data before
                    ' Show.
                    frmS.InitCombos()
                    frmS.LoadStatistics()
                    frmS.Show()
                Catch ex As Exception
                    PubObjErr.ShowBadError(ex, "")
                Finally
                    Cursor.Current = Cursors.Default
                End Try
            Case BarStatistika_Logariasmwn_Asthenwn.Name
                'ΣΤΑΤΙΣΤΙΚΗ ΛΟΓΑΡΙΑΣΜΩΝ ΑΝΑ ΑΣΘΕΝΗ
                Try
                    Cursor.Current = Cursors.WaitCursor
                    Dim oCStatistikaLogariasmwn As New cStatistikaLogariasmwn(PubObjDB)
                    ' An empty first year means there are no accounts, so the statistics window is
                    ' not opened.
                    If oCStatistikaLogariasmwn.GetYearOfFirstLogariasmo = "" Then
                        MessageBox.Show(rm.GetString("ACCOUNTS_NOT_EXIST"), PubAppName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                    Dim frmS As New frmStatistikaLogariasmwn
                    frmS.MdiParent = Me
                    frmS.StartPosition = FormStartPosition.CenterScreen
                    frmS.InitCombos()
                    frmS.LoadStatistics()
                    frmS.Show()
                Catch ex As Exception
                    PubObjErr.ShowBadError(ex, "")
                Finally
                    Cursor.Current = Cursors.Default
                End Try

            Case BarCheckNewVersion.Name
                'ΕΛΕΓΧΟΣ ΓΙΑ ΝΕΑ ΕΚΔΟΣΗ  
                Try
                    Cursor.Current = Cursors.WaitCursor
                    ' The manual check passes False as the first flag and True as the third, the
                    ' opposite of the silent check in tmrCheckForUpdates_Tick.
                    CheckForUpdate(False, Me, True, False)
                Catch ex As Exception
                    PubObjErr.ShowBadError(ex, "")
                Finally
                    Cursor.Current = Cursors.Default
                End Try
            Case BarSubscriptionActivate.Name
                'ΕΓΓΡΑΦΗ
                Try
                    Cursor.Current = Cursors.WaitCursor
                    LoadFrmSubscriptionActivate(Me)
                Catch ex As Exception
                    PubObjErr.ShowBadError(ex, "")
                Finally
                    Cursor.Current = Cursors.Default
                End Try
            Case BarRithmiseisSyzitisewn.Name
                'ΡΥΘΜΙΣΕΙΣ ΣΥΖΥΤΗΣΕΩΝ
                Try
                    Cursor.Current = Cursors.WaitCursor
                    If PubFrmSyzytiseisOptions Is Nothing Then
                        PubFrmSyzytiseisOptions = New frmSyzitiseisOptions
                        ' The form is filled with data, and DataSaved is set to True, before it is
                        ' shown.
                        PubFrmSyzytiseisOptions.FillFormWithObjectData()
                        PubFrmSyzytiseisOptions.StartPosition = FormStartPosition.CenterScreen
                        PubFrmSyzytiseisOptions.DataSaved = True
                        ' The form is shown modally, so this call blocks until the chat settings
                        ' window closes. IRCNickError reaches this after the connection has
                        ' already been closed.
                        PubFrmSyzytiseisOptions.ShowDialog()
                    Else
                        PubFrmSyzytiseisOptions.Activate()
                    End If
                Catch ex As Exception
                    PubObjErr.ShowBadError(ex, "")
                Finally
                    Cursor.Current = Cursors.Default
                End Try
            ' This item runs the same connect/disconnect toggle as the status button.
            Case BarSyndesiSyzitiseis.Name
                'ΣΥΝΔΕΣΗ/ΣΥΖΗΤΗΣΕΙΣ
                btnStatusDisconnectClick()
            ' BarWindow_GetItemData enables the tile and cascade items only when MDI children
            ' exist and tabbed MDI is not active.
            Case BarOrizontiaParathesi.Name
                'ΟΡΙΖΟΝΤΙΑ ΠΑΡΑΘΕΣΗ
                Me.LayoutMdi(MdiLayout.TileHorizontal)
            Case BarKatakorifiParathesi.Name
                'ΚΑΤΑΚΟΡΥΦΗ ΠΑΡΑΘΕΣΗ
                Me.LayoutMdi(MdiLayout.TileVertical)
            Case BarEpikalipsi.Name
                'ΕΠΙΚΑΛΥΨΗ
                Me.LayoutMdi(MdiLayout.Cascade)
            Case BarMinimizeAll.Name
                Try
                    ' Each MDI child is minimised, including any that are hidden behind others.
                    For Each frm As Form In Me.MdiChildren
                        frm.WindowState = FormWindowState.Minimized
                    Next
                Catch ex As Exception
                    PubObjErr.ShowBadError(ex, "")
                End Try
            Case BarNormalAll.Name
                Try
                    Dim j As Integer
                    ' The loop indexes the array returned by MdiChildren. With no children, the
                    ' bound is -1 and the body never runs.
                    For j = 0 To MdiChildren.Length - 1
                        CType(Me.MdiChildren.GetValue(j), Form).WindowState = FormWindowState.Normal
                    Next
                Catch ex As Exception
                    PubObjErr.ShowBadError(ex, "")
                End Try
            Case BarCloseAll.Name
                Try
                    Dim frmC As Form
                    ' The children are looped over a snapshot array. A child that cancels its own
                    ' close stays open and the loop carries on.
                    For Each frmC In Me.MdiChildren
                        frmC.Close()
                    Next
                Catch ex As Exception
                    PubObjErr.ShowBadError(ex, "")
                End Try
            Case BarPeriexomenaEvretirio.Name
                Try
                    ' The path is a plain concatenation, so either PubAppPath must end in a
                    ' separator or the HELP_FILE string must start with one.
                    Help.ShowHelp(Me, PubAppPath & rm.GetString("HELP_FILE"))
                Catch ex As Exception
                    PubObjErr.ShowBadError(ex, "")
                End Try
            Case BarMeldeRioStoWeb.Name
                Try
                    ' The web page is chosen by the two-letter UI language code.
                    Process.Start(String.Format("https://www.vendor.example/{0}", My.Application.UICulture.TwoLetterISOLanguageName))
                Catch ex As Exception
                    PubObjErr.ShowBadError(ex, "")
                End Try
            Case BarBuyNow.Name
                Try
                    ' The purchase page is chosen by the same two-letter language code.
                    Process.Start(String.Format("https://www.vendor.example/{0}/subscription-purchase", My.Application.UICulture.TwoLetterISOLanguageName))
                Catch ex As Exception
                    PubObjErr.ShowBadError(ex, "")
                End Try
            Case BarRenewSubscription.Name
                Try
                    DoSubscriptionRedirect()
                Catch ex As Exception
                    PubObjErr.ShowBadError(ex, "")
                End Try
            Case BarAbout.Name
                Try
                    Cursor.Current = Cursors.WaitCursor
                    ShowFrmAboutDialog()
                Catch ex As Exception
                    PubObjErr.ShowBadError(ex, "")
                Finally
                    Cursor.Current = Cursors.Default
                End Try
            Case BarDentalWiki.Name
                Try
                    Process.Start("http://www.dentist.gr/wiki.html")
                Catch ex As Exception
                    PubObjErr.ShowBadError(ex, "")
                End Try
            ' All bridge items share this Name. They are told apart by the cGeneralObject stored
            ' in the pressed link's Tag.
            Case "Bridge"
                Try
                    ' The check uses GetType Is, so only a Tag of exactly type cGeneralObject is
                    ' accepted. Any other tag type does nothing.
                    If BarManager1.PressedLink.Item.Tag.GetType Is GetType(cGeneralObject) Then
                        Dim co As cGeneralObject = CType(BarManager1.PressedLink.Item.Tag, cGeneralObject)
                        ' A new cBridge is built from the bridge held in the tag's Obj, and its
                        ' parameters are filled on the new instance.
                        Dim Bridge As New cBridge(CType(co.Obj, cBridge))

                        ' When no current patient is set, the bridge is launched without patient
                        ' parameters.
                        If PubEpilegmenosAsthenis IsNot Nothing Then
                            Bridge.FillParameters(PubEpilegmenosAsthenis.ID, PubEpilegmenosAsthenis.Onoma, PubEpilegmenosAsthenis.Eponimo, PubEpilegmenosAsthenis.Til1, PubEpilegmenosAsthenis.Til2, PubEpilegmenosAsthenis.Til3, PubEpilegmenosAsthenis.Til4, PubAppPath, PubEpilegmenosAsthenis.Genisi, PubEpilegmenosAsthenis.AMKA, PubEpilegmenosAsthenis.Poli, PubEpilegmenosAsthenis.Dieftinsi)
                        End If
                        Bridge.LaunchBridgeApplication(PubAppPath)
                        If Bridge.ProcessName.Trim <> "" Then
                            ' The focus retry runs only when a process name is configured. The
                            ' error count and sleep come from the INI Settings section, with 14
                            ' and 500 passed as the defaults.
                            Bridge.SetFocusWithNewThread(Bridge.ProcessName, Bridge.Timeout, PubObjNINI.Configs("Settings").GetInt("SetFocusErrorsAllowed", 14), PubObjNINI.Configs("Settings").GetInt("SetFocusErrorSleepDuration", 500))
                        End If
                    End If
                Catch ex As Exception
                    PubObjErr.ShowBadError(ex, "")

                End Try


        End Select
    End Sub

#End Region

End Class
