' Lists the rows of the PROVIDERS table in a DevExpress grid and lets the user open, add, delete
' and refresh them, and add or remove their resource relations. Loading is asynchronous:
' LoadGridData starts the query through cAsyncDataReceiver, and the onDatasetReturn handler
' replaces the bound table, refocuses the previous user and clears LoadingData, which blocks
' overlapping loads. InitControl must run first, because it loads the saved layout, wires the
' roles checkbox and the scrollbar handler, and starts the first load. Focus and row-count changes
' refresh the button states and the form caption.
Imports MainWrk.modPublicVariables
Imports MainWrk.modPublicMethods
Imports MainWrk
Imports DataWrk
Public Class ctlListUsers

    ''' <summary>
    ''' Raises onDatasetReturn, onConnectionRetry and onDatabaseException for the query started by
    ''' GetDatasetInNewThread; LoadGridData sets its database and owning control before each call.
    ''' </summary>
    Private WithEvents AsyncDataReciever As New cAsyncDataReceiver

    Private _LoadingData As Boolean = False
    ''' <summary>
    ''' True from the start of a load until the dataset returns or a database exception is reported;
    ''' the setter also toggles the loading label so the two always match.
    ''' </summary>
    Public Property LoadingData() As Boolean
        Get
            Return _LoadingData
        End Get
        Set(ByVal value As Boolean)
            _LoadingData = value
            Me.lblLoadingData.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' The setup is wrapped in BeginUpdate/EndUpdate so the grid applies all changes in one update.
    ''' </summary>
    Sub InitControl()
        GridCtlListUsers.BeginUpdate()

        LoadControlLayout()
        ' The handler is detached while Checked is set from PubPracticeInfo, otherwise this
        ' initial value would fire chRoles_CheckedChanged and could prompt or save the flag again.
        RemoveHandler chRoles.CheckedChanged, AddressOf chRoles_CheckedChanged
        chRoles.Visible = PubActiveUserRole.IsAdministrator
        chRoles.Checked = PubPracticeInfo.RolesEnabled
        AddHandler chRoles.CheckedChanged, AddressOf chRoles_CheckedChanged

        LoadGridData(False)

        Dim VScrollBar As DevExpress.XtraEditors.VScrollBar = modPublicMethods.GetXtraGirdVScrollBar(Me.GridCtlListUsers)
        AddHandler VScrollBar.VisibleChanged, AddressOf VScrollBar_VisibleChanged
        ' Called once by hand so the panel is placed for the scrollbar's current visibility, not
        ' only after its next change.
        VScrollBar_VisibleChanged(VScrollBar, Nothing)
        GridCtlListUsers.EndUpdate()
    End Sub

    Private Sub VScrollBar_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim VScrollBar As DevExpress.XtraEditors.VScrollBar = DirectCast(sender, DevExpress.XtraEditors.VScrollBar)
        ' Keeps PanelTop right-aligned inside the grid with a 5-pixel margin, plus the scrollbar
        ' width when the bar is shown; e.g. grid Right 600, panel width 200, visible 17-pixel bar
        ' gives Left = 600 - 200 - 22 = 378.
        Me.PanelTop.Left = Me.GridCtlListUsers.Right - Me.PanelTop.Width - CInt(IIf(VScrollBar.Visible, VScrollBar.Width + 5, 5))
    End Sub

    ''' <summary>
    ''' Starts a reload unless one is already running, in which case it returns at once and beeps
    ''' only when BeepIfStillLoading is True; the refresh button passes True, InitControl and delete
    ''' pass False.
    ''' </summary>
    Sub LoadGridData(ByVal BeepIfStillLoading As Boolean)
        Try
            If LoadingData Then
                If BeepIfStillLoading Then Beep()
                Exit Sub
            End If
            LoadingData = True
            Dim sSQL As String
            Dim oDs As dsProviders
            sSQL = "SELECT PROVIDERS.ID, PROVIDERS.LAST_NAME, PROVIDERS.NAME, PROVIDERS.MOBILE_PHONE, PROVIDERS.LANDLINE_PHONE, PROVIDERS.LISTPOSITION, PROVIDERS.ROLE, PROVIDERS.NOT_IN_APPOINTMENT, PROVIDERS.PROVIDERTYPE, PROVIDERS.STATUS FROM PROVIDERS"

            AsyncDataReciever.objDB = PubObjDB
            AsyncDataReciever.Ctl = Me
            oDs = New dsProviders
            ' The filled dataset arrives later in AsyncDataReciever_onDatasetReturn; LoadingData
            ' stays True until that handler or the exception handler clears it.
            AsyncDataReciever.GetDatasetInNewThread(sSQL, oDs, DsProviders.PROVIDERS.TableName, True, 0, False)

        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the query finishes. The focused user's ID is read before the bound PROVIDERS table
    ''' is cleared and merged, so that the same user can be focused again afterwards.
    ''' </summary>
    Private Sub AsyncDataReciever_onDatasetReturn(ByVal oDataset As DataSet) Handles AsyncDataReciever.onDatasetReturn
        Dim UserId As Integer = 0
        Try
            GridCtlListUsers.BeginUpdate()

            If GridViewListUsers.GetFocusedRowCellValue(colID) IsNot Nothing Then
                UserId = CInt(GridViewListUsers.GetFocusedRowCellValue(colID))
            End If
            DsProviders.PROVIDERS.Clear()
            DsProviders.PROVIDERS.Merge(TryCast(oDataset, dsProviders).PROVIDERS)

            If UserId > 0 Then
                SelectRowByUserID(UserId)
            ElseIf GridViewListUsers.FocusedRowHandle <> DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then
                GridViewListUsers.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle
                GridViewListUsers.FocusedColumn = colLAST_NAME
                If Me.ParentForm.ContainsFocus Then GridViewListUsers.ShowEditor()
            End If
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            ' Runs even when the merge fails, so the grid update is always ended and the next
            ' reload is not blocked by a stale LoadingData.
            GridCtlListUsers.EndUpdate()
            LoadingData = False
        End Try
    End Sub

    Private Sub AsyncDataReciever_onConnectionRetry(ByVal ex As System.Exception, ByVal sSQL As String, ByRef Retry As Boolean) Handles AsyncDataReciever.onConnectionRetry
        ' Passes Retry on, so the shared connection-error handler makes the retry decision for
        ' this query.
        PubObjDB_onConnectionError(ex, sSQL, Retry)
    End Sub

    Private Sub AsyncDataReciever_onDatabaseException(ByVal ex As System.Exception) Handles AsyncDataReciever.onDatabaseException
        ' Without this reset, a load that ended in an exception would leave LoadingData True and
        ' every later LoadGridData call would return without loading.
        LoadingData = False
        PubObjErr.ShowBadError(ex, "")
    End Sub

    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        ShowUser()
    End Sub

    ''' <summary>
    ''' Does nothing when no row is selected; otherwise it opens the user info for the focused row's
    ''' ID, passed as a string.
    ''' </summary>
    Private Sub ShowUser()
        If GridViewListUsers.SelectedRowsCount <= 0 Then Exit Sub
        Try
            Cursor.Current = Cursors.WaitCursor
            modPublicMethods.ShowUserInfo(Me.FindForm, CStr(GridViewListUsers.GetFocusedRowCellValue(colID)))
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        modPublicMethods.AddNewProvider2(Me.FindForm, False)
    End Sub

    ''' <summary>
    ''' Opens the user only when the double-click hit a data row, so clicks on headers, the filter
    ''' row or empty space are ignored; the cursor position is converted to grid-client coordinates
    ''' for the hit test.
    ''' </summary>
    Private Sub GridViewListUsers_DoubleClick(sender As Object, e As System.EventArgs) Handles GridViewListUsers.DoubleClick
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        Dim clickedRow As Integer
        clickedRow = Me.getClickedRow(view, Me.GridCtlListUsers.PointToClient(System.Windows.Forms.Cursor.Position))
        If view.IsDataRow(clickedRow) Then
            ShowUser()
        End If
    End Sub

    ''' <summary>
    ''' Returns the row handle under pt, which IsDataRow then checks.
    ''' </summary>
    Private Function getClickedRow(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView, ByVal pt As Point) As Integer
        Dim hInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo
        hInfo = view.CalcHitInfo(pt)
        getClickedRow = hInfo.RowHandle
    End Function

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            Cursor.Current = Cursors.WaitCursor
            ' The list is reloaded only when DeleteProvider returns True.
            If DeleteProvider(CInt(GridViewListUsers.GetFocusedRowCellValue(colID))) Then LoadGridData(False)
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Sub SelectRowByUserID(ByVal UserID As Integer)
        ' Focuses the row whose ID column equals UserID, searching from row handle 0.
        GridViewListUsers.FocusedRowHandle = GridViewListUsers.LocateByValue(0, colID, UserID)
    End Sub

    Private Sub GridViewListUsers_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridViewListUsers.FocusedRowChanged
        UpdateButtonStates()
    End Sub

    ''' <summary>The provider type by its name, as the user's window lists it.</summary>
    Private Sub GridViewListUsers_CustomColumnDisplayText(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridViewListUsers.CustomColumnDisplayText
        ' Only real list rows with a non-null value are translated; the stored integer is the key
        ' into ctlUserInfo.ProviderTypeNames.
        If e.Column Is colPROVIDERTYPE AndAlso e.ListSourceRowIndex >= 0 AndAlso Not IsDBNull(e.Value) Then e.DisplayText = ctlUserInfo.ProviderTypeNames(CInt(e.Value))
    End Sub

    Private Sub GridViewListUsers_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridViewListUsers.KeyDown
        GridAndReposiroty_KeyDown(e)
    End Sub

    ''' <summary>
    ''' Shared by the grid and the memo editor inside its cells, and does nothing when the list is
    ''' empty. Enter or Down on the auto-filter row moves focus to the first data row (handle 0),
    ''' and Down is marked handled there so the grid does not move one more row. Enter then opens
    ''' the focused user, on any row.
    ''' </summary>
    Sub GridAndReposiroty_KeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Then
                If GridViewListUsers.RowCount > 0 Then
                    If GridViewListUsers.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle AndAlso e.KeyCode = Keys.Down Then e.Handled = True
                    If GridViewListUsers.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then GridViewListUsers.FocusedRowHandle = 0
                    If e.KeyCode = Keys.Enter Then ShowUser()
                End If
            End If
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub

    Private Sub GridViewListAstheneis_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgadeEventArgs) Handles GridViewListUsers.LayoutUpgrade
        ' Applies when a saved layout of version 1.0 is loaded: saved column filters are dropped,
        ' the auto-filter row is hidden, quick hiding of columns is turned off and the last-name
        ' column cannot be hidden.
        If e.PreviousVersion = "1.0" Then
            GridViewListUsers.ClearColumnsFilter()
            GridViewListUsers.OptionsView.ShowAutoFilterRow = False
            GridViewListUsers.OptionsCustomization.AllowQuickHideColumns = False
            colLAST_NAME.OptionsColumn.AllowShowHide = False
        End If
    End Sub

    Private Sub GridViewListUsers_RowCountChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridViewListUsers.RowCountChanged
        If Me.ParentForm IsNot Nothing Then
            ' The caption shows the visible row count and a trailing asterisk when a filter hides
            ' rows; e.g. 12 of 15 rows visible gives the title followed by [12]*.
            Me.FindForm.Text = String.Format("{0} [{1}]{2}", rm.GetString("USERS_AND_PERMISSIONS"), String.Format("{0:n0}", GridViewListUsers.RowCount), IIf(GridViewListUsers.RowCount <> DsProviders.PROVIDERS.Rows.Count, "*", ""))
            UpdateButtonStates()
        End If
    End Sub

    Private Sub UpdateButtonStates()
        ' Show, delete and the more menu need a focused data row; a negative handle, such as the
        ' filter row, disables them.
        If GridViewListUsers.RowCount > 0 And GridViewListUsers.FocusedRowHandle >= 0 Then
            btnShow.Enabled = True
            btnDelete.Enabled = True
            btnDropDownMore.Enabled = True
        Else
            btnShow.Enabled = False
            btnDelete.Enabled = False
            btnDropDownMore.Enabled = False
        End If
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Try
            Cursor.Current = Cursors.WaitCursor
            ' Passing True beeps when a load is still running instead of starting another.
            LoadGridData(True)
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Sub LoadControlLayout()
        ' Layout is restored and stored by the shared grid-layout helpers; SaveControlLayout is
        ' public so the owner can persist the user's column setup.
        modPublicMethods.LoadGridLayout(GridViewListUsers)
    End Sub

    Public Sub SaveControlLayout()
        modPublicMethods.SaveGridLayout(GridViewListUsers)
    End Sub

    Private Sub ctlListUsers_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If PubFrmMain IsNot Nothing Then
            Dim BackColor As Color
            ' The top panel takes the grid group panel's skin colour so it matches the grid;
            ' skipped when PubFrmMain is Nothing.
            BackColor = DevExpress.Skins.GridSkins.GetSkin(Me.GridCtlListUsers.LookAndFeel).Item(DevExpress.Skins.GridSkins.SkinGridGroupPanel).Color.BackColor2
            PanelTop.BackColor = BackColor
        End If
    End Sub

    Private Sub RepositoryItemMemoEditAutoHeight_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RepositoryItemMemoEditAutoHeight.KeyDown
        GridAndReposiroty_KeyDown(e)
    End Sub

    Private Sub btnDropDownMore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDropDownMore.Click
        btnDropDownMore.ShowDropDown()
    End Sub

    ''' <summary>
    ''' Handles the more menu items, which only administrators may use. Each item asks for
    ''' confirmation with No as default, then adds or deletes the resource relations of the focused
    ''' provider by its ID and type.
    ''' </summary>
    Private Sub BarManager1_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarManager1.ItemClick
        Try
            If PubActiveUserRole.IsAdministrator = False Then
                MessageBox.Show(rm.GetString("NO_PERMISSION"), PubAppName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Cursor.Current = Cursors.WaitCursor
            Dim ProviderID As Integer = CInt(GridViewListUsers.GetFocusedRowCellValue(colID))
            Dim ProviderType As modEnums.Provider = CType(CInt(GridViewListUsers.GetFocusedRowCellValue(colPROVIDERTYPE)), modEnums.Provider)
            Select Case e.Item.Name
                Case BarButtonItemDiagrafiSysxetisisResource.Name
                    If MessageBox.Show(rm.GetString("Q_DELETE_RELATION_APPOINTMENT_PROVIDER_OPERATORY"), PubAppName, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                        cProvider.SetResourceRelations(ProviderID, ProviderType, modEnums.ResourceRelations.Delete, PubObjDB)
                        MessageBox.Show(rm.GetString("PROCESS_COMPLETED"), PubAppName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Case BarButtonItemAddSysxetisiResource.Name
                    If MessageBox.Show(rm.GetString("Q_RELATE_APPOINTMENT_WITH_PROVIDER_OPERATORY"), PubAppName, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                        cProvider.SetResourceRelations(ProviderID, ProviderType, modEnums.ResourceRelations.Add, PubObjDB)
                        MessageBox.Show(rm.GetString("PROCESS_COMPLETED"), PubAppName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
            End Select

            ' The open appointments scheduler is reloaded after any menu item, even when the user
            ' answered No.
            If PubFrmAsthenisRandevou IsNot Nothing Then
                PubFrmAsthenisRandevou.CtlAppointments1.LoadSchedulerData(ctlAppointments.enumSchedulerData.Appointments, True, False)
            End If
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Turning roles on needs an existing administrator and a confirmation; if either fails, the
    ''' box is unchecked again, which re-enters this handler with Checked False and saves roles as
    ''' disabled. Turning roles off saves at once without asking.
    ''' </summary>
    Private Sub chRoles_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chRoles.CheckedChanged
        Try
            If chRoles.Checked Then
                If Not cProvider.AdministratorExist(PubObjDB) Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(rm.GetString("ADD_ADMINISTRATOR_USER"), PubAppName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    chRoles.Checked = False
                    Exit Sub
                End If

                If MessageBox.Show(String.Format(rm.GetString("MSG_ENERG_ROLWN"), vbCrLf, vbCrLf), rm.GetString("ACTIVATE_ROLES"), MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    PubPracticeInfo.RolesEnabled = chRoles.Checked
                    PubPracticeInfo.SaveRolesEnabledFlag()
                Else
                    chRoles.Checked = False
                End If
            Else
                PubPracticeInfo.RolesEnabled = chRoles.Checked
                PubPracticeInfo.SaveRolesEnabledFlag()
            End If
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub

End Class
