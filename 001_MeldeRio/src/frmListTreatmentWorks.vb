Imports FirebirdSql.Data.FirebirdClient
Imports MainWrk
''' <summary>
''' The dental services and their prices (PubFrmLstTreatmentWorks). Rows are added, changed and
''' deleted in the grid and written to TREATMENTWORKS with Save. Opened with a Caller it is a
''' picker that hands the chosen service to it.
''' </summary>
Public Class frmListTreatmentWorks

    ''' <summary>Set by LoadListTreatmentWorksSelector: the chosen service goes to it and the list closes.</summary>
    Public Property Caller As IEpilogiApoLista(Of cTreatmentWork)

    Private m_Adapter As FbDataAdapter
    Private m_Table As DataTable

    ''' <summary>Reads the list again from the database.</summary>
    Public Sub LoadGridData()
        m_Adapter = New FbDataAdapter("SELECT ID, DESCRIPTION, PRICE, WORKCATEGORY FROM TREATMENTWORKS ORDER BY DESCRIPTION", PubObjDB.Connection)
        Dim oBuilder As New FbCommandBuilder(m_Adapter)
        m_Table = New DataTable("TREATMENTWORKS")
        m_Adapter.Fill(m_Table)
        m_Table.Rows.Add()
        GridList.DataSource = m_Table
        GridList.Columns("ID").Visible = False
        GridList.Columns("WORKCATEGORY").Visible = False
        ' Mono's grid moves Tab onto the next column even when hidden: the last one loses the current cell.
        GridList.Columns("WORKCATEGORY").DisplayIndex = 0
        SetGridColumns(GridList)
    End Sub

    Private Sub GridList_CellBeginEdit(ByVal sender As Object, ByVal e As DataGridViewCellCancelEventArgs) Handles GridList.CellBeginEdit
        AddBlankGridRow(GridList, e.RowIndex)
    End Sub

    ''' <summary>Writes the added, changed and deleted rows and reads the list again (new rows get their IDs).</summary>
    Private Function SaveChanges() As Boolean
        Try
            EndGridEdit(GridList)
            If m_Table.GetChanges() IsNot Nothing Then
                m_Adapter.Update(m_Table)
            End If
            LoadGridData()
            ' Mono's grid, its edit ended by the click on Save, takes no typing until focused again.
            GridList.Focus()
            Return True
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, rm.GetString("CANNOT_SAVE"))
            Return False
        End Try
    End Function

    ''' <summary>Hands the current row's service to the Caller and closes (unsaved rows are saved first).</summary>
    Private Sub SelectTreatmentWork()
        If Caller Is Nothing OrElse GridList.CurrentRow Is Nothing OrElse GridList.CurrentRow.Index = GridList.Rows.Count - 1 Then Exit Sub
        Dim oCurrent As DataRow = CType(GridList.CurrentRow.DataBoundItem, DataRowView).Row
        Dim vID As Object = oCurrent("ID"), vDescription As Object = oCurrent("DESCRIPTION")
        If Not SaveChanges() Then Exit Sub
        ' A row added just now has its ID only after the save: it is the newest of that description.
        Dim oRow As DataRow = m_Table.AsEnumerable().Where(Function(r) If(IsDBNull(vID), Object.Equals(r("DESCRIPTION"), vDescription), Object.Equals(r("ID"), vID))).OrderByDescending(Function(r) CInt(r("ID"))).FirstOrDefault()
        If oRow Is Nothing Then Exit Sub
        Dim oWork As New cTreatmentWork(PubObjDB)
        oWork.ID = oRow("ID")
        oWork.Description = If(IsDBNull(oRow("DESCRIPTION")), "", oRow("DESCRIPTION"))
        oWork.Price = If(IsDBNull(oRow("PRICE")), 0, oRow("PRICE"))
        Caller.EpilegmeniEgrafi = oWork
        Me.Close()
    End Sub

    Private Sub btnSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        SelectTreatmentWork()
    End Sub

    Private Sub GridList_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles GridList.CellDoubleClick
        If e.RowIndex >= 0 Then SelectTreatmentWork()
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        SaveChanges()
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmListTreatmentWorks_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Unsaved rows: Yes closes without them, No keeps the window open, as in the other windows.
        EndGridEdit(GridList)
        If m_Table Is Nothing OrElse m_Table.GetChanges() Is Nothing Then Exit Sub
        If MsgBox(rm.GetString("Q_SAVE_CLOSE_WINDOW"), MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, PubAppName) = MsgBoxResult.No Then e.Cancel = True
        If e.Cancel Then m_Table.Rows.Add()
    End Sub

    Private Sub frmListTreatmentWorks_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If Not PubObjNINI.Configs("Settings").GetInt("UIStyle", 0) = 0 Or Not Me.IsMdiChild Then PubObjFrm.SaveFormPosition(Me)
        If PubFrmLstTreatmentWorks Is Me Then PubFrmLstTreatmentWorks = Nothing
    End Sub

    Private Sub frmListTreatmentWorks_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PubObjFrm.LoadFormPosition(Me)
        btnSelect.Visible = Caller IsNot Nothing
        Try
            LoadGridData()
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub
End Class
