' Edits one cDocument held in oDoc: FillFormWithObjectData copies it into the controls, edits are
' tracked by one dirty flag, and FillObjectWithData copies the controls back when saving. Save and
' delete both go through CallerControl, which refreshes or removes the caller's list entry. A
' cAsthenis is picked through frmListAstheneis, which writes back through the IEpilogiAstheni
' property, or cleared with the editor's Delete button. Any change in the tracked controls sets
' DataSaved to False, which enables Save and makes closing ask first.
Imports MainWrk
Imports GenLib
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors

Public Class frmDocument
    Implements MainWrk.IEpilogiAstheni

    Private mblnNewRecord As Boolean
    ''' <summary>
    ''' Starts True so an untouched form closes without a prompt; writing this public field directly
    ''' skips the button updates done by DataSaved.
    ''' </summary>
    Public mblnDataSaved As Boolean = True
    Private m_EpilegmenosAsthenis As cAsthenis
#Region "Implemented Members"

#Region "IEpilogiAsthini"
    ''' <summary>
    ''' intCaller is ignored. A value shows Onoma and Eponimo joined by a space and enables Save;
    ''' Nothing shows the prompt text instead. Either way the text change raises TextChanged, so
    ''' setting this also sets DataSaved to False.
    ''' </summary>
    Public Property EpilegmenosAsthenis(Optional ByVal intCaller As MainWrk.modEnums.Source = MainWrk.modEnums.Source.NotSpecified) As MainWrk.cAsthenis Implements MainWrk.IEpilogiAstheni.EpilegmenosAsthenis
        Get
            EpilegmenosAsthenis = m_EpilegmenosAsthenis
        End Get
        Set(ByVal Value As MainWrk.cAsthenis)
            m_EpilegmenosAsthenis = Value
            Try

                If Not Value Is Nothing Then
                    txtOnomateponimo.Text = m_EpilegmenosAsthenis.Onoma & " " & m_EpilegmenosAsthenis.Eponimo
                    btnSave.Enabled = True
                Else
                    txtOnomateponimo.Text = rm.GetString("CLICK_HERE_SELECT_PATIENT")
                End If

            Catch ex As Exception
                PubObjErr.ShowBadError(ex, "")
            End Try
        End Set
    End Property
#End Region

#End Region

#Region "Methods needed by others"
    ''' <summary>
    ''' Only replaces the shown picture; oDoc is untouched until FillObjectWithData runs on save.
    ''' </summary>
    Public Sub SetImage(ByVal bmp As Drawing.Image)
        CtlPicEdit1.picDocument.Image = bmp
    End Sub

    ''' <summary>
    ''' Only the Delete-kind button clears the selection; other buttons do nothing here.
    ''' </summary>
    Private Sub txtOnomateponimo_ButtonPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtOnomateponimo.ButtonPressed
        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
            EpilegmenosAsthenis(Source.NotSpecified) = Nothing
        End If
    End Sub

    ''' <summary>
    ''' The picker opens only when the click lands on the text area (MaskBox), so clicks on the
    ''' editor's buttons are left to ButtonPressed. Passing Me as ICaller lets the list form set
    ''' EpilegmenosAsthenis; ShowDialog blocks until it closes, and the form is disposed afterwards.
    ''' </summary>
    Private Sub txtOnomateponimo_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtOnomateponimo.MouseClick
        Dim btnEdit As ButtonEdit
        Dim hitInfo As DevExpress.XtraEditors.ViewInfo.EditHitInfo
        Dim viewInfo As DevExpress.XtraEditors.ViewInfo.ButtonEditViewInfo
        Dim frm As frmListAstheneis

        Try
            btnEdit = TryCast(sender, ButtonEdit)
            viewInfo = TryCast(btnEdit.GetViewInfo(), DevExpress.XtraEditors.ViewInfo.ButtonEditViewInfo)
            With viewInfo
                hitInfo = .CalcHitInfo(New Point(e.X, e.Y))
            End With
            If hitInfo.HitTest = DevExpress.XtraEditors.ViewInfo.EditHitTest.MaskBox Then
                Cursor.Current = Cursors.WaitCursor
                frm = New frmListAstheneis
                frm.ICaller = Me
                frm.StartPosition = FormStartPosition.CenterScreen
                frm.CtlListAstheneis1.InitControl(MainWrk.modEnums.ListType.Selection)
                frm.ShowDialog()
                frm.Dispose()
            End If
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
#End Region

