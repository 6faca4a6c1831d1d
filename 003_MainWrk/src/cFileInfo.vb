''' <summary>
''' A file (or a scanned picture, with no file) that the picture editor hands over to be stored as
''' a document, with the patient it is for.
''' </summary>
Public Class cFileInfo
    ''' <summary>The file; Nothing for a picture held only in bmp.</summary>
    Public Property File As System.IO.FileInfo
    ''' <summary>The picture when there is no file.</summary>
    Public Property bmp As Image
    ''' <summary>The file is stored as an image.</summary>
    Public Property isImage As Boolean
    Public Property Asthenis As cAsthenis
End Class
