' Shows a patient's stored documents as thumbnails and inserts new files, scanned pages and
' bitmaps into the database on background workers. Choosing a patient changes BarSelectedPatient's
' text, and that change calls LoadDocuments. LoadDocuments starts BackgroundWorkerImgLoad, which
' fills a document collection over a cloned connection; ProgressChanged then adds each reported
' cDocument to ListViewImages on the UI thread. Files raised by CtlPicEdit.FilesAdded are checked
' against limits, tagged with the current patient and inserted by BackgroundWorkerFileAdd. Batches
' that arrive while it runs wait in FileInfoQueue and are merged into one run when it completes.
' The zoom value picks view mode, image scale and text layout, and menu and key actions on the
' selected item, whose Tag holds its cDocument, go back and forth with CtlPicEdit.
Imports LidorSystems.IntegralUI
Imports LidorSystems.IntegralUI.Lists
Imports LidorSystems.IntegralUI.Lists.Style
Imports MainWrk
Imports DataWrk
Imports GenLib
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Localization
Imports DevExpress.XtraEditors
Imports System.ComponentModel
Imports System.IO

Public Class ctlImageScanAndBrowse
    Implements IEpilogiAstheni
    ''' <summary>
    ''' Remembers which scan or insert button opened the scan popup. BeforePopup and a direct click
    ''' set it, and CloseUp clears it. ItemClick reads it to choose the settings key that stores
    ''' that device's scan source.
    ''' </summary>
    Dim oBarButtonPopupActivator As BarButtonItemLink

    ''' <summary>
    ''' Holds -1 while no patient is selected. BackgroundWorkerImgLoad_DoWork hands this value to
    ''' the collection as the patient filter, so it must not change while that worker runs.
    ''' </summary>
    Public EpilegmenosAsthenisID As Integer = -1
    Private m_EpilegmenosAsthenis As cAsthenis
    ''' <summary>
    ''' Stays False for all of the Load handler, so the EditValueChanged events raised while the
    ''' bars are set up reach LoadDocuments and return without starting a load.
    ''' </summary>
    Public AllowLoadDocuments As Boolean = False
    ''' <summary>
    ''' LoadDocuments creates a new collection for each run, because DoWork and RunWorkerCompleted
    ''' both set this field back to Nothing when a run ends.
    ''' </summary>
    Private oCollDocs As cCollDocuments
    ''' <summary>
    ''' Number of most recent documents loaded first. It is the Id of the item chosen in the "show
    ''' last" dropdown, for example 10 for the default entry.
    ''' </summary>
    Private TotalLoadedImages As Integer
    ''' <summary>
    ''' Each element is one whole batch from FilesAdded that arrived while BackgroundWorkerFileAdd
    ''' was busy. Batches leave the queue in arrival order.
    ''' </summary>
    Private FileInfoQueue As New Queue(Of List(Of cFileInfo))

#Region " Windows Form Designer generated code "

''' <summary>
''' The getter returns the local field. The setter always updates the global pubEpilegmenosAsthenis,
''' but it changes the local field, the ID and the bar text only while the image loader is idle;
''' otherwise it beeps and those keep their old values. The intCaller argument has no effect in this
''' body.
''' </summary>
Public Property EpilegmenosAsthenis(Optional ByVal intCaller As modEnums.Source = modEnums.Source.NotSpecified) As cAsthenis Implements IEpilogiAstheni.EpilegmenosAsthenis
        Get
            Return Me.m_EpilegmenosAsthenis
        End Get
        Set(ByVal Value As cAsthenis)
            pubEpilegmenosAsthenis = Value
            ' A running load reads EpilegmenosAsthenisID, and changing the bar text would start a
            ' second load, so both are refused until the worker finishes.
            If Me.BackgroundWorkerImgLoad.IsBusy = False Then
                Me.m_EpilegmenosAsthenis = Value
                If Not Value Is Nothing Then
                    EpilegmenosAsthenisID = Me.m_EpilegmenosAsthenis.ID
                    ' Writing the bar's EditValue raises BarSelectedPatient_EditValueChanged,
                    ' which calls LoadDocuments, so assigning a patient also reloads the list for
                    ' that patient.
                    BarSelectedPatient.EditValue = m_EpilegmenosAsthenis.Onoma & " " & m_EpilegmenosAsthenis.Eponimo
                Else
                    EpilegmenosAsthenisID = -1
                    ' The prompt text goes through the same EditValueChanged path, so clearing the
                    ' patient reloads the list with ID -1, unless AllowLoadDocuments is still
                    ' False.
                    BarSelectedPatient.EditValue = rm.GetString("CLICK_HERE_SELECT_PATIENT")
                End If
            Else
                Beep()
            End If

        End Set
    End Property

    ''' <summary>
    ''' Saves the dropdown's Id and the zoom value to the settings file, which Load reads back next
    ''' time. This runs only when the dropdown has a value. The loader is then asked to cancel,
    ''' which takes effect only where the loading code checks the worker's cancellation flag.
    ''' </summary>
    Private Sub ctlImageScanAndBrowse_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Try
            If Not (BarDropDownLast.EditValue Is Nothing) Then
                pubObjNINI.Configs("Settings").Set("ShowLastImages", DirectCast(BarDropDownLast.EditValue, GenLib.cGeneralObject).Id)
                pubObjNINI.Configs("Settings").Set("ImagesListViewZoom", CInt(BarZoomTrackLstView.EditValue))
                BackgroundWorkerImgLoad.CancelAsync()
            End If
        Catch ex As Exception
            pubObjErr.ShowBadError(ex, "")
        End Try
    End Sub
#End Region

#Region " Initializations "
    ''' <summary>
    ''' Returns before building anything when rm is Nothing, because every caption below comes from
    ''' it. Loading stays disabled until the last step, so restoring settings and clearing the
    ''' patient start no load; the first load comes from the next patient, dropdown or refresh
    ''' change.
    ''' </summary>
    Private Sub ctlImageScanAndBrowse_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If rm Is Nothing Then Exit Sub
        AllowLoadDocuments = False

        ' The columns are added in the same order as the SubItems indices 1 to 5 in
        ' UpdateItemText. The keys "image" and "notes" are looked up by UpdateItemsStyle and
        ' GetNotesColumnWidth, so renaming a key breaks those lookups.
        Dim Col As New LidorSystems.IntegralUI.Lists.ListViewColumn
        Col.HeaderText = rm.GetString("IMAGE")
        Col.Key = "image"
        Col.Width = 100
        Me.ListViewImages.Columns.Add(Col)

        Col = New LidorSystems.IntegralUI.Lists.ListViewColumn
        Col.HeaderText = rm.GetString("DG_DATE")
        Col.Key = "date"
        Col.Width = 80
        Me.ListViewImages.Columns.Add(Col)

        Col = New LidorSystems.IntegralUI.Lists.ListViewColumn
        Col.HeaderText = rm.GetString("RELATED_PATIENT")
        Col.Key = "patient"
        Col.Width = 150
        Me.ListViewImages.Columns.Add(Col)

        Col = New LidorSystems.IntegralUI.Lists.ListViewColumn
        Col.HeaderText = rm.GetString("TYPE")
        Col.Key = "type"
        Me.ListViewImages.Columns.Add(Col)

        Col = New LidorSystems.IntegralUI.Lists.ListViewColumn
        Col.HeaderText = rm.GetString("SIZE")
        Col.Key = "filesize"
        Col.Width = 100
        Me.ListViewImages.Columns.Add(Col)

        Col = New LidorSystems.IntegralUI.Lists.ListViewColumn
        Col.HeaderText = rm.GetString("DG_SIMIOSEIS")
        Col.Key = "notes"
        Me.ListViewImages.Columns.Add(Col)

        ' Changing this value raises EditValueChanged and so UpdateItemsStyle. The saved value
        ' read at the end of this method replaces it, with 104 as the default.
        Me.BarZoomTrackLstView.EditValue = 140
        Me.BarEditProgressBar2.EditValue = 0

        If Not rm Is Nothing Then
            ' Each entry's Id is the count as a string. BarDropDownLast_EditValueChanged copies it
            ' into TotalLoadedImages, and Disposed saves it under "ShowLastImages".
            RepositoryBarDropDownLast.Items.Add(New cGeneralObject("5", rm.GetString("SHOW_LAST") & " 5"))
            RepositoryBarDropDownLast.Items.Add(New cGeneralObject("10", rm.GetString("SHOW_LAST") & " 10"))
            RepositoryBarDropDownLast.Items.Add(New cGeneralObject("25", rm.GetString("SHOW_LAST") & " 25"))
            RepositoryBarDropDownLast.Items.Add(New cGeneralObject("50", rm.GetString("SHOW_LAST") & " 50"))

            ' Any EditValueChanged raised by this selection reaches LoadDocuments while
            ' AllowLoadDocuments is still False, so it sets TotalLoadedImages without starting a
            ' load.
            SelectItemInCombo(pubObjNINI.Configs("Settings").GetString("ShowLastImages", "10"), Me.BarDropDownLast, Me.RepositoryBarDropDownLast)
            Me.BarZoomTrackLstView.EditValue = pubObjNINI.Configs("Settings").GetInt("ImagesListViewZoom", 104)
        End If

        ' Sets the prompt text and ID -1 with loading still disabled, so the control starts with
        ' no patient and an empty list.
        Me.EpilegmenosAsthenis(modEnums.Source.ctlImageScanAndBrowse) = Nothing
        AllowLoadDocuments = True

    End Sub
