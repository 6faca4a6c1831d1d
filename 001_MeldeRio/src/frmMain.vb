' The main MDI window sets up its menu bar and docking layout at load, based on the user's role,
' the license and the saved UI style. It runs a periodic timer that advances appointment states
' and reloads every open child form that shows appointments, and it saves settings and clears
' temporary files on close. It also hosts a chat panel. StartThreadSyzitiseis runs beginChat on a
' worker thread with the UI culture copied over, and beginChat fetches server details from a web
' service and connects. Events raised by the IRC object are marshalled onto the UI thread before
' tabs are built or nicks change. Shared state sits in module-level objects such as PubObjNINI,
' PubTimerErrorCounter and IRC.ChanMonColl.
Imports MainWrk
Imports Infragistics.Win.UltraWinTabControl


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form
    Implements IEpilogiAstheni


    ''' <summary>
    ''' Load runs in a fixed order: captions and fixed hidden items first, then the saved window
    ''' position, then the menu and dock layout, then visibility by role, UI style and license.
    ''' Captions holding {0} get PubAppName through String.Format.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Text = PubAppName
        Me.Icon = My.Resources.priroRo_logo_ico

        ' Items set to Never here stay hidden for every user. No later branch in this method sets
        ' any of them back to Always, so the role check can only hide more items.
        BarOdontotexnites.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        BarOdontiatrikesErgasies.Caption = rm.GetString("MEDICAL_SERVICES")
        BarAnaforaErgasiwnAnaIatro.Caption = rm.GetString("MEDICAL_SERVICES_PER_DOCTOR_REPORT")
        BarMeldeRioStoWeb.Caption = String.Format(rm.GetString("APP_ON_THE_WEB"), PubAppName)
        BarAbout.Caption = String.Format(rm.GetString("ABOUT_APP"), PubAppName)
        BarBuyNow.Caption = String.Format(rm.GetString("BUY_APP"), PubAppName)

        BarTreatmentCategories.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        'Ο πίνακας συζητήσεων, δεν θα υπάρχει ως εναλλακτικό παράθυρο αλλά ενσωματωμένο επάνω στο παράθυρο των ραντεβού
        '=============================================================================================================
        DockManager1.RemovePanel(Me.DockSyzitiseis)

        'Ρυθμίσεις από την ομάδα συζητήσεων
        '===================================================================
        BarSyndesiSyzitiseis.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        BarRithmiseisSyzitisewn.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        'Αναφορές
        '==========================================================================
        BarAnaforaProteinomenoSxedioTHerapeias.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        BarAnaforaProsarmosimi.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        BarAnaforaPistopOdontolEksetasis.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        BarAnaforaGnomatefsi.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        BarAnaforaListaAsthenwn.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        BarAnaforaOdontiatrikesErgasiesSynola.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        BarAnaforaErgasiwnAnaIatro.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        ' Restores the saved window placement; the matching SaveFormPosition call runs in
        ' frmMain_Closed.
        PubObjFrm.LoadFormPositionWnd(Me)

        'Φορτώνουμε στατικές περιοχές άμεσης πρόσβασης
        '===============================================================
        LoadMenuAndDock()

        If PubActiveUserRole.IsAdministrator = False Then
            BarStatistics.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarStatistika_Logariasmwn_Asthenwn.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

            BarStatistika_Randevou_Asthenwn.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

            BarAnaforaListAstheneisXrewseisPlirwmes.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

            BarAnaforaOdontiatrikesErgasiesSynola.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        End If

        ' With PubAppName "App" and a provider whose GetFullName returns "A B", the title reads
        ' "App (A B)". With no active provider the title stays just the application name.
        If Not PubActiveProvider Is Nothing Then Text += String.Format(" ({0})", PubActiveProvider.GetFullName)

        '============IRC=====================
        UltraTabIRC.Tabs("status").Text = rm.GetString("STATUS")

        'Get UI Style. Settings change will not mix styles, on preference
        If Me.MdiChildren.Length = 0 Then


            ' UIStyle 0 is also the default when the key is missing; it attaches the tabbed MDI
            ' manager and hides the tile, cascade and minimize/restore commands. Any other value
            ' detaches the manager and shows them. The enclosing check means the style is chosen
            ' only while no child form is open.
            If PubObjNINI.Configs("Settings").GetInt("UIStyle", 0) = 0 Then

                XtraTabbedMdiManager1.MdiParent = Me
                BarOrizontiaParathesi.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                BarKatakorifiParathesi.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                BarEpikalipsi.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                BarMinimizeAll.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                BarNormalAll.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            Else

                XtraTabbedMdiManager1.MdiParent = Nothing
                BarOrizontiaParathesi.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                BarKatakorifiParathesi.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                BarEpikalipsi.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                BarMinimizeAll.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                BarNormalAll.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

            End If
        End If

        '===================================================
        If PubLicense.isTrial = False Then
            ' A licensed copy hides Buy Now and leaves BarRenewSubscription as it was. A trial
            ' copy shows Buy Now and hides Renew Subscription.
            BarBuyNow.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        Else

            BarBuyNow.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

            BarRenewSubscription.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        End If

        'Apply default look and feel settings
        XtraTabbedMdiManager1.Appearance.BackColor = DevExpress.LookAndFeel.LookAndFeelHelper.GetSystemColor(PubFrmMain.DefaultLookAndFeelGlobal.LookAndFeel, System.Drawing.SystemColors.Control)

    End Sub


    '''<summary>
    '''Με το που ενεργοποιηθεί η κύρια φόρμα, ξεκινάει και ο έλεγχος των ραντεβού αν έχουν τερματιστεί, φύγει ο ασθενής και γενικά αν χρειάζονται αλλαγή κατάστασης 
    '''</summary>
    Private Sub CheckRandevouTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckRandevouTimer.Tick

        ' The guard reads the timer through PubFrmMain, so a tick that arrives after another part
        ' of the program disabled the timer does nothing.
        If PubFrmMain.CheckRandevouTimer.Enabled = False Then Exit Sub

        Dim oFrmChild As Form
        ' Each tick creates a fresh cAstheniRandevou bound to the shared PubObjDB connection.
        Dim oCAstheniRandevou As New cAstheniRandevou
        With oCAstheniRandevou
            .oObjDB = PubObjDB
        End With

        Try


            'Πρώτα ελέγχουμε εάν το ημερολόγιο είναι ανοιχτό, οπότε να μην ανανεώσουμε, γιατί θα μας πετάξει έξω και αυτός που είναι μέσα στο ημερολόγιο
            For Each oFrmChild In PubFrmMain.MdiChildren
                ' If any open child implementing IRandevou reports RandevouLocked, the tick exits
                ' at once. No automatic state change, deletion or reload happens, and the next
                ' tick checks again.
                If TypeOf oFrmChild Is IRandevou Then
                    If CType(oFrmChild, IRandevou).RandevouLocked Then Exit Sub
                End If
            Next

            'Αυτόματες αλλαγές καταστάσεων στα ραντεβού
            oCAstheniRandevou.ModifyAutoKatastasi()

            'Αυτόματη διαγραφή προφίλ 
            oCAstheniRandevou.DeleteAutoDelete()

            '09-09-2012 - Πριν έμπαινε μόνο στον τρέχον πίνακα ραντεβού, αλλά τώρα πρέπει να το κάνει σε όλα όσα θα φτιαχτούν
            For Each oFrmChild In PubFrmMain.MdiChildren
                ' frmAppointments always reloads. frmAsthenis reloads only when it shows an
                ' existing record, through the same IRandevou cast. LoadRandevou(False) is passed
                ' identically to both.
                If TypeOf oFrmChild Is frmAppointments Then
                    CType(oFrmChild, IRandevou).LoadRandevou(False)
                Else
                    If TypeOf oFrmChild Is frmAsthenis Then
                        If CType(oFrmChild, frmAsthenis).NewRecord = False Then CType(oFrmChild, IRandevou).LoadRandevou(False)
                    End If
                End If
            Next

            'Πρέπει να περαστεί και στο recalls αφού εμφανίζει και αυτό τα ραντεβού της Ατζέντας
            If Not PubFrmRecalls Is Nothing Then PubFrmRecalls.UpdateGridData(False)

            ' A successful tick clears the count of consecutive failures kept across ticks.
            PubTimerErrorCounter = 0

        Catch ex As Exception

            ' The counter is tested before it is incremented. The first three consecutive failures
            ' see 0, 1 and 2 and only report the exception. The fourth sees 3, disables the timer
            ' through both references and shows the warning, then still reports the exception.
            If PubTimerErrorCounter >= 3 Then
                PubFrmMain.CheckRandevouTimer.Enabled = False
                Me.CheckRandevouTimer.Enabled = False
                MessageBox.Show(rm.GetString("AUTO_KATASTASI_DISABLED_1") & vbNewLine & rm.GetString("AUTO_KATASTASI_DISABLED_2"), rm.GetString("ERROR"), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End If
            PubTimerErrorCounter += 1
            PubObjErr.ShowBadError(ex, "")

        End Try

    End Sub

    ''' <summary>
    ''' Shutdown order: hide the window, stop the background services, save the window, dock and
    ''' settings state, stop the timer, close the database and empty the temp folder. The empty
    ''' Catch stops the steps at the first exception, and Finally always calls Application.Exit.
    ''' </summary>
    Private Sub frmMain_Closed(ByVal sender As Object, ByVal e As EventArgs)


        Try

            Me.Hide()

            'Σταματάει τις αυτόματες εργασίες που τρέχουν ασύχρονα στο background
            AsyncServiceProvider.Stop()


            ' Position and size are saved here and read back by LoadFormPositionWnd on the next
            ' load.
            PubObjFrm.SaveFormPosition(Me)

            'Αποθηκεύει χαρακτηριστικά θέσης και μεγέθους πινάκων
            '========================================================
            SaveMenuAndDock()
            '========================================================

            'Αποθηκεύει "πολλά" πράγματα
            PubObjFrm.SaveSettings()

            'Αποθηκεύει όσα δεν αποθηκεύτηκαν στο settings στην Subakh
            PubObjNINI.Save()
            ' The settings are written twice, to SavePath and to a copy with ".bak" appended, so
            ' "x.ini" also produces "x.ini.bak".
            PubObjNINI.Save(PubObjNINI.SavePath & ".bak")


            'Σταματάει την αυτόματη αλλαγή καταστάσεων
            Me.CheckRandevouTimer.Enabled = False

            ' The timer is already disabled by this point, so no further tick starts after the
            ' connection is closed.
            PubObjDB.CloseConnection()

            For Each TmpFile As System.IO.FileInfo In PubTmpPath.GetFiles()
                ' Attributes are reset to Normal first because FileInfo.Delete throws on a
                ' read-only file. Any other failure jumps to Finally, and the remaining files stay
                ' in place.
                TmpFile.Attributes = System.IO.FileAttributes.Normal
                TmpFile.Delete()
            Next


        Catch
        Finally
            Application.Exit()
        End Try


    End Sub

