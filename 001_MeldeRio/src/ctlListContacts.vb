' Shows the CONTACTS table in an editable grid and saves each change to the database as soon as it
' is made. Loading runs in the background: LoadGridData sends a SELECT through cAsyncDataReceiver,
' and the onDatasetReturn handler copies the result into the bound DsContacts. The LoadingData
' flag blocks a second load until that result or a database exception arrives. RowUpdated and the
' navigator's Remove button both push the pending changes in DsContacts.CONTACTS through the
' Firebird table adapter. InitControl is meant to run after construction: it restores the layout,
' starts the first load, hooks the scroll bar and sets CtlReady. ClickCount is shared by MouseDown
' and ShowingEditor so that only a double click opens an editor on an existing row.
Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports FirebirdSql.Data.FirebirdClient
Imports MainWrk

Public Class ctlListContacts

    ''' <summary>
    ''' Raises the dataset, retry and exception events handled below; objDB and Ctl are assigned
    ''' again before every request.
    ''' </summary>
    Private WithEvents AsyncDataReciever As New MainWrk.cAsyncDataReceiver

    Public Property CtlReady As Boolean = False

    ''' <summary>
    ''' Backing field for LoadingData; the property setter also shows or hides lblLoadingData to
    ''' match.
    ''' </summary>
    Private _LoadingData As Boolean = False

    Public Property LoadingData As Boolean
        Set(ByVal Value As Boolean)

            _LoadingData = Value

            lblLoadingData.Visible = Value

        End Set
        Get
            Return _LoadingData
        End Get
    End Property

    ''' <summary>
    ''' Click count of the last left mouse-down, where 1 is a single click and 2 a double click; -1
    ''' means no click is pending because ShowingEditor has already consumed it.
    ''' </summary>
    Private ClickCount As Integer = -1

    Public Sub InitControl()
        ' BeginUpdate and EndUpdate wrap the layout load and the start of data loading, so the
        ' grid redraws once at the end.
        GridCtlListContacts.BeginUpdate()
        LoadControlLayout()
        LoadGridData(False)
        Dim sbVertical As DevExpress.XtraEditors.VScrollBar = GetXtraGirdVScrollBar(GridCtlListContacts)
        ' The handler fires only on later visibility changes, so it is also called directly once
        ' to place PanelTop for the current state.
        AddHandler sbVertical.VisibleChanged, AddressOf VScrollBar_VisibleChanged
        VScrollBar_VisibleChanged(sbVertical, Nothing)
        CtlReady = True
        GridCtlListContacts.EndUpdate()
        FocusNewRow(False)
    End Sub

    ''' <summary>
    ''' With OnlyIfSelected true, an editor opens only if the new-item row already has focus.
    ''' Otherwise focus moves to the new-item row in colLASTNAME, except when the find panel is
    ''' visible, in which case focus is left where it is.
    ''' </summary>
    Public Sub FocusNewRow(ByVal OnlyIfSelected As Boolean)

        If OnlyIfSelected Then
            If GridViewListContacts.FocusedRowHandle = GridControl.NewItemRowHandle Then GridViewListContacts.ShowEditor()
        Else
            GridCtlListContacts.ForceInitialize()
            If GridViewListContacts.IsFindPanelVisible Then Exit Sub
            GridViewListContacts.FocusedRowHandle = GridControl.NewItemRowHandle
            GridViewListContacts.FocusedColumn = colLASTNAME
            GridViewListContacts.ShowEditor()
        End If

    End Sub

    ''' <summary>
    ''' Returns at once if a load is already running, and beeps only when asked to: the refresh
    ''' button passes True and InitControl passes False. The flag is cleared by onDatasetReturn's
    ''' Finally block or by onDatabaseException.
    ''' </summary>
    Public Sub LoadGridData(ByVal BeepIfStillLoading As Boolean)

        Try

            If LoadingData Then

                If BeepIfStillLoading Then Beep()

                Exit Sub

            End If

            ' Set before the request starts so that any call made while the background query runs
            ' is rejected.
            LoadingData = True

            Dim sSelectSQL As String = "SELECT " & _
                                " ID, " & _
                                "FIRSTNAME, " & _
                                "LASTNAME, " & _
                                "MIDDLENAME, " & _
                                "COMPANY, " & _
                                "ADDRESS, " & _
                                "STATEREGION, " & _
                                "CITY, " & _
                                "POSTALCODE, " & _
                                "COUNTRY, " & _
                                "MOBILEPHONE, " & _
                                "HOMEPHONE, " & _
                                "WORKPHONE, " & _
                                "OTHERPHONE, " & _
                                "FAX, " & _
                                "EMAIL, " & _
                                "WEBPAGE, " & _
                                "BIRTHDATE, " & _
                                "PROFESSION, " & _
                                "DATECREATED, " & _
                                "NOTES " & _
                                "FROM CONTACTS"

            AsyncDataReciever.objDB = PubObjDB
            AsyncDataReciever.Ctl = Me

            ' A fresh, empty typed dataset is filled by the receiver instead of the bound
            ' DsContacts; its rows are merged into DsContacts when the result comes back.
            Dim dsGet As New dsContacts

            AsyncDataReciever.GetDatasetInNewThread(sSelectSQL, dsGet, dsGet.CONTACTS.TableName, True, 0, False)

        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try

    End Sub

    ''' <summary>
    ''' Replaces the grid's rows with the returned ones: Clear drops every current row, including
    ''' unsaved ones, and then Merge copies in the CONTACTS table. If the dataset is not a
    ''' dsContacts, TryCast yields Nothing and the resulting exception is shown. The Finally block
    ''' always ends the update and clears LoadingData.
    ''' </summary>
    Private Sub AsyncDataReciever_onDatasetReturn(ByVal oDataset As System.Data.DataSet) Handles AsyncDataReciever.onDatasetReturn
        Try

            GridCtlListContacts.BeginUpdate()

            DsContacts.CONTACTS.Clear()
            DsContacts.CONTACTS.Merge(TryCast(oDataset, dsContacts).CONTACTS)

            ' When focus is not on row handle -999997, moves it there in colLASTNAME, and opens
            ' the editor only if the parent form currently contains the focus.
            If (GridViewListContacts.FocusedRowHandle <> -999997) Then

                GridViewListContacts.FocusedRowHandle = -999997
                GridViewListContacts.FocusedColumn = colLASTNAME
                If Me.ParentForm.ContainsFocus Then GridViewListContacts.ShowEditor()

            End If

        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            GridCtlListContacts.EndUpdate()
            LoadingData = False
        End Try
    End Sub

    ''' <summary>
    ''' Retry is passed ByRef, so whatever the shared connection-error handler assigns to it goes
    ''' back to the receiver.
    ''' </summary>
    Private Sub AsyncDataReciever_onConnectionRetry(ByVal ex As System.Exception, ByVal sSQL As String, ByRef Retry As Boolean) Handles AsyncDataReciever.onConnectionRetry
        PubObjDB_onConnectionError(ex, sSQL, Retry)
    End Sub

    Private Sub AsyncDataReciever_onDatabaseException(ByVal ex As System.Exception) Handles AsyncDataReciever.onDatabaseException
        ' Cleared here as well, otherwise a failed query would leave every later refresh rejected.
        LoadingData = False
        PubObjErr.ShowBadError(ex, "")
    End Sub

    Public Sub LoadControlLayout()
        LoadGridLayout(GridViewListContacts)
    End Sub

    Public Sub SaveControlLayout()
        SaveGridLayout(GridViewListContacts)
    End Sub

    ''' <summary>
    ''' NoAction stops the grid showing its own invalid-row message; ValidateRow already beeps and
    ''' marks the column with the error.
    ''' </summary>
    Private Sub GridViewListContacts_InvalidRowException(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles GridViewListContacts.InvalidRowException, GridViewListContacts.InvalidRowException
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub GridViewListContacts_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridViewListContacts.KeyDown
        If e.KeyCode = Keys.Escape Then
            'cancel row update
            GridViewListContacts.CancelUpdateCurrentRow()
        End If
    End Sub

    ''' <summary>
    ''' Runs after a row's edits are posted to DsContacts. Update then sends every pending insert,
    ''' update and delete in the table, using the connection taken from PubObjDB each time.
    ''' </summary>
    Private Sub GridViewListContacts_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridViewListContacts.RowUpdated
        Try

            Cursor.Current = Cursors.WaitCursor

            ContactS_Firebird_TableAdapter.Connection = DirectCast(PubObjDB.Connection, FbConnection)
            ContactS_Firebird_TableAdapter.Update(DsContacts.CONTACTS)

            ShowSaved()

        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub ShowSaved()

        lblSaved.Visible = True
        tmrSaved.Enabled = True

    End Sub

    ''' <summary>
    ''' Uses the same tmrSaved as ShowSaved, so one tick hides whichever of the two labels is
    ''' showing.
    ''' </summary>
    Private Sub ShowDeleted()
        lblDeleteted.Visible = True
        tmrSaved.Enabled = True
    End Sub

    Private Sub tmrSaved_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrSaved.Tick
        lblSaved.Visible = False
        lblDeleteted.Visible = False
        tmrSaved.Enabled = False
    End Sub

    Private Sub GridViewListContacts_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridViewListContacts.MouseDown
        If e.Button = MouseButtons.Left Then
            ClickCount = e.Clicks
        End If
    End Sub

    ''' <summary>
    ''' On the new-item row the editor is always allowed. Elsewhere a single click (ClickCount 1)
    ''' cancels it. A double click (2), or no recorded click (-1, for example when the editor is
    ''' opened from the keyboard), lets it open, and ClickCount is then reset to -1 so an old count
    ''' cannot affect later editors.
    ''' </summary>
    Private Sub GridViewListContacts_ShowingEditor(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GridViewListContacts.ShowingEditor

        If GridViewListContacts.FocusedRowHandle = GridControl.NewItemRowHandle Then

            'do nothing

        Else

            'DO CANCEL ONLY IF NOT DOUBLE CLICKED.
            e.Cancel = (ClickCount = 1)
            If Not e.Cancel Then ClickCount = -1

        End If

    End Sub

    ''' <summary>
    ''' A row is valid when at least one of last name, first name or company is filled in. For
    ''' example, if all three are blank, the error goes on colLASTNAME together with the Esc hint,
    ''' the row stays invalid, a beep sounds and focus moves to the error column.
    ''' </summary>
    Private Sub GridViewListContacts_ValidateRow(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridViewListContacts.ValidateRow

        Dim View As GridView

        View = CType(sender, GridView)

        Dim ErrorText As String = vbCrLf & rm.GetString("PRESS_ESC_TO_CANCEL_ENTRY")

        Try

            'USER VALIDATIONS
            If IsGridColumnNullOrEmpty(GridViewListContacts, e.RowHandle, colLASTNAME) AndAlso IsGridColumnNullOrEmpty(GridViewListContacts, e.RowHandle, colFIRSTNAME) AndAlso IsGridColumnNullOrEmpty(GridViewListContacts, e.RowHandle, colCOMPANY) Then

                View.SetColumnError(colLASTNAME, rm.GetString("UPDATE_CONTACT_VALIDATION_ERROR") & ErrorText)
                e.Valid = False

            Else

                ' Removes any error message left on colLASTNAME by an earlier failed attempt.
                View.SetColumnError(colLASTNAME, "")

            End If

            If Not e.Valid Then
                Beep()
                SetFocusOnColumnError(GridViewListContacts, Nothing)
            End If

        Catch ex As System.Exception
            PubObjErr.ShowBadError(ex, "")
        End Try

    End Sub

    ''' <summary>
    ''' Wired to the embedded navigator in New. Remove asks for confirmation, deletes the focused
    ''' DataRow and saves straight away. Append opens a new row with its editor in colLASTNAME.
    ''' Setting e.Handled stops the navigator's own action for both buttons.
    ''' </summary>
    Private Sub GridControl_Datanavigator_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs)

        Dim drCurrent As DataRow = Nothing

        Try

            If e.Button.ButtonType = NavigatorButtonType.Remove Then

                If e.Button.ButtonType = NavigatorButtonType.Remove Then
                    'DELETE
                    If XtraMessageBox.Show(rm.GetString("Q_DELETE_CONTACT"), rm.GetString("DELETE"), MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then

                        drCurrent = GridViewListContacts.GetDataRow(GridViewListContacts.FocusedRowHandle)
                        drCurrent.Delete()
                        ContactS_Firebird_TableAdapter.Connection = DirectCast(PubObjDB.Connection, FbConnection)
                        ContactS_Firebird_TableAdapter.Update(DsContacts.CONTACTS)
                        ShowDeleted()

                    End If

                    ' Set whether the user answers Yes or No, so the navigator never deletes a row
                    ' by itself.
                    e.Handled = True

                End If

            ElseIf e.Button.ButtonType = NavigatorButtonType.Append Then

                ' The column is set before AddNewRow so that the editor opened below is in last
                ' name.
                GridViewListContacts.FocusedColumn = colLASTNAME

                GridViewListContacts.AddNewRow()

                GridViewListContacts.ShowEditor()

                e.Handled = True

            End If


        Catch ex As Exception

            e.Handled = True

            ' drCurrent is assigned only after confirmation; on failure, RejectChanges undoes the
            ' pending delete so the row is shown again.
            If Not drCurrent Is Nothing Then
                drCurrent.RejectChanges()
                drCurrent.ClearErrors()
            End If

            PubObjErr.ShowBadError(ex, "")

        End Try

    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler GridCtlListContacts.EmbeddedNavigator.ButtonClick, AddressOf GridControl_Datanavigator_ButtonClick

    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Try
            Cursor.Current = Cursors.WaitCursor
            ' The wait cursor covers only starting the load, because the query itself runs on
            ' another thread.
            LoadGridData(True)
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        Try

            Cursor.Current = Cursors.WaitCursor

            Dim opt As New DevExpress.XtraPrinting.XlsExportOptions

            opt.ShowGridLines = True

            opt.TextExportMode = DevExpress.XtraPrinting.TextExportMode.Text

            Using FileSaveDialog As New SaveFileDialog()

                FileSaveDialog.FileName = "Contacts.xls"

                ' A cancelled dialog or a blank file name skips the export.
                If FileSaveDialog.ShowDialog() = DialogResult.OK AndAlso FileSaveDialog.FileName.Trim() <> "" Then
                    GridViewListContacts.ExportToXls(FileSaveDialog.FileName, opt)
                End If
            End Using

            opt = Nothing
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        PrintableComponentLink1.Landscape = True
        PrintableComponentLink1.Margins.Left = 39
        PrintableComponentLink1.Margins.Right = 39
        PrintableComponentLink1.Margins.Top = 59
        PrintableComponentLink1.Margins.Bottom = 59
        PrintableComponentLink1.PaperKind = Drawing.Printing.PaperKind.A4
        PrintableComponentLink1.PrintingSystem.ShowMarginsWarning = False
        ' The document is rebuilt on every click, so the preview matches the grid as it is now.
        PrintableComponentLink1.CreateDocument(PrintingSystem1)
        PrintableComponentLink1.ShowRibbonPreview(Me.LookAndFeel)
    End Sub

    Private Sub VScrollBar_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim sbVertical As DevExpress.XtraEditors.VScrollBar = DirectCast(sender, DevExpress.XtraEditors.VScrollBar)

        ' Keeps PanelTop aligned to the grid's right edge with a 5-pixel gap, plus the scroll bar
        ' width when the bar is visible. For example, with Right 800, panel width 200 and a
        ' 17-pixel bar: 800-200-22 = 578 when the bar is visible, and 595 when it is hidden.
        PanelTop.Left = GridCtlListContacts.Right - PanelTop.Width - CInt(IIf(sbVertical.Visible, sbVertical.Width + 5, 5))

    End Sub

    Private Sub GridViewListContacts_RowCountChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridViewListContacts.RowCountChanged
        ' The title shows the grid row count with thousands separators, followed by "*" when it
        ' differs from the table's row count. For example, a find filter that leaves 40 of 1,250
        ' rows gives "[40]*".
        If (Not (ParentForm) Is Nothing) Then ParentForm.Text = String.Format("{0} [{1}]{2}", rm.GetString("CONTACTS"), String.Format("{0:n0}", GridViewListContacts.RowCount), IIf(GridViewListContacts.RowCount <> DsContacts.CONTACTS.Rows.Count, "*", ""))
    End Sub

End Class
