''' <summary>
''' File and path helpers. The Updater creates one (ChangeStartXML) but calls none of its members.
''' </summary>
Public Class cFilesAndPaths
End Class