#Region "IRC"

    ''' <summary>
    ''' The UI culture name is copied into IRC and set as the worker's CurrentUICulture, so rm
    ''' lookups on the chat thread return the same language as the UI. The thread is named "cIRC"
    ''' and is left a foreground thread.
    ''' </summary>
    Public Sub StartThreadSyzitiseis()

        Dim c As New Globalization.CultureInfo(Threading.Thread.CurrentThread.CurrentUICulture.Name)

        IRC.CultureName = c.Name
        IRC.rm = rm

        Dim t As New System.Threading.Thread(AddressOf beginChat) With {.CurrentUICulture = c, .Name = "cIRC"}

        t.Start()

    End Sub



    ''' <summary>
    ''' Any data intensive work (profile scan, insert, update) is premature at this point.
    ''' Since we are in a slow network situation anyway, try to set up chat without incurring significant slow down.
    ''' </summary>
    Private Sub beginChat()

        ' The status monitor is registered before any network call, so the status tab can show
        ' messages even when the connection fails.
        Dim dbWS As New renneRix_com_Chat.ChatWS
        Dim oChanMon As New Network.cIRCChannelMonitor


        oChanMon.ClientInfo = IRC.IRC.ClientInfo
        oChanMon.isStatus = True
        oChanMon.ctlMonitor = RichBaseStatusMonitor
        oChanMon.ctlButton = btnStatusDisconnect
        UltraTabIRC.Tabs("status").Tag = oChanMon
        IRC.ChanMonColl.Add(oChanMon)

        Try
            oChanMon.ChangeCtlButtonText(rm.GetString("DISCONNECTED"))
            Dim x() As String
            Dim sServer As String
            Dim sChannel As String
            Dim sPort As String
            Dim sMotd As String
            Dim sRawText As String

            IRC.ChanMonColl.AddStatusText(vbNewLine & rm.GetString("RECEIVING_CON_INFO") & vbNewLine & "-", IRC.ChatColors.StatusNormalText)
            ' The web service call gives up after 10000 ms, and the resulting exception lands in
            ' the Catch below.
            dbWS.Timeout = 10000
            dbWS.Credentials = System.Net.CredentialCache.DefaultCredentials
            ' The returned array is read by position: 0 server, 1 port, 2 channel, 3 message of
            ' the day, 4 raw text. An array with fewer than five entries throws an index error,
            ' which lands in the Catch.
            x = dbWS.GetConnectionInfo()

            sServer = x(0)
            sPort = x(1)
            sChannel = x(2)
            sMotd = x(3)
            sRawText = x(4)
            IRC.ChanMonColl.AddStatusText(vbNewLine & rm.GetString("CHAT_CON_RECEIVED") & vbNewLine & "-", IRC.ChatColors.StatusNormalText)

            ' The message of the day is printed, in the raw-text colour, only when it is not
            ' blank.
            If sMotd.Trim <> "" Then
                IRC.ChanMonColl.AddStatusText(vbNewLine & sMotd & vbNewLine & "-", IRC.ChatColors.StatusRawText)
            End If

            IRC.ChanMonColl.AddStatusText(vbNewLine & rm.GetString("CHAT_CONNECTING") & vbNewLine & "-", IRC.ChatColors.StatusNormalText)
            IRC.IRC = New Network.cIRC()
            IRC.IRC.RemoteHost = sServer
            ' CInt throws on a non-numeric port, which ends the attempt in the Catch.
            IRC.IRC.RemotePort = CInt(sPort)
            IRC.startupChannel = sChannel
            IRC.ChannelRawText = sRawText

            IRC.IRC.ClientInfo.Email = "myname@mails.com"
            IRC.IRC.ClientInfo.Message = "dent"

            With IRC.IRC.ClientInfo
                ' The nick is the saved SyzitiseisNickName if it is non-empty. Otherwise it is
                ' "Dr_", the culture, "_", then day, hour, minute, second and millisecond run
                ' together without padding. For el-GR on day 9 at 14:05:07.042 that gives
                ' "Dr_el-GR_9145742". IIf evaluates both branches, so the generated name is always
                ' built.
                .Nick = CStr(IIf(PubObjNINI.Configs("Chat").GetString("SyzitiseisNickName", "") <> "", PubObjNINI.Configs("Chat").GetString("SyzitiseisNickName", ""), "Dr_" & System.Threading.Thread.CurrentThread.CurrentCulture.ToString() & "_" & Now.Day & Now.Hour & Now.Minute & Now.Second & Now.Millisecond))
            End With
            IRC.IRC.ClientInfo.User = "ircuser"
            IRC.IRC.Connect()



            System.Threading.Thread.Sleep(1000)
        Catch ex As Exception
            ' Failure text is written only when rm exists. The button reset runs on the UI thread,
            ' through Invoke when called from the worker.
            If Not rm Is Nothing Then
                IRC.ChanMonColl.AddStatusText(vbNewLine & rm.GetString("CHAT_CANNOT_CONNECT") & vbNewLine & "*** " & ex.Message & vbNewLine & "-", IRC.ChatColors.StatusWarningText)
                If Me.InvokeRequired() Then
                    Me.Invoke(New dlg_ChangeChatStatusButtonText(AddressOf ChangeChatStatusButtonText))
                Else
                    ChangeChatStatusButtonText()
                End If

            End If

        End Try

    End Sub

    ''' <summary>
    ''' Puts the status button back to the localized "connect" text after a failed connection.
    ''' </summary>
    Private Sub ChangeChatStatusButtonText()
        
        '''<summary>
        '''Αλλαγή της ένδειξη του κουμπιού της απεύθειας σύνδεσης στο chat
        '''</summary>

        btnStatusDisconnect.Text = rm.GetString("CONNECT")
    End Sub


    ''' <summary>
    ''' The handler may run off the UI thread. BeginInvoke followed straight away by EndInvoke
    ''' blocks until CreatePublicChat has run on the UI thread. The ByRef arguments travel in args,
    ''' and the flag is read back from args(1) afterwards.
    ''' </summary>
    Private Sub IRC_CreatePublicChat(ByRef channelMonitor As Network.cIRCChannelMonitor, ByRef DoNotAddMonitor As Boolean) Handles IRC.CreatePublicChat
        '''<summary>
        '''Δημιουργία ενός "τοπικού" παραθύρου δημόσιας συνομιλίας, σχετικά με κανάλι στο οποίο έχει ο χρήστης εγγραφεί και είναι παρών
        '''</summary>

        Try
            Dim ar As System.IAsyncResult
            Dim args As Object()
            Dim dlg As New frmMain.CreatePublicChatdeleg(AddressOf CreatePublicChat)
            args = New Object() {channelMonitor, DoNotAddMonitor}
            ar = Me.BeginInvoke(dlg, args)
            Me.EndInvoke(ar)
            DoNotAddMonitor = CBool(args(1))

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' If the channel already has a monitor, DoNotAddMonitor is set and the existing tab is
    ''' focused. Otherwise a tab is built with a chat view, an input box and a sorted user list,
    ''' copying fonts and anchors from the designer controls RichBaseStatusMonitor and
    ''' txtChanBaseMsg.
    ''' </summary>
    Public Sub CreatePublicChat(ByRef channelMonitor As Network.cIRCChannelMonitor, ByRef DoNotAddMonitor As Boolean)
        

        If IRC.ChanMonColl.isChannelMonitorLoaded(channelMonitor.Channel) = True Then
            DoNotAddMonitor = True
            FocusTab(channelMonitor)
        Else

            Dim oChatText As New RichTextBox
            Dim oMsgText As New TextBox
            Dim oUserMsg As ListBox = New ListBox
            Dim oButton As New Button
            Dim listHeight As Integer
            Dim listWidth As Integer

            RichBaseStatusMonitor.CreateControl()
            oChatText.Location = New Point(1, 1)
            oChatText.Size = New Size(1, 1)
            oChatText.ReadOnly = True
            oChatText.Font = RichBaseStatusMonitor.Font
            oChatText.ScrollBars = RichTextBoxScrollBars.ForcedVertical
            oChatText.Anchor = RichBaseStatusMonitor.Anchor
            oChatText.Text = ""

            AddHandler oChatText.LinkClicked, AddressOf RichMonitor_LinkClicked


            txtChanBaseMsg.CreateControl()
            oMsgText.Location = New Point(1, 1)
            oMsgText.AutoSize = False
            oMsgText.Size = New Size(0, 0)
            oMsgText.Font = txtChanBaseMsg.Font
            oMsgText.Anchor = txtChanBaseMsg.Anchor
            oMsgText.Text = ""
            AddHandler oMsgText.KeyPress, AddressOf txtSendIRCMessage_KeyPress


            oUserMsg.Location = New Point(1, 1)
            oUserMsg.Size = New Size(30, 30)
            oUserMsg.Font = txtChanBaseMsg.Font
            oUserMsg.IntegralHeight = False
            oUserMsg.Sorted = True
            oUserMsg.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Right
            oUserMsg.CreateControl()

            AddHandler oUserMsg.DoubleClick, AddressOf lstBaseChannelUsers_DoubleClick


            ' The tab is added and selected before the sizing code, so SelectedTab below refers to
            ' this new tab.
            Dim newTab As UltraTab = UltraTabIRC.Tabs.Add
            newTab.Text = channelMonitor.Channel

            newTab.TabPage.Controls.Add(oChatText)
            newTab.TabPage.Controls.Add(oMsgText)
            newTab.TabPage.Controls.Add(oUserMsg)

            channelMonitor.ctlMonitor = oChatText
            channelMonitor.ctlMessage = oMsgText
            channelMonitor.ctlUsersList = oUserMsg
            newTab.Tag = channelMonitor

            newTab.Selected = True


            '''<summary>To παράπανω είναι από την φόρμα της Ατζέντας (frmMain.designer)</summary>

            listWidth = UltraTabIRC.SelectedTab.TabPage.Width
            listHeight = UltraTabIRC.SelectedTab.TabPage.Height

            ' For a 600 x 400 page the list sits at x 476, 123 wide and 378 high. The chat view is
            ' 475 x 377, and the input box sits at y 378, 598 wide and 20 high.
            oUserMsg.Location = New System.Drawing.Point(listWidth - 123 - 1, 1)
            oUserMsg.Size = New System.Drawing.Size(123, listHeight - 20 - 2)
            oChatText.Size = New System.Drawing.Size(listWidth - 123 - 2, listHeight - 20 - 3)
            oMsgText.Location = New System.Drawing.Point(1, listHeight - 22)
            oMsgText.Size = New System.Drawing.Size(listWidth - 2, 20)

        End If

    End Sub

    ''' <summary>
    ''' Private chats use the same blocking BeginInvoke/EndInvoke marshalling, with DoNotAddMonitor
    ''' read back from args(1).
    ''' </summary>
    Private Sub IRC_CreatePrivateChat(ByRef channelMonitor As Network.cIRCChannelMonitor, ByRef DoNotAddMonitor As Boolean) Handles IRC.CreatePrivateChat
        '''<summary>
        '''Δημιουργία "τοπικού" παραθύρου προσωπικής κουβέντας με χρήστη με τον οποίο μιλάει ο χρήστης μέσα στο System_smc
        '''</summary>
        Try
            Dim ar As System.IAsyncResult
            Dim args As Object()
            Dim dlg As New frmMain.CreatePrivateChatdeleg(AddressOf CreatePrivateChat)
            args = New Object() {channelMonitor, DoNotAddMonitor}
            ar = Me.BeginInvoke(dlg, args)
            Me.EndInvoke(ar)
            DoNotAddMonitor = CBool(args(1))

        Catch ex As Exception

        End Try

    End Sub

    Private Sub ResizeChatControls()

    End Sub


    ''' <summary>
    ''' Private tabs are keyed by SenderNick. An existing one only sets DoNotAddMonitor and is not
    ''' focused. A new one gets a Close button wired to btnPrivateClose_Click instead of a user
    ''' list.
    ''' </summary>
    Public Sub CreatePrivateChat(ByRef channelMonitor As Network.cIRCChannelMonitor, ByRef DoNotAddMonitor As Boolean)

        If IRC.ChanMonColl.isPrivateMonitorLoaded(channelMonitor.SenderNick) Then
            DoNotAddMonitor = True
        Else


            Dim oChatText As New RichTextBox
            Dim oMsgText As New TextBox
            Dim oButton As New Button


            RichBaseStatusMonitor.Visible = True
            oChatText.Location = RichBaseStatusMonitor.Location
            oChatText.Size = New Size(1, 1)
            oChatText.ReadOnly = True
            oChatText.Font = RichBaseStatusMonitor.Font
            oChatText.ScrollBars = RichTextBoxScrollBars.ForcedVertical
            oChatText.Anchor = RichBaseStatusMonitor.Anchor
            oChatText.Text = ""
            AddHandler oChatText.LinkClicked, AddressOf RichMonitor_LinkClicked

            oMsgText.Location = New Point(1, UltraTabIRC.SelectedTab.TabPage.Height - txtChanBaseMsg.Height - 2)
            oMsgText.Size = New Size(1, 1)
            oMsgText.AutoSize = False
            oMsgText.Font = txtChanBaseMsg.Font
            oMsgText.Anchor = txtChanBaseMsg.Anchor
            oMsgText.Text = ""
            AddHandler oMsgText.KeyPress, AddressOf txtSendIRCMessage_KeyPress



            oButton.Anchor = Me.btnStatusDisconnect.Anchor
            oButton.Location = New Point(UltraTabIRC.SelectedTab.TabPage.Width - 2 - btnStatusDisconnect.Size.Width, oMsgText.Location.Y)
            oButton.Size = Me.btnStatusDisconnect.Size
            oButton.Font = Me.btnStatusDisconnect.Font
            oButton.Text = rm.GetString("CLOSE")
            oButton.FlatStyle = btnStatusDisconnect.FlatStyle
            oButton.CreateControl()
            AddHandler oButton.Click, AddressOf btnPrivateClose_Click

            Dim newTab As UltraTab = UltraTabIRC.Tabs.Add
            newTab.Text = channelMonitor.SenderNick
            newTab.TabPage.Controls.Add(oMsgText)
            newTab.TabPage.Controls.Add(oButton)
            newTab.TabPage.Controls.Add(oChatText)

            ' With a 600 x 400 page, a 75-wide button and a 20-high template box, the input box is
            ' 520 wide. The chat view is 600 x 377, and the button sits at x 523.
            oMsgText.Size = New Size(UltraTabIRC.SelectedTab.TabPage.Width - Me.btnStatusDisconnect.Width - 5, txtChanBaseMsg.Height)

            oChatText.Size = New Size(UltraTabIRC.SelectedTab.TabPage.Width, UltraTabIRC.SelectedTab.TabPage.Height - 3 - txtChanBaseMsg.Height)

            channelMonitor.ctlMonitor = oChatText
            channelMonitor.ctlMessage = oMsgText
            channelMonitor.ctlButton = oButton
            newTab.Tag = channelMonitor

            newTab.Selected = True

            ResizeChatControls()

        End If

    End Sub

    ''' <summary>
    ''' Changes to the user's own nick are marshalled to the UI thread and wait for ChangeNickMe to
    ''' finish.
    ''' </summary>
    Private Sub IRC_ChangeNickMe(ByVal IRCMessage As Network.cIRCMessage, ByVal OldUserInfo As Network.UserInfo, ByVal NewUserInfo As Network.UserInfo) Handles IRC.CHANGE_NICK_ME
        '''<summary>
        '''Αλλαγή του ψευδώνιμου του τρέχοντος χρήστη → ψευδώνυμο "μου"
        '''</summary>

        Try
            Dim ar As System.IAsyncResult
            Dim args As Object()

            Dim dlg As New frmMain.ChangeNickMedeleg(AddressOf ChangeNickMe)
            args = New Object() {IRCMessage, OldUserInfo, NewUserInfo}
            ar = Me.BeginInvoke(dlg, args)
            Me.EndInvoke(ar)

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Applies the shared nick-change handling, then relabels the status tab with the new nick.
    ''' </summary>
    Public Sub ChangeNickMe(ByVal IRCMessage As Network.cIRCMessage, ByVal OldUserInfo As Network.UserInfo, ByVal NewUserInfo As Network.UserInfo)

        Try
            ChangeNickMeOrOther(IRCMessage, OldUserInfo, NewUserInfo)
            ChangeStatusTabText(NewUserInfo.Nick)

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Nick changes of other users are marshalled the same way, but only the shared handling runs
    ''' and the status tab keeps its text.
    ''' </summary>
    Private Sub IRC_ChangeNickOther(ByVal IRCMessage As Network.cIRCMessage, ByVal OldUserInfo As Network.UserInfo, ByVal NewUserInfo As Network.UserInfo) Handles IRC.CHANGE_NICK_OTHER
        '''<summary>
        '''Αλλαγή του ψευδώνυμου άλλου εκτός του τρέχοντος χρήστη
        '''</summary>

        Try
            Dim ar As System.IAsyncResult
            Dim args As Object()
            Dim dlg As New frmMain.ChangeNickOtherdeleg(AddressOf ChangeNickOther)
            args = New Object() {IRCMessage, OldUserInfo, NewUserInfo}
            ar = Me.BeginInvoke(dlg, args)
            Me.EndInvoke(ar)

        Catch ex As Exception

        End Try

    End Sub


    Public Sub ChangeNickOther(ByVal IRCMessage As Network.cIRCMessage, ByVal OldUserInfo As Network.UserInfo, ByVal NewUserInfo As Network.UserInfo)

        Try
            ChangeNickMeOrOther(IRCMessage, OldUserInfo, NewUserInfo)

        Catch ex As Exception

        End Try

    End Sub

#End Region  'IRC

End Class
