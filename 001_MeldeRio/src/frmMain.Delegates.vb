Partial Class frmMain
    ''' <summary>Marshal the chat's calls to CreatePublicChat, CreatePrivateChat, ChangeNickMe and ChangeNickOther onto the UI thread.</summary>
    Public Delegate Sub CreatePublicChatdeleg(ByRef channelMonitor As Network.cIRCChannelMonitor, ByRef DoNotAddMonitor As Boolean)
    Public Delegate Sub CreatePrivateChatdeleg(ByRef channelMonitor As Network.cIRCChannelMonitor, ByRef DoNotAddMonitor As Boolean)
    Public Delegate Sub ChangeNickMedeleg(ByVal IRCMessage As Network.cIRCMessage, ByVal OldUserInfo As Network.UserInfo, ByVal NewUserInfo As Network.UserInfo)
    Public Delegate Sub ChangeNickOtherdeleg(ByVal IRCMessage As Network.cIRCMessage, ByVal OldUserInfo As Network.UserInfo, ByVal NewUserInfo As Network.UserInfo)
End Class
