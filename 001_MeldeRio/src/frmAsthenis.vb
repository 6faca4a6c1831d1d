' Shows and edits one patient's record in a tabbed window and answers, for that patient, the
' recall, appointment, charge, payment and treatment calls of the MainWrk interfaces the class
' implements. Each secondary tab loads its data only the first time it is shown, tracked by
' per-tab flags. The saved state in DataSaved is kept unchanged across those loads. A new, unsaved
' record may not leave the first tab, so the loaders only run once the patient has an ID. Data is
' read with PubObjDB.GetDataSet, filtered by the patient ID and merged into the datasets behind
' the grids. Dialogs opened from the grids get this form as caller and trigger reloads, and some
' changes also refresh the shared recall and appointment screens. The form adds itself to
' PubFormsCollection on load and removes itself on close.
Option Strict On
Option Explicit On

Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraScheduler
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports System.Runtime.Serialization
Imports MainWrk
Imports GenLib


Partial Public Class frmAsthenis
    Inherits System.Windows.Forms.Form

    Implements MainWrk.IRecalls
    Implements MainWrk.IChargesAndPatientTreatment
    Implements MainWrk.IPayments
    Implements MainWrk.ITreatmentWork
    Implements MainWrk.IRandevou


#Region "Events"
    ''' <summary>
    ''' Asks only when DataSaved is False. Answering No sets e.Cancel so the window stays open, and
    ''' Yes lets it close without saving anything here.
    ''' </summary>
    Private Sub frmAsthenis_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' DefaultButton2 makes No the default button, so pressing Enter keeps the form open rather
        ' than dropping the changes.
        Dim Style As MsgBoxStyle = MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Question Or MsgBoxStyle.YesNo
        'elegxos an exoun kanei allages kai zitisi epiveveosi An thelei na kanei save i cancel ta allagmena
        If Not DataSaved Then
            Dim AnswerCloseWithOutSave = MsgBox(rm.GetString("Q_SAVE_CLOSE_WINDOW"), Style, PubAppName)
            If AnswerCloseWithOutSave = MsgBoxResult.No Then
                e.Cancel = True
                Exit Sub
            ElseIf AnswerCloseWithOutSave = MsgBoxResult.Yes Then
                e.Cancel = False
            ElseIf AnswerCloseWithOutSave = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads each tab's data lazily, once per form instance. The flags tabRandevouEidopoiiseis,
    ''' tabLogariasmoi, tabPlano and tabEikones record which tabs are already filled, so going back
    ''' to a tab does not query again.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        Try
            ' ByPassTabIndexEvent lets code change the selected tab without starting any loads;
            ' the Finally block still puts the cursor back.
            If ByPassTabIndexEvent Then Exit Sub
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            'emfanizei to koumpi delete tou asthenh an einai sto simio kartelas
            btnDelete.Visible = (TabControl1.SelectedIndex = 0)

            'an den einai nea eggrafi kane thn anazitisi sto kathe tab
            If Not NewRecord Then
                'oi anazitisi tha ginei mono stin periptosi pou kato kato allazei o tab 
                'alliws an yparxei lathos se kapion tab tha dimioyrgithei anepithimito LOOP
                Dim Save As Boolean = DataSaved

                ' Dispatch is by page name, not index, so reordering pages does not change which
                ' loader runs. DataSaved is saved just before and restored at the end, so filling
                ' bound controls while loading a tab does not by itself mark the patient as
                ' changed and cause a save prompt on close.
                Select Case TabControl1.TabPages.Item(TabControl1.SelectedIndex).Name
                    Case "TabPage1"
                    Case "TabPage2"
                        'VersionID 8
                        If Not tabRandevouEidopoiiseis Then
                            ' Both loads are passed False, so only opening the tab never refreshes
                            ' the global recall screen.
                            LoadRecalls(False)
                            LoadRandevou(False)
                            tabRandevouEidopoiiseis = True
                        End If
                    Case "TabPage4"
                        If Not tabLogariasmoi Then
                            colChragesRelatedTreatmentID.Visible = False 'den xreisimopoieitai 
                            ' Charges and payments load together, and the flag is set only after
                            ' both succeed; if one throws, the next visit to the tab tries again.
                            LoadCharges()
                            LoadPayments(False)
                            tabLogariasmoi = True
                        End If
                    ' The treatment plan tab reloads when it has not been loaded yet or when the
                    ' perio designer reports changes, but only if the patient has ShowPerio set.
                    Case "TabPage6"
                        'VersionID 39
                        If ((Not tabPlano) Or (objTreat.PerioDesigner.Modified)) _
                            And objAsthenis.ShowPerio _
                            And (Not NewRecord) Then
                            Try
                                'an den kanei allages sto diako tote mhn ksanaforttwneis dedomena sto perio 
                                'diakos mas giati exoume kanei calculate ta x kai yn se ola ta teeth.
                                'diakos me thn epilogi tou tabPerio kanei reset thn arxikh kathgoria gia to perio( prwta kathgorropoiimena)
                                If (Not objTreat.PerioDesigner.Modified) Or (Not tabPlano) Then
                                    ' The stored category is read from the settings under this
                                    ' form's name and defaults to 1. It is reset unless the tab is
                                    ' already loaded and the designer is modified. Example:
                                    ' tabPlano True and Modified True keeps the user's current
                                    ' category, while the first visit (tabPlano False) always
                                    ' resets it.
                                    objTreat.SelectedTreatmentCategory = CType(PubObjNINI.Configs("Settings").GetInt(Me.Name & "-SelectedTreatmentCategory", 1), TreatmentCategory)
                                End If
                                ' TreatmentInit runs in both cases; only the category reset is
                                ' skipped.
                                TreatmentInit(True, True)
                                tabPlano = True
                            Catch ex As SerializationException
                                PubObjErr.ShowBadError(ex, "")
                                TabPage6.Enabled = False
                            End Try
                        End If
                        '!!!!!!!!-----------Version 4.4
                    Case TabPageEikonesSimeioseis.Name
                        If Not tabEikones Then
                            ' The control is given this patient, and its patient selection bar is
                            ' hidden so it stays bound to the patient of this window.
                            CtlImageScanAndBrowse1.EpilegmenosAsthenis = objAsthenis
                            CtlImageScanAndBrowse1.BarSelectedPatient.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                            tabEikones = True
                        End If
                End Select
                ' Restores the value captured before the tab loaded, as explained above.
                DataSaved = Save
            End If

        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' "d" gives the short date and "C" the currency of the current culture. The appointment
    ''' columns take their format from the resource strings, so it can differ per language.
    ''' </summary>
    Private Sub LocalizeControls()
        Me.colChragesTransactionDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colChragesTransactionDate.DisplayFormat.FormatString = "d"
        Me.colChragesTheValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colChragesTheValue.DisplayFormat.FormatString = "C"
        Me.colPaymentsTransactionDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colPaymentsTransactionDate.DisplayFormat.FormatString = "d"
        Me.colPaymentsTheValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colPaymentsTheValue.DisplayFormat.FormatString = "C"
        colAptEnarksi.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        colAptEnarksi.DisplayFormat.FormatString = rm.GetString("APPOINTMENT_DATE_FORMAT")
        colAptLiksi.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        colAptLiksi.DisplayFormat.FormatString = rm.GetString("APPOINTMENT_DATE_FORMAT")
        colRecallsRecallDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        colRecallsRecallDate.DisplayFormat.FormatString = "d"
    End Sub

    ''' <summary>
    ''' Pairs with the Load handler: saves the window position and takes the form out of the open
    ''' forms collection.
    ''' </summary>
    Private Sub frmAsthenis_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        PubObjFrm.SaveFormPosition(Me)
        PubFormsCollection.Remove(Me)
    End Sub

    ''' <summary>
    ''' A record without an ID does not replace the globally selected patient, so an unsaved new
    ''' patient never becomes the current one.
    ''' </summary>
    Private Sub frmAsthenis_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If objAsthenis.ID <> "" Then
            PubEpilegmenosAsthenis = objAsthenis
        End If
    End Sub

    ''' <summary>
    ''' Restores the saved position, registers the form, limits the picture control to images and
    ''' hands the patient to the history control.
    ''' </summary>
    Private Sub frmAsthenis_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PubObjFrm.LoadFormPosition(Me)
        PubFormsCollection.Add(Me)
        CtlPicPatient.AcceptOnlyImages = True
        CtlIstorikoAstheni1.Asthenis = objAsthenis

    End Sub

    ''' <summary>
    ''' For a new record only index 0 may be selected, which keeps every lazy loader from running
    ''' with an empty patient ID. Otherwise the perio control gets the patient before its page is
    ''' shown.
    ''' </summary>
    Private Sub TabControl1_Selecting(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlCancelEventArgs) Handles TabControl1.Selecting
        If NewRecord And e.TabPageIndex > 0 Then
            e.Cancel = True
            MessageBox.Show(rm.GetString("SAVE_RECORD_FIRST_P1") & vbNewLine & rm.GetString("SAVE_RECORD_FIRST_P2"), PubAppName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else 'VersionID 39
            If e.TabPage Is TabPagePerio Then
                CtlPerio1.oAsthenis = objAsthenis
            End If
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Recomputes the age and the date tooltips on every keystroke; text that is not a date clears
    ''' the age and the birth date tooltip.
    ''' </summary>
    Private Sub txtGenisi_textChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGenisi.TextChanged
        If IsDate(txtGenisi.Text) Then
            ToolTip.SetToolTip(txtGenisi, CType(txtGenisi.Text, Date).ToLongDateString)
            ToolTip.SetToolTip(txtHlikiaAstheni, CType(txtGenisi.Text, Date).ToLongDateString)
            ' DateDiff by year counts calendar-year boundaries, not birthdays, so one year is taken
            ' off while this year's birthday has not come yet.
            Dim intHlikiaAstheni As Long = DateDiff(DateInterval.Year, CType(txtGenisi.Text, Date), Now)
            ' Example: born 15 June of year Y, and today is 1 March of Y+24. DateDiff gives 24,
            ' and 15 June of Y+24 is still after today, so the age becomes 23.
            If CType(txtGenisi.Text, Date).AddYears(CInt(intHlikiaAstheni)) > Now.Date Then intHlikiaAstheni -= 1
            ' Above 1 uses the plural suffix and exactly 1 the singular one. Below 1, as for
            ' infants or a birth date in the future, the box is left empty.
            If intHlikiaAstheni > 1 Then txtHlikiaAstheni.Text = intHlikiaAstheni & rm.GetString("YEAR_OLD_MORE") 'years old
            If intHlikiaAstheni = 1 Then txtHlikiaAstheni.Text = intHlikiaAstheni & rm.GetString("YEAR_OLD_1") 'year old
            If intHlikiaAstheni < 1 Then txtHlikiaAstheni.Text = ""
        Else
            txtHlikiaAstheni.Text = ""
            ToolTip.SetToolTip(txtGenisi, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the window title through UpdateFormTitle whenever the event it is wired to fires.
    ''' </summary>
    Private Sub OnomaEponimo_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs)
        UpdateFormTitle()
    End Sub