#End Region

#Region " List Functions "

    ''' <summary>
    ''' New Bitmap makes a copy, so the picture editor never holds the same bitmap object the list
    ''' item draws.
    ''' </summary>
    Private Sub ListViewImages_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewImages.DoubleClick
        If Me.ListViewImages.SelectedItem IsNot Nothing Then
            CtlPicEdit.picDocument.Image = New Bitmap(Me.ListViewImages.SelectedItem.LargeImage)
            CtlPicEdit.ShowFile()
        End If
    End Sub

    ''' <summary>
    ''' Starts a full reload unless loading is disabled. If the loader is already running it only
    ''' beeps, so a request made during a load is dropped rather than queued. The list is emptied at
    ''' once and refilled item by item from the worker's progress reports.
    ''' </summary>
    Public Sub LoadDocuments()
        If Not AllowLoadDocuments Then
            Exit Sub
        End If
        If BackgroundWorkerImgLoad.IsBusy = True Then
            Beep()
            Exit Sub
        End If
        BarEditMarquee.Visibility = BarItemVisibility.Always
        ListViewImages.Items.Clear()
        ' The worker thread reads this collection, so it must exist before RunWorkerAsync is
        ' called.
        oCollDocs = New cCollDocuments
        BarEditProgressBar2.EditValue = 0
        BackgroundWorkerImgLoad.RunWorkerAsync()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Turns a cDocument that carries a large thumbnail into a list item. The item keeps three
    ''' separate copies of the thumbnail, and then the document's own thumbnail, blob and small
    ''' thumbnail are released, so after this call the list item holds the only image data.
    ''' </summary>
    Public Sub AddDocumentToListView(ByRef oDoc As cDocument, ByVal Selected As Boolean)
        Dim itm As New ListViewItem
        oDoc.DocumentBLOB = Nothing
        ' The copies have to be made before the document's thumbnail is disposed further down; a
        ' Bitmap built from a disposed image fails.
        itm.Image = New Bitmap(oDoc.ImageStoreLargeThumb)
        itm.LargeImage = New Bitmap(itm.Image)
        itm.SelectedImage = New Bitmap(itm.Image)


        ' Six empty sub-items are created so that indices 1 to 5, which both UpdateItemText
        ' overloads write, exist before any text is set.
        Dim LstItmSubitem1 As New ListViewSubItem
        itm.SubItems.Add(LstItmSubitem1)
        Dim LstItmSubitem2 As New ListViewSubItem
        itm.SubItems.Add(LstItmSubitem2)
        Dim LstItmSubitem3 As New ListViewSubItem
        itm.SubItems.Add(LstItmSubitem3)
        Dim LstItmSubitem4 As New ListViewSubItem
        itm.SubItems.Add(LstItmSubitem4)
        Dim LstItmSubitem5 As New ListViewSubItem
        itm.SubItems.Add(LstItmSubitem5)
        Dim LstItmSubitem6 As New ListViewSubItem
        itm.SubItems.Add(LstItmSubitem6)

        ' This must come after the three copies above; it frees the thumbnail the worker created
        ' for this document.
        oDoc.ImageStoreLargeThumb.Dispose()
        oDoc.ImageStoreLargeThumb = Nothing
        oDoc.ImageStoreSmallThumb = Nothing

        ' The first call stores the document in Tag, and the second overload reads it back from
        ' Tag, so this order is required. The second call also overwrites the date and patient
        ' columns with its own formatting.
        Me.UpdateItemText(oDoc, itm)
        Me.UpdateItemText(1, itm)

        Me.ListViewImages.Items.Add(itm)
        If Selected = True Then
            Me.ListViewImages.SelectedItem = itm
            Me.ListViewImages.SelectedItem.EnsureVisible(CType(2, LidorSystems.IntegralUI.VerticalAlignment))
        End If
    End Sub

    ''' <summary>
    ''' Stores the document in the item's Tag, which the popup handler, RemoveDocument and
    ''' RemoveItemFromPatientTreatID all read back, and fills the detail columns.
    ''' </summary>
    Private Sub UpdateItemText(ByRef oDoc As cDocument, ByRef itm As ListViewItem)
        itm.Tag = oDoc
        oDoc.DocumentBLOB = Nothing
        itm.SubItems(1).Text = oDoc.DateAdded.ToShortDateString
        ' When the related patient ID is "-1" the patient column is left unchanged, so an existing
        ' item keeps whatever text it had.
        If oDoc.RelatedPatient.ID <> "-1" Then itm.SubItems(2).Text = oDoc.RelatedPatient.Eponimo & " " & oDoc.RelatedPatient.Onoma
        itm.SubItems(3).Text = oDoc.GetDocumentTypeString(rm)
        ' The size column holds two lines: the size converted by BytesToKilobytes, then the file
        ' name.
        itm.SubItems(4).Text = cNumbersFormatting.BytesToKilobytes(oDoc.FileSize) & vbNewLine & cDocument.GetFileName(oDoc)
        itm.SubItems(5).Text = oDoc.Notes
    End Sub

    ''' <summary>
    ''' Rebuilds the thumbnail and text of the currently selected item from oDocument, so it must be
    ''' called while the edited item is still selected. Image documents are decoded from the blob.
    ''' Other documents get their extension icon drawn enlarged on a 500 by 500 canvas.
    ''' </summary>
    Public Sub UpdateListItem(ByRef oDocument As cDocument)
        Dim img As Bitmap
        Dim lstitm As ListViewItem = ListViewImages.SelectedItem


        Dim BitmapFromExtension As Bitmap
        If oDocument.isImage = True Then
            img = byteArrayToImage(oDocument.DocumentBLOB)
        Else
            BitmapFromExtension = getBitmapFromExtension(oDocument.FileExtension, True)
            ' The icon is drawn at five times its size inside the 500 by 500 rectangle; for
            ' example, a 48 by 48 icon is drawn at 240 by 240.
            img = GetCenteredImage(BitmapFromExtension, New Rectangle(0, 0, 500, 500), New Rectangle(0, 0, BitmapFromExtension.Width * 5, BitmapFromExtension.Height * 5), System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic, GraphicsUnit.Pixel, 0, 0)
        End If
        Dim NewBitmap As New Bitmap(img)
        ' Scaled against the same 500 by 500 size that BackgroundWorkerFileAdd_DoWork uses for new
        ' thumbnails, so edited items and inserted items get matching thumbnail sizes.
        img = GetScaledBitmap(NewBitmap, New Size(500, 500))

        ' The blob is only needed to build the image, so it is dropped before the item keeps the
        ' document in its Tag.
        oDocument.DocumentBLOB = Nothing

        lstitm.Image = New Bitmap(img)
        lstitm.LargeImage = New Bitmap(img)
        lstitm.SelectedImage = New Bitmap(img)

        Me.UpdateItemText(oDocument, lstitm)
        Me.UpdateItemsStyle()
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. It clones the shared database object and opens its own
    ''' connection, so the UI thread's connection is never used from this thread. The first, limited
    ''' load runs under the lock on pubObjDB, and the remaining documents load outside it.
    ''' ProgressChanged casts every UserState to cDocument, so whatever reports progress on this
    ''' worker must pass a cDocument.
    ''' </summary>
    Private Sub BackgroundWorkerImgLoad_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerImgLoad.DoWork
        Dim strDatabase As String
        Dim oDB As cData = Nothing
        Try
            With oCollDocs
                SyncLock pubObjDB
                    strDatabase = pubObjDB.Connection.ConnectionString
                    ' The connection string is read and the clone is made while the lock is held,
                    ' so the UI thread cannot change pubObjDB between the two reads.
                    oDB = pubObjDB.DBFace.Clone
                    oDB.CreateConnection(strDatabase, False)
                    .oDB = oDB

                    'LOAD MOST RECENT DOCUMENTS - TotalLoadedImages declares the # of documents loaded 
                    .LoadObjectsInCollection(Me.TotalLoadedImages, Me.EpilegmenosAsthenisID)
                End SyncLock
                'LOAD THE REST OF THE DOCUMENTS
                .LoadAllDocuments(CType(sender, BackgroundWorker), e)
            End With
        Finally
            ' The check is needed because an exception can occur before oDB is assigned or before
            ' its connection exists.
            If oDB IsNot Nothing AndAlso oDB.Connection IsNot Nothing Then
                oDB.Connection.Close()
                oDB.Connection.Dispose()
            End If
            oDB = Nothing
            oCollDocs = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the UI thread once for each document the loader reports, and adds the document
    ''' unselected. The marquee is shared with the file-add worker, so it is hidden only when that
    ''' worker is idle. An ObjectDisposedException means the control was disposed during the load;
    ''' the loader is then asked to cancel instead of an error being shown.
    ''' </summary>
    Private Sub BackgroundWorkerImgLoad_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorkerImgLoad.ProgressChanged
        Try
            Me.AddDocumentToListView(DirectCast(e.UserState, cDocument), False)

            If Not Me.BackgroundWorkerFileAdd.IsBusy Then
                Me.BarEditMarquee.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If

            Me.BarEditProgressBar2.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            Me.BarEditProgressBar2.EditValue = e.ProgressPercentage
            Me.BarEditProgressBar2.Refresh()
            ' DoEvents lets the progress bar and the new item repaint between reports.
            Application.DoEvents()
        Catch exDisposed As ObjectDisposedException
            BackgroundWorkerImgLoad.CancelAsync()
        Catch ex As Exception
            pubObjErr.ShowBadError(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' After a load without an error, it applies the current zoom style to all the new items,
    ''' unless the control is already disposed. Passing True to GC.GetTotalMemory forces a full
    ''' collection, which reclaims the thumbnails released while items were added.
    ''' </summary>
    Private Sub BackgroundWorkerImgLoad_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerImgLoad.RunWorkerCompleted
        If Not e.Error Is Nothing Then
            pubObjErr.ShowBadError(e.Error, "")
        ElseIf Me.IsDisposed = False Then
            Me.UpdateItemsStyle()
        End If
        Me.BarEditProgressBar2.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        ' The marquee stays visible while a file insert is still running.
        If Not Me.BackgroundWorkerFileAdd.IsBusy Then
            Me.BarEditMarquee.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        oCollDocs = Nothing
        GC.GetTotalMemory(True)
    End Sub
#End Region

#Region " Item formating "

    Private Sub BarZoomTrackLstView_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BarZoomTrackLstView.EditValueChanged
        UpdateItemsStyle()
    End Sub

    ''' <summary>
    ''' Maps the zoom value to a layout. From 80 to 140 it shows icons with scale factor
    ''' v*2*(v-78)/128, so 104 gives 42 and 140 gives 136. From 60 to 79 it shows details with
    ''' factor v*10*(v-59)/128, so 79 gives 123 and 60 gives 5. From 40 to 59 it shows a list, and
    ''' from 20 to 39 details; these, like values up to 19 (icons), use factor 13. Values above 140
    ''' match no branch and leave the style as it is.
    ''' </summary>
    Private Sub UpdateItemsStyle()
        ListViewImages.SuspendUpdate()

        Dim BarZoomTrackLstViewIntegerValue As Integer = CInt(Me.BarZoomTrackLstView.EditValue)
        ' The factor is computed as a Double and converted to Integer by the Point constructor, so
        ' it is rounded; at 80 the value 2.5 becomes 2.
        If BarZoomTrackLstViewIntegerValue >= 80 AndAlso BarZoomTrackLstViewIntegerValue <= 140 Then
            Dim imageScale As Integer = BarZoomTrackLstViewIntegerValue - 78
            ListViewImages.ItemFormatStyle.ImageScaleFactor = New Point(BarZoomTrackLstViewIntegerValue * 2 * imageScale / 128, BarZoomTrackLstViewIntegerValue * 2 * imageScale / 128)

            ListViewImages.View = ListViewAppearance.Icons
            ListViewImages.ItemFormatStyle.TextAlign = ContentAlignment.BottomCenter
            UpdateAllItemsText(1)
        ElseIf BarZoomTrackLstViewIntegerValue >= 60 AndAlso BarZoomTrackLstViewIntegerValue <= 79 Then

            ' In this details range the image column is sized to the widest scaled thumbnail, then
            ' the notes column gets the width that is left.
            Dim imageScale As Integer = BarZoomTrackLstViewIntegerValue - 59
            ListViewImages.ItemFormatStyle.ImageScaleFactor = New Point(BarZoomTrackLstViewIntegerValue * 10 * imageScale / 128, BarZoomTrackLstViewIntegerValue * 10 * imageScale / 128)
            ListViewImages.View = ListViewAppearance.Details
            ListViewImages.ItemFormatStyle.TextAlign = ContentAlignment.TopRight
            If Me.ListViewImages.Items.Count > 0 Then
                ' With no items the image column keeps its current width.
                Me.ListViewImages.Columns("image").Width = GetBiggerBmpWidth(50) + 10
            End If
            UpdateAllItemsText(0)
            GetNotesColumnWidth(100, True)

        ElseIf BarZoomTrackLstViewIntegerValue >= 40 AndAlso BarZoomTrackLstViewIntegerValue <= 59 Then

            ' Padding is set only in the two lowest ranges, and no branch resets it, so a value
            ' set there stays after the zoom moves higher.
            ListViewImages.ItemFormatStyle.ImageScaleFactor = New Point(13, 13)
            ListViewImages.View = ListViewAppearance.List
            ListViewImages.ItemFormatStyle.TextAlign = ContentAlignment.MiddleLeft
            UpdateAllItemsText(1)
        ElseIf BarZoomTrackLstViewIntegerValue >= 20 AndAlso BarZoomTrackLstViewIntegerValue <= 39 Then
            ListViewImages.ItemFormatStyle.Padding = New Padding(2)
            ListViewImages.ItemFormatStyle.ImageScaleFactor = New Point(13, 13)
            Me.ListViewImages.Columns("image").Width = 100
            ListViewImages.View = ListViewAppearance.Details
            ListViewImages.ItemFormatStyle.TextAlign = ContentAlignment.TopRight
            UpdateAllItemsText(0)
            GetNotesColumnWidth(100, True)
        ElseIf BarZoomTrackLstViewIntegerValue <= 19 Then
            ListViewImages.ItemFormatStyle.Padding = New Padding(2)
            ListViewImages.ItemFormatStyle.ImageScaleFactor = New Point(13, 13)
            ListViewImages.View = ListViewAppearance.Icons
            ListViewImages.ItemFormatStyle.TextAlign = ContentAlignment.TopLeft
            UpdateAllItemsText(1)
        End If
        ' SuspendUpdate and ResumeUpdate wrap all the changes so the list redraws once. The
        ' selected item is scrolled back into view because a layout change can move it out of
        ' sight.
        ListViewImages.ResumeUpdate()
        If Not Me.ListViewImages.SelectedItem Is Nothing Then Me.ListViewImages.SelectedItem.EnsureVisible()
    End Sub

    ''' <summary>
    ''' Gives the notes column whatever width the other columns leave, minus 25, but never less than
    ''' minWidth. For example, a list 700 wide whose other columns total 480 gives 195; if they
    ''' total 650 the result would be 25, so it is raised to 100. Outside Details and List views, or
    ''' with no columns, it returns 0 and changes nothing.
    ''' </summary>
    Private Function GetNotesColumnWidth(minWidth As Integer, ByVal SetWidth As Boolean) As Integer
        If Me.ListViewImages.View <> ListViewAppearance.Details AndAlso Me.ListViewImages.View <> ListViewAppearance.List Then Exit Function
        If Me.ListViewImages.Columns.Count < 1 Then Exit Function
        Dim column As ListViewColumn
        Dim AllColumnsWidth As Integer = 0

        For Each column In Me.ListViewImages.Columns
            If column.Key <> "notes" Then AllColumnsWidth += column.Width
        Next

        GetNotesColumnWidth = ListViewImages.Width - AllColumnsWidth - 25

        GetNotesColumnWidth = IIf(GetNotesColumnWidth < minWidth, minWidth, GetNotesColumnWidth)
        If SetWidth = True Then Me.ListViewImages.Columns("notes").Width = GetNotesColumnWidth
        Return GetNotesColumnWidth
    End Function

    ''' <summary>
    ''' Returns the widest item image multiplied by ImageScaleFactor.X / 100, which treats the
    ''' factor as a percentage, and never less than minWidth. For example, a 500-pixel thumbnail at
    ''' factor 123 gives 615, and at factor 5 it gives 25, which is raised to 50.
    ''' </summary>
    Private Function GetBiggerBmpWidth(minWidth As Integer) As Integer
        GetBiggerBmpWidth = 0
        Dim itm As ListViewItem
        For Each itm In Me.ListViewImages.Items
            If itm.Image.Width * Me.ListViewImages.ItemFormatStyle.ImageScaleFactor.X / 100 > GetBiggerBmpWidth Then GetBiggerBmpWidth = itm.Image.Width * Me.ListViewImages.ItemFormatStyle.ImageScaleFactor.X / 100
        Next
        GetBiggerBmpWidth = IIf(GetBiggerBmpWidth < minWidth, minWidth, GetBiggerBmpWidth)
        Return GetBiggerBmpWidth
    End Function

    ''' <summary>
    ''' In UpdateItemText, values 0 and 1 currently produce the same text, and any other value
    ''' changes nothing.
    ''' </summary>
    Private Sub UpdateAllItemsText(ByVal textType As Integer)
        Dim itm As ListViewItem
        For Each itm In Me.ListViewImages.Items
            UpdateItemText(textType, itm)
        Next
    End Sub

    ''' <summary>
    ''' The patient name order comes from the StoixeiaAstheni setting, which is read once for each
    ''' item. Dates from today and yesterday get the localized words; older dates get the short
    ''' date. The item's Content is a four-line markup block (date in italics, file name, size,
    ''' patient), which is why TextLines is set to 4.
    ''' </summary>
    Private Sub UpdateItemText(ByVal textType As Integer, ByRef itm As ListViewItem)
        Dim d As cDocument = itm.Tag
        Dim StoixeiaAstheni As Integer
        StoixeiaAstheni = pubObjNINI.Configs("Settings").GetInt("StoixeiaAstheni", modEnums.PatientInfo.Onoma_Eponimo)
        Dim PatientString As String
        If (d.RelatedPatient.ID = "-1") Then
            PatientString = ""
        ElseIf StoixeiaAstheni = modEnums.PatientInfo.Onoma_Eponimo Then
            PatientString = d.RelatedPatient.Eponimo & " " & d.RelatedPatient.Onoma
        Else
            PatientString = d.RelatedPatient.Onoma & " " & d.RelatedPatient.Eponimo
        End If

        Dim Sdate As String
        ' The comparison uses the local date at the time of this call, so "today" labels go out of
        ' date until the text is refreshed, for example by a zoom change.
        If d.DateAdded.Date = Now.Date Then
            Sdate = rm.GetString("TODAY")
        ElseIf d.DateAdded.Date = Now.Date.AddDays(-1) Then
            Sdate = rm.GetString("YESTERDAY")
        Else
            Sdate = d.DateAdded.ToShortDateString
        End If

        Select Case textType
            Case 0, 1
                itm.SubItems(1).Text = Sdate
                itm.SubItems(2).Text = PatientString
                ' This sets the alignment for the whole list, not for the one item, and it is
                ' repeated for every item with the same value.
                Me.ListViewImages.ColumnFormatStyle.ContentAlign = System.Windows.Forms.HorizontalAlignment.Center
                Sdate = "<i>" & Sdate & "</i>"
                itm.Content = String.Format("<div style=""align:center"">{0}<br/><font color=""#fd9b42"">{1}</font><br/><font color=""Gray"">{2}</font><br/><font Color = ""#5994DB"">{3}</font></div>", Sdate, cDocument.GetFileName(d), cNumbersFormatting.BytesToKilobytes(d.FileSize), PatientString)


                Me.ListViewImages.TextLines = 4
        End Select

    End Sub
#End Region

#Region " Scanning and Loading Images "


    ''' <summary>
    ''' Posting the in-place editor's value passes each drag step of the zoom bar to
    ''' BarZoomTrackLstView at once, so EditValueChanged and UpdateItemsStyle follow the slider
    ''' live.
    ''' </summary>
    Private Sub RepositoryItemZoomTrackBar1_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RepositoryItemZoomTrackBar1.EditValueChanged
        BarManager1.ActiveEditItemLink.PostEditor()
    End Sub
