''' <summary>Calls frmMain.ChangeChatStatusButtonText on the UI thread.</summary>
Public Delegate Sub dlg_ChangeChatStatusButtonText()