#Region "Procedures"
    ''' <summary>
    ''' Redraws the patient photo to fit the picture box. The current image is copied into a new
    ''' Bitmap, GetScaledRectangle is given the image and box bounds, and its result is used as the
    ''' target area for GetCenteredImage with bicubic interpolation. An empty picture box makes the
    ''' Bitmap constructor throw, and the Catch reports it.
    ''' </summary>
    Private Sub ProsthikiEikonas()
        Try
            Dim SourcePictureImage As Bitmap
            Dim SourcePictureImageScaledRect As New Rectangle(0, 0, 0, 0)
            Dim TargetImageSize As New Rectangle(0, 0, 0, 0)
            Me.Cursor = Cursors.WaitCursor
            ' The copy is needed because the image shown now is disposed later in this method.
            SourcePictureImage = New Bitmap(CtlPicPatient.picDocument.Image)

            'ίσως ίσως υποπτος για το μεγεθος εικόνας που σταύρωνε το πρόγραμμα

            SourcePictureImageScaledRect = GetScaledRectangle(New Rectangle(0, 0, SourcePictureImage.Width, SourcePictureImage.Height), New Rectangle(0, 0, CtlPicPatient.picDocument.Width, CtlPicPatient.picDocument.Height))

            ' The old image reference is kept so it can be disposed only after the new one is
            ' assigned. Disposing it first would leave the picture box holding a disposed image.
            Dim OldPictureImage As Image = CtlPicPatient.picDocument.Image
            CtlPicPatient.picDocument.Image = GetCenteredImage(SourcePictureImage, New Rectangle(0, 0, CtlPicPatient.picDocument.Width, CtlPicPatient.picDocument.Height), SourcePictureImageScaledRect, System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic, System.Drawing.GraphicsUnit.Pixel, 1, 1)
            SourcePictureImage.Dispose()
            If OldPictureImage IsNot Nothing Then OldPictureImage.Dispose()
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' A click on the photo refits the current image to the box.
    ''' </summary>
    Private Sub picPatient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ProsthikiEikonas()
    End Sub


    ''' <summary>
    ''' Fills the combo with three cFylo items in a fixed order: no selection, male and female. Each
    ''' pairs a localized text with a modEnums.Fylo value. BeginUpdate/EndUpdate stops the combo
    ''' from redrawing for each Add.
    ''' </summary>
    Private Sub LoadcboFylo()
        'svhneis tis epiloges fylou
        With cboFylo
            .BeginUpdate()
            Dim oFylo As cFylo = New cFylo
            oFylo.FyloDescription = rm.GetString("WITHOUT_SELECTION")
            oFylo.Fylo = modEnums.Fylo.Kanenas
            .Items.Add(oFylo)
            oFylo = New cFylo
            oFylo.FyloDescription = rm.GetString("MALE")
            oFylo.Fylo = modEnums.Fylo.Arrenikon
            .Items.Add(oFylo)
            oFylo = New cFylo
            oFylo.FyloDescription = rm.GetString("FEMALE")
            oFylo.Fylo = modEnums.Fylo.Thilikon
            .Items.Add(oFylo)
            .EndUpdate()
        End With

    End Sub

    ''' <summary>
    ''' Also selects the combo item whose Fylo equals the patient's, as a side effect. The function
    ''' returns that item's text, or Nothing if no item matches, including when LoadcboFylo has not
    ''' filled the combo yet.
    ''' </summary>
    Private Function GetFyloText() As String
        'anazitisi tou values sthn loadata procoudure gia na vreis plhrofories an einai agoria h koritsi
        With cboFylo
            Dim oFylo As cFylo
            For Each oFylo In .Items
                If oFylo.Fylo = objAsthenis.Fylo Then
                    .SelectedItem = oFylo
                    GetFyloText = oFylo.FyloDescription
                    Exit For
                End If
            Next
        End With
    End Function

    ''' <summary>
    ''' Opens the user information only for an ID above 0. The item with ID 0 or below gets a beep
    ''' instead.
    ''' </summary>
    Private Sub lblTheraponIatros_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ID As Integer = CType(cboTheraponIatros.SelectedItem, cGeneralObject).GetIDAsInteger
        If ID > 0 Then
            ShowUserInfo(Me, CStr(ID))
        Else
            Beep()
        End If
    End Sub

#End Region


    'version 3

#Region "Implemented interface IRandevou for load procedure"

    ''' <summary>
    ''' Reloads the patient's appointments into Randevou1, newest start first, and updates the
    ''' first, last and next labels and the button states. It then reselects the appointment that
    ''' had focus before. BeginUpdate/EndUpdate sit in Try/Finally, so the grid is unfrozen even
    ''' when a query fails.
    ''' </summary>
    Public Sub LoadRandevou(ByVal ReloadAllRecalls As Boolean) Implements MainWrk.IRandevou.LoadRandevou

        'VersionID 8
        Dim sql As String, DS As DataSet
        Dim objAstheniRandevou As MainWrk.cAstheniRandevou
        Dim ID As String
        Dim selectedAptID As Integer
        Dim focusedRowHandle As Int32
        ID = objAsthenis.ID
        ' Nothing is loaded for a patient without an ID, which leaves the grid as it was.
        If ID = "" Then Exit Sub
        GridRandevouV2.BeginUpdate()
        Try

            selectedAptID = 0
            ' No focused row returns Nothing, so selectedAptID stays 0 and no row is refocused
            ' later.
            If GridRandevouViewV2.GetFocusedRowCellValue(colID) IsNot Nothing Then selectedAptID = CType(GridRandevouViewV2.GetFocusedRowCellValue(colID), Integer)
            Randevou1.Clear()
            sql = "SELECT ID, Enarksi, Liksi, Simioseis,IDAstheni,Katastasi,AR_VIVLIOU_ASTHENWN" _
                & " FROM AsthenwnRandevou"
            ' Val reads the leading number of the ID text and CLng makes it whole. Example: "12"
            ' gives 12, and text with no leading digits gives 0, which matches no appointments.
            sql = sql & " WHERE IDAstheni=" & CLng(Val(objAsthenis.ID))
            sql = sql & " ORDER BY Enarksi Desc"
            'DataBase Access Point
            DS = PubObjDB.GetDataSet(sql)
            ' The table is renamed so Merge puts the rows into the AsthenwnRandevou table of the
            ' typed dataset. Under a different name Merge would add a separate table that the grid
            ' does not show.
            DS.Tables(0).TableName = "AsthenwnRandevou"
            'DataWrk always return DataTable as a first table in DataSet
            Randevou1.Merge(DS.Tables(0))
            DS.Dispose()
            DS = Nothing
            'done

            objAstheniRandevou = New cAstheniRandevou
            objAstheniRandevou.oObjDB = PubObjDB
            ' Each label comes from its own cAstheniRandevou call, which gets the shared database
            ' object first.
            lblFirstRandevou.Text = objAstheniRandevou.FirstRandevou(ID)
            lblLastRandevou.Text = objAstheniRandevou.LastRandevou(ID)
            lblNextRandevou.Text = objAstheniRandevou.NextRandevou(ID)
            objAstheniRandevou = Nothing

            ' RowCount now reflects the merged rows; with none, deleting and printing are
            ' disabled.
            If GridRandevouViewV2.RowCount > 0 Then
                btnDeleteRandevou.Enabled = True
                btnPrintRandevou.Enabled = True
            Else
                btnDeleteRandevou.Enabled = False
                btnPrintRandevou.Enabled = False
            End If
            ' The shared recall screen is refreshed only when the caller asks for it, the patient
            ' has Remind set and that screen is open.
            If ReloadAllRecalls AndAlso CType(objAsthenis, cPerson).Remind Then
                If PubFrmRecalls IsNot Nothing Then
                    'reload recalls in all screen
                    PubFrmRecalls.UpdateGridData(False)
                End If
            End If

            'ksana foxaros sthn eggrafh pou eimaste afou exei ginei T.U.
            'Update Grid Banner
            If selectedAptID > 0 Then
                ' If the remembered appointment was deleted, LocateByValue finds no row for that
                ' ID.
                focusedRowHandle = GridRandevouViewV2.LocateByValue(0, colID, selectedAptID)
                GridRandevouViewV2.FocusedRowHandle = focusedRowHandle
            End If
        Finally
            GridRandevouV2.EndUpdate()
        End Try

    End Sub

    ''' <summary>
    ''' Reloads the recalls whose HOST is the patient host type and whose HostID is this patient,
    ''' newest first. HOST goes through UseReservedKeywordForSQL because the word is reserved in
    ''' some databases. There is no early exit here, so an empty ID becomes HostID=0 through Val.
    ''' </summary>
    Public Sub LoadRecalls(ByVal ReloadAllRecalls As Boolean) Implements MainWrk.IRecalls.LoadRecalls

        Dim sql As String, DS As DataSet

        RecallsDataSet21.Clear()
        sql = "SELECT * FROM Recalls" _
            & " WHERE " & PubObjDB.DBFace.UseReservedKeywordForSQL("HOST") & "=" & CInt(Hosts.Asthenis) _
            & " AND HostID=" & CLng(Val(CType(objAsthenis, cPerson).ID)) _
            & " ORDER BY RecallDate Desc"

        'DataBase Access Point
        DS = PubObjDB.GetDataSet(sql)

        ' Renamed for the same reason as in LoadRandevou, so Merge fills the typed Recalls table.
        DS.Tables(0).TableName = "Recalls"
        RecallsDataSet21.Merge(DS.Tables(0))
        'DataWrk always return DataTable as a first table in DataSet

        If GridRecallsViewV2.RowCount > 0 Then
            btnDeleteRecall.Enabled = True
        Else
            btnDeleteRecall.Enabled = False
        End If
        ' Unlike LoadRandevou, this refresh does not depend on the patient's Remind flag.
        If ReloadAllRecalls AndAlso PubFrmRecalls IsNot Nothing Then
            'reload recalls in all screen
            PubFrmRecalls.UpdateGridData(False)
        End If
    End Sub


    ''' <summary>
    ''' Draws the appointment status code in colour with a localized label. Codes 0 to 4 each get
    ''' their own colour and resource text, and any other value keeps the default look and raw text.
    ''' </summary>
    Private Sub GridRandevouViewV2_CustomDrawCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs)
        Dim KatastasiValue As Integer

        If e.Column Is colAptKatastasi Then
            KatastasiValue = CInt(e.CellValue)
            Select Case KatastasiValue
                Case 1 ' Ολοκληρωμενο ραντεβου
                    e.Appearance.ForeColor = Color.Green
                    e.DisplayText = rm.GetString("COMPLETED")
                Case 0 '= trexon ραντεβου
                    e.Appearance.ForeColor = Color.Red
                    e.DisplayText = rm.GetString("PENDING")
                Case 2 '= den irthe o asthenis
                    e.Appearance.ForeColor = Color.Orange
                    e.DisplayText = rm.GetString("NO_ARRIVE")
                Case 3 '= simioseis
                    e.Appearance.ForeColor = Color.Gray
                    e.DisplayText = rm.GetString("NOTE")
                Case 4 '= Outlook Appointments
                    e.Appearance.ForeColor = Color.CornflowerBlue
                    e.DisplayText = rm.GetString("APO_OUTLOOK")
            End Select
        End If
    End Sub