#Region "Class Properties"
    ''' <summary>
    ''' True disables Save and enables Delete; False enables Save but leaves Delete as it was.
    ''' </summary>
    Public Property DataSaved() As Boolean
        Get
            DataSaved = mblnDataSaved
        End Get
        Set(ByVal Value As Boolean)
            mblnDataSaved = Value
            If Value = True Then
                btnSave.Enabled = False
                btnDelete.Enabled = True
            Else
                btnSave.Enabled = True
            End If
        End Set
    End Property

    ''' <summary>
    ''' Must be set before Save or Delete is clicked, because both call methods on it.
    ''' </summary>
    Public Property CallerControl() As ctlImageScanAndBrowse
        Get
            CallerControl = m_CallerControl
        End Get
        Set(ByVal value As ctlImageScanAndBrowse)
            m_CallerControl = value
        End Set
    End Property
#End Region

#Region "Form Control Events"
    Private m_CallerControl As ctlImageScanAndBrowse

#End Region

#Region "Form Events"

#Region "Main Form Events"
    ''' <summary>
    ''' One handler for every edited control, so any change, including those made by
    ''' FillFormWithObjectData, marks the form unsaved.
    ''' </summary>
    Private Sub _DataChanged_(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOnomateponimo.TextChanged, dtDateAdded.DateTimeChanged,
                                                                                                    CtlPicEdit1.BitmapChanged, txtFileExtension.TextChanged,
                                                                                                    txtFileTitle.TextChanged, txtSimioseis.TextChanged
        DataSaved = False
    End Sub

    ''' <summary>
    ''' The order matters. Validate first, copy the controls into oDoc, then persist it. DataSaved
    ''' is set before Close so FormClosing does not prompt. If Update throws, the error is shown and
    ''' the form stays open with DataSaved still False.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            If ValidateFields() = Validation.No_Error Then
                Cursor.Current = Cursors.WaitCursor

                FillObjectWithData()
                oDoc.Update()

                Me.DataSaved = True
                CallerControl.UpdateListItem(oDoc)
                Me.Close()
            End If
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' The checks run in order and return at the first failure, so at most one warning appears. A
    ''' title of only spaces fails.
    ''' </summary>
    Private Function ValidateFields() As Validation
        If CtlPicEdit1.picDocument.Image Is Nothing Then
            MessageBox.Show(rm.GetString("PLEASE_SELECT_PICTURE"), rm.GetString("CANNOT_SAVE"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return Validation.Error_Custom
        End If

        If txtFileTitle.Text.Trim = "" Then
            MessageBox.Show(rm.GetString("PLEASE_SELECT_FILE_NAME"), rm.GetString("CANNOT_SAVE"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtFileTitle.Focus()
            Return Validation.Error_Custom
        End If

        Return Validation.No_Error
    End Function

    ''' <summary>
    ''' For an image the bytes come from the editor. Otherwise they come from the selected file, and
    ''' with no selected file DocumentBLOB keeps its earlier value. FileSize is read from that final
    ''' BLOB. DocumentType is always Picture. With no cAsthenis selected, ID "-1" is written on the
    ''' existing RelatedPatient, the marker FillFormWithObjectData reads back.
    ''' </summary>
    Private Sub FillObjectWithData()

        With oDoc
            If CtlPicEdit1.isImage Then
                .DocumentBLOB = CtlPicEdit1.GetImageByteArray
            Else
                If CtlPicEdit1.SelectedFile IsNot Nothing Then
                    .DocumentBLOB = FileToByteArray(CtlPicEdit1.SelectedFile)
                End If
            End If
            .DocumentType = Document.Picture
            .Notes = txtSimioseis.Text
            .DateAdded = dtDateAdded.EditValue
            .FileSize = .DocumentBLOB.Length
            .FileNameWithoutExtension = txtFileTitle.Text.Trim
            .FileExtension = txtFileExtension.Text.Trim
            .isImage = CtlPicEdit1.isImage

            If EpilegmenosAsthenis(Source.NotSpecified) Is Nothing Then
                .RelatedPatient.ID = "-1"
            Else
                .RelatedPatient = EpilegmenosAsthenis(Source.NotSpecified)
            End If
        End With

    End Sub

    ''' <summary>
    ''' Needs oDoc set. Images are shown from the stored bytes. Other files show an icon chosen by
    ''' extension, and oDoc is handed to the editor. An ID other than "-1" has its names loaded
    ''' through PubObjDB before being shown.
    ''' </summary>
    Public Sub FillFormWithObjectData()
        With oDoc
            dtDateAdded.DateTime = .DateAdded
            If .isImage Then
                CtlPicEdit1.picDocument.EditValue = .DocumentBLOB
                CtlPicEdit1.isImage = True
                CtlPicEdit1.SelectedFile = Nothing
            Else
                CtlPicEdit1.picDocument.Image = getBitmapFromExtension(.FileExtension, True)
                CtlPicEdit1.isImage = False
                CtlPicEdit1.SelectedFile = Nothing
                CtlPicEdit1.oDocument = oDoc
            End If
            txtSimioseis.Text = .Notes
            txtFileTitle.Text = .FileNameWithoutExtension
            txtFileExtension.Text = .FileExtension

            If .RelatedPatient.ID = "-1" Then
                EpilegmenosAsthenis(Source.NotSpecified) = Nothing
            Else
                .RelatedPatient.objDB = PubObjDB
                .RelatedPatient.GetOnomaEponymo(.RelatedPatient.ID)
                EpilegmenosAsthenis(Source.NotSpecified) = .RelatedPatient
            End If
        End With
    End Sub
#End Region

#Region "Button Events"

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

#Region "Form Events"
    ''' <summary>
    ''' Runs only when FormClosing did not cancel, so the position is saved once per real close,
    ''' matching LoadFormPosition in Load.
    ''' </summary>
    Private Sub frmDocument_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        PubObjFrm.SaveFormPosition(Me)
    End Sub

    Private Sub frmDocument_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Const MB_ICONQUESTION = 32
        Const MB_DEFBUTTON2 = 256
        Const MB_YESNO = 4
        Dim intAns As MsgBoxStyle

        ' The flags sum to 292 (4 + 32 + 256), a Yes/No box whose default button is the
        ' second one, No.
        intAns = MB_YESNO + MB_ICONQUESTION + MB_DEFBUTTON2
        ' The prompt appears only with unsaved changes. No cancels the close. Yes lets it close
        ' without saving anything here.
        If DataSaved = False Then
            Select Case MsgBox(rm.GetString("Q_SAVE_CLOSE_WINDOW"), intAns, PubAppName)
                Case MsgBoxResult.No
                    e.Cancel = True
                Case MsgBoxResult.Yes
                    e.Cancel = False
            End Select
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Confirmation and removal are left to CallerControl.RemoveDocument. Only a Yes result marks
    ''' the form saved, so FormClosing does not prompt, and closes it.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            Cursor.Current = Cursors.WaitCursor

            If CallerControl.RemoveDocument(oDoc) = Windows.Forms.DialogResult.Yes Then
                Me.DataSaved = True
                Me.Close()
            End If
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
            Cursor.Current = Cursors.Default
        End Try

    End Sub
#End Region

#Region "Class Methods"
    Private Sub frmDocument_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        PubObjFrm.LoadFormPosition(Me)
    End Sub

    Public Sub InitControls()
    End Sub

    ''' <summary>
    ''' Only the last entry of the list is used; an empty list makes index -1 throw. For
    ''' C:\scans\report.pdf the title becomes "report" and the extension ".pdf", since
    ''' FileInfo.Extension keeps the dot. A Nothing File falls back to the cDocument defaults.
    ''' </summary>
    Private Sub CtlPicEdit1_FilesAdded(ByVal NewFileInfo As System.Collections.Generic.List(Of cFileInfo)) Handles CtlPicEdit1.FilesAdded
        Dim fil As System.IO.FileInfo

        fil = NewFileInfo(NewFileInfo.Count - 1).File
        If fil IsNot Nothing Then
            txtFileTitle.Text = System.IO.Path.GetFileNameWithoutExtension(fil.FullName)
            txtFileExtension.Text = fil.Extension
        Else
            txtFileTitle.Text = cDocument.GetDefaultFileTitle
            txtFileExtension.Text = cDocument.GetDefaultFileExtension
        End If
    End Sub

    ''' <summary>
    ''' ShowFile and ExportFile reload the editor from the stored oDoc, not from unsaved edits. Both
    ''' branches set oDocument, which lets the editor act on the stored document. Other menu items
    ''' are ignored here.
    ''' </summary>
    Private Sub CtlPicEdit1_PopupMenuItemClicked(ByVal MenuItem As ctlPicEdit.MenuItemEnum) Handles CtlPicEdit1.PopupMenuItemClicked
        Select Case MenuItem
            Case ctlPicEdit.MenuItemEnum.ShowFile, ctlPicEdit.MenuItemEnum.ExportFile
                If oDoc.isImage Then
                    CtlPicEdit1.picDocument.EditValue = oDoc.DocumentBLOB
                    CtlPicEdit1.isImage = True
                    CtlPicEdit1.SelectedFile = Nothing
                    CtlPicEdit1.oDocument = oDoc
                Else
                    CtlPicEdit1.picDocument.Image = getBitmapFromExtension(oDoc.FileExtension, True)
                    CtlPicEdit1.isImage = False
                    CtlPicEdit1.SelectedFile = Nothing
                    CtlPicEdit1.oDocument = oDoc
                End If
        End Select
    End Sub
#End Region

#End Region

#Region "Class Members"
    ''' <summary>
    ''' The document being edited. It must be set before FillFormWithObjectData, Save, Delete or the
    ''' popup menu handler, all of which dereference it.
    ''' </summary>
    Public oDoc As cDocument

#End Region

End Class
