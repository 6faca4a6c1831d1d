' Fills the patient form's free-text lookup editors with values already stored in the ASTHENEIS
' table. On first focus, a GotFocus handler builds the drop-down columns. It then calls
' InitLookUpEditor to pick the bound field and seed a one-row table with the current text. Finally
' it hands a counting query to AsyncDataReciever, together with a dataset whose table is named
' after the editor. InitLookUpEditor is the one place that maps each editor to its field, and
' LookUp_ProcessNewValue relies on it when the user types text that is not yet in the list.
Imports DataWrk.DBFace
Imports GenLib.GL_Statics
Imports MainWrk.modApp
Imports GenLib.modShared
Imports DevExpress.XtraLayout
Imports MainWrk.modPublicVariables
Imports MainWrk.modPublicMethods
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports MainWrk

Partial Public Class frmAsthenis
    Inherits System.Windows.Forms.Form
    Implements MainWrk.IRecalls
    Implements MainWrk.IChargesAndPatientTreatment
    Implements MainWrk.IPayments
    Implements MainWrk.ITreatmentWork
    Implements MainWrk.IRandevou
#Region "Lookup Events"
    Friend WithEvents LookUpEponimo As LookUpEdit
    Friend WithEvents LookUpOnoma As LookUpEdit
    Friend WithEvents LookUpPatronimo As LookUpEdit
    Friend WithEvents LookUpDieftinsi As LookUpEdit
    Friend WithEvents LookUpNomosPerioxi As LookUpEdit
    Friend WithEvents LookUpPoli As LookUpEdit
    Friend WithEvents LookUpTK As LookUpEdit
    Friend WithEvents LookUpEpagelma As LookUpEdit
    Friend WithEvents LookUpSistisas As LookUpEdit
    Friend WithEvents LookUpMitronimo As LookUpEdit

    ''' <summary>
    ''' Occupation lookup: lists each distinct non-empty occupation with the number of patients who
    ''' have it, most common first.
    ''' </summary>
    Private Sub LookUpEpagelma_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim LookUp As LookUpEdit = DirectCast(sender, LookUpEdit)

        ' Columns are only created here, so a non-empty column list means this editor was already
        ' set up and its query already sent. Later focus events do nothing.
        If LookUp.Properties.Columns.Count > 0 Then Exit Sub

        LookUp.Properties.AppearanceDropDownHeader.TextOptions.HAlignment = HorzAlignment.Center

        Dim col1 As LookUpColumnInfo = LookUp.Properties.Columns.CreateColumn()
        col1.Caption = rm.GetString("DG_EPAGELMA")
        col1.FieldName = "EPAGELMA"
        col1.Alignment = HorzAlignment.Center
        LookUp.Properties.Columns.Add(col1)

        Dim col1A As LookUpColumnInfo = LookUp.Properties.Columns.CreateColumn()
        col1A.Caption = rm.GetString("COUNT")
        col1A.FieldName = "CNT"
        col1A.Alignment = HorzAlignment.Center
        LookUp.Properties.Columns.Add(col1A)

        ' Must come after the columns and before the query. It sets DisplayMember and ValueMember
        ' to EPAGELMA and binds a table holding only the current text.
        InitLookUpEditor(LookUp, LookUp.Text)


        ' Control and database are assigned again before every request made from this form.
        AsyncDataReciever.Ctl = Me
        AsyncDataReciever.objDB = PubObjDB

        Dim ds As New DataSet
        Dim str As String
        Dim dt As New DataTable(LookUp.Name)
        ds.Tables.Add(dt)
        ' Example: three patients with one occupation and one with another give the rows (first,
        ' 3) and (second, 1). Patients with an empty occupation are left out.
        str = "SELECT DISTINCT ASTHENEIS.EPAGELMA, COUNT(ASTHENEIS.EPAGELMA) AS CNT FROM ASTHENEIS WHERE ASTHENEIS.EPAGELMA <> '' GROUP BY ASTHENEIS.EPAGELMA ORDER BY CNT DESC"
        ' The dataset's table and the request carry the same name, the editor's Name.
        AsyncDataReciever.GetDatasetInNewThread(str, ds, LookUp.Name)
    End Sub
    ''' <summary>
    ''' Same steps as the occupation lookup, for the SISTISAS field.
    ''' </summary>
    Private Sub LookUpSistisas_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim LookUp As LookUpEdit = DirectCast(sender, LookUpEdit)

        If LookUp.Properties.Columns.Count > 0 Then Exit Sub

        LookUp.Properties.AppearanceDropDownHeader.TextOptions.HAlignment = HorzAlignment.Center

        Dim col1 As LookUpColumnInfo = LookUp.Properties.Columns.CreateColumn()
        col1.Caption = rm.GetString("DG_SISTISAS")
        col1.FieldName = "SISTISAS"
        col1.Alignment = HorzAlignment.Center
        LookUp.Properties.Columns.Add(col1)

        Dim col1A As LookUpColumnInfo = LookUp.Properties.Columns.CreateColumn()
        col1A.Caption = rm.GetString("COUNT")
        col1A.FieldName = "CNT"
        col1A.Alignment = HorzAlignment.Center
        LookUp.Properties.Columns.Add(col1A)

        InitLookUpEditor(LookUp, LookUp.Text)


        AsyncDataReciever.Ctl = Me
        AsyncDataReciever.objDB = PubObjDB

        Dim ds As New DataSet
        Dim str As String
        Dim dt As New DataTable(LookUp.Name)
        ds.Tables.Add(dt)
        str = "SELECT DISTINCT ASTHENEIS.SISTISAS, COUNT(ASTHENEIS.SISTISAS) AS CNT FROM ASTHENEIS WHERE ASTHENEIS.SISTISAS <> '' GROUP BY ASTHENEIS.SISTISAS ORDER BY CNT DESC"
        AsyncDataReciever.GetDatasetInNewThread(str, ds, LookUp.Name)
    End Sub

    ''' <summary>
    ''' Shared by the address, region, city and postcode editors. The editor that has focus decides
    ''' the grouping field, and each row shows the full address with the patient's surname and first
    ''' name.
    ''' </summary>
    Private Sub LookUp_Dieftinsi_Nomos_Poli_TK_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim LookUp As LookUpEdit = DirectCast(sender, LookUpEdit)
        If LookUp.Properties.Columns.Count > 0 Then Exit Sub
        LookUp.Properties.AppearanceDropDownHeader.TextOptions.HAlignment = HorzAlignment.Center

        Dim col1 As LookUpColumnInfo = LookUp.Properties.Columns.CreateColumn()
        col1.Caption = rm.GetString("DG_DIEFTINSI")
        col1.FieldName = "DIEFTINSI"
        LookUp.Properties.Columns.Add(col1)

        Dim col2 As LookUpColumnInfo = LookUp.Properties.Columns.CreateColumn()
        col2.Caption = rm.GetString("DG_NOMOSPERIOXI")
        col2.FieldName = "NOMOSPERIOXI"
        LookUp.Properties.Columns.Add(col2)

        Dim col3 As LookUpColumnInfo = LookUp.Properties.Columns.CreateColumn()
        col3.Caption = rm.GetString("DG_POLI")
        col3.FieldName = "POLI"
        col3.Alignment = HorzAlignment.Center
        LookUp.Properties.Columns.Add(col3)

        Dim col4 As LookUpColumnInfo = LookUp.Properties.Columns.CreateColumn()
        col4.Caption = rm.GetString("DG_TK")
        col4.FieldName = "TK"
        col4.Alignment = HorzAlignment.Center
        LookUp.Properties.Columns.Add(col4)

        Dim col4A As LookUpColumnInfo = LookUp.Properties.Columns.CreateColumn()
        col4A.Caption = rm.GetString("COUNT")
        col4A.FieldName = "CNT"
        col4A.Alignment = HorzAlignment.Center
        LookUp.Properties.Columns.Add(col4A)

        Dim col5 As LookUpColumnInfo = LookUp.Properties.Columns.CreateColumn()
        col5.Caption = rm.GetString("DG_EPONYMO")
        col5.FieldName = "EPONIMO"
        col5.Alignment = HorzAlignment.Center
        LookUp.Properties.Columns.Add(col5)

        Dim col6 As LookUpColumnInfo = LookUp.Properties.Columns.CreateColumn()
        col6.Caption = rm.GetString("DG_ONOMA")
        col6.FieldName = "ONOMA"
        col6.Alignment = HorzAlignment.Center
        LookUp.Properties.Columns.Add(col6)

        ' Must run before the query below, because the query reads ValueMember, which
        ' InitLookUpEditor sets from the editor (for example POLI for the city editor).
        InitLookUpEditor(LookUp, LookUp.Text)


        AsyncDataReciever.Ctl = Me
        AsyncDataReciever.objDB = PubObjDB

        Dim ds As New DataSet
        Dim str As String
        Dim dt As New DataTable(LookUp.Name)
        ds.Tables.Add(dt)
        ' The inner query counts patients per non-empty value of the chosen field. The right join
        ' then returns every patient row having such a value, each carrying its value's count,
        ' ordered by that count. Example for the city editor: two patients in one city and one in
        ' another give three rows, the first two with CNT 2 and the last with CNT 1.
        str = String.Format("SELECT ASTHENEIS.DIEFTINSI,ASTHENEIS.NOMOSPERIOXI,ASTHENEIS.POLI,ASTHENEIS.TK,CNT_TABLE.CNT,ASTHENEIS.EPONIMO,ASTHENEIS.ONOMA FROM ASTHENEIS " + _
                            "RIGHT JOIN (SELECT ASTHENEIS.{0},COUNT(ASTHENEIS.{0}) AS CNT FROM ASTHENEIS WHERE ASTHENEIS.{0} <> '' GROUP BY ASTHENEIS.{0} ORDER BY ASTHENEIS.{0} DESC) AS CNT_TABLE ON ASTHENEIS.{0}=CNT_TABLE.{0} ORDER BY CNT_TABLE.CNT DESC", DirectCast(LookUp.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).ValueMember)
        AsyncDataReciever.GetDatasetInNewThread(str, ds, LookUp.Name)
    End Sub