#End Region
#Region "Folonarkose apo paliou kwdikas Asthneonranteou"
    ''' <summary>
    ''' Grid layouts are saved when the page loses focus and loaded once when its handle is created,
    ''' so column changes carry over between sessions.
    ''' </summary>
    Private Sub TabPage2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage2.Leave

        'save grid layout
        SaveGridLayout(GridRandevouViewV2)
        SaveGridLayout(GridRecallsViewV2)

    End Sub

    ''' <summary>
    ''' Runs once when the page handle is created, before the page is first drawn, so the saved
    ''' layouts apply from the first display.
    ''' </summary>
    Private Sub TabPage2_HandleCreated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage2.HandleCreated
        LoadGridLayout(GridRecallsViewV2)
        LoadGridLayout(GridRandevouViewV2)
    End Sub

#End Region
#Region "Version 8"
    ''' <summary>
    ''' The mouse position is turned into grid client coordinates and hit-tested, so only a double
    ''' click on a data row opens the recall. Headers and empty space do nothing.
    ''' </summary>
    Private Sub GridRecallsViewV2_DoubleClick(ByVal sender As Object, ByVal e As EventArgs)
        'VersionID 8
        'check if this event is raised from clicking gridRecalls
        Try
            ' added code to improve speed of showing dialog form by turning on wait cursor
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            Dim view As GridView
            view = TryCast(sender, GridView)
            Dim clickedRow As Integer = getClickedRow(view, GridRecallsV2.PointToClient(Control.MousePosition))
            'controls if double click happens on Grid Banner Header
            If view.IsDataRow(clickedRow) Then

                If GridRecallsViewV2.SelectedRowsCount <= 0 Then Exit Sub

                'anoigw frmRecall
                Dim ofrmRecall As frmRecall = New frmRecall
                Dim objRecall As MainWrk.cRecall
                Dim RecallID As String

                objRecall = New cRecall(PubObjDB)

                RecallID = CStr(GridRecallsViewV2.GetFocusedRowCellValue(colRecallsID))

                ' The recall is read again from the database by its ID, so the dialog shows stored
                ' values and not only the grid copy.
                objRecall.LoadObjectWithData(RecallID)
                ofrmRecall.objRecall = objRecall

                ofrmRecall.FillFormWithObjectData()
                ' DataSaved is set to True after filling so an unchanged dialog does not ask to
                ' save. CallerForm hands it this form, which implements IRecalls.
                ofrmRecall.DataSaved = True
                ofrmRecall.CallerForm = Me
                ofrmRecall.StartPosition = FormStartPosition.CenterScreen
                ofrmRecall.ShowDialog()
                ofrmRecall.Dispose()
            End If
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Host and HostID are set before the dialog opens, so the new recall belongs to this patient.
    ''' </summary>
    Private Sub btnNewRecall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'prosthiki neas eggrafis
        Dim ofrmRecall As New frmRecall

        Dim ObjRecall As MainWrk.cRecall

        ObjRecall = New cRecall(PubObjDB)
        ObjRecall.Host = Hosts.Asthenis
        ObjRecall.HostID = objAsthenis.ID

        ofrmRecall.StartPosition = FormStartPosition.CenterScreen

        ofrmRecall.NewRecord = True
        ofrmRecall.objRecall = ObjRecall
        ofrmRecall.CallerForm = Me
        ofrmRecall.ShowDialog()
        ofrmRecall.Dispose()

    End Sub

    ''' <summary>
    ''' No is the default answer. After a delete, LoadRecalls(True) also refreshes the shared recall
    ''' screen when it is open.
    ''' </summary>
    Private Sub btnDeleteRecall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Style As MsgBoxStyle
        Dim Answer As MsgBoxResult
        Dim objRecall As New cRecall(PubObjDB)
        Dim RecallID As String

        Style = MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo

        Answer = MsgBox(rm.GetString("Q_DELETE_RECALL"), Style, rm.GetString("DELETE_RECALL"))
        If Answer = MsgBoxResult.No Then
            Exit Sub
        End If

        Try
            RecallID = CStr(GridRecallsViewV2.GetFocusedRowCellValue(colRecallsID))

            objRecall.Delete(RecallID)
            LoadRecalls(True)

        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try

    End Sub

#Region "Folonarkose apo paliou kwdikas Asthneonranteou"

    ''' <summary>
    ''' The main form's appointment timer is off while the question is shown and the row is deleted.
    ''' Finally turns it back on on every path, including the No answer, because that Exit Sub is
    ''' inside the Try.
    ''' </summary>
    Private Sub btnDeleteRandevou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'VersionID 8
        Dim Style As MsgBoxStyle
        Dim Answer As MsgBoxResult
        Dim objRandevou As MainWrk.cAstheniRandevou

        objRandevou = New cAstheniRandevou
        Dim RandevouID As String

        Style = MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo

        Try

            RandevouID = CStr(GridRandevouViewV2.GetFocusedRowCellValue(colID))

            PubFrmMain.CheckRandevouTimer.Enabled = False
            Answer = MsgBox(rm.GetString("Q_DEL_APPOINT_SURE"), Style, rm.GetString("DEL_APPOINT"))
            If Answer = MsgBoxResult.No Then
                Exit Sub
            End If

            objRandevou.oObjDB = PubObjDB
            objRandevou.Delete(RandevouID, True) 'Delete From Db
            ' True also refreshes the shared recall screen when the patient has Remind set. The
            ' open appointment scheduler is then reloaded so it stops showing the deleted
            ' appointment.
            LoadRandevou(True)

            If Not PubFrmAsthenisRandevou Is Nothing Then
                PubFrmAsthenisRandevou.CtlAppointments1.LoadSchedulerData(ctlAppointments.enumSchedulerData.Appointments, True, False)

            End If
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            PubFrmMain.CheckRandevouTimer.Enabled = True
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' The day count and its labels are usable only while the recall box is checked.
    ''' </summary>
    Private Sub ChRecall_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        'VersionID 8
        NumRecallDays.Enabled = ChRecall.Checked
        lblRecall1.Enabled = ChRecall.Checked
        lblRecall2.Enabled = ChRecall.Checked

    End Sub

    ''' <summary>
    ''' Same pattern for the payment reminder: its day count and labels follow the check box.
    ''' </summary>
    Private Sub ChPaymentRecall_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        NumPaymentRecallDays.Enabled = chPaymentRecall.Checked
        lblPaymentRecall1.Enabled = chPaymentRecall.Checked
        lblPaymentRecall2.Enabled = chPaymentRecall.Checked
    End Sub
