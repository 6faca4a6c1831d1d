' Runs the chat side of the main form, where each tab in UltraTabIRC holds a cIRCChannelMonitor in
' its Tag and most handlers find the tab they need by reading those tags. They use that lookup to
' rename private tabs after a nick change, bring an existing conversation forward, send typed
' text, close a tab, or show a channel's user count in its caption. Events raised by IRC are moved
' onto the UI thread through a private delegate before any control is touched. The connect and
' disconnect handlers keep the status button and bar caption in step with the connection. The file
' also saves and restores the dock and bar layouts as strings in My.Settings, and enables
' window-menu items according to the open MDI children.
Imports System.IO
Imports Network


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form
    Implements MainWrk.IEpilogiAstheni

    ''' <summary>
    ''' Starts False; TabPagesControlResizer sets it True after its first call to
    ''' ScrollChatMonitorsToBottom, so the monitors are scrolled only once.
    ''' </summary>
    Private firstActivation As Boolean
    ''' <summary>
    ''' Gets every key character typed on the form appended to it in frmKeys_KeyPress; nothing in
    ''' this file clears it.
    ''' </summary>
    Public frmKeys As String

    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents DockManager1 As DevExpress.XtraBars.Docking.DockManager
    Friend WithEvents UltraTabIRC As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents txtChanBaseMsg As System.Windows.Forms.TextBox
    Friend WithEvents btnStatusDisconnect As System.Windows.Forms.Button

    ''' <summary>
    ''' Compares nicks with case-sensitive equality and touches only private tabs, so channel tabs
    ''' and tabs without a monitor keep their captions. Any exception is dropped without a message.
    ''' </summary>
    Public Sub ChangeNickMeOrOther(ByVal IRCMessage As cIRCMessage, ByVal OldUserInfo As UserInfo, ByVal NewUserInfo As UserInfo)
        Try
            Dim ChanMon As cIRCChannelMonitor
            ' The loop does not stop at the first match, so every private tab for the old nick is
            ' renamed.
            For Each ut As Infragistics.Win.UltraWinTabControl.UltraTab In UltraTabIRC.Tabs
                ChanMon = CType(ut.Tag, cIRCChannelMonitor)
                If Not ChanMon Is Nothing Then
                    If ChanMon.isPrivate Then
                        If ChanMon.SenderNick = OldUserInfo.Nick Then

                            ut.Text = NewUserInfo.Nick

                        End If
                    End If
                End If
            Next

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds a private monitor for the double-clicked user. If P2P is still False after
    ''' CreatePrivateChat, the monitor is added to IRC.ChanMonColl; otherwise FocusTab only brings
    ''' the matching tab forward.
    ''' </summary>
    Private Sub lstBaseChannelUsers_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim _CIRCMon As New cIRCChannelMonitor
        Dim P2P As Boolean
        Try

            ' A double-click that selects nothing returns without opening a chat.
            If CType(sender, ListBox).SelectedItem Is Nothing Then
                Exit Sub
            End If
            With _CIRCMon
                .ClientInfo = IRC.IRC.ClientInfo
                .isPrivate = True
                ' The selected item is cast to UserInfo, so a list holding other types throws, and
                ' ShowBadError reports it.
                .SenderNick = CType(CType(sender, ListBox).SelectedItem, UserInfo).Nick
            End With
            CreatePrivateChat(_CIRCMon, P2P)
            If Not P2P Then
                IRC.ChanMonColl.Add(_CIRCMon)
            Else
                FocusTab(_CIRCMon)
            End If
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Matches private tabs by SenderNick and channel tabs by Channel, both with case-sensitive
    ''' equality. A private match exits at once, but a channel match keeps scanning, so the last
    ''' matching channel tab ends up selected.
    ''' </summary>
    Private Sub FocusTab(ByVal channelMonitor As cIRCChannelMonitor)
        Try
            Dim _channelMonitor As cIRCChannelMonitor
            For Each ut As Infragistics.Win.UltraWinTabControl.UltraTab In UltraTabIRC.Tabs
                _channelMonitor = CType(ut.Tag, cIRCChannelMonitor)
                If Not _channelMonitor Is Nothing Then
                    If _channelMonitor.isPrivate And channelMonitor.isPrivate Then
                        If _channelMonitor.SenderNick = channelMonitor.SenderNick Then
                            UltraTabIRC.SelectedTab = ut
                            Exit Sub
                        End If
                    ElseIf _channelMonitor.isChannel And channelMonitor.isChannel Then
                        If _channelMonitor.Channel = channelMonitor.Channel Then
                            UltraTabIRC.SelectedTab = ut
                        End If
                    End If
                End If
            Next
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Finds the tab whose page contains the clicked button, then removes its monitor from
    ''' IRC.ChanMonColl before removing the tab.
    ''' </summary>
    Private Sub btnPrivateClose_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try

            Dim ut As Infragistics.Win.UltraWinTabControl.UltraTab
            For Each ut In UltraTabIRC.Tabs
                If ut.TabPage.Contains(CType(sender, Button)) Then Exit For
            Next

            Dim ChanMon As cIRCChannelMonitor = CType(ut.Tag, cIRCChannelMonitor)
            IRC.ChanMonColl.Remove(ChanMon)
            UltraTabIRC.Tabs.Remove(ut)

        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub

    Private Delegate Sub IRConDisconnectDelegate()
    ''' <summary>
    ''' When called off the UI thread it re-invokes itself synchronously on UltraTabIRC's thread;
    ''' the second call sees InvokeRequired as False and runs IRConDisconnect.
    ''' </summary>
    Private Sub IRC_onDisconnect() Handles IRC.onDisconnect
        If UltraTabIRC.InvokeRequired Then
            Dim d As New IRConDisconnectDelegate(AddressOf IRC_onDisconnect)
            Me.UltraTabIRC.Invoke(d, New Object() {})
        Else
            IRConDisconnect()
        End If
    End Sub

    ''' <summary>
    ''' Putting the localized CONNECT text back on the button and the BarSyndesiSyzitiseis caption
    ''' means the next button click goes down the connect path.
    ''' </summary>
    Private Sub IRConDisconnect()
        btnStatusDisconnect.Text = rm.GetString("CONNECT")
        BarSyndesiSyzitiseis.Caption = rm.GetString("CONNECT")
    End Sub

    ''' <summary>
    ''' The Finally block restores the default cursor even when btnStatusDisconnectClick throws.
    ''' </summary>
    Private Sub btnStatusDisconnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Cursor.Current = Cursors.WaitCursor
            btnStatusDisconnectClick()
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Toggles the connection. When connected it calls Disconnect, and the onDisconnect handler
    ''' later resets the captions. When not connected it starts StartThreadSyzitiseis and sets
    ''' DISCONNECT at once, before onConnect sets it again.
    ''' </summary>
    Public Sub btnStatusDisconnectClick()
        Try
            Cursor.Current = Cursors.WaitCursor
            If IRC.IRC.Connected Then
                IRC.IRC.Disconnect()
            Else
                Me.StartThreadSyzitiseis()
                btnStatusDisconnect.Text = rm.GetString("DISCONNECT")
                ' The UI thread is held for 500 ms after the start, with the wait cursor still
                ' showing.
                System.Threading.Thread.Sleep(500)
            End If
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Delegate Sub IRConConnectDelegate(ByVal RemoteHost As String, ByVal RemotePort As Integer)
    ''' <summary>
    ''' Unlike onDisconnect, this handler always marshals through BeginInvoke and then waits in
    ''' EndInvoke. EndInvoke rethrows any exception from IRConConnect, and the empty Catch drops it.
    ''' </summary>
    Private Sub IRC_onConnect(ByVal RemoteHost As String, ByVal RemotePort As Integer) Handles IRC.onConnect
        Try
            Dim d As New IRConConnectDelegate(AddressOf IRConConnect)
            ' o(1) declares two elements, indexes 0 and 1, which match the delegate's RemoteHost
            ' and RemotePort in that order.
            Dim o(1) As Object
            o(0) = RemoteHost
            o(1) = RemotePort

            Dim MyResult As IAsyncResult = Me.BeginInvoke(d, o)
            Me.EndInvoke(MyResult)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Tags the tab keyed "status" with the status monitor, so Tag-based lookups such as
    ''' TabPagesControlResizer and ScrollChatMonitorsToBottom handle it like any other tab. If that
    ''' key is missing, the error reaches the caller's empty Catch.
    ''' </summary>
    Private Sub IRConConnect(ByVal RemoteHost As String, ByVal RemotePort As Integer)
        btnStatusDisconnect.Text = rm.GetString("DISCONNECT")
        BarSyndesiSyzitiseis.Caption = rm.GetString("DISCONNECT")
        UltraTabIRC.Tabs("status").Tag = IRC.ChanMonColl.GetStatusChannelMonitor
    End Sub

    Private Delegate Sub IRCNickErrorDelegate(ByVal IRCMEssage As cIRCMessage)
    ''' <summary>
    ''' Uses the same BeginInvoke and EndInvoke pattern as IRC_onConnect, so it blocks until
    ''' IRCNickError has run on the UI thread.
    ''' </summary>
    Private Sub IRC_NickError(ByVal IRCMEssage As Network.cIRCMessage) Handles IRC.NickError
        Try
            Dim d As New IRCNickErrorDelegate(AddressOf IRCNickError)
            Dim o(0) As Object
            o(0) = IRCMEssage

            Dim MyResult As IAsyncResult = Me.BeginInvoke(d, o)
            Me.EndInvoke(MyResult)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' On a rejected nick it disconnects first, then shows three localized lines joined by CR LF.
    ''' It then runs the same action as clicking BarRithmiseisSyzitisewn, through menuClick.
    ''' </summary>
    Private Sub IRCNickError(ByVal IRCMEssage As Network.cIRCMessage)
        Try
            IRC.IRC.Disconnect()

            MessageBox.Show( _
                            rm.GetString("NICK_NOT_ACCEPTED") & Chr(13) & Chr(10) & _
                            rm.GetString("NICK_NOT_ACCEPTED_2") & Chr(13) & Chr(10) & _
                            rm.GetString("NICK_NOT_ACCEPTED_3"), _
                            rm.GetString("CHAT"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            menuClick(BarRithmiseisSyzitisewn.Name)

        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub

    Private Delegate Sub IRConWelcomeDelegate(ByVal Nick As String)
    ''' <summary>
    ''' Waits on the UI thread like the other BeginInvoke handlers; the welcomed nick becomes the
    ''' status tab caption.
    ''' </summary>
    Private Sub IRC_onWelcome(ByVal Nick As String) Handles IRC.onWelcome
        Try
            Dim d As New IRConWelcomeDelegate(AddressOf IRConWelcome)
            Dim o(0) As Object
            o(0) = Nick

            Dim MyResult As IAsyncResult = Me.BeginInvoke(d, o)
            Me.EndInvoke(MyResult)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub IRConWelcome(ByVal Nick As String)
        ChangeStatusTabText(Nick)
    End Sub
    ''' <summary>
    ''' Joins the prefix and the nick with no separator added, so a CHAT_STATE text of "State: " and
    ''' nick "bob" give "State: bob".
    ''' </summary>
    Private Sub ChangeStatusTabText(ByVal Nick As String)
        UltraTabIRC.Tabs("status").Text = rm.GetString("CHAT_STATE") & Nick
    End Sub

    Private Delegate Sub IRCUsersCountChangeDelegate(ByVal Channel As String)
    ''' <summary>
    ''' Re-invokes itself on the UI thread, as IRC_onDisconnect does, before updating the caption.
    ''' </summary>
    Private Sub IRC_UsersCountChange(ByVal Channel As String) Handles IRC.UsersCountChange
        If UltraTabIRC.InvokeRequired Then
            Dim d As New IRCUsersCountChangeDelegate(AddressOf IRC_UsersCountChange)
            Me.UltraTabIRC.Invoke(d, New Object() {Channel})
        Else
            IRCUsersCountChange(Channel)
        End If
    End Sub

    ''' <summary>
    ''' Matches channels case-insensitively by lowering both sides but shows the monitor's own
    ''' spelling, so "#Help" with 12 items in ctlUsersList becomes "#Help [12]". Only the first
    ''' matching tab is updated.
    ''' </summary>
    Private Sub IRCUsersCountChange(ByVal Channel As String)
        For Each ut As Infragistics.Win.UltraWinTabControl.UltraTab In UltraTabIRC.Tabs
            If Not ut.Tag Is Nothing Then
                If CType(ut.Tag, cIRCChannelMonitor).isChannel Then
                    If CType(ut.Tag, cIRCChannelMonitor).Channel.ToLower = Channel.ToLower Then
                        ut.Text = CType(ut.Tag, cIRCChannelMonitor).Channel & " [" & CType(ut.Tag, cIRCChannelMonitor).ctlUsersList.Items.Count & "]"
                        Exit For
                    End If
                End If
            End If
        Next
    End Sub


    ''' <summary>
    ''' Only Enter does anything here. Blank or whitespace-only text is cleared without sending.
    ''' Otherwise the owning tab is found by page containment, and the text goes to the channel or
    ''' privately according to the monitor type.
    ''' </summary>
    Private Sub txtSendIRCMessage_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If e.KeyChar <> vbCr Then Exit Sub
        Try

            Dim txtSendIRCMessage As System.Windows.Forms.TextBox
            txtSendIRCMessage = CType(sender, System.Windows.Forms.TextBox)
            If txtSendIRCMessage.Text.Trim = "" Then
                txtSendIRCMessage.Text = ""
                Exit Sub
            End If

            Dim ut As Infragistics.Win.UltraWinTabControl.UltraTab
            For Each ut In UltraTabIRC.Tabs
                If ut.TabPage.Contains(txtSendIRCMessage) Then Exit For
            Next


            Dim ChanMon As cIRCChannelMonitor = CType(ut.Tag, cIRCChannelMonitor)

            ' A monitor that is neither channel nor private sends nothing, yet the box is still
            ' cleared below.
            If ChanMon.isChannel Then
                IRC.SendPublicMessage(txtSendIRCMessage.Text, CType(ut.Tag, cIRCChannelMonitor).Channel)
            ElseIf ChanMon.isPrivate Then
                IRC.SendPrivateMessage(txtSendIRCMessage.Text, CType(ut.Tag, cIRCChannelMonitor).SenderNick)
            End If

            txtSendIRCMessage.Text = ""

            ' Setting Handled only after a send stops the Enter character reaching the box; the
            ' blank-input path returns before this line.
            e.Handled = True

        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Sends the box text as typed plus CR LF as a raw status message, so an empty box still sends
    ''' a bare CR LF.
    ''' </summary>
    Private Sub txtChanBaseMsg_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If e.KeyChar = vbCr Then
            IRC.SendStatusMessage(txtChanBaseMsg.Text & Chr(13) & Chr(10))
        End If
    End Sub

    ''' <summary>
    ''' Lays out the newly selected tab first, then puts focus in its message box.
    ''' </summary>
    Private Sub UltraTabIRC_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs)
        TabPagesControlResizer()
        Try
            If UltraTabIRC.SelectedTab Is Nothing Then Exit Sub
            Dim ChanMon As cIRCChannelMonitor = CType(UltraTabIRC.SelectedTab.Tag, cIRCChannelMonitor)
            If ChanMon Is Nothing Then Exit Sub
            If Not ChanMon.ctlMessage Is Nothing Then ChanMon.FocusControl(ChanMon.ctlMessage)
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub

    Private Sub UltraTabIRC_Resize(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ResizeChatControls()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Pins a channel's users list 123 px wide to the right edge, with a 1 px margin, and makes it
    ''' 22 px shorter than the page. For an 800×500 page the list sits at (676,1) with size 123×478.
    ''' It also stops tmrChatBlinker whenever a tab is selected.
    ''' </summary>
    Private Sub TabPagesControlResizer()
        If UltraTabIRC.SelectedTab Is Nothing Then Exit Sub
        Dim UtcWidth As Integer = UltraTabIRC.SelectedTab.TabPage.Width
        Dim UtcHeight As Integer = UltraTabIRC.SelectedTab.TabPage.Height
        Dim ChanMon As cIRCChannelMonitor = CType(UltraTabIRC.SelectedTab.Tag, cIRCChannelMonitor)

        If ChanMon Is Nothing Then Exit Sub
        If ChanMon.isChannel Then
            ChanMon.ctlUsersList.Location = New Point(UtcWidth - 123 - 1, 1)
            ChanMon.ctlUsersList.Size = New System.Drawing.Size(123, UtcHeight - 20 - 2)
        End If

        If Not ChanMon.ctlMessage Is Nothing Then ChanMon.FocusControl(ChanMon.ctlMessage)
        If Not firstActivation Then
            ScrollChatMonitorsToBottom()
            firstActivation = True
        End If
        tmrChatBlinker.Enabled = False

    End Sub

    ''' <summary>
    ''' Moves each monitor's caret to the end of its text and scrolls there, so every conversation
    ''' shows its latest lines. Focus then goes back to the selected tab's message box; with no
    ''' selected tab the cast throws, and ShowBadError reports it.
    ''' </summary>
    Private Sub ScrollChatMonitorsToBottom()
        Try
            For Each ut As Infragistics.Win.UltraWinTabControl.UltraTab In UltraTabIRC.Tabs
                Dim ChanMon As cIRCChannelMonitor = CType(ut.Tag, cIRCChannelMonitor)
                If Not ChanMon Is Nothing Then
                    ChanMon.ctlMonitor.SelectionStart = ChanMon.ctlMonitor.Text.Length
                    ChanMon.ctlMonitor.SelectionLength = 0
                    ChanMon.ctlMonitor.ScrollToCaret()
                End If
            Next

            Dim _CIRChanMon As cIRCChannelMonitor = CType(UltraTabIRC.SelectedTab.Tag, cIRCChannelMonitor)
            If Not _CIRChanMon Is Nothing Then

                If Not _CIRChanMon.ctlMessage Is Nothing Then _CIRChanMon.FocusControl(_CIRChanMon.ctlMessage)
            End If
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try

    End Sub

    Private Sub tmrChatBlinker_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrChatBlinker.Tick

    End Sub

    Private Delegate Sub SomebodyTalked2UDelegate(ByVal Nick As String, ByVal Message As String)
    ''' <summary>
    ''' Overloads the name IRC_UsersCountChange by signature but handles SomebodyTalked2U. Unlike
    ''' the count handler, it invokes IRCSomebodyTalked2U directly instead of re-entering itself.
    ''' </summary>
    Private Sub IRC_UsersCountChange(ByVal Nick As String, ByVal Message As String) Handles IRC.SomebodyTalked2U
        If UltraTabIRC.InvokeRequired Then
            Dim d As New SomebodyTalked2UDelegate(AddressOf IRCSomebodyTalked2U)
            Me.UltraTabIRC.Invoke(d, New Object() {Nick, Message})
        Else
            IRCSomebodyTalked2U(Nick, Message)
        End If
    End Sub

    Private Sub IRCSomebodyTalked2U(ByVal Nick As String, ByVal Message As String)

    End Sub

    Private Sub DisableBlinker()
        tmrChatBlinker.Enabled = False


    End Sub

    Private Sub RichMonitor_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkClickedEventArgs)
        Try
            Dim linkUri As Uri = Nothing
            If Not Uri.TryCreate(e.LinkText, UriKind.Absolute, linkUri) Then
                Uri.TryCreate("http://" & e.LinkText, UriKind.Absolute, linkUri)
            End If
            If linkUri Is Nothing Then Exit Sub
            If linkUri.Scheme = Uri.UriSchemeHttp OrElse linkUri.Scheme = Uri.UriSchemeHttps OrElse _
               linkUri.Scheme = Uri.UriSchemeFtp OrElse linkUri.Scheme = Uri.UriSchemeMailto Then
                System.Diagnostics.Process.Start(linkUri.AbsoluteUri)
            End If
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Serializes each manager's layout into memory and stores the text in My.Settings; nothing
    ''' here calls My.Settings.Save. Failures are dropped silently.
    ''' </summary>
    Private Sub SaveMenuAndDock()

        Try
            Dim ms As New MemoryStream()
            DockManager1.SaveLayoutToStream(ms)
            ' Saving leaves the stream at its end, so it is rewound before reading, or ReadToEnd
            ' would return an empty string.
            ms.Position = 0
            Dim sr As New StreamReader(ms)
            My.Settings.frmMainDockManager = sr.ReadToEnd

            Dim ms2 As New MemoryStream()
            BarManager1.SaveLayoutToStream(ms2)
            ms2.Position = 0
            Dim sr2 As New StreamReader(ms2)
            My.Settings.frmMainBarManager = sr2.ReadToEnd

        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Turns off the restoring of dock panel captions, so panels keep the text they already have
    ''' instead of the saved text.
    ''' </summary>
    Public Sub LoadMenuAndDock()
        Try

            DockManager1.SerializationOptions.RestoreDockPanelsText = False

            Dim _sfrmMainDockManager As String = My.Settings.frmMainDockManager
            ' An empty dock setting exits before the bar setting is read, so the bar layout is
            ' restored only when a dock layout exists.
            If _sfrmMainDockManager Is Nothing OrElse _sfrmMainDockManager.Length = 0 Then Exit Sub
            Dim ms As New MemoryStream()
            Dim sw As New StreamWriter(ms)
            ' AutoFlush makes Write push the text into ms at once, so the rewound stream holds the
            ' whole layout.
            sw.AutoFlush = True
            sw.Write(_sfrmMainDockManager)
            ms.Position = 0
            ' Each restore has its own empty Catch, so an unreadable dock layout still lets the
            ' bar layout load.
            Try
                DockManager1.RestoreLayoutFromStream(ms)
            Catch ex As Exception
            End Try

            Dim _sfrmMainBarManager As String = My.Settings.frmMainBarManager
            If _sfrmMainBarManager Is Nothing OrElse _sfrmMainBarManager.Length = 0 Then Exit Sub
            Dim ms2 As New MemoryStream()
            Dim sw2 As New StreamWriter(ms2)
            sw2.AutoFlush = True
            sw2.Write(_sfrmMainBarManager)
            ms2.Position = 0
            Try
                BarManager1.RestoreLayoutFromStream(ms2)
            Catch ex As Exception
            End Try
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' The key is appended to frmKeys before the Escape check; Escape then closes the active MDI
    ''' child, if there is one.
    ''' </summary>
    Private Sub frmMain_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        frmKeys = frmKeys & e.KeyChar
        If e.KeyChar = Chr(Keys.Escape) Then
            If Not Me.ActiveMdiChild Is Nothing Then Me.ActiveMdiChild.Close()
        End If
    End Sub

    ''' <summary>
    ''' With no children, all six items are disabled. With children, the arrangement items are
    ''' enabled only when XtraTabbedMdiManager1 has no MdiParent, and otherwise keep their previous
    ''' state. Close All is enabled whenever any child exists.
    ''' </summary>
    Private Sub BarWindow_GetItemData(ByVal sender As Object, ByVal e As System.EventArgs) Handles BarWindow.GetItemData
        If MdiChildren.Length <= 0 Then
            BarOrizontiaParathesi.Enabled = False
            BarKatakorifiParathesi.Enabled = False
            BarEpikalipsi.Enabled = False
            BarMinimizeAll.Enabled = False
            BarNormalAll.Enabled = False
            BarCloseAll.Enabled = False
        Else
            If XtraTabbedMdiManager1.MdiParent Is Nothing Then
                BarOrizontiaParathesi.Enabled = True
                BarKatakorifiParathesi.Enabled = True
                BarEpikalipsi.Enabled = True
                BarMinimizeAll.Enabled = True
                BarNormalAll.Enabled = True
            End If
            BarCloseAll.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Routes every bar item click to menuClick by the item's Name, the same entry point
    ''' IRCNickError uses.
    ''' </summary>
    Private Sub BarManager1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        menuClick(e.Item.Name)
    End Sub

End Class