#End Region


    ''' <summary>
    ''' Runs when the user types text that is not in the drop-down. The text is added to the bound
    ''' table as a new row.
    ''' </summary>
    Private Sub LookUp_ProcessNewValue(ByVal sender As Object, ByVal e As ProcessNewValueEventArgs)
        ' Nothing is added when the editor has no value and the typed text is empty or DBNull.
        If DirectCast(sender, LookUpEdit).EditValue Is Nothing And ConvertDBNull(Of String)(e.DisplayValue, "") = "" Then Exit Sub

        Dim LookUp As LookUpEdit = DirectCast(sender, LookUpEdit)

        ' A data source that is not a DataTable is treated as missing and replaced by a fresh,
        ' empty seed table.
        Dim dt As DataTable = TryCast(DirectCast(DirectCast(sender, LookUpEdit).Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource, DataTable)

        If dt Is Nothing Then dt = InitLookUpEditor(LookUp)

        ' The text goes into the ValueMember column; in a seed table that is its only column. With
        ' no ValueMember, the first column is used.
        Dim dr As DataRow = dt.NewRow
        Dim ee As String = DirectCast(LookUp.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).ValueMember
        If ee <> "" Then
            dr(ee) = e.DisplayValue
        Else
            dr(0) = e.DisplayValue
        End If

        dt.Rows.Add(dr)
        ' Marks the new value as processed, so the editor accepts it instead of rejecting text
        ' that is not in its list.
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Maps an editor to its ASTHENEIS field and makes that field both display and value member, so
    ''' the editor's value is the text itself. It then binds a new one-column table named after the
    ''' field. Any earlier data source is replaced, so calling this drops rows already loaded.
    ''' </summary>
    Private Function InitLookUpEditor(ByRef LookUp As LookUpEdit, Optional ByVal Value As Object = Nothing) As DataTable
        Dim mVM, mDM As String

        mVM = "" : mDM = ""

        If LookUp.Equals(LookUpEponimo) Then
            mVM = "EPONIMO"
            mDM = "EPONIMO"
        ElseIf LookUp.Equals(LookUpOnoma) OrElse LookUp.Equals(LookUpPatronimo) OrElse LookUp.Equals(LookUpMitronimo) Then
            mVM = "ONOMA"
            mDM = "ONOMA"
        ElseIf LookUp.Equals(LookUpDieftinsi) Then
            mVM = "DIEFTINSI"
            mDM = "DIEFTINSI"
        ElseIf LookUp.Equals(LookUpNomosPerioxi) Then
            mVM = "NOMOSPERIOXI"
            mDM = "NOMOSPERIOXI"
        ElseIf LookUp.Equals(LookUpPoli) Then
            mVM = "POLI"
            mDM = "POLI"
        ElseIf LookUp.Equals(LookUpTK) Then
            mVM = "TK"
            mDM = "TK"
        ElseIf LookUp.Equals(LookUpEpagelma) Then
            mVM = "EPAGELMA"
            mDM = "EPAGELMA"
        ElseIf LookUp.Equals(LookUpSistisas) Then
            mVM = "SISTISAS"
            mDM = "SISTISAS"

        End If

        DirectCast(LookUp.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DisplayMember = mDM
        DirectCast(LookUp.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).ValueMember = mVM


        Dim dt As New DataTable("tmp")

        dt.Columns.Add(New DataColumn(mVM))

        ' Given a value, the table starts with that one row. ProcessNewValue calls without one and
        ' gets an empty table.
        If Value IsNot Nothing Then
            Dim dr As DataRow = dt.NewRow
            dr(0) = Value
            dt.Rows.Add(dr)
        End If

        DirectCast(LookUp.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource = dt

        Return dt
    End Function


    ''' <summary>
    ''' Forwards the patient history control's change notifications to the form's common
    ''' _DataChanged_ handler.
    ''' </summary>
    Private Sub CtlIstorikoAstheni1_DataChanged(sender As Object, e As System.EventArgs) Handles CtlIstorikoAstheni1.DataChanged
        _DataChanged_(sender, e)
    End Sub
End Class
