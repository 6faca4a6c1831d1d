Imports System.IO

''' <summary>
''' Shows an error to the user and records it in AppLog.xml, in the program folder
''' (the Updater carries that file over to a new version).
''' </summary>
Public Class cErrorHandling
    Private Shared ReadOnly LogLock As New Object
    Public ReadOnly LogFile As String

    ''' <param name="sFolder">Folder of AppLog.xml; the program folder when left out.</param>
    Public Sub New(Optional ByVal sFolder As String = Nothing)
        LogFile = Path.Combine(If(sFolder, AppDomain.CurrentDomain.BaseDirectory), "AppLog.xml")
    End Sub

    ''' <summary>
    ''' Records the error, then shows sMessage (when given) above the exception's message.
    ''' </summary>
    Public Sub ShowBadError(ByVal ex As Exception, Optional ByVal sMessage As String = "", Optional ByVal sTitle As String = "")
        WriteLog(ex, sMessage)
        Dim sText As String = If(String.IsNullOrEmpty(sMessage), ex.Message, sMessage & vbCrLf & vbCrLf & ex.Message)
        If String.IsNullOrEmpty(sTitle) Then sTitle = Application.ProductName
        MessageBox.Show(sText, sTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    ''' <summary>
    ''' Appends one Error element (date, message, the whole exception) to AppLog.xml. A log that
    ''' cannot be written must not stop the error from being shown, so its failure is ignored.
    ''' </summary>
    Private Sub WriteLog(ByVal ex As Exception, ByVal sMessage As String)
        SyncLock LogLock
            Try
                Dim doc As XDocument = If(File.Exists(LogFile), XDocument.Load(LogFile), New XDocument(New XElement("AppLog")))
                doc.Root.Add(New XElement("Error",
                                          New XAttribute("Date", Now.ToString("s")),
                                          New XAttribute("Message", If(sMessage, "")),
                                          ex.ToString))
                doc.Save(LogFile)
            Catch exLog As IOException
            Catch exLog As Xml.XmlException
            Catch exLog As UnauthorizedAccessException
            End Try
        End SyncLock
    End Sub
End Class