#End Region

#Region " Doc mgt "
    ''' <summary>
    ''' Gives the dropped paths to CtlPicEdit. Any resulting insertion reaches this control through
    ''' its FilesAdded event.
    ''' </summary>
    Private Sub ListViewImages_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListViewImages.DragDrop
        Try
            Dim strarr As String() = CType(e.Data.GetData(DataFormats.FileDrop), String())
            CtlPicEdit.InsertFilesFromStringArray(strarr)
        Catch ex As Exception
            pubObjErr.ShowBadError(ex, "")
        End Try

    End Sub

    ''' <summary>
    ''' Only file drops are accepted, as a copy.
    ''' </summary>
    Private Sub ListViewImages_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListViewImages.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub ListViewImages_ItemMouseHover(ByVal sender As Object, ByVal e As LidorSystems.IntegralUI.ObjectEventArgs) Handles ListViewImages.ItemMouseHover

    End Sub

    ''' <summary>
    ''' Delete goes through the same handler as the context menu, so the same confirmation and
    ''' deletion rules apply.
    ''' </summary>
    Private Sub ListViewImages_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListViewImages.KeyDown
        If e.KeyCode = Keys.Delete Then
            CtlPicEdit_PopupMenuItemClicked(MeldeRio.ctlPicEdit.MenuItemEnum.Delete)
        End If
    End Sub

    ''' <summary>
    ''' Ctrl+V and Ctrl+C are handled on key release and handed to CtlPicEdit.
    ''' </summary>
    Private Sub ListViewImages_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListViewImages.KeyUp
        If e.Control Then
            If e.KeyCode = Keys.V Then
                CtlPicEdit.DoPaste()
            ElseIf e.KeyCode = Keys.C Then
                CtlPicEdit.DoCopy()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Before CtlPicEdit's popup opens, its picture is set to a copy of the selected item's image,
    ''' or cleared when nothing is selected. This way the popup's actions see the current selection,
    ''' and CtlPicEdit_WillShowPopup enables the items to match.
    ''' </summary>
    Private Sub ListViewImages_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListViewImages.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If Me.ListViewImages.ClientRectangle.Contains(e.X, e.Y) Then
                If Me.ListViewImages.SelectedItem IsNot Nothing Then
                    CtlPicEdit.picDocument.Image = New Bitmap(Me.ListViewImages.SelectedItem.LargeImage)
                Else
                    CtlPicEdit.picDocument.Image = Nothing
                End If
                CtlPicEdit.PopupMenu.ShowPopup(Windows.Forms.Control.MousePosition)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Removes the first Synedria item whose related treatment ID equals PatTreatID and returns
    ''' True. It returns at once after the removal, so the loop never continues over the changed
    ''' collection. It returns False when nothing matches.
    ''' </summary>
    Public Function RemoveItemFromPatientTreatID(ByVal PatTreatID As String) As Boolean
        RemoveItemFromPatientTreatID = False
        For Each itm As ListViewItem In ListViewImages.Items
            Dim obj As New cDocument
            obj = itm.Tag

            If obj.DocumentType = modEnums.Document.Synedria Then
                If obj.RelatedPatientTreatment.ID = PatTreatID Then
                    itm.Remove()
                    Return True
                End If
            End If
        Next

    End Function

    ''' <summary>
    ''' Deletes the document and, on success, removes the selected item, not necessarily the item
    ''' holding oDocument, so callers must pass the selected item's document. Synedria documents are
    ''' removed through DeletePatientTreatment, which is given the parent frmAsthenis when the
    ''' control sits directly on one. It returns Yes after a deletion, No otherwise, and
    ''' DialogResult's zero value after an exception has been shown.
    ''' </summary>
    Public Function RemoveDocument(ByRef oDocument As cDocument) As DialogResult
        Try
            Dim tmpAstheni As frmAsthenis
            Select Case oDocument.DocumentType
                Case modEnums.Document.Synedria
                    ' This compares the exact type, so a form derived from frmAsthenis is passed
                    ' as Nothing.
                    If Me.ParentForm.GetType Is GetType(frmAsthenis) Then
                        tmpAstheni = CType(Me.ParentForm, frmAsthenis)
                    Else
                        tmpAstheni = Nothing
                    End If

                    oDocument.RelatedPatientTreatment.oDB = pubObjDB
                    If DeletePatientTreatment(oDocument.RelatedPatientTreatment, tmpAstheni) = DialogResult.Yes Then
                        ListViewImages.SelectedItem.Remove()
                        Return Windows.Forms.DialogResult.Yes
                    End If
                Case Else
                    If MessageBox.Show(rm.GetString("Q_DELETE"), rm.GetString("DELETE"), MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                        oDocument.Delete()
                        ListViewImages.SelectedItem.Remove()
                        Return Windows.Forms.DialogResult.Yes
                    End If
            End Select
            Return Windows.Forms.DialogResult.No
        Catch ex As Exception
            pubObjErr.ShowBadError(ex, "")
        End Try
    End Function

    ''' <summary>
    ''' Handles every popup action on the selected item's document. Properties opens a modal editor
    ''' (a treatment form for Synedria, otherwise the document form) with CallerControl set to this
    ''' control. Delete goes through RemoveDocument. Show, export and copy only load the document
    ''' and its image into CtlPicEdit; the action itself is then carried out there. The wait cursor
    ''' is always restored in Finally.
    ''' </summary>
    Private Sub CtlPicEdit_PopupMenuItemClicked(ByVal MenuItem As MeldeRio.ctlPicEdit.MenuItemEnum) Handles CtlPicEdit.PopupMenuItemClicked
        Dim Obj As cDocument
        Try
            If Me.ListViewImages.SelectedItem Is Nothing Then Exit Sub
            Windows.Forms.Application.DoEvents()
            Cursor.Current = Cursors.WaitCursor
            Obj = TryCast(Me.ListViewImages.SelectedItem.Tag, cDocument)
            If Obj IsNot Nothing Then Obj.objDB = pubObjDB
            Select Case MenuItem
                Case MeldeRio.ctlPicEdit.MenuItemEnum.Properties
                    If Me.ListViewImages.SelectedItem Is Nothing = False Then
                        Select Case Obj.DocumentType
                            Case modEnums.Document.Synedria
                                Obj.RelatedPatientTreatment.oDB = pubObjDB
                                Obj.RelatedPatientTreatment.LipsiStixeiwn(Obj.RelatedPatientTreatment.ID)
                                Dim frmPatTreat2 As New frmPatientTreatment2
                                If Me.ParentForm.GetType Is GetType(frmAsthenis) Then
                                    frmPatTreat2.CtlPatientTreatmentDetails1.CallerFrmAsthenis = CType(Me.ParentForm, frmAsthenis)
                                End If
                                frmPatTreat2.CtlPatientTreatmentDetails1.objPatientTreatment = Obj.RelatedPatientTreatment
                                ' The treatment's tooth number is converted to Integer and used as
                                ' the key into pubToothCollection.
                                frmPatTreat2.CtlPatientTreatmentDetails1.SelectedTooth = pubToothCollection.Item(CInt(Obj.RelatedPatientTreatment.ToothNumber))
                                frmPatTreat2.CtlPatientTreatmentDetails1.FillFormWithObjPatientTreatmentData()
                                frmPatTreat2.CtlPatientTreatmentDetails1.DataSaved = True
                                frmPatTreat2.StartPosition = FormStartPosition.CenterScreen
                                frmPatTreat2.CtlPatientTreatmentDetails1.CallerControl = Me
                                frmPatTreat2.ShowDialog()
                            Case Else
                                Dim frmDoc As New frmDocument
                                frmDoc.oDoc = Obj
                                frmDoc.oDoc.LoadObjectWithData(frmDoc.oDoc.ID)
                                frmDoc.InitControls()
                                frmDoc.CallerControl = Me
                                frmDoc.FillFormWithObjectData()
                                frmDoc.DataSaved = True
                                frmDoc.ShowDialog()
                                ' The blob loaded for the dialog is released after it closes, so
                                ' the document kept in the item's Tag holds only light data again.
                                Obj.DocumentBLOB = Nothing
                        End Select
                    End If
                Case MeldeRio.ctlPicEdit.MenuItemEnum.Delete
                    If Me.ListViewImages.SelectedItem Is Nothing = False Then RemoveDocument(DirectCast(Me.ListViewImages.SelectedItem.Tag, cDocument))

                Case MeldeRio.ctlPicEdit.MenuItemEnum.ShowFile, MeldeRio.ctlPicEdit.MenuItemEnum.ExportFile, MeldeRio.ctlPicEdit.MenuItemEnum.Copy
                    If Me.ListViewImages.SelectedItem IsNot Nothing Then
                        Select Case Obj.DocumentType
                            Case modEnums.Document.Synedria
                                Obj.RelatedPatientTreatment.oDB = pubObjDB
                                Obj.RelatedPatientTreatment.LipsiStixeiwn(Obj.RelatedPatientTreatment.ID)
                                Obj.isImage = True
                                CtlPicEdit.oDocument = Obj
                                CtlPicEdit.isImage = True
                                ' For a Synedria document the image comes from the treatment's
                                ' Photo, which is why the treatment data is loaded first.
                                CtlPicEdit.picDocument.Image = New Bitmap(Obj.RelatedPatientTreatment.Photo)
                            Case Else
                                Obj.LoadObjectWithData(Obj.ID)
                                If Obj.isImage = True Then
                                    CtlPicEdit.isImage = True
                                    CtlPicEdit.oDocument = Obj
                                    ' Non-image documents get no picture, only the document
                                    ' reference, so CtlPicEdit works with the file bytes alone.
                                    CtlPicEdit.picDocument.Image = byteArrayToImage(Obj.DocumentBLOB)
                                Else
                                    CtlPicEdit.isImage = False
                                    CtlPicEdit.oDocument = Obj
                                End If
                        End Select

                    End If
            End Select
        Catch ex As Exception
            pubObjErr.ShowBadError(ex, "")
        Finally
            Obj = Nothing
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Properties is always shown, and the actions that need a document are enabled only while an
    ''' item is selected.
    ''' </summary>
    Private Sub CtlPicEdit_WillShowPopup() Handles CtlPicEdit.WillShowPopup
        Dim SelItemVis As Boolean
        If Not Me.ListViewImages.SelectedItem Is Nothing Then SelItemVis = True Else SelItemVis = False

        CtlPicEdit.BarProperties.Visibility = BarItemVisibility.Always
        CtlPicEdit.BarProperties.Enabled = SelItemVis
        CtlPicEdit.BarDelete.Enabled = SelItemVis
        CtlPicEdit.BarExport.Enabled = SelItemVis
        CtlPicEdit.BarShow.Enabled = SelItemVis
    End Sub

