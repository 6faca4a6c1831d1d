''' <summary>
''' The chat logic over a cIRC connection: answers PING, joins startupChannel after the welcome,
''' keeps the channel, private and status windows (ChanMonColl) and their user lists, and raises
''' the events the main form turns into tabs. The events come from the reader thread.
''' </summary>
Public Class cIRCEvents
    Public Event onConnect(ByVal RemoteHost As String, ByVal RemotePort As Integer)
    Public Event onDisconnect()
    Public Event onWelcome(ByVal Nick As String)
    Public Event NickError(ByVal IRCMessage As cIRCMessage)
    ''' <summary>
    ''' Both arguments are ByRef. A handler may replace the monitor, and may set DoNotAddMonitor to
    ''' True to keep it out of ChanMonColl.
    ''' </summary>
    Public Event CreatePublicChat(ByRef channelMonitor As cIRCChannelMonitor, ByRef DoNotAddMonitor As Boolean)
    Public Event CreatePrivateChat(ByRef channelMonitor As cIRCChannelMonitor, ByRef DoNotAddMonitor As Boolean)
    Public Event CHANGE_NICK_ME(ByVal IRCMessage As cIRCMessage, ByVal OldUserInfo As UserInfo, ByVal NewUserInfo As UserInfo)
    Public Event CHANGE_NICK_OTHER(ByVal IRCMessage As cIRCMessage, ByVal OldUserInfo As UserInfo, ByVal NewUserInfo As UserInfo)
    Public Event UsersCountChange(ByVal Channel As String)
    Public Event SomebodyTalked2U(ByVal Nick As String, ByVal Message As String)

    ''' <summary>
    ''' Because the field is WithEvents, assigning a new cIRC through the IRC property moves the
    ''' Handles wiring below to the new connection.
    ''' </summary>
    Private WithEvents m_IRC As New cIRC

    Public Property ChanMonColl As New cIRCChannelMonitorCollection
    Public Property ChatColors As New cChatColors
    Public Property CultureName As String = ""
    Public Property rm As Resources.ResourceManager
    ''' <summary>The channel joined once the server welcomes the client.</summary>
    Public Property startupChannel As String = ""
    ''' <summary>Text shown at the top of the startup channel's window.</summary>
    Public Property ChannelRawText As String = ""

    Public Property IRC As cIRC
        Get
            Return m_IRC
        End Get
        Set(ByVal value As cIRC)
            m_IRC = value
        End Set
    End Property

    Public Sub SendPublicMessage(ByVal Text As String, ByVal Channel As String)
        m_IRC.Send("PRIVMSG " & Channel & " :" & Text)
        Dim m As cIRCChannelMonitor = ChanMonColl.GetChannelMonitor(Channel)
        ' The sent line is echoed into the local window under the client's current nick.
        If m IsNot Nothing Then m.AddText("<" & m_IRC.ClientInfo.Nick & "> " & Text, ChatColors.StatusNormalText)
    End Sub

    Public Sub SendPrivateMessage(ByVal Text As String, ByVal Nick As String)
        m_IRC.Send("PRIVMSG " & Nick & " :" & Text)
        Dim m As cIRCChannelMonitor = ChanMonColl.GetPrivateMonitor(Nick)
        If m IsNot Nothing Then m.AddText("<" & m_IRC.ClientInfo.Nick & "> " & Text, ChatColors.StatusNormalText)
    End Sub

    ''' <summary>Sends a raw protocol line typed in the status tab.</summary>
    Public Sub SendStatusMessage(ByVal RawText As String)
        ' Send's WriteLine appends CRLF itself, so only trailing CR and LF are trimmed. Any in the
        ' middle of the text are sent as they are.
        m_IRC.Send(RawText.TrimEnd(ControlChars.Cr, ControlChars.Lf))
        ChanMonColl.AddStatusText(RawText.TrimEnd(ControlChars.Cr, ControlChars.Lf), ChatColors.StatusRawText)
    End Sub

    Private Sub m_IRC_onConnect(ByVal RemoteHost As String, ByVal RemotePort As Integer) Handles m_IRC.onConnect
        RaiseEvent onConnect(RemoteHost, RemotePort)
    End Sub

    Private Sub m_IRC_onDisconnect() Handles m_IRC.onDisconnect
        RaiseEvent onDisconnect()
    End Sub

    Private Function IsMe(ByVal Nick As String) As Boolean
        Return String.Equals(Nick, m_IRC.ClientInfo.Nick, StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>
    ''' Runs on cIRC's reader thread, so every event raised from here reaches its handlers on that
    ''' thread.
    ''' </summary>
    Private Sub m_IRC_LineReceived(ByVal Line As String) Handles m_IRC.LineReceived
        Dim msg As cIRCMessage = cIRCMessage.Parse(Line)
        Select Case msg.Command
            Case "PING"
                ' Echoes the server's token back. For example, "PING :abc" is answered with "PONG
                ' :abc".
                m_IRC.Send("PONG :" & msg.Trailing)
            Case "001"
                ' The server's first parameter is the nick it accepted. Storing it keeps IsMe
                ' correct.
                m_IRC.ClientInfo.Nick = msg.Param(0)
                ChanMonColl.AddStatusText(msg.Trailing, ChatColors.StatusNormalText)
                RaiseEvent onWelcome(msg.Param(0))
                ' The startup channel is joined only after the welcome, never straight from
                ' Connect.
                If startupChannel <> "" Then m_IRC.Send("JOIN " & startupChannel)
            Case "432", "433"
                RaiseEvent NickError(msg)
            Case "JOIN"
                Dim ch As String = msg.Param(0)
                ' A JOIN by this client opens a new channel window. A JOIN by anyone else adds
                ' that user to the existing window.
                If IsMe(msg.Nick) Then
                    Dim m As New cIRCChannelMonitor With {.Channel = ch, .isChannel = True, .ClientInfo = m_IRC.ClientInfo}
                    Dim DoNotAdd As Boolean = False
                    RaiseEvent CreatePublicChat(m, DoNotAdd)
                    If Not DoNotAdd Then
                        ChanMonColl.Add(m)
                        ' The banner text is written only into the startup channel's window, and
                        ' only when that window was added.
                        If ChannelRawText <> "" AndAlso String.Equals(ch, startupChannel, StringComparison.OrdinalIgnoreCase) Then m.AddText(ChannelRawText, ChatColors.StatusRawText)
                    End If
                Else
                    Dim m As cIRCChannelMonitor = ChanMonColl.GetChannelMonitor(ch)
                    If m IsNot Nothing Then m.AddUser(New UserInfo(msg.Nick))
                    ' Raised even when no window exists for the channel.
                    RaiseEvent UsersCountChange(ch)
                End If
            Case "353"
                ' Names list: "= #chan :@op +voiced plain".
                Dim m As cIRCChannelMonitor = ChanMonColl.GetChannelMonitor(msg.Param(2))
                If m IsNot Nothing Then
                    For Each n As String In msg.Trailing.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
                        m.AddUser(New UserInfo(n.TrimStart("@"c, "+"c, "%"c, "~"c, "&"c)))
                    Next
                End If
            Case "366"
                ' The end of the names list, where Param(1) is the channel.
                RaiseEvent UsersCountChange(msg.Param(1))
            Case "PART"
                Dim m As cIRCChannelMonitor = ChanMonColl.GetChannelMonitor(msg.Param(0))
                If m IsNot Nothing AndAlso m.RemoveUser(msg.Nick) Then RaiseEvent UsersCountChange(m.Channel)
            Case "QUIT"
                ' QUIT names no channel, so every channel window is checked. Only windows that
                ' actually listed the nick raise UsersCountChange.
                For Each m As cIRCChannelMonitor In ChanMonColl.Items()
                    If m.isChannel AndAlso m.RemoveUser(msg.Nick) Then RaiseEvent UsersCountChange(m.Channel)
                Next
            Case "NICK"
                Dim OldUser As New UserInfo(msg.Nick)
                ' Trailing is the last parameter, so both "NICK :new" and "NICK new" give "new".
                Dim NewUser As New UserInfo(msg.Trailing)
                For Each m As cIRCChannelMonitor In ChanMonColl.Items()
                    If m.isPrivate AndAlso String.Equals(m.SenderNick, OldUser.Nick, StringComparison.OrdinalIgnoreCase) Then m.SenderNick = NewUser.Nick
                    ' The user is re-added under the new nick only in channels where the old nick
                    ' was listed.
                    If m.isChannel AndAlso m.RemoveUser(OldUser.Nick) Then m.AddUser(NewUser)
                Next
                ' Tested against the old nick because ClientInfo still holds it until the next
                ' line.
                If IsMe(OldUser.Nick) Then
                    m_IRC.ClientInfo.Nick = NewUser.Nick
                    RaiseEvent CHANGE_NICK_ME(msg, OldUser, NewUser)
                Else
                    RaiseEvent CHANGE_NICK_OTHER(msg, OldUser, NewUser)
                End If
            Case "PRIVMSG"
                Dim target As String = msg.Param(0)
                ' Targets starting with "#" or "&" are channels. Any other target is a private
                ' message to this client, and its window is found by the sender's nick.
                If target.StartsWith("#") OrElse target.StartsWith("&") Then
                    Dim m As cIRCChannelMonitor = ChanMonColl.GetChannelMonitor(target)
                    If m IsNot Nothing Then m.AddText("<" & msg.Nick & "> " & msg.Trailing, ChatColors.StatusNormalText)
                Else
                    Dim m As cIRCChannelMonitor = ChanMonColl.GetPrivateMonitor(msg.Nick)
                    If m Is Nothing Then
                        m = New cIRCChannelMonitor With {.SenderNick = msg.Nick, .isPrivate = True, .ClientInfo = m_IRC.ClientInfo}
                        Dim DoNotAdd As Boolean = False
                        RaiseEvent CreatePrivateChat(m, DoNotAdd)
                        ' If a handler suppressed the add, the code falls back to an existing
                        ' window for that nick. That may be Nothing, and then the text is not
                        ' shown.
                        If DoNotAdd Then m = ChanMonColl.GetPrivateMonitor(msg.Nick) Else ChanMonColl.Add(m)
                    End If
                    If m IsNot Nothing Then m.AddText("<" & msg.Nick & "> " & msg.Trailing, ChatColors.StatusNormalText)
                    ' Raised whether or not a window showed the message.
                    RaiseEvent SomebodyTalked2U(msg.Nick, msg.Trailing)
                End If
            Case Else
                ' Other replies go to the status tab as their trailing text, or as the whole line
                ' when there is none.
                ChanMonColl.AddStatusText(If(msg.Trailing <> "", msg.Trailing, Line), ChatColors.StatusRawText)
        End Select
    End Sub
End Class
