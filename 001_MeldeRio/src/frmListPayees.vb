Imports FirebirdSql.Data.FirebirdClient
''' <summary>
''' A list of those the practice pays (suppliers, dental technicians). Rows are added, changed and
''' deleted in the grid and written to its table with Save. Below, the payments to the current one,
''' added, changed and deleted the same way, in its payments table.
''' </summary>
Public Class frmListPayees

    Private ReadOnly m_TableName, m_NameColumn, m_PaymentsTableName As String
    Private m_Adapter As FbDataAdapter
    Private m_Table As DataTable
    Private m_PaymentsAdapter As FbDataAdapter
    Private m_Payments As DataTable

    ''' <param name="TableName">The list's table; NameColumn its name column; PaymentsTableName the payments' table.</param>
    Protected Sub New(ByVal TableName As String, ByVal NameColumn As String, ByVal PaymentsTableName As String)
        InitializeComponent()
        m_TableName = TableName
        m_NameColumn = NameColumn
        m_PaymentsTableName = PaymentsTableName
    End Sub

    ''' <summary>Reads the list again from the database.</summary>
    Public Sub LoadGridData()
        m_Adapter = New FbDataAdapter(String.Format("SELECT ID, {0} FROM {1} ORDER BY {0}", m_NameColumn, m_TableName), PubObjDB.Connection)
        Dim oBuilder As New FbCommandBuilder(m_Adapter)
        m_Table = New DataTable(m_TableName)
        m_Adapter.Fill(m_Table)
        m_Table.Rows.Add()
        GridList.DataSource = m_Table
        GridList.Columns("ID").Visible = False
        SetGridColumns(GridList)
    End Sub

    Private Sub Grid_CellBeginEdit(ByVal sender As Object, ByVal e As DataGridViewCellCancelEventArgs) Handles GridList.CellBeginEdit, GridPayments.CellBeginEdit
        AddBlankGridRow(CType(sender, DataGridView), e.RowIndex)
    End Sub

    ''' <summary>Reads the payments of the current row (none, and none to add, for a row not saved yet); unsaved payments are written first.</summary>
    Private Sub LoadPayments()
        EndGridEdit(GridPayments)
        If m_Payments IsNot Nothing AndAlso m_Payments.GetChanges() IsNot Nothing Then m_PaymentsAdapter.Update(m_Payments)
        Dim iHostID As Integer = -1
        Dim oRow As DataRowView = If(GridList.CurrentRow Is Nothing, Nothing, TryCast(GridList.CurrentRow.DataBoundItem, DataRowView))
        If oRow IsNot Nothing AndAlso Not IsDBNull(oRow("ID")) Then iHostID = CInt(oRow("ID"))
        m_PaymentsAdapter = New FbDataAdapter("SELECT ID, HOSTID, IMEROMINIAKATAXWRISIS, POSO, NOTES FROM " & m_PaymentsTableName & " WHERE HOSTID = @HOSTID ORDER BY IMEROMINIAKATAXWRISIS", PubObjDB.Connection)
        m_PaymentsAdapter.SelectCommand.Parameters.Add(New FbParameter("@HOSTID", iHostID))
        Dim oBuilder As New FbCommandBuilder(m_PaymentsAdapter)
        m_Payments = New DataTable(m_PaymentsTableName)
        m_PaymentsAdapter.Fill(m_Payments)
        m_Payments.Columns("HOSTID").DefaultValue = iHostID
        m_Payments.Columns("IMEROMINIAKATAXWRISIS").DefaultValue = Date.Today
        If iHostID > 0 Then m_Payments.Rows.Add()
        GridPayments.DataSource = m_Payments
        GridPayments.Columns("ID").Visible = False
        GridPayments.Columns("HOSTID").Visible = False
        SetGridColumns(GridPayments)
    End Sub

    Private Sub GridList_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridList.SelectionChanged
        Try
            LoadPayments()
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, rm.GetString("CANNOT_SAVE"))
        End Try
    End Sub

    ''' <summary>The record whose ID is given is made the current row (no change when absent).</summary>
    Public Sub SelectRowByID(ByVal ID As String)
        For Each oRow As DataGridViewRow In GridList.Rows
            If Not IsDBNull(oRow.Cells("ID").Value) AndAlso CStr(oRow.Cells("ID").Value) = ID Then
                GridList.CurrentCell = oRow.Cells(1)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>Writes the added, changed and deleted rows and reads the list again (new rows get their IDs).</summary>
    Private Function SaveChanges() As Boolean
        Try
            EndGridEdit(GridList)
            LoadPayments()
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

    Private Sub frmListPayees_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Unsaved rows: Yes closes without them, No keeps the window open, as in the other windows.
        EndGridEdit(GridList)
        EndGridEdit(GridPayments)
        If m_Table Is Nothing OrElse (m_Table.GetChanges() Is Nothing AndAlso (m_Payments Is Nothing OrElse m_Payments.GetChanges() Is Nothing)) Then Exit Sub
        If MsgBox(rm.GetString("Q_SAVE_CLOSE_WINDOW"), MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, PubAppName) = MsgBoxResult.No Then e.Cancel = True
        If e.Cancel Then
            m_Table.Rows.Add()
            If m_Payments IsNot Nothing AndAlso CInt(m_Payments.Columns("HOSTID").DefaultValue) > 0 Then m_Payments.Rows.Add()
        End If
    End Sub

    Private Sub frmListPayees_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If Not PubObjNINI.Configs("Settings").GetInt("UIStyle", 0) = 0 Or Not Me.IsMdiChild Then PubObjFrm.SaveFormPosition(Me)
    End Sub

    Private Sub frmListPayees_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PubObjFrm.LoadFormPosition(Me)
        Try
            LoadGridData()
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub
End Class
