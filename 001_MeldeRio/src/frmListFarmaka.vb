Imports MainWrk
''' <summary>
''' The medicines (PubFrmLstFarmaka). New and Open edit one medicine in frmFarmako, which calls
''' UpdateGridData after it saves or deletes.
''' </summary>
Public Class frmListFarmaka

    ''' <summary>Reads the list again from the database, keeping the current medicine selected.</summary>
    Public Sub UpdateGridData()
        ' The ID is read before rebinding, since the new DataSource replaces the rows and resets
        ' the current row.
        Dim sID As String = CurrentID()
        GridList.DataSource = PubObjDB.GetDataSet("SELECT ID, DESCRIPTION, DOSOLOGIA, SXOLIA FROM FARMAKA ORDER BY DESCRIPTION").Tables(0)
        GridList.Columns("ID").Visible = False
        SetGridColumns(GridList)
        ' With no current row before the reload, as in an empty grid, no medicine is reselected.
        If sID Is Nothing Then Exit Sub
        ' IDs are compared as strings; a deleted medicine matches nothing, so the grid stays on
        ' the row binding made current.
        For Each oRow As DataGridViewRow In GridList.Rows
            If CStr(oRow.Cells("ID").Value) = sID Then GridList.CurrentCell = oRow.Cells("DESCRIPTION")
        Next
    End Sub

    Private Function CurrentRow() As DataRow
        If GridList.CurrentRow Is Nothing Then Return Nothing
        ' The grid is bound to a DataTable, so each row's bound item is a DataRowView wrapping the
        ' DataRow.
        Return CType(GridList.CurrentRow.DataBoundItem, DataRowView).Row
    End Function

    ''' <summary>
    ''' Nothing when the grid has no current row, which UpdateGridData takes as nothing to reselect.
    ''' </summary>
    Private Function CurrentID() As String
        Dim oRow As DataRow = CurrentRow()
        If oRow Is Nothing Then Return Nothing
        Return CStr(oRow("ID"))
    End Function

    ''' <summary>A medicine object filled from the current row, or a new empty one.</summary>
    Private Function GetFarmako(ByVal oRow As DataRow) As cFarmako
        ' With no row the object stays empty, as a new medicine needs; NULL columns become empty
        ' strings.
        Dim oFarmako As New cFarmako(PubObjDB)
        If oRow IsNot Nothing Then
            oFarmako.ID = CStr(oRow("ID"))
            oFarmako.Description = If(IsDBNull(oRow("DESCRIPTION")), "", CStr(oRow("DESCRIPTION")))
            oFarmako.Dosologia = If(IsDBNull(oRow("DOSOLOGIA")), "", CStr(oRow("DOSOLOGIA")))
            oFarmako.Sxolia = If(IsDBNull(oRow("SXOLIA")), "", CStr(oRow("SXOLIA")))
        End If
        Return oFarmako
    End Function

    Private Sub ShowFarmako(ByVal bNew As Boolean)
        Try
            Cursor.Current = Cursors.WaitCursor
            Dim oRow As DataRow = Nothing
            ' Open with no current row does nothing; Exit Sub inside Try still runs Finally, so
            ' the cursor is restored.
            If Not bNew Then
                oRow = CurrentRow()
                If oRow Is Nothing Then Exit Sub
            End If
            Dim frm As New frmFarmako
            ' The object is set before FillFormWithObjectData, which reads it into the editor's
            ' boxes.
            frm.objFarmako = GetFarmako(oRow)
            frm.CallerForm = Me
            frm.StartPosition = FormStartPosition.CenterScreen
            If Not bNew Then frm.FillFormWithObjectData()
            ' Filling the boxes marks the form unsaved, so it is reset afterwards; a new record
            ' keeps Delete disabled.
            frm.DataSaved = True
            frm.NewRecord = bNew
            frm.ShowDialog()
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub btnNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNew.Click
        ShowFarmako(True)
    End Sub

    Private Sub btnOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        ShowFarmako(False)
    End Sub

    Private Sub GridList_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles GridList.CellDoubleClick
        ' RowIndex is -1 on the header row, which holds no medicine.
        If e.RowIndex >= 0 Then ShowFarmako(False)
    End Sub

    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim oRow As DataRow = CurrentRow()
        If oRow Is Nothing Then Exit Sub
        ' No is the default, so Enter does not delete.
        If MessageBox.Show(rm.GetString("Q_DELETE_MEDICINE"), rm.GetString("DELETE_MEDICINE"), MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then Exit Sub
        Try
            ' The object is built from the row only to supply the ID that Delete takes.
            Dim oFarmako As cFarmako = GetFarmako(oRow)
            oFarmako.Delete(oFarmako.ID)
            ' The deleted ID is no longer found by the reload, so no row is reselected.
            UpdateGridData()
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmListFarmaka_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Not binds looser than =, so the position is saved unless UIStyle is 0 and the form is an
        ' MDI child; UIStyle 1 saves it every time.
        If Not PubObjNINI.Configs("Settings").GetInt("UIStyle", 0) = 0 Or Not Me.IsMdiChild Then PubObjFrm.SaveFormPosition(Me)
        ' Cleared without checking that it refers to this window.
        PubFrmLstFarmaka = Nothing
    End Sub

    Private Sub frmListFarmaka_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PubObjFrm.LoadFormPosition(Me)
        ' Read-only with whole-row selection: medicines change only through frmFarmako and Delete.
        GridList.ReadOnly = True
        GridList.AllowUserToAddRows = False
        GridList.AllowUserToDeleteRows = False
        GridList.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Try
            UpdateGridData()
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub
End Class