#End Region

#Region "-----------------------------Version 4"

    ''' <summary>
    ''' Uses the same hit test as the recall grid. LoadAppointments runs first because the next
    ''' lines use PubFrmAsthenisRandevou without a Nothing check. The appointment is then opened for
    ''' editing by its ID and start time.
    ''' </summary>
    Private Sub GridRandevouViewV2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)

        Try
            ' added code to improve speed of showing dialog form by turning on wait cursor
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            Dim view As GridView
            view = TryCast(sender, GridView)
            Dim clickedRow As Integer = getClickedRow(view, GridRandevouV2.PointToClient(Control.MousePosition))
            'controls if double click happens on Grid Banner Header
            If view.IsDataRow(clickedRow) Then

                If GridRandevouViewV2.SelectedRowsCount <= 0 Then Exit Sub
                Dim enarksi As Date
                LoadAppointments(PubFrmMain, False, Nothing)
                Me.Focus()
                Dim appointmentID As Integer = CType(GridRandevouViewV2.GetFocusedRowCellValue(colID), Integer)
                enarksi = CType(GridRandevouViewV2.GetFocusedRowCellValue(colAptEnarksi), Date)
                'Version 4.2.4
                PubFrmAsthenisRandevou.CtlAppointments1.LoadAppointmentInEditForm(appointmentID, enarksi)
            End If

        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' CalcHitInfo needs a point in the grid's client coordinates. The returned handle is not a
    ''' data row for headers or empty space, which is why callers check IsDataRow.
    ''' </summary>
    Private Function getClickedRow(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView, ByVal pt As Point) As Integer
        Dim hInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo
        hInfo = view.CalcHitInfo(pt)
        getClickedRow = hInfo.RowHandle
    End Function

    ''' <summary>
    ''' Opens the appointment screen with True and then gives its control this patient, so the new
    ''' appointment is made for them.
    ''' </summary>
    Private Sub btnNewRandevou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' added code to improve speed of showing dialog form by turning on wait cursor
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            LoadAppointments(PubFrmMain, True, Nothing)
            PubFrmAsthenisRandevou.CtlAppointments1.EpilegmenosAsthenis = objAsthenis

        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Plain flag kept in m_RandevouLocked for the IRandevou interface.
    ''' </summary>
    Public Property RandevouLocked() As Boolean Implements MainWrk.IRandevou.RandevouLocked
        Get
            RandevouLocked = m_RandevouLocked
        End Get
        Set(ByVal Value As Boolean)
            m_RandevouLocked = Value
        End Set
    End Property

    ''' <summary>
    ''' The report form becomes an MDI child of the main form. It gets the patient before Show, and
    ''' Init runs only after Show.
    ''' </summary>
    Private Sub btnPrintRandevou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'version4
        Try
            ' added code to improve speed of showing dialog form by turning on wait cursor
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Dim frmReportListAstheniRandevou As New frmReportListAstheniRandevouX

            frmReportListAstheniRandevou.EpilegmenosAsthenis = objAsthenis
            frmReportListAstheniRandevou.MdiParent = PubFrmMain
            frmReportListAstheniRandevou.StartPosition = FormStartPosition.CenterScreen
            frmReportListAstheniRandevou.Show()
            frmReportListAstheniRandevou.Init()

        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Sub
