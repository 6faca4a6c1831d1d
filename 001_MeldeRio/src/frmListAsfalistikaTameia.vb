Imports FirebirdSql.Data.FirebirdClient
''' <summary>
''' The insurance funds (PubFrmLstAsfalistikaTameia). Rows are added, changed and deleted in the
''' grid and written to ASFALISTIKATAMEIA with Save.
''' </summary>
Public Class frmListAsfalistikaTameia

    Private m_Adapter As FbDataAdapter
    Private m_Table As DataTable

    ''' <summary>Reads the list again from the database.</summary>
    Public Sub LoadGridData()
        m_Adapter = New FbDataAdapter("SELECT ID, DESCRIPTION FROM ASFALISTIKATAMEIA ORDER BY DESCRIPTION", PubObjDB.Connection)
        Dim oBuilder As New FbCommandBuilder(m_Adapter)
        m_Table = New DataTable("ASFALISTIKATAMEIA")
        m_Adapter.Fill(m_Table)
        m_Table.Rows.Add()
        GridList.DataSource = m_Table
        GridList.Columns("ID").Visible = False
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

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        SaveChanges()
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmListAsfalistikaTameia_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Unsaved rows: Yes closes without them, No keeps the window open, as in the other windows.
        EndGridEdit(GridList)
        If m_Table Is Nothing OrElse m_Table.GetChanges() Is Nothing Then Exit Sub
        If MsgBox(rm.GetString("Q_SAVE_CLOSE_WINDOW"), MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, PubAppName) = MsgBoxResult.No Then e.Cancel = True
        If e.Cancel Then m_Table.Rows.Add()
    End Sub

    Private Sub frmListAsfalistikaTameia_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If Not PubObjNINI.Configs("Settings").GetInt("UIStyle", 0) = 0 Or Not Me.IsMdiChild Then PubObjFrm.SaveFormPosition(Me)
        If PubFrmLstAsfalistikaTameia Is Me Then PubFrmLstAsfalistikaTameia = Nothing
    End Sub

    Private Sub frmListAsfalistikaTameia_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PubObjFrm.LoadFormPosition(Me)
        Try
            LoadGridData()
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub
End Class
