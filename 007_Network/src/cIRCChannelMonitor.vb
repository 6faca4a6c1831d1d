''' <summary>
''' One chat window: the status tab, a channel or a private talk with SenderNick. It writes to the
''' controls the form gives it (ctlMonitor, ctlUsersList, ctlButton) on their own thread.
''' </summary>
Public Class cIRCChannelMonitor
    ''' <summary>
    ''' Set only on a private window: GetPrivateMonitor finds the window by this nick, and
    ''' cIRCEvents rewrites it when that user changes nick.
    ''' </summary>
    Public Property Channel As String = ""
    Public Property SenderNick As String = ""
    Public Property ClientInfo As UserInfo
    ''' <summary>
    ''' Only one of isChannel, isPrivate and isStatus is expected to be True; the collection's
    ''' lookups test each flag, so a window with none of them is never found.
    ''' </summary>
    Public Property isChannel As Boolean
    Public Property isPrivate As Boolean
    Public Property isStatus As Boolean
    Public Property ctlMonitor As RichTextBox
    Public Property ctlMessage As TextBox
    Public Property ctlUsersList As ListBox
    Public Property ctlButton As Button

    Public Sub AddText(ByVal Text As String, ByVal TextColor As Color)
        OnUI(ctlMonitor, Sub()
                             ' Moving the caret to the end with an empty selection makes
                             ' SelectionColor apply only to the text appended next, not to earlier
                             ' lines.
                             ctlMonitor.SelectionStart = ctlMonitor.TextLength
                             ctlMonitor.SelectionLength = 0
                             ctlMonitor.SelectionColor = TextColor
                             ctlMonitor.AppendText(Text & vbNewLine)
                             ctlMonitor.ScrollToCaret()
                         End Sub)
    End Sub

    Public Sub ChangeCtlButtonText(ByVal Text As String)
        OnUI(ctlButton, Sub() ctlButton.Text = Text)
    End Sub

    Public Sub FocusControl(ByVal ctl As Control)
        OnUI(ctl, Sub() ctl.Focus())
    End Sub

    Public Sub AddUser(ByVal User As UserInfo)
        OnUI(ctlUsersList, Sub()
                               ' Nicks are compared without regard to case, so a user already
                               ' listed is not added twice. This matters when a names reply (353)
                               ' arrives after a JOIN has already added someone.
                               If FindUser(User.Nick) Is Nothing Then ctlUsersList.Items.Add(User)
                           End Sub)
    End Sub

    ''' <summary>Removes Nick from the users list; True when it was there.</summary>
    Public Function RemoveUser(ByVal Nick As String) As Boolean
        ' Invoke runs the work synchronously, so found is set before the Return. When the list
        ' control is missing or disposed, OnUI skips the work and the result is False.
        Dim found As Boolean = False
        OnUI(ctlUsersList, Sub()
                               Dim u As UserInfo = FindUser(Nick)
                               found = u IsNot Nothing
                               If found Then ctlUsersList.Items.Remove(u)
                           End Sub)
        Return found
    End Function

    Private Function FindUser(ByVal Nick As String) As UserInfo
        ' Walks the list items, so it must run on the control's thread; it is only called from
        ' inside OnUI work.
        For Each u As UserInfo In ctlUsersList.Items
            If String.Equals(u.Nick, Nick, StringComparison.OrdinalIgnoreCase) Then Return u
        Next
        Return Nothing
    End Function

    Private Shared Sub OnUI(ByVal ctl As Control, ByVal Work As Action)
        ' Work for a missing or closed control is dropped without error, so events that arrive for
        ' a closed tab do nothing.
        If ctl Is Nothing OrElse ctl.IsDisposed Then Exit Sub
        ' Invoke blocks the calling thread, such as the IRC reader, until the UI thread has run
        ' the work.
        If ctl.InvokeRequired Then ctl.Invoke(Work) Else Work()
    End Sub
End Class

''' <summary>The open chat windows (cIRCEvents.ChanMonColl).</summary>
Public Class cIRCChannelMonitorCollection
    ''' <summary>
    ''' The list itself is the lock object for Add, Remove and Items.
    ''' </summary>
    Private ReadOnly m_List As New List(Of cIRCChannelMonitor)

    Public Sub Add(ByVal Monitor As cIRCChannelMonitor)
        SyncLock m_List
            m_List.Add(Monitor)
        End SyncLock
    End Sub

    Public Sub Remove(ByVal Monitor As cIRCChannelMonitor)
        SyncLock m_List
            m_List.Remove(Monitor)
        End SyncLock
    End Sub

    ''' <summary>A copy of the list, safe to walk while the reader thread adds to it.</summary>
    Public Function Items() As List(Of cIRCChannelMonitor)
        SyncLock m_List
            ' The copy is taken under the lock, so callers can enumerate it while the list
            ' changes.
            Return New List(Of cIRCChannelMonitor)(m_List)
        End SyncLock
    End Function

    Public Function GetChannelMonitor(ByVal Channel As String) As cIRCChannelMonitor
        ' Find returns the first match, or Nothing when no channel window has that name; the
        ' comparison ignores case.
        Return Items().Find(Function(m) m.isChannel AndAlso String.Equals(m.Channel, Channel, StringComparison.OrdinalIgnoreCase))
    End Function

    Public Function GetPrivateMonitor(ByVal Nick As String) As cIRCChannelMonitor
        Return Items().Find(Function(m) m.isPrivate AndAlso String.Equals(m.SenderNick, Nick, StringComparison.OrdinalIgnoreCase))
    End Function

    Public Function GetStatusChannelMonitor() As cIRCChannelMonitor
        ' Returns the first window flagged isStatus, or Nothing.
        Return Items().Find(Function(m) m.isStatus)
    End Function

    Public Function isChannelMonitorLoaded(ByVal Channel As String) As Boolean
        Return GetChannelMonitor(Channel) IsNot Nothing
    End Function

    Public Function isPrivateMonitorLoaded(ByVal Nick As String) As Boolean
        Return GetPrivateMonitor(Nick) IsNot Nothing
    End Function

    Public Sub AddStatusText(ByVal Text As String, ByVal TextColor As Color)
        Dim m As cIRCChannelMonitor = GetStatusChannelMonitor()
        ' When no status window is loaded, the text is simply dropped.
        If m IsNot Nothing Then m.AddText(Text, TextColor)
    End Sub
End Class

''' <summary>The colours of the status tab's texts.</summary>
Public Class cChatColors
    Public Property StatusNormalText As Color = Color.Black
    Public Property StatusRawText As Color = Color.DarkBlue
    Public Property StatusWarningText As Color = Color.Red
End Class