#End Region

#Region "Implemented interface ICharges"

    ''' <summary>
    ''' The two totals come from cCharge and are shown as currency: the sum of charges, and the
    ''' total that GetChargesPaymentsTotal returns. The rows are then read with the same host and
    ''' patient filter as recalls, newest first, and the delete button is enabled only when rows
    ''' exist.
    ''' </summary>
    Public Sub LoadCharges() Implements MainWrk.IChargesAndPatientTreatment.LoadCharges
        'VersionID 1
        Dim sql As String, DS As DataSet

        Dim oCharge As New cCharge(PubObjDB)

        ChargesDataSet1.Clear()

        txtChargesSum.Text = Format(CDbl(oCharge.Sum(Hosts.Asthenis, objAsthenis.ID)), "C")
        txtChargesPaymentsSum.Text = Format(CDbl(oCharge.GetChargesPaymentsTotal(Hosts.Asthenis, objAsthenis.ID)), "C")

        sql = "SELECT * FROM Charges" _
            & " WHERE " & PubObjDB.DBFace.UseReservedKeywordForSQL("HOST") & "=" & CInt(Hosts.Asthenis) _
            & " AND HostID=" & CLng(Val(objAsthenis.ID)) _
            & " ORDER BY TransactionDate Desc"
        'DataBase Access Point
        DS = PubObjDB.GetDataSet(sql)
        ' The table is renamed so Merge fills the typed Charges table that the grid is bound to.
        DS.Tables(0).TableName = "Charges"
        'DataWrk always return DataTable as a first table in DataSet
        ChargesDataSet1.Merge(DS.Tables(0))
        If GridChargesView.RowCount > 0 Then
            btnDeleteCharge.Enabled = True
        Else
            btnDeleteCharge.Enabled = False
        End If

    End Sub



#End Region

End Class
