' Stand-in for a TWAIN scanner (the data source manager and its one data source), which this machine
' does not have, for ctlPicEdit's scanning. Each scan gives back the next page image of PagesFolder
' (its image files in name order, over again after the last), or a blank white A4 page (100 dpi)
' when the folder is unset, missing or holds no image. Choosing a source shows no dialog: the one
' source is chosen.
Imports System.IO

''' <summary>The scanner: its sources and the pages it scans.</summary>
Public Class cTwainScanner
    ''' <summary>The name of the one source.</summary>
    Public Const SourceName As String = "TWAIN Scanner"

    Private Shared iNextPage As Integer
    Private Shared ReadOnly oLock As New Object

    ''' <summary>The folder whose image files are the pages to scan.</summary>
    Public Property PagesFolder As String

    ''' <summary>The names of the sources.</summary>
    Public Function GetSources() As String()
        Return {SourceName}
    End Function

    ''' <summary>Lets the user choose a source and gives back its name.</summary>
    Public Function SelectSource(Optional ByVal sCurrent As String = "") As String
        Return SourceName
    End Function

    ''' <summary>Scans one page with the source named (empty: the default source).</summary>
    Public Function Acquire(Optional ByVal sSource As String = "") As Bitmap
        If Not String.IsNullOrEmpty(sSource) AndAlso Not GetSources().Contains(sSource) Then
            Throw New InvalidOperationException("TWAIN source not found: " & sSource)
        End If
        Dim arrPages As String() = {}
        If Not String.IsNullOrEmpty(PagesFolder) AndAlso Directory.Exists(PagesFolder) Then
            arrPages = Directory.GetFiles(PagesFolder).Where(Function(f) {".png", ".jpg", ".jpeg", ".bmp", ".tif", ".tiff", ".gif"}.Contains(Path.GetExtension(f).ToLowerInvariant)).OrderBy(Function(f) f, StringComparer.Ordinal).ToArray()
        End If
        If arrPages.Length = 0 Then
            Dim bmpBlank As New Bitmap(827, 1169)
            bmpBlank.SetResolution(100, 100)
            Using g As Graphics = Graphics.FromImage(bmpBlank)
                g.Clear(Color.White)
            End Using
            Return bmpBlank
        End If
        Dim sPage As String
        SyncLock oLock
            sPage = arrPages(iNextPage Mod arrPages.Length)
            iNextPage += 1
        End SyncLock
        ' A copy, so that the file is not kept locked.
        Using img As Image = Image.FromFile(sPage)
            Return New Bitmap(img)
        End Using
    End Function
End Class