#End Region

#Region " Actions "
    ''' <summary>
    ''' Reads the bar manager's non-public "selectionInfo" field through reflection and sets its
    ''' tooltip timer interval to 10, so tooltips show almost at once. This works only while the bar
    ''' manager type has an instance field with that name and type.
    ''' </summary>
    Private Sub BarManager1_HighlightedLinkChanged(ByVal sender As Object, ByVal e As HighlightedLinkChangedEventArgs) Handles BarManager1.HighlightedLinkChanged
        ' Get the selectionInfo field.
        Dim info As System.Reflection.FieldInfo = BarManager1.GetType().GetField("selectionInfo", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance)
        ' Retrieve the reference to the selectionInfo object.
        Dim selInfo As DevExpress.XtraBars.ViewInfo.BarSelectionInfo = TryCast(info.GetValue(BarManager1), DevExpress.XtraBars.ViewInfo.BarSelectionInfo)
        selInfo.ToolTipTimer.Interval = 10
    End Sub

    ''' <summary>
    ''' A direct click on one of the three scan buttons records its link. The link, from that click
    ''' or from the popup, decides which settings key ("xray-device", "imaging-device" or
    ''' "scanner-device") holds the scan source. Selecting a scanner stores the returned source only
    ''' when it is not empty. Scanning reads the stored source, scans with it, and saves whatever
    ''' ScanWithTwain returns under the same key.
    ''' </summary>
    Private Sub BarManager1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarManager1.ItemClick
        Try
            Cursor.Current = Cursors.WaitCursor
            Dim strDevType As String = ""
            If e.Item Is BarBtnScanXRay Or e.Item Is BarBtnScanImage Or e.Item Is BarBtnInsertDocument Then oBarButtonPopupActivator = e.Link


            If Not oBarButtonPopupActivator Is Nothing Then
                If oBarButtonPopupActivator.Item Is BarBtnScanXRay Then
                    strDevType = "xray-device"
                ElseIf oBarButtonPopupActivator.Item Is BarBtnScanImage Then
                    strDevType = "imaging-device"
                ElseIf oBarButtonPopupActivator.Item Is BarBtnInsertDocument Then
                    strDevType = "scanner-device"
                End If
            End If

            Select Case e.Item.Name
                Case BarLoadFromFile.Name
                    CtlPicEdit.LoadImageFromFile()
                Case BarSelectScanner.Name
                    Dim tmpString As String = CtlPicEdit.ScanWithTwain("", True)
                    If Not String.IsNullOrEmpty(tmpString) Then pubObjNINI.Configs("Settings").Set(strDevType, tmpString)

                Case BarScan.Name, BarBtnScanXRay.Name, BarBtnScanImage.Name, BarBtnInsertDocument.Name
                    Dim ScanSource As String
                    ScanSource = pubObjNINI.Configs("Settings").GetString(strDevType, "")
                    pubObjNINI.Configs("Settings").Set(strDevType, CtlPicEdit.ScanWithTwain(ScanSource, False))
            End Select

        Catch ex As Exception
            pubObjErr.ShowBadError(ex, "")
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' TryCast leaves the field Nothing when the popup was opened by something other than a button
    ''' link.
    ''' </summary>
    Private Sub PopupMenuScan_BeforePopup(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles PopupMenuScan.BeforePopup
        oBarButtonPopupActivator = TryCast(DirectCast(sender, DevExpress.XtraBars.PopupMenu).Activator, BarButtonItemLink)
    End Sub

    Private Sub PopupMenuScan_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles PopupMenuScan.CloseUp
        oBarButtonPopupActivator = Nothing
    End Sub

    ''' <summary>
    ''' Counts files, not batches; for example, queued batches of 3 and 2 give 5 for the waiting
    ''' caption.
    ''' </summary>
    Private Function FilesInQueueCount() As Integer
        Dim FileCnt As Integer
        Dim FileInfoList As List(Of cFileInfo)
        For Each FileInfoList In FileInfoQueue
            FileCnt += FileInfoList.Count
        Next
        Return FileCnt
    End Function
#End Region

#Region " Patient actions "
    ''' <summary>
    ''' The close button clears the patient, which reloads the list through the bar's
    ''' EditValueChanged. The ellipsis opens the selected patient through LoadPatient, or shows the
    ''' patient selector when none is selected.
    ''' </summary>
    Private Sub RepositoryBarSelectedPatient_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryBarSelectedPatient.ButtonPressed
        Try
            Cursor.Current = Cursors.WaitCursor
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Close Then
                Me.EpilegmenosAsthenis(modEnums.Source.ctlImageScanAndBrowse) = Nothing
            ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                If Not Me.EpilegmenosAsthenis(modEnums.Source.ctlImageScanAndBrowse) Is Nothing Then
                    LoadPatient(Me.EpilegmenosAsthenis(modEnums.Source.ctlImageScanAndBrowse).ID, True, False, Nothing)
                Else
                    SelectDefaultPatient()
                End If
            End If
        Catch ex As Exception
            pubObjErr.ShowBadError(ex, "")
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
#End Region

#Region " Selecting Patient "
    ''' <summary>
    ''' Shows the patient list modally with this control as its IEpilogiAstheni caller. A form shown
    ''' with ShowDialog is not disposed when it closes, so it is disposed here.
    ''' </summary>
    Private Sub SelectDefaultPatient()
        Dim objFrmListAsth As New frmListAstheneis

        objFrmListAsth.ICaller = Me
        objFrmListAsth.StartPosition = FormStartPosition.CenterScreen
        objFrmListAsth.CtlListAstheneis1.InitControl(modEnums.ListType.Astheneis)

        objFrmListAsth.ShowDialog()
        objFrmListAsth.Dispose()
    End Sub

    ''' <summary>
    ''' Hit-tests the mouse-up point in the editor and opens the patient selector only when the test
    ''' result equals the value checked below.
    ''' </summary>
    Private Sub RepositoryBarSelectedPatient_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RepositoryBarSelectedPatient.MouseUp
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim BtnEdit As DevExpress.XtraEditors.ButtonEdit
            BtnEdit = TryCast(sender, DevExpress.XtraEditors.ButtonEdit)
            Dim BtnEditViewInfo As DevExpress.XtraEditors.ViewInfo.ButtonEditViewInfo
            BtnEditViewInfo = TryCast(BtnEdit.GetViewInfo(), DevExpress.XtraEditors.ViewInfo.ButtonEditViewInfo)
            Dim HitInfo As DevExpress.XtraEditors.ViewInfo.EditHitInfo = BtnEditViewInfo.CalcHitInfo(New Point(e.X, e.Y))
            If HitInfo.HitTest = CType(2, DevExpress.XtraEditors.ViewInfo.EditHitTest) Then
                SelectDefaultPatient()
            End If
        Catch ex As Exception
            pubObjErr.ShowBadError(ex, "")
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub
#End Region

#Region " Showing Patients' documents "
    ''' <summary>
    ''' Stores the chosen count and reloads. During Load this only stores the count, because loading
    ''' is still disabled then.
    ''' </summary>
    Private Sub BarDropDownLast_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BarDropDownLast.EditValueChanged
        TotalLoadedImages = CType(Me.BarDropDownLast.EditValue, GenLib.cGeneralObject).Id
        Me.LoadDocuments()
    End Sub

    ''' <summary>
    ''' Only the button tagged "Refresh" reloads.
    ''' </summary>
    Private Sub RepositoryBarDropDownLast_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryBarDropDownLast.ButtonPressed
        If DirectCast(e.Button.Tag, String) = "Refresh" Then
            LoadDocuments()
        End If
    End Sub

    Private Sub BarSelectedPatient_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BarSelectedPatient.EditValueChanged
        LoadDocuments()
    End Sub
#End Region

    ''' <summary>
    ''' Keeps the notes column filling the remaining width when the control is resized.
    ''' </summary>
    Private Sub ctlImageScanAndBrowse_Resize(sender As System.Object, e As System.EventArgs) Handles MyBase.Resize
        GetNotesColumnWidth(100, True)
    End Sub

#Region " File adding queue "
    ''' <summary>
    ''' Rejects the whole batch if it breaks the limits. Otherwise each file is tagged with the
    ''' patient selected at this moment, so a queued batch keeps the patient it arrived with even if
    ''' the selection changes before it is inserted. A batch that arrives while the insert worker
    ''' runs is queued, and the caption shows the total number of waiting files.
    ''' </summary>
    Private Sub CtlPicEdit_FilesAdded(ByVal NewFiles As List(Of cFileInfo)) Handles CtlPicEdit.FilesAdded
        If Not CheckIfFilesCanBeAdded(NewFiles) Then Exit Sub
        For Each Fi As cFileInfo In NewFiles
            Fi.Asthenis = Me.EpilegmenosAsthenis(modEnums.Source.ctlImageScanAndBrowse)
        Next
        If BackgroundWorkerFileAdd.IsBusy = True Then
            FileInfoQueue.Enqueue(NewFiles)
            BarEditItemQueue.Visibility = BarItemVisibility.Always
            BarEditItemQueue.Caption = String.Format(rm.GetString("WAITING_FOR"), FilesInQueueCount)
        Else
            AddDocsToDatabaseAndListAsync(NewFiles)
        End If

    End Sub

    ''' <summary>
    ''' Only entries with an existing file count toward the limits; bitmap-only entries are skipped.
    ''' A limit of 0 or less turns that check off. With the default of 60 files, the 61st existing
    ''' file shows the warning and the whole batch is rejected. The limits apply to each batch on
    ''' its own, not to files already waiting in the queue.
    ''' </summary>
    Private Function CheckIfFilesCanBeAdded(ByVal NewFiles As List(Of cFileInfo)) As Boolean
        Dim FCount As Integer = 0
        Dim FTotalSize As Long = 0
        Dim MaxSize As Long = pubObjNINI.Configs("Settings").GetLong("DocumentsInsertMaxTotalBytes", 62914560) '60MB
        Dim MaxFiles As Integer = pubObjNINI.Configs("Settings").GetInt("DocumentsInsertMaxTotalFiles", 60)
        For Each FI As cFileInfo In NewFiles
            If FI.File Is Nothing OrElse System.IO.File.Exists(FI.File.FullName) = False Then
                Continue For
            End If
            FCount += 1
            FTotalSize += FI.File.Length
            If (MaxFiles > 0 AndAlso FCount > MaxFiles) OrElse (MaxSize > 0L AndAlso FTotalSize > MaxSize) Then
                MessageBox.Show(String.Format(rm.GetString("CANNOT_ADD_FILES"), cNumbersFormatting.BytesToKilobytes(MaxSize), MaxFiles.ToString), rm.GetString("CANNOT_SAVE"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' The worker argument is a one-element Object array holding the list, because
    ''' BackgroundWorkerFileAdd_DoWork reads element 0. The cancel button, caption and marquee are
    ''' shown before the worker starts and hidden again in RunWorkerCompleted.
    ''' </summary>
    Private Sub AddDocsToDatabaseAndListAsync(ByVal NewFiles As List(Of cFileInfo))
        Dim wParameters(3) As Object
        Dim uParameters(0) As Object
        uParameters(0) = NewFiles
        wParameters = uParameters
        BarButtonItemCancel.Visibility = BarItemVisibility.Always
        BarButtonItemCancel.Enabled = True

        BarStaticItemInsertingFile.Visibility = BarItemVisibility.Always
        BarEditMarquee.Visibility = BarItemVisibility.Always
        BarStaticItemInsertingFile.Caption = rm.GetString("IMPORTING_FILE")
        BackgroundWorkerFileAdd.RunWorkerAsync(wParameters) 'start the async insertion. Each progresschanged will add the document in the listview
    End Sub

    ''' <summary>
    ''' Inserts each file as a cDocument through its own cloned connection, holding the shared lock
    ''' only long enough to clone. Cancellation is checked before each file, so the file in progress
    ''' always finishes. For each file, one report announces it and a second passes the inserted
    ''' document, which the UI thread adds to the list.
    ''' </summary>
    Private Sub BackgroundWorkerFileAdd_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerFileAdd.DoWork
        Dim NewFiles As List(Of cFileInfo)
        Dim objObject As Object = CType(e.Argument, Object())(0)
        NewFiles = CType(objObject, List(Of cFileInfo))

        Dim Doc As cDocument
        Dim Img As Image
        Dim Fi As cFileInfo
        Dim Fl As FileInfo
        Dim InsertAsImage As Boolean
        Dim Asthenis As cAsthenis

        Dim strDatabase As String
        Dim oDB As cData
        SyncLock pubObjDB
            strDatabase = pubObjDB.Connection.ConnectionString
            oDB = pubObjDB.DBFace.Clone

        End SyncLock
        Try
            oDB.CreateConnection(strDatabase, False)

            Dim s As Integer = 0

            For Each Fi In NewFiles
                If Me.BackgroundWorkerFileAdd.CancellationPending Then
                    e.Cancel = True
                    Exit For
                End If
                Doc = New cDocument()
                InsertAsImage = Fi.isImage
                Fl = Fi.File
                Asthenis = Fi.Asthenis

                s += 1
                With Doc
                    .objDB = oDB
                    If InsertAsImage Then
                        .DocumentType = modEnums.Document.Eikona
                    Else
                        .DocumentType = modEnums.Document.Undefined
                    End If
                    .RelatedPatient.ID = cDocument.GetRelatedPatientID(Asthenis)

                    ' Files that pass IsValidImage and entries with no file (a bitmap only) are
                    ' stored as images; everything else is stored as raw file bytes with an icon
                    ' thumbnail.
                    If IsValidImage(Fi.File) OrElse Fi.File Is Nothing Then
                        If Fi.File Is Nothing Then
                            Img = Fi.bmp
                        Else
                            Img = DirectCast(System.Drawing.Bitmap.FromFile(Fi.File.FullName), Bitmap)
                        End If

                        ' The image is re-encoded as JPEG for the blob, so the stored bytes and
                        ' the FileSize set below are those of the JPEG, not of the original file.
                        .DocumentBLOB = imageToByteArray(Img, System.Drawing.Imaging.ImageFormat.Jpeg)
                        .ImageStoreLargeThumb = GetScaledBitmap(New Bitmap(Img), New Size(500, 500))

                        .isImage = True
                    Else
                        Img = getBitmapFromExtension(Fi.File.Extension, True)
                        .DocumentBLOB = FileToByteArray(Fl)
                        .ImageStoreLargeThumb = GetCenteredImage(Img, New Rectangle(0, 0, 500, 500), New Rectangle(0, 0, Img.Width * 5, Img.Height * 5), System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic, GraphicsUnit.Pixel, 0, 0)
                        .isImage = False
                    End If
                    ' For bitmap-only entries this disposes the bitmap held in Fi.bmp, so that
                    ' bitmap cannot be used after insertion.
                    Img.Dispose()
                    Img = Nothing
                    ' When a patient was assigned, its object replaces RelatedPatient; otherwise
                    ' the object keeps the ID set above.
                    .RelatedPatient = IIf(Asthenis Is Nothing, .RelatedPatient, Asthenis)
                    If Not Fl Is Nothing Then
                        .FileNameWithoutExtension = IO.Path.GetFileNameWithoutExtension(Fl.FullName)
                        .FileExtension = Fl.Extension
                    Else
                        .FileNameWithoutExtension = cDocument.GetFileTitle(Nothing)
                        .FileExtension = cDocument.GetFileExtension(Nothing)
                    End If
                    Doc.FileSize = Doc.DocumentBLOB.Length
                    Dim uParameters2(3) As Object
                    uParameters2(0) = "WillAddFile"
                    uParameters2(1) = cDocument.GetFileName(Doc)
                    uParameters2(2) = s
                    uParameters2(3) = NewFiles.Count
                    ' Reported before Insert so the caption shows the file, its 1-based position
                    ' and the batch total while the insert runs; for example, "3 of 7".
                    Me.BackgroundWorkerFileAdd.ReportProgress(100, uParameters2)

                    Doc.Insert()
                End With
                ' Only the thumbnail travels to the UI thread. The blob and the worker's
                ' connection are dropped before the document is reported.
                Doc.DocumentBLOB = Nothing
                Doc.objDB = Nothing
                Dim uParameters(1) As Object
                uParameters(0) = "FileAdded"
                uParameters(1) = Doc
                Me.BackgroundWorkerFileAdd.ReportProgress(0, uParameters)
            Next
        Finally
            ' The connection is closed here even after a cancellation or an exception.
            If oDB.Connection IsNot Nothing Then
                oDB.Connection.Close()
                oDB.Connection.Dispose()
            End If
            oDB = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches on the first element of the report array. "WillAddFile" updates the caption, and
    ''' "FileAdded" adds the document as the selected item and restyles the list.
    ''' </summary>
    Private Sub BackgroundWorkerFileAdd_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorkerFileAdd.ProgressChanged
        Dim params As Object() = CType(e.UserState, Object())

        If params(0).ToString = "WillAddFile" Then
            Dim FileName As String = params(1).ToString
            Me.BarStaticItemInsertingFile.Caption = String.Format(rm.GetString("IMPORTING_FILE_X_FROM_TOTAL"), FileName, params(2), params(3))
        ElseIf params(0).ToString = "FileAdded" Then
            Dim tmpDoc As cDocument
            tmpDoc = CType(params(1), cDocument)
            Dim tmpAllowForms As Boolean = pubFrmMain.Enabled
            pubFrmMain.Enabled = True 'should not lose enability so clicking the next item on the list won't stuck

            Me.AddDocumentToListView(tmpDoc, True)
            Me.UpdateItemsStyle()
            pubFrmMain.Enabled = tmpAllowForms
        End If

        params = Nothing
    End Sub

    ''' <summary>
    ''' Hides every insert indicator, including the shared marquee. Then, if batches are waiting, it
    ''' merges them all into one list, empties the queue and starts a single new run. For example,
    ''' queued batches of 3 and 4 become one run of 7. The merged list is not checked against the
    ''' limits again.
    ''' </summary>
    Private Sub BackgroundWorkerFileAdd_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerFileAdd.RunWorkerCompleted
        If Not e.Error Is Nothing Then
            pubObjErr.ShowBadError(e.Error, "")
        End If
        BarButtonItemCancel.Visibility = BarItemVisibility.Never
        Me.BarStaticItemInsertingFile.Visibility = BarItemVisibility.Never
        Me.BarEditMarquee.Visibility = BarItemVisibility.Never
        Me.BarEditItemQueue.Visibility = BarItemVisibility.Never
        If FileInfoQueue.Count > 0 Then AddDocsToDatabaseAndListAsync(QueueToFileInfoList(True))
        GC.Collect()
    End Sub

    ''' <summary>
    ''' Flattens the batches in arrival order. The queue is cleared only when ClearQueue is True.
    ''' </summary>
    Private Function QueueToFileInfoList(ByVal ClearQueue As Boolean) As List(Of cFileInfo)
        Dim FileInfo As New List(Of cFileInfo)
        Dim FileInfoList As List(Of cFileInfo)
        For Each FileInfoList In FileInfoQueue
            FileInfo.AddRange(FileInfoList)
        Next
        If ClearQueue Then FileInfoQueue.Clear()
        Return FileInfo
    End Function

    ''' <summary>
    ''' Cancellation stops the current run before its next file; RunWorkerCompleted still runs and
    ''' then starts any queued batches. The button is disabled so the request is not sent twice.
    ''' </summary>
    Private Sub BarButtonItemCancel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemCancel.ItemClick
        BackgroundWorkerFileAdd.CancelAsync()
        BarButtonItemCancel.Enabled = False
    End Sub
#End Region
End Class
