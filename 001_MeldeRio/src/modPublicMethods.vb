Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports FirebirdSql.Data.FirebirdClient
Imports FirebirdSql.Data.Services
Imports MainWrk
Imports Btech.Async
Imports Btech.Synchronization

''' <summary>
''' The program's helpers that open its windows or work on its controls: the window loaders of the
''' main menu, the patient, invoice and user windows, the database connection, backup and the
''' background workers, and the grid and combo helpers the lists share. An unqualified call in a
''' MeldeRio file binds here before MainWrk.modPublicMethods.
''' </summary>
Module modPublicMethods

#Region "Main menu windows"
    ''' <summary>
    ''' Brings frm to the front, or, when it is Nothing, makes a new T of it and shows it as an MDI
    ''' child of frmParent. True when it was made (the caller then initialises it).
    ''' </summary>
    Public Function ShowMdiChild(Of T As {Form, New})(ByRef frm As T, ByVal frmParent As Form) As Boolean
        If frm IsNot Nothing Then
            frm.Activate()
            Return False
        End If
        frm = New T
        frm.MdiParent = frmParent
        frm.Show()
        Return True
    End Function

    ''' <summary>Opens the practice's patient list, or brings it to the front.</summary>
    Public Sub LoadListAstheneis(ByVal frmParent As frmMain)
        Cursor.Current = Cursors.WaitCursor
        If ShowMdiChild(PubFrmLstAstheneis, frmParent) Then PubFrmLstAstheneis.CtlListAstheneis1.InitControl(modEnums.ListType.Add_Delete)
    End Sub

    ''' <summary>
    ''' Opens the appointment book at StartDate (today for Date.MinValue), or brings it to the
    ''' front when ActivateForm is True.
    ''' </summary>
    Public Sub LoadAppointments(ByVal frmParent As frmMain, ByVal ActivateForm As Boolean, ByVal StartDate As Date)
        Cursor.Current = Cursors.WaitCursor
        If PubFrmAsthenisRandevou Is Nothing Then
            PubFrmAsthenisRandevou = New frmAppointments
            PubFrmAsthenisRandevou.MdiParent = frmParent
            PubFrmAsthenisRandevou.Show()
            With PubFrmAsthenisRandevou.CtlAppointments1
                .InitControl(If(StartDate = Date.MinValue, Date.Today, StartDate))
                ' From here on the visible range asks for its appointments; with
                ' ShowAllAppointments off InitControl has loaded its fixed window already.
                .AllowFetchDataEvent = True
                If PubObjNINI.Configs("Randevou").GetBoolean("ShowAllAppointments", True) Then .LoadSchedulerData(ctlAppointments.enumSchedulerData.All, False)
            End With
        ElseIf ActivateForm Then
            PubFrmAsthenisRandevou.Activate()
        End If
    End Sub

    ''' <summary>Opens the income/expenses book unless the user's role gives no access to it.</summary>
    Public Sub LoadEsodaEksoda(ByVal frmParent As frmMain)
        If PubActiveUserRole.EsodaEksoda = cUserRole.EsodaEksodaRights.NoPermission Then
            MessageBox.Show(rm.GetString("NO_PERMISSION"), PubAppName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        ShowMdiChild(PubfrmEsodaEksoda, frmParent)
    End Sub

    Public Sub LoadListContacts(ByVal frmParent As frmMain)
        Cursor.Current = Cursors.WaitCursor
        If ShowMdiChild(PubfrmListContacts, frmParent) Then PubfrmListContacts.CtlListContacts.InitControl()
    End Sub

    Public Sub LoadInvoiceList(ByVal frmParent As frmMain)
        Cursor.Current = Cursors.WaitCursor
        If ShowMdiChild(PubFrmListInvoices, frmParent) Then PubFrmListInvoices.CtlListInvoices.InitControl()
    End Sub

    Public Sub LoadListAppointmentLabels(ByVal frmParent As frmMain)
        Cursor.Current = Cursors.WaitCursor
        If ShowMdiChild(PubFrmLstAppointmentLabels, frmParent) Then PubFrmLstAppointmentLabels.CtlListAppointmentLabels.InitControl()
    End Sub

    Public Sub LoadListTreatmentCategories(ByVal frmParent As frmMain)
        Cursor.Current = Cursors.WaitCursor
        If ShowMdiChild(PubFrmLstTreatmentCategories, frmParent) Then PubFrmLstTreatmentCategories.CtlTreatmentCategories1.InitControl()
    End Sub

    Public Sub LoadListTreatmentWorks(ByVal frmParent As frmMain)
        Cursor.Current = Cursors.WaitCursor
        ShowMdiChild(PubFrmLstTreatmentWorks, frmParent)
    End Sub

    ''' <summary>The dental services as a dialog; the service chosen goes to Caller.EpilegmeniEgrafi.</summary>
    Public Sub LoadListTreatmentWorksSelector(ByVal frmOwner As Form, ByVal Caller As IEpilogiApoLista(Of cTreatmentWork))
        Dim frm As New frmListTreatmentWorks
        frm.Caller = Caller
        frm.StartPosition = FormStartPosition.CenterScreen
        frm.ShowDialog(frmOwner)
    End Sub

    ''' <summary>Shows the dental technician of ID in the technicians' list.</summary>
    Public Sub LoadOdontotexniti(ByVal ID As String)
        ShowMdiChild(PubFrmLstOdontotexnites, PubFrmMain)
        PubFrmLstOdontotexnites.SelectRowByID(ID)
    End Sub

    ''' <summary>Shows the supplier of ID in the suppliers' list.</summary>
    Public Sub LoadPromithefti(ByVal ID As String)
        ShowMdiChild(PubFrmLstPromitheftes, PubFrmMain)
        PubFrmLstPromitheftes.SelectRowByID(ID)
    End Sub

    ''' <summary>The proposed treatment plan report of Asthenis (the picker opens when Nothing).</summary>
    Public Sub ShowFrmProteinomenoSxedioTherapeias(ByVal Asthenis As cAsthenis, ByVal AltTreatDescription As String)
        Cursor.Current = Cursors.WaitCursor
        Dim frm As New frmReportProteinomenoSxedioTherapeias
        frm.MdiParent = PubFrmMain
        frm.StartPosition = FormStartPosition.CenterScreen
        frm.SelectedAltTreatDescription = AltTreatDescription
        frm.Show()
        frm.Init()
        If Asthenis IsNot Nothing Then
            frm.EpilegmenosAsthenis(modEnums.Source.CallerObject) = Asthenis
        Else
            frm.txtProepilegmenosAsthenisClick()
        End If
    End Sub

    Public Sub ShowFrmAboutDialog()
        PubFrmAbout = New frmAbout
        PubFrmAbout.StartPosition = FormStartPosition.CenterScreen
        PubFrmAbout.ShowDialog()
        PubFrmAbout.Dispose()
        PubFrmAbout = Nothing
    End Sub

    Public Sub LoadFrmSubscriptionActivate(ByVal frmParent As frmMain)
        Dim frm As New frmSubscriptionActivate
        frm.StartPosition = FormStartPosition.CenterScreen
        frm.ShowDialog(frmParent)
        frm.Dispose()
    End Sub

    ''' <summary>Opens the subscription renewal page of the program's site in the browser.</summary>
    Public Sub DoSubscriptionRedirect()
        Process.Start(String.Format("https://www.vendor.example/{0}/subscription-renewal", My.Application.UICulture.TwoLetterISOLanguageName))
    End Sub
#End Region

#Region "Patients"
    ''' <summary>The open patient form of PatientID, or Nothing.</summary>
    Public Function GetfrmAsthenisIfLoaded(ByVal PatientID As String) As frmAsthenis
        If PubFormsCollection Is Nothing Then Return Nothing
        For Each frm As frmAsthenis In PubFormsCollection
            If frm.objAsthenis IsNot Nothing AndAlso frm.objAsthenis.ID = CStr(PatientID) Then Return frm
        Next
        Return Nothing
    End Function

    ''' <summary>True when the patient's form is open; ShowMessage tells the user to close it first.</summary>
    Public Function IsfrmAsthenisLoaded(ByVal PatientID As String, ByVal ShowMessage As Boolean) As Boolean
        Dim frm As frmAsthenis = GetfrmAsthenisIfLoaded(PatientID)
        If frm Is Nothing Then Return False
        If ShowMessage Then
            MessageBox.Show(rm.GetString("CLOSE_PATIENT_WINDOW_FIRST"), PubAppName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            frm.Activate()
        End If
        Return True
    End Function

    ''' <summary>
    ''' Opens the record of PatientID: the open form when there is one (ActivateIfLoaded), else a
    ''' new one, as a dialog when ShowAsDialog (from a modal window), after which the Caller gets
    ''' the patient as saved.
    ''' </summary>
    Public Sub LoadPatient(ByVal PatientID As String, ByVal ActivateIfLoaded As Boolean, ByVal ShowAsDialog As Boolean, ByVal Caller As IEpilogiAstheni)
        If ActivateIfLoaded Then
            Dim frmOpen As frmAsthenis = GetfrmAsthenisIfLoaded(PatientID)
            If frmOpen IsNot Nothing Then
                frmOpen.Activate()
                Exit Sub
            End If
        End If
        Dim frm As New frmAsthenis
        ' A patient deleted meanwhile opens nothing.
        If Not frm.objAsthenis.LipsiStixeiwn(CStr(PatientID)) Then
            frm.Dispose()
            Exit Sub
        End If
        frm.FillFormWithObjectData()
        frm.NewRecord = False
        frm.DataSaved = True
        ShowPatientForm(frm, ShowAsDialog, Caller)
    End Sub

    ''' <summary>Opens an empty patient record; see LoadPatient for ShowAsDialog and Caller.</summary>
    Public Sub AddNewPatient(ByVal ShowAsDialog As Boolean, ByVal Caller As IEpilogiAstheni)
        Dim frm As New frmAsthenis
        frm.NewRecord = True
        frm.DataSaved = True
        ShowPatientForm(frm, ShowAsDialog, Caller)
    End Sub

    Private Sub ShowPatientForm(ByVal frm As frmAsthenis, ByVal ShowAsDialog As Boolean, ByVal Caller As IEpilogiAstheni)
        If ShowAsDialog Then
            frm.StartPosition = FormStartPosition.CenterScreen
            frm.ShowDialog()
            ' A new record that was never saved has no ID and is not handed on.
            If Caller IsNot Nothing AndAlso frm.objAsthenis.ID <> "" Then Caller.EpilegmenosAsthenis(modEnums.Source.Caller) = frm.objAsthenis
            frm.Dispose()
        Else
            frm.MdiParent = PubFrmMain
            frm.Show()
        End If
    End Sub
#End Region

#Region "Invoices"
    ''' <summary>Opens the invoice of InvoiceID in a dialog, then refreshes the invoice list.</summary>
    Public Sub LoadInvoice(ByVal frmOwner As Form, ByVal InvoiceID As Integer)
        Dim frm As New frmInvoice
        frm.StartPosition = FormStartPosition.CenterScreen
        frm.CtlInvoice.InitAsExistingRecord(InvoiceID)
        ShowInvoiceForm(frm, frmOwner)
    End Sub

    ''' <summary>Opens a new invoice (for PatientID when it has a value) in a dialog.</summary>
    Public Sub CreateInvoice(ByVal frmOwner As Form, ByVal PatientID As Integer?)
        Dim frm As New frmInvoice
        frm.StartPosition = FormStartPosition.CenterScreen
        frm.CtlInvoice.InitAsNewRecord(PatientID)
        ShowInvoiceForm(frm, frmOwner)
    End Sub

    Private Sub ShowInvoiceForm(ByVal frm As frmInvoice, ByVal frmOwner As Form)
        frm.ShowDialog(frmOwner)
        frm.Dispose()
        If PubFrmListInvoices IsNot Nothing Then PubFrmListInvoices.CtlListInvoices.LoadGridData(False)
    End Sub

    ''' <summary>Shows a failed web call with what the server answered, when it answered.</summary>
    Public Sub HandleWebException(ByVal ex As Net.WebException)
        Dim sAnswer As String = ""
        If ex.Response IsNot Nothing Then
            Using sr As New StreamReader(ex.Response.GetResponseStream())
                sAnswer = sr.ReadToEnd()
            End Using
        End If
        MessageBox.Show(ex.Message & If(sAnswer <> "", vbNewLine & vbNewLine & sAnswer, ""), rm.GetString("EINVOICE_TRANSMISSION_ERROR"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub
#End Region

#Region "Users"
    ''' <summary>Opens the user (provider) ProviderID in a dialog over frmOwner.</summary>
    Public Sub ShowUserInfo(ByVal frmOwner As Form, ByVal ProviderID As String)
        Dim oProvider As New cProvider
        oProvider.LoadProvider(CInt(ProviderID), PubObjDB)
        Dim frm As New frmUserInfo
        frm.CtlUserInfo.CallerForm = frmOwner
        frm.CtlUserInfo.objProvider = oProvider
        frm.CtlUserInfo.NewRecord = False
        frm.CtlUserInfo.FillFormWithObjectData()
        frm.CtlUserInfo.DataSaved = True
        frm.StartPosition = FormStartPosition.CenterScreen
        frm.ShowDialog(frmOwner)
        frm.Dispose()
    End Sub

    ''' <summary>Opens an empty user record, as a dialog over frmOwner when ShowAsDialog.</summary>
    Public Sub AddNewProvider2(ByVal frmOwner As Form, ByVal ShowAsDialog As Boolean)
        Dim frm As New frmUserInfo
        frm.CtlUserInfo.CallerForm = frmOwner
        frm.CtlUserInfo.objProvider = New cProvider
        frm.CtlUserInfo.NewRecord = True
        frm.CtlUserInfo.DataSaved = True
        frm.StartPosition = FormStartPosition.CenterScreen
        If ShowAsDialog Then
            frm.ShowDialog(frmOwner)
            frm.Dispose()
        Else
            frm.MdiParent = PubFrmMain
            frm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Deletes the user ProviderID after the user confirms. The user logged in cannot delete
    ''' himself. True when the user was deleted.
    ''' </summary>
    Public Function DeleteProvider(ByVal ProviderID As Integer) As Boolean
        If PubActiveProvider IsNot Nothing AndAlso CInt(PubActiveProvider.ID) = ProviderID Then
            MessageBox.Show(rm.GetString("CANNOT_DELETE"), PubAppName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If
        If MessageBox.Show(rm.GetString("Q_DELETE"), rm.GetString("DELETE"), MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Return False
        Dim oProvider As New cProvider With {.ID = ProviderID}
        oProvider.DeleteProvider(PubObjDB)
        Return True
    End Function

    ''' <summary>True when Rights (a role's rights on a part of the program) include Permission.</summary>
    Public Function HasPermission(ByVal Rights As Integer, ByVal Permission As modEnums.Permission) As Boolean
        Return (Rights And CInt(Permission)) = CInt(Permission)
    End Function

    Public Function HasNoPermission(ByVal Rights As Integer, ByVal Permission As modEnums.Permission) As Boolean
        Return Not HasPermission(Rights, Permission)
    End Function

    ''' <summary>
    ''' Fills Combo with the users (providers) after a "without selection" entry (ID -1) and
    ''' selects that entry; OnlyDoctors keeps the doctors and dentists, OnlyInAppointments those
    ''' shown in the appointment book. Returns the number of entries.
    ''' </summary>
    Public Function LoadProvidersInCombo(ByVal Combo As ComboBoxEdit, ByVal OnlyDoctors As Boolean, ByVal OnlyInAppointments As Boolean) As Integer
        Dim sSQL As String = "SELECT ID, NAME FROM PROVIDERS WHERE 1 = 1"
        If OnlyDoctors Then sSQL &= String.Format(" AND PROVIDERTYPE IN ({0}, {1})", CInt(modEnums.ProviderType.Iatros), CInt(modEnums.ProviderType.Odontiatros))
        If OnlyInAppointments Then sSQL &= " AND NOT_IN_APPOINTMENT = 0"
        sSQL &= " ORDER BY LISTPOSITION, NAME"
        Combo.Properties.Items.Clear()
        Combo.Properties.Items.Add(New GenLib.cGeneralObject("-1", rm.GetString("WITHOUT_SELECTION")))
        For Each r As DataRow In PubObjDB.GetDataSet(sSQL).Tables(0).Rows
            Dim oProvider As New cProvider With {.ID = CInt(r("ID")), .Name = CStr(If(IsDBNull(r("NAME")), "", r("NAME")))}
            Combo.Properties.Items.Add(New GenLib.cGeneralObject(CStr(oProvider.ID), oProvider.Name) With {.Obj = oProvider})
        Next
        Combo.SelectedIndex = 0
        Return Combo.Properties.Items.Count
    End Function
#End Region

#Region "Combos, grids and layout items"
    ''' <summary>Selects the entry (a cGeneralObject) whose Id is Value; the selection stays when none fits.</summary>
    Public Sub SelectItemInCombo(ByVal Value As Object, ByVal Combo As ComboBoxEdit)
        For i As Integer = 0 To Combo.Properties.Items.Count - 1
            Dim oItem As GenLib.cGeneralObject = TryCast(Combo.Properties.Items(i), GenLib.cGeneralObject)
            If oItem IsNot Nothing AndAlso oItem.Id = CStr(Value) Then
                Combo.SelectedIndex = i
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>The same for a combo on a bar: the bar item gets the entry of Repository whose Id is Value.</summary>
    Public Sub SelectItemInCombo(ByVal Value As Object, ByVal BarItem As DevExpress.XtraBars.BarEditItem, ByVal Repository As DevExpress.XtraEditors.Repository.RepositoryItemComboBox)
        For Each oItem As Object In Repository.Items
            If TypeOf oItem Is GenLib.cGeneralObject AndAlso CType(oItem, GenLib.cGeneralObject).Id = CStr(Value) Then
                BarItem.EditValue = oItem
                Exit Sub
            End If
        Next
    End Sub

    Public Sub SetLayoutItemVisibility(ByVal Item As DevExpress.XtraLayout.LayoutControlItem, ByVal Visible As Boolean)
        Item.Visibility = If(Visible, DevExpress.XtraLayout.Utils.LayoutVisibility.Always, DevExpress.XtraLayout.Utils.LayoutVisibility.Never)
    End Sub

    ''' <summary>The vertical scroll bar of the grid (an unshown one when the grid has none).</summary>
    Public Function GetXtraGirdVScrollBar(ByVal Grid As DevExpress.XtraGrid.GridControl) As DevExpress.XtraEditors.VScrollBar
        For Each ctl As Control In Grid.Controls
            If TypeOf ctl Is DevExpress.XtraEditors.VScrollBar Then Return CType(ctl, DevExpress.XtraEditors.VScrollBar)
        Next
        Return New DevExpress.XtraEditors.VScrollBar With {.Visible = False}
    End Function

    ''' <summary>True when the cell of Column in row RowHandle holds nothing or only blanks.</summary>
    Public Function IsGridColumnNullOrEmpty(ByVal View As GridView, ByVal RowHandle As Integer, ByVal Column As DevExpress.XtraGrid.Columns.GridColumn) As Boolean
        Dim v As Object = View.GetRowCellValue(RowHandle, Column)
        Return v Is Nothing OrElse IsDBNull(v) OrElse CStr(v).Trim = ""
    End Function

    ''' <summary>Puts the focus on Column (the first column with an error when Nothing) and opens its editor.</summary>
    Public Sub SetFocusOnColumnError(ByVal View As GridView, ByVal Column As DevExpress.XtraGrid.Columns.GridColumn)
        If Column Is Nothing Then
            For Each col As DevExpress.XtraGrid.Columns.GridColumn In View.Columns
                If Not String.IsNullOrEmpty(View.GetColumnError(col)) Then
                    Column = col
                    Exit For
                End If
            Next
        End If
        If Column IsNot Nothing Then View.FocusedColumn = Column
        View.ShowEditor()
    End Sub

    ''' <summary>
    ''' The plain-grid lists type a new row into a blank row of their table kept at the end (their
    ''' AllowUserToAddRows is off): Mono's DataGridView, bound to a table, ends the row typed into its
    ''' own new row as an empty one, moves the typing to another row and ends the program on Tab there.
    ''' Typing in the last row adds the next blank one.
    ''' </summary>
    Public Sub AddBlankGridRow(ByVal Grid As DataGridView, ByVal RowIndex As Integer)
        If RowIndex = Grid.Rows.Count - 1 Then CType(Grid.DataSource, DataTable).Rows.Add()
    End Sub

    ''' <summary>
    ''' Ends the edit of a plain-grid list (a value its column can't take is dropped), its current row's
    ''' too, and takes the blank rows out of its table; no cell is left current on one, as Mono's grid
    ''' would keep it on the row taken out.
    ''' </summary>
    Public Sub EndGridEdit(ByVal Grid As DataGridView)
        Dim t As DataTable = TryCast(Grid.DataSource, DataTable)
        If t Is Nothing Then Exit Sub
        If Not Grid.EndEdit() Then Grid.CancelEdit()
        Grid.BindingContext(t).EndCurrentEdit()
        For Each oRow As DataRow In t.Select("", "", DataViewRowState.Added).Where(Function(r) t.Columns.Cast(Of DataColumn).All(Function(c) Object.Equals(r(c), c.DefaultValue))).ToArray()
            If TryCast(Grid.CurrentRow?.DataBoundItem, DataRowView)?.Row Is oRow Then Grid.CurrentCell = Nothing
            t.Rows.Remove(oRow)
        Next
    End Sub

    ''' <summary>
    ''' Heads the columns of a plain grid with rm's COL_ string of each one's field, and makes the
    ''' hidden ones read-only: Mono's grid, bound again, leaves its current cell on a hidden column,
    ''' where typing would change a row's ID. It fills the widths only at a layout, so one is made for
    ''' the columns hidden since. A click on a row's header makes that row the current one.
    ''' </summary>
    Public Sub SetGridColumns(ByVal Grid As DataGridView)
        RemoveHandler Grid.MouseDown, AddressOf GridRowHeaderMouseDown
        AddHandler Grid.MouseDown, AddressOf GridRowHeaderMouseDown
        For Each oColumn As DataGridViewColumn In Grid.Columns
            oColumn.HeaderText = If(rm.GetString("COL_" & oColumn.DataPropertyName), oColumn.HeaderText)
            If Not oColumn.Visible Then oColumn.ReadOnly = True
            ' A list typed into keeps its blank row last: a sort would put it first, where it is taken for a record.
            If Not Grid.ReadOnly AndAlso Not Grid.AllowUserToAddRows Then oColumn.SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        Grid.PerformLayout()
    End Sub

    ''' <summary>
    ''' Mono's grid moves its current cell only when a cell is clicked (it raises no row header
    ''' events), and the lists act on their current row: a press on a row's header moves it to that
    ''' row, in the column it was in, before the grid selects the row.
    ''' </summary>
    Private Sub GridRowHeaderMouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        Dim Grid As DataGridView = CType(sender, DataGridView)
        Dim oHit As DataGridView.HitTestInfo = Grid.HitTest(e.X, e.Y)
        If oHit.Type <> DataGridViewHitTestType.RowHeader OrElse oHit.RowIndex < 0 Then Exit Sub
        Dim oColumn As DataGridViewColumn = Grid.CurrentCell?.OwningColumn
        If oColumn Is Nothing OrElse Not oColumn.Visible Then oColumn = Grid.Columns.Cast(Of DataGridViewColumn).FirstOrDefault(Function(c) c.Visible)
        If oColumn IsNot Nothing Then Grid.CurrentCell = Grid.Rows(oHit.RowIndex).Cells(oColumn.Index)
    End Sub

    ''' <summary>The file the grid layouts are kept in, beside the form positions.</summary>
    Private Function GridLayoutFile() As String
        Return Path.Combine(Path.GetDirectoryName(PubObjFrm.SettingsFile), "GridLayouts.xml")
    End Function

    ''' <summary>A grid's key: the control holding the grid and the view's name.</summary>
    Private Function GridLayoutKey(ByVal View As GridView) As String
        Dim ctlHost As Control = View.GridControl.Parent
        While ctlHost IsNot Nothing AndAlso Not (TypeOf ctlHost Is UserControl OrElse TypeOf ctlHost Is Form)
            ctlHost = ctlHost.Parent
        End While
        Return If(ctlHost Is Nothing, "", ctlHost.GetType.Name & ".") & View.Name
    End Function

    ''' <summary>Gives the view's columns the width and visibility saved by SaveGridLayout.</summary>
    Public Sub LoadGridLayout(ByVal View As GridView)
        If Not File.Exists(GridLayoutFile()) Then Exit Sub
        Dim sKey As String = GridLayoutKey(View)
        Dim elGrid As XElement = XDocument.Load(GridLayoutFile()).Root.Elements("Grid").FirstOrDefault(Function(x) x.@Name = sKey)
        If elGrid Is Nothing Then Exit Sub
        For Each col As DevExpress.XtraGrid.Columns.GridColumn In View.Columns
            Dim elCol As XElement = elGrid.Elements("Column").FirstOrDefault(Function(x) x.@FieldName = col.FieldName)
            If elCol IsNot Nothing Then
                col.Width = CInt(elCol.@Width)
                col.Visible = CBool(elCol.@Visible)
            End If
        Next
    End Sub

    ''' <summary>Keeps the width and visibility of the view's columns for the next LoadGridLayout.</summary>
    Public Sub SaveGridLayout(ByVal View As GridView)
        Dim doc As XDocument = If(File.Exists(GridLayoutFile()), XDocument.Load(GridLayoutFile()), New XDocument(New XElement("Grids")))
        Dim sKey As String = GridLayoutKey(View)
        doc.Root.Elements("Grid").Where(Function(x) x.@Name = sKey).Remove()
        Dim elGrid As New XElement("Grid", New XAttribute("Name", sKey))
        For Each col As DevExpress.XtraGrid.Columns.GridColumn In View.Columns
            elGrid.Add(New XElement("Column", New XAttribute("FieldName", col.FieldName), New XAttribute("Width", col.Width), New XAttribute("Visible", col.Visible)))
        Next
        doc.Root.Add(elGrid)
        doc.Save(GridLayoutFile())
    End Sub

    ''' <summary>A message whose technical details go to the trace, not to the user.</summary>
    Public Sub ShowError(ByVal Title As String, ByVal Message As String, ByVal Details As String)
        Trace.WriteLine(Details)
        MessageBox.Show(Message, Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    ''' <summary>The open patient forms read their treatment combos again (after the categories changed).</summary>
    Public Sub ReloadfrmAstheneisTreatmentCombos()
        If PubFormsCollection Is Nothing Then Exit Sub
        ' Only a form showing its treatment plan page has those combos.
        For Each frm As frmAsthenis In PubFormsCollection
            If Not frm.NewRecord AndAlso frm.TabControl1.TabPages.Contains(frm.TabPage6) Then frm.TreatmentInit(True, True)
        Next
    End Sub
#End Region

#Region "Database"
    ''' <summary>
    ''' The connection string of the database the settings name: the local one (PubDatabaseLocation,
    ''' else the one of the F_Database_fdb_ConnectionString setting) on this machine's server, or
    ''' DatabasePath on Host. User, password and the rest come from that setting.
    ''' </summary>
    Private Function GetConnectionString(ByVal Host As String, ByVal DatabasePath As String, ByVal IsLocal As Boolean) As String
        Dim csb As New FbConnectionStringBuilder(My.Settings.F_Database_fdb_ConnectionString)
        If IsLocal Then
            If Not String.IsNullOrEmpty(PubDatabaseLocation) Then csb.Database = PubDatabaseLocation
        Else
            csb.DataSource = Host
            csb.Database = DatabasePath
        End If
        Return csb.ToString()
    End Function

    ''' <summary>Connects PubObjDB to the database the Database settings name; throws when it cannot.</summary>
    Public Sub CreateDBConnection()
        With PubObjNINI.Configs("Database")
            PubStrConnectionstring = GetConnectionString(.GetString("DatabaseHost", ""), .GetString("DatabaseRemotePath", ""), .GetString("DatabaseLocation", "local") <> "remote")
        End With
        If PubObjDB IsNot Nothing Then PubObjDB.CloseConnection()
        PubObjDB = New DataWrk.cData(PubStrConnectionstring)
        MeldeRioGoogleCalendarSynchronizer.ConnectionString = PubStrConnectionstring
    End Sub

    ''' <summary>Asks, then deletes a work done with its session images.</summary>
    Public Function DeletePatientTreatment(ByVal oTreatment As cPatientTreatment, ByVal CallerFrmAsthenis As frmAsthenis) As DialogResult
        Dim res As DialogResult = MessageBox.Show(rm.GetString("Q_DELETE"), rm.GetString("DELETE"), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If res = DialogResult.Yes Then oTreatment.Delete()
        Return res
    End Function

    ''' <summary>Opens and closes a connection to the database given; throws when it cannot.</summary>
    Public Sub CheckDatabaseConnection(ByVal Host As String, ByVal DatabasePath As String, ByVal IsLocal As Boolean)
        Using cn As New FbConnection(GetConnectionString(Host, DatabasePath, IsLocal))
            cn.Open()
        End Using
    End Sub

    ''' <summary>
    ''' True (after telling the user to close them) while windows other than frm are open, since
    ''' the database may not change under them.
    ''' </summary>
    Public Function OpenForms(ByVal frm As Form) As Boolean
        If PubFrmMain Is Nothing Then Return False
        ' The options window opens the restore and backup windows itself, so it may stay open.
        If PubFrmMain.MdiChildren.Any(Function(f) f IsNot frm AndAlso Not TypeOf f Is frmEpiloges) OrElse (PubFormsCollection IsNot Nothing AndAlso PubFormsCollection.Count > 0) Then
            MessageBox.Show(rm.GetString("CLOSE_OTHER_WINDOWS_FIRST"), PubAppName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return True
        End If
        Return False
    End Function

    ''' <summary>A working file name in the program's temporary folder.</summary>
    Private Function TmpFile(ByVal FileName As String) As String
        Dim sFolder As String = If(PubTmpPath IsNot Nothing, PubTmpPath.FullName, Path.GetTempPath())
        Directory.CreateDirectory(sFolder)
        Return Path.Combine(sFolder, FileName)
    End Function

    ''' <summary>Backs the database up with Firebird's backup service into the file FbkFile.</summary>
    Private Sub BackupToFile(ByVal FbkFile As String, ByVal Verbose As Boolean)
        If Verbose Then PubObjDB.DBFace.OnServiceOutput(FbkFile)
        Using fs As New FileStream(FbkFile, FileMode.Create)
            ' The backup comes back over the service connection, so it works with a remote
            ' server and needs no folder the server may write to.
            Dim oBackup As New FbStreamingBackup(PubStrConnectionstring)
            oBackup.OutputStream = fs
            If Verbose Then AddHandler oBackup.ServiceOutput, Sub(s, e) PubObjDB.DBFace.OnServiceOutput(e.Message)
            oBackup.Execute()
        End Using
    End Sub

    ''' <summary>
    ''' Replaces the database with the backup FbkFile through Firebird's restore service. The
    ''' program's connection is closed meanwhile and opened again afterwards.
    ''' </summary>
    Private Sub RestoreFromFile(ByVal FbkFile As String, ByVal Verbose As Boolean)
        PubObjDB.CloseConnection()
        FbConnection.ClearAllPools()
        Try
            Using fs As New FileStream(FbkFile, FileMode.Open, FileAccess.Read)
                Dim oRestore As New FbStreamingRestore(PubStrConnectionstring)
                oRestore.InputStream = fs
                oRestore.Options = FbRestoreFlags.Replace
                oRestore.Verbose = Verbose
                If Verbose Then AddHandler oRestore.ServiceOutput, Sub(s, e) PubObjDB.DBFace.OnServiceOutput(e.Message)
                oRestore.Execute()
            End Using
        Finally
            PubObjDB.Connection.Open()
        End Try
    End Sub

    ''' <summary>
    ''' Backs the database up into the zip file ZipPath (DBackup.fbk inside), zipped by Zip, whose
    ''' ZipMajorStatus events move ProgressBar. Verbose raises PubObjDB.DBFace.ServiceOutput with
    ''' the service's messages.
    ''' </summary>
    Public Sub DoBackup(ByVal ZipPath As String, ByVal ProgressBar As ProgressBar, ByVal Zip As CDZipNET, ByVal Verbose As Boolean)
        ' The automatic backup calls this on a worker thread, with no progress bar and no cursor to set.
        If ProgressBar IsNot Nothing Then Cursor.Current = Cursors.WaitCursor
        Dim sFbk As String = TmpFile("DBackup.fbk")
        Try
            If ProgressBar IsNot Nothing Then ProgressBar.Value = 0
            BackupToFile(sFbk, Verbose)
            Zip.ZIPFile = ZipPath
            Zip.ItemList = """" & sFbk & """"
            Zip.NoDirectoryNamesFlag = True
            Zip.MajorStatusFlag = ProgressBar IsNot Nothing
            Zip.ActionDZ = CDZipNET.DZACTION.DZ_ACTION_ADD
            If Zip.ErrorCode <> CDZipNET.ZIPRESPONSE.ZR_OK Then Throw New IOException(String.Format("{0}: {1}", ZipPath, Zip.ErrorCode))
            If Verbose Then PubObjDB.DBFace.OnServiceOutput(rm.GetString("PROCESS_COMPLETED"))
        Finally
            If File.Exists(sFbk) Then File.Delete(sFbk)
            If ProgressBar IsNot Nothing Then Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>Rebuilds the database through a backup and a restore, which leaves it compact.</summary>
    Public Sub DoCompact(ByVal Verbose As Boolean)
        Dim sFbk As String = TmpFile("DCompact.fbk")
        Try
            BackupToFile(sFbk, Verbose)
            RestoreFromFile(sFbk, Verbose)
        Finally
            If File.Exists(sFbk) Then File.Delete(sFbk)
        End Try
    End Sub

    ''' <summary>Replaces the database with the backup inside the zip file ZipPath made by DoBackup.</summary>
    Public Sub DoRestore(ByVal ZipPath As String, ByVal Verbose As Boolean)
        Dim sFolder As String = TmpFile("DRestore")
        If Directory.Exists(sFolder) Then Directory.Delete(sFolder, True)
        Try
            Dim oUnzip As New CDUnZipNET
            oUnzip.ZIPFile = ZipPath
            oUnzip.Destination = sFolder
            oUnzip.Filespec = "*.fbk"
            oUnzip.OverwriteFlag = True
            oUnzip.ActionDZ = CDUnZipNET.DUZACTION.DUZ_AZ_Run_unzip
            If oUnzip.ErrorCode <> CDUnZipNET.UNZIPRESPONSE.RR_OK Then Throw New IOException(String.Format("{0}: {1}", ZipPath, oUnzip.ErrorCode))
            RestoreFromFile(Directory.GetFiles(sFolder, "*.fbk", SearchOption.AllDirectories)(0), Verbose)
        Finally
            If Directory.Exists(sFolder) Then Directory.Delete(sFolder, True)
        End Try
    End Sub
#End Region

#Region "Background workers"
    ''' <summary>
    ''' The automatic backup: once at the start and then once a day into the backup folder
    ''' (My.Settings.BackupRestorePath, else Backup in the program folder), as BackupFileName.
    ''' </summary>
    Private Class cBackupWorker
        Inherits AsyncWorker

        Public Sub New()
            Interval = TimeSpan.FromDays(1)
        End Sub

        Public Overrides Sub DoWork()
            Dim sFolder As String = My.Settings.BackupRestorePath
            If String.IsNullOrEmpty(sFolder) Then sFolder = Path.Combine(PubAppPath, "Backup")
            Directory.CreateDirectory(sFolder)
            Using oZip As New CDZipNET
                DoBackup(Path.Combine(sFolder, BackupFileName), Nothing, oZip, False)
            End Using
        End Sub
    End Class

    Public Sub AddBackupWorker()
        If AsyncServiceProvider IsNot Nothing AndAlso AsyncServiceProvider.GetWorker(Of cBackupWorker)() Is Nothing Then AsyncServiceProvider.AddWorker(New cBackupWorker)
    End Sub

    Public Sub RemoveBackupWorker()
        If AsyncServiceProvider IsNot Nothing Then AsyncServiceProvider.RemoveWorker(Of cBackupWorker)()
    End Sub

    ''' <summary>Runs the Google calendar sync worker while the practice has the sync on with a calendar chosen.</summary>
    Public Sub StartOrStopGoogleSyncWorkers(ByVal PracticeInfo As cPracticeInfo)
        If AsyncServiceProvider Is Nothing Then Exit Sub
        MeldeRioGoogleCalendarSynchronizer.ConnectionString = PubStrConnectionstring
        If PracticeInfo.GoogleCalendarSyncFlag AndAlso PracticeInfo.GoogleCalendarGUID <> "" AndAlso PracticeInfo.GooglePassword <> "" Then
            If AsyncServiceProvider.GetWorker(Of GoogleCalendarSyncWorker)() Is Nothing Then
                Dim oWorker As New GoogleCalendarSyncWorker
                AddHandler oWorker.Synchronized, AddressOf GoogleCalendarSyncWorker_Synchronized
                AsyncServiceProvider.AddWorker(oWorker)
            End If
        Else
            AsyncServiceProvider.RemoveWorker(Of GoogleCalendarSyncWorker)()
        End If
        SetGoogleCalendarSyncUI()
    End Sub

    ''' <summary>Comes on the worker's thread: the appointment book shows how the sync ended.</summary>
    Private Sub GoogleCalendarSyncWorker_Synchronized(ByVal ex As Exception)
        If PubFrmMain Is Nothing OrElse Not PubFrmMain.IsHandleCreated Then Exit Sub
        PubFrmMain.BeginInvoke(Sub()
                                   If ex IsNot Nothing Then
                                       HangleGoogleCalendarSyncExceptions(ex, False)
                                   ElseIf PubFrmAsthenisRandevou IsNot Nothing Then
                                       With PubFrmAsthenisRandevou.CtlAppointments1
                                           .BarButtonCalendarSync.Caption = String.Format("Google Calendar ({0:t})", Now)
                                           .BarButtonCalendarSync.Appearance.ForeColor = Color.Empty
                                           .ReloadShedulerData(False)
                                       End With
                                   End If
                               End Sub)
    End Sub

    ''' <summary>A failed Google calendar call: shown to the user when ShowMessage, else marked on the sync button.</summary>
    Public Sub HangleGoogleCalendarSyncExceptions(ByVal ex As Exception, ByVal ShowMessage As Boolean)
        If ShowMessage Then
            PubObjErr.ShowBadError(ex, "Google Calendar")
        ElseIf PubFrmAsthenisRandevou IsNot Nothing Then
            With PubFrmAsthenisRandevou.CtlAppointments1.BarButtonCalendarSync
                .Caption = "Google Calendar: " & ex.Message
                .Appearance.ForeColor = Color.Red
            End With
        End If
    End Sub

    ''' <summary>
    ''' Shows the Google calendar controls as the sync setting says: in the options (their
    ''' calendar fields follow the sync check box) and the sync button of the appointment book
    ''' (AppointmentsControl, else the open one).
    ''' </summary>
    Public Sub SetGoogleCalendarSyncUI(Optional ByVal AppointmentsControl As ctlAppointments = Nothing)
        For Each frm As frmEpiloges In Application.OpenForms.OfType(Of frmEpiloges)()
            frm.cboGoogleCalendar.Enabled = frm.chSyncGoogleCalendar.Checked
            frm.spinSyncGoogleCalDaysBefore.Enabled = frm.chSyncGoogleCalendar.Checked
            frm.spinSyncGoogleCalDaysAfter.Enabled = frm.chSyncGoogleCalendar.Checked
        Next
        If AppointmentsControl Is Nothing AndAlso PubFrmAsthenisRandevou IsNot Nothing Then AppointmentsControl = PubFrmAsthenisRandevou.CtlAppointments1
        If AppointmentsControl IsNot Nothing Then
            Dim bSync As Boolean = PubPracticeInfo IsNot Nothing AndAlso PubPracticeInfo.GoogleCalendarSyncFlag
            AppointmentsControl.BarButtonCalendarSync.Visibility = If(bSync, DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)
        End If
    End Sub

    ''' <summary>Puts a button for each saved bridge on the main window's tools bar (buttons named "Bridge").</summary>
    Public Sub LoadBridgeButtons()
        If PubFrmMain Is Nothing Then Exit Sub
        With PubFrmMain
            For Each oItem As DevExpress.XtraBars.BarItem In .BarManager1.Items.Where(Function(i) i.Name = "Bridge").ToList()
                For Each oLink As DevExpress.XtraBars.BarItemLink In .BarTool3.ItemLinks.Where(Function(l) l.Item Is oItem).ToList()
                    .BarTool3.ItemLinks.Remove(oLink)
                Next
                .BarManager1.Items.Remove(oItem)
            Next
            Dim colBridges As New Bridges.cBridgesCollection
            colBridges.oDB = PubObjDB
            colBridges.LoadObjectsInCollection(True)
            Dim bFirst As Boolean = True
            For Each oBridge As Bridges.cBridge In colBridges
                Dim oTag As New GenLib.cGeneralObject(oBridge.ID, oBridge.ButtonTitle)
                oTag.Obj = oBridge
                Dim oButton As New DevExpress.XtraBars.BarButtonItem
                oButton.Caption = oBridge.ButtonTitle
                oButton.Name = "Bridge"
                oButton.Tag = oTag
                .BarManager1.Items.Add(oButton)
                .BarTool3.ItemLinks.Add(oButton, bFirst)
                bFirst = False
            Next
        End With
    End Sub
#End Region

#Region "Updates"
    ''' <summary>
    ''' Asks the update service for a newer version. DisplayAlertOnly checks silently and only
    ''' tells when there is one; otherwise the updater window shows (inside frmParent when
    ''' ShowInMainWindow). BetaOnly asks for test versions.
    ''' </summary>
    Public Sub CheckForUpdate(ByVal DisplayAlertOnly As Boolean, ByVal frmParent As frmMain, ByVal ShowInMainWindow As Boolean, ByVal BetaOnly As Boolean)
        If PubFrmUpdater IsNot Nothing Then
            If Not DisplayAlertOnly Then PubFrmUpdater.Activate()
            Exit Sub
        End If
        PubFrmUpdater = New Updater.frmUpdater
        With PubFrmUpdater
            .frmUpdaterEventsDel = New Updater.frmUpdater.frmUpdaterEventsDelegate(AddressOf frmUpdaterEvents)
            .strProductName = PubAppName
            .AppName = PubAppName
            .oProductVersion = My.Application.Info.Version
            .strUpdateDirectoryPath = PubUpdateFolderPath
            .oRootDirectory = PubRootDirectory
            .strAppPath = PubAppPath
            .PubLicense = PubLicense
            .SubsSerial = PubLicense.ProductID
            .SubsDateStart = PubLicense.StartDate
            .SubsDateEnd = PubLicense.EndDate
            .DisplayAlertOnly = DisplayAlertOnly
            If Not DisplayAlertOnly Then
                If ShowInMainWindow Then .MdiParent = frmParent
                .StartPosition = FormStartPosition.CenterScreen
                .Show()
            End If
            .CheckNewVersion(PubAppName, My.Application.Info.Version.ToString, BetaOnly)
        End With
    End Sub

    ''' <summary>What the updater tells the program; may come on the updater's worker thread.</summary>
    Private Sub frmUpdaterEvents(ByVal frm As Updater.frmUpdater, ByVal frmEvent As Integer)
        If PubFrmMain IsNot Nothing AndAlso PubFrmMain.InvokeRequired Then
            PubFrmMain.BeginInvoke(New Updater.frmUpdater.frmUpdaterEventsDelegate(AddressOf frmUpdaterEvents), frm, frmEvent)
            Exit Sub
        End If
        Select Case CType(frmEvent, Updater.frmUpdaterEvents)
            Case Updater.frmUpdaterEvents.FormClosed
                If PubFrmUpdater Is frm Then PubFrmUpdater = Nothing
            Case Updater.frmUpdaterEvents.ShowLblBETA
                ' The silent check found a version: the updater window opens on request.
                If MessageBox.Show(rm.GetString("NEW_VERSION_AVAILABLE"), PubAppName, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then
                    PubFrmUpdater = Nothing
                    CheckForUpdate(False, PubFrmMain, True, False)
                End If
            Case Updater.frmUpdaterEvents.SerialActivate
                LoadFrmSubscriptionActivate(PubFrmMain)
        End Select
    End Sub
#End Region

End Module
