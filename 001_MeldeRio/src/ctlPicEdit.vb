Imports GenLib
Imports System.IO
Imports System.Drawing.Imaging
Imports MainWrk

''' <summary>
''' A picture box for a document or image, with a right-click menu to show, export, copy, paste,
''' load or scan it, delete it or open its properties. New pictures and files (loaded, dropped,
''' pasted or scanned) are shown and handed to the host through FilesAdded; the host acts on Delete
''' and Properties, and may load the document before Show, Export and Copy (PopupMenuItemClicked).
''' </summary>
Public Class ctlPicEdit

    ''' <summary>The menu commands the host hears of through PopupMenuItemClicked.</summary>
    Public Enum MenuItemEnum
        ShowFile
        ExportFile
        Copy
        Delete
        Properties
    End Enum

    Public Event FilesAdded(ByVal NewFiles As List(Of cFileInfo))
    Public Event PopupMenuItemClicked(ByVal MenuItem As MenuItemEnum)
    Public Event WillShowPopup()
    Public Event BitmapChanged(ByVal sender As Object, ByVal e As EventArgs)

    ''' <summary>When True, files that are not images are refused.</summary>
    Public Property AcceptOnlyImages As Boolean

    ''' <summary>True when the picture is the document itself, False when it is a file type's icon.</summary>
    Public Property isImage As Boolean = True

    ''' <summary>The file last added that is not an image, whose bytes the host stores.</summary>
    Public Property SelectedFile As FileInfo

    ''' <summary>The stored document shown, whose bytes Show, Export and Copy use for files.</summary>
    Public Property oDocument As cDocument

    Private Sub picDocument_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles picDocument.EditValueChanged
        RaiseEvent BitmapChanged(Me, e)
    End Sub

    Private Sub picDocument_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles picDocument.MouseUp
        If e.Button <> MouseButtons.Right Then Exit Sub
        RaiseEvent WillShowPopup()
        PopupMenu.ShowPopup(Control.MousePosition)
    End Sub

#Region "Menu"
    Private Sub BarShow_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarShow.ItemClick
        RaiseEvent PopupMenuItemClicked(MenuItemEnum.ShowFile)
        ShowFile()
    End Sub

    Private Sub BarExport_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarExport.ItemClick
        RaiseEvent PopupMenuItemClicked(MenuItemEnum.ExportFile)
        ExportFile()
    End Sub

    Private Sub BarCopy_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCopy.ItemClick
        RaiseEvent PopupMenuItemClicked(MenuItemEnum.Copy)
        DoCopy()
    End Sub

    Private Sub BarPaste_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarPaste.ItemClick
        DoPaste()
    End Sub

    Private Sub BarLoadFile_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarLoadFile.ItemClick
        LoadImageFromFile()
    End Sub

    Private Sub BarScan_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarScan.ItemClick
        Try
            Cursor.Current = Cursors.WaitCursor
            ScanWithTwain("", False)
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub BarDelete_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarDelete.ItemClick
        RaiseEvent PopupMenuItemClicked(MenuItemEnum.Delete)
    End Sub

    Private Sub BarProperties_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarProperties.ItemClick
        RaiseEvent PopupMenuItemClicked(MenuItemEnum.Properties)
    End Sub
#End Region

#Region "Adding pictures and files"
    ''' <summary>Shows a new picture (pasted or scanned) and hands a copy of it to the host.</summary>
    Private Sub AddBitmap(ByVal bmp As Bitmap)
        picDocument.Image = bmp
        isImage = True
        SelectedFile = Nothing
        RaiseEvent FilesAdded(New List(Of cFileInfo) From {New cFileInfo With {.bmp = New Bitmap(bmp), .isImage = True}})
    End Sub

    ''' <summary>
    ''' Adds the files that exist (only images when AcceptOnlyImages), shows the last one (an image,
    ''' or its file type's icon) and hands them to the host.
    ''' </summary>
    Public Sub InsertFilesFromStringArray(ByVal arrFiles As String())
        If arrFiles Is Nothing Then Exit Sub
        Dim lst As New List(Of cFileInfo)
        For Each sFile As String In arrFiles
            Dim fi As New FileInfo(sFile)
            If Not fi.Exists Then Continue For
            Dim bImage As Boolean = IsValidImage(fi)
            If AcceptOnlyImages AndAlso Not bImage Then Continue For
            lst.Add(New cFileInfo With {.File = fi, .isImage = bImage})
        Next
        If lst.Count = 0 Then Exit Sub
        Dim fiLast As cFileInfo = lst(lst.Count - 1)
        If fiLast.isImage Then
            picDocument.Image = byteArrayToImage(FileToByteArray(fiLast.File))
        Else
            picDocument.Image = getBitmapFromExtension(fiLast.File.Extension, True)
        End If
        isImage = fiLast.isImage
        SelectedFile = fiLast.File
        RaiseEvent FilesAdded(lst)
    End Sub

    Public Sub LoadImageFromFile()
        Using dlg As New OpenFileDialog
            dlg.Multiselect = True
            If AcceptOnlyImages Then
                dlg.Filter = "Images|*.jpg;*.jpeg;*.png;*.bmp;*.gif;*.tif;*.tiff"
            Else
                dlg.Filter = rm.GetString("ALL_FILE_TYPES")
            End If
            If dlg.ShowDialog(Me) = DialogResult.OK Then InsertFilesFromStringArray(dlg.FileNames)
        End Using
    End Sub

    ''' <summary>
    ''' With SelectSourceOnly, lets the user choose a scanner and returns its name. Otherwise scans a
    ''' page with sSource (the default scanner when it is empty or gone), adds it like a pasted
    ''' picture and returns the scanner used. The scanner stand-in takes its pages from the folder
    ''' of the Settings key TwainPagesFolder.
    ''' </summary>
    Public Function ScanWithTwain(ByVal sSource As String, ByVal SelectSourceOnly As Boolean) As String
        Dim oScanner As New Twain.cTwainScanner
        If PubObjNINI IsNot Nothing Then oScanner.PagesFolder = PubObjNINI.Configs("Settings").GetString("TwainPagesFolder", "")
        If SelectSourceOnly Then Return oScanner.SelectSource(sSource)
        If String.IsNullOrEmpty(sSource) OrElse Not oScanner.GetSources.Contains(sSource) Then sSource = oScanner.GetSources.FirstOrDefault
        AddBitmap(oScanner.Acquire(sSource))
        Return sSource
    End Function

    Public Sub DoPaste()
        If Clipboard.ContainsImage Then
            AddBitmap(New Bitmap(Clipboard.GetImage))
        ElseIf Clipboard.ContainsFileDropList Then
            InsertFilesFromStringArray(Clipboard.GetFileDropList.Cast(Of String).ToArray)
        End If
    End Sub

    Private Sub picDocument_DragEnter(ByVal sender As Object, ByVal e As DragEventArgs) Handles picDocument.DragEnter
        e.Effect = If(e.Data.GetDataPresent(DataFormats.FileDrop), DragDropEffects.Copy, DragDropEffects.None)
    End Sub

    Private Sub picDocument_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles picDocument.DragDrop
        InsertFilesFromStringArray(CType(e.Data.GetData(DataFormats.FileDrop), String()))
    End Sub
#End Region

#Region "Using the picture"
    ''' <summary>The picture as JPEG bytes; Nothing when there is none.</summary>
    Public Function GetImageByteArray() As Byte()
        If picDocument.Image Is Nothing Then Return Nothing
        Return imageToByteArray(picDocument.Image, ImageFormat.Jpeg)
    End Function

    ''' <summary>The bytes and extension of a file that is not an image: the stored document's or the file added.</summary>
    Private Function GetFileBytes(ByRef sExtension As String) As Byte()
        If oDocument IsNot Nothing AndAlso oDocument.DocumentBLOB IsNot Nothing Then
            sExtension = oDocument.FileExtension
            Return oDocument.DocumentBLOB
        ElseIf SelectedFile IsNot Nothing AndAlso SelectedFile.Exists Then
            sExtension = SelectedFile.Extension
            Return FileToByteArray(SelectedFile)
        End If
        Return Nothing
    End Function

    ''' <summary>Opens the picture, or the file, in the program the system has for it.</summary>
    Public Sub ShowFile()
        Try
            Dim sFile As String = Path.Combine(Path.GetTempPath(), "MeldeRio_" & Guid.NewGuid.ToString("N"))
            If isImage Then
                If picDocument.Image Is Nothing Then Exit Sub
                sFile &= ".png"
                picDocument.Image.Save(sFile, ImageFormat.Png)
            Else
                Dim sExtension As String = ""
                Dim arrBytes As Byte() = GetFileBytes(sExtension)
                If arrBytes Is Nothing Then Exit Sub
                sFile &= sExtension
                File.WriteAllBytes(sFile, arrBytes)
            End If
            Process.Start(New ProcessStartInfo(sFile) With {.UseShellExecute = True})
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub

    ''' <summary>Saves the picture (as JPEG, PNG or BMP by the name given) or the file where the user chooses.</summary>
    Public Sub ExportFile()
        Try
            Using dlg As New SaveFileDialog
                Dim sExtension As String = ""
                Dim arrBytes As Byte() = Nothing
                If oDocument IsNot Nothing Then dlg.FileName = oDocument.FileNameWithoutExtension
                If isImage Then
                    If picDocument.Image Is Nothing Then Exit Sub
                    dlg.Filter = "JPEG|*.jpg|PNG|*.png|BMP|*.bmp"
                Else
                    arrBytes = GetFileBytes(sExtension)
                    If arrBytes Is Nothing Then Exit Sub
                    dlg.Filter = "*" & sExtension & "|*" & sExtension
                    dlg.FileName &= sExtension
                End If
                If dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
                If isImage Then
                    Dim fmt As ImageFormat = {ImageFormat.Jpeg, ImageFormat.Png, ImageFormat.Bmp}(dlg.FilterIndex - 1)
                    picDocument.Image.Save(dlg.FileName, fmt)
                Else
                    File.WriteAllBytes(dlg.FileName, arrBytes)
                End If
            End Using
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub

    ''' <summary>Copies the picture, or the file (as a file in the temporary folder), to the clipboard.</summary>
    Public Sub DoCopy()
        Try
            If isImage Then
                If picDocument.Image IsNot Nothing Then Clipboard.SetImage(picDocument.Image)
                Exit Sub
            End If
            Dim sExtension As String = ""
            Dim arrBytes As Byte() = GetFileBytes(sExtension)
            If arrBytes Is Nothing Then Exit Sub
            Dim sName As String = If(oDocument IsNot Nothing, oDocument.FileNameWithoutExtension, Path.GetFileNameWithoutExtension(SelectedFile.Name))
            Dim sFile As String = Path.Combine(Path.GetTempPath(), sName & sExtension)
            File.WriteAllBytes(sFile, arrBytes)
            Dim lst As New Specialized.StringCollection
            lst.Add(sFile)
            Clipboard.SetFileDropList(lst)
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub
#End Region

End Class
