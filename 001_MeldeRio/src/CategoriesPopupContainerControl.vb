Imports FirebirdSql.Data.FirebirdClient
Imports MainWrk

''' <summary>
''' The popup of CategoriesPopupContainerEdit: the income/expense categories to choose from, with
''' adding, renaming and deleting. After a change it raises myRowupdated with a fresh copy of the
''' categories table.
''' </summary>
Public Class CategoriesPopupContainerControl

    ''' <summary>
    ''' Raised after each successful add, save or delete, with no row arguments (Nothing) and a copy
    ''' of the reloaded table, so listeners hold a table that does not change when the popup reloads
    ''' again.
    ''' </summary>
    Public Event myRowupdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs, ByVal d As DataTable)

    ''' <summary>TYPE 0 is income, any other value expense.</summary>
    Private Const TypeEsoda As Short = 0
    Private Const TypeEksoda As Short = 1

    ''' <summary>
    ''' This table is replaced, not cleared, on each opening and each change. The list binds to its
    ''' DefaultView, so every replacement needs ShowCategories to bind the list again.
    ''' </summary>
    Private Categories As New dsEsodaEksoda.ESODA_EKSODA_CATEGORIESDataTable

    Public Sub New()
        InitializeComponent()
        ' The order matters: index 0 is income and index 1 is expense, as
        ' lstCategories_SelectedIndexChanged assumes when it maps TYPE to SelectedIndex.
        cboType.Properties.Items.Add(New GenLib.cGeneralObject(TypeEsoda, "Income"))
        cboType.Properties.Items.Add(New GenLib.cGeneralObject(TypeEksoda, "Expense"))
        ' Starting on an item gives SelectedType something to cast even before a category is
        ' picked.
        cboType.SelectedIndex = 0
        lstCategories.DisplayMember = "CATEGORY"
        lstCategories.ValueMember = "ID"
    End Sub

    ''' <summary>
    ''' This is Nothing when the popup is not hosted by a CategoriesPopupContainerEdit; opening and
    ''' choosing then do nothing.
    ''' </summary>
    Private ReadOnly Property Edit As CategoriesPopupContainerEdit
        Get
            Return TryCast(OwnerEdit, CategoriesPopupContainerEdit)
        End Get
    End Property

    ''' <summary>On opening, shows a copy of the editor's categories with its value selected.</summary>
    Private Sub CategoriesPopupContainerControl_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Visible OrElse Edit Is Nothing Then Exit Sub
        ' Merging the editor's source into a new table means edits and sorting here work on a
        ' copy, leaving the editor's table as it was.
        Categories = New dsEsodaEksoda.ESODA_EKSODA_CATEGORIESDataTable
        Dim tblSource As DataTable = TryCast(Edit.Properties.DataSource, DataTable)
        If tblSource IsNot Nothing Then Categories.Merge(tblSource)
        ShowCategories(Edit.EditValue)
    End Sub

    Private Sub ShowCategories(ByVal SelectedID As Object)
        ' Sorting the view orders the list by name, while the table keeps its loaded order.
        Categories.DefaultView.Sort = "CATEGORY"
        lstCategories.DataSource = Categories.DefaultView
        ' A missing or non-numeric value, such as Nothing after a delete, leaves the selection as
        ' the binding set it.
        If SelectedID IsNot Nothing AndAlso IsNumeric(SelectedID) Then lstCategories.SelectedValue = CInt(SelectedID)
    End Sub

    Private ReadOnly Property SelectedRow As DataRow
        Get
            Dim drv As DataRowView = TryCast(lstCategories.SelectedItem, DataRowView)
            ' This is Nothing when the list has no selection, so each action checks it before
            ' reading ID.
            Return If(drv Is Nothing, Nothing, drv.Row)
        End Get
    End Property

    Private Sub lstCategories_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstCategories.SelectedIndexChanged
        Dim r As DataRow = SelectedRow
        If r Is Nothing Then Exit Sub
        txtCategory.Text = CStr(r("CATEGORY"))
        ' Any TYPE other than 0 shows as expense. For example, a stored TYPE 2 selects "Expense",
        ' and saving would then write 1.
        cboType.SelectedIndex = If(CShort(r("TYPE")) = TypeEsoda, 0, 1)
    End Sub

    ''' <summary>Double-click or Enter chooses the category and closes the popup.</summary>
    Private Sub lstCategories_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstCategories.DoubleClick
        ChooseSelected()
    End Sub

    Private Sub lstCategories_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstCategories.KeyDown
        If e.KeyCode = Keys.Enter Then ChooseSelected()
    End Sub

    Private Sub ChooseSelected()
        Dim r As DataRow = SelectedRow
        ' Without a selection there is no ID to take, and without an owning editor there is
        ' nowhere to put it.
        If r Is Nothing OrElse Edit Is Nothing Then Exit Sub
        Edit.EditValue = CInt(r("ID"))
        Edit.ClosePopup()
    End Sub

    Private Function SelectedType() As Short
        ' The type comes from the combo box, not from the selected row, so Add and Save store what
        ' the user picked.
        Return CShort(CType(cboType.SelectedItem, GenLib.cGeneralObject).GetIDAsInteger)
    End Function

    Private Function CategoryNameGiven() As Boolean
        ' A name made only of spaces counts as empty; the trimmed text is what Add and Save write.
        If txtCategory.Text.Trim <> "" Then Return True
        MessageBox.Show(rm.GetString("DESCRIPTION_REQUIRED_TO_SAVE"), rm.GetString("CANNOT_SAVE"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
        txtCategory.Focus()
        Return False
    End Function

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        If Not CategoryNameGiven() Then Exit Sub
        Try
            ' RETURNING ID gives back the key the database assigned, so the new category is
            ' selected after the reload.
            Dim iNewID As Integer = CInt(PubObjDB.ExecuteScalar("INSERT INTO ESODA_EKSODA_CATEGORIES (CATEGORY, TYPE) VALUES (@CATEGORY, @TYPE) RETURNING ID", {New FbParameter("@CATEGORY", txtCategory.Text.Trim), New FbParameter("@TYPE", SelectedType())}))
            CategoriesChanged(iNewID)
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim r As DataRow = SelectedRow
        ' The name check runs only when a row is selected, so no warning shows when nothing is
        ' selected.
        If r Is Nothing OrElse Not CategoryNameGiven() Then Exit Sub
        Try
            PubObjDB.ExecuteSQL("UPDATE ESODA_EKSODA_CATEGORIES SET CATEGORY = @CATEGORY, TYPE = @TYPE WHERE ID = @ID", {New FbParameter("@CATEGORY", txtCategory.Text.Trim), New FbParameter("@TYPE", SelectedType()), New FbParameter("@ID", CInt(r("ID")))})
            ' CategoriesChanged replaces the table, so the row is selected again by its ID, not by
            ' this row object.
            CategoriesChanged(CInt(r("ID")))
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub

    ''' <summary>A category that entries use cannot be deleted.</summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim r As DataRow = SelectedRow
        If r Is Nothing Then Exit Sub
        Try
            ' A function rather than one array gives each of the two queries its own parameter
            ' objects.
            Dim p As Func(Of IDbDataParameter()) = Function() {New FbParameter("@ID", CInt(r("ID")))}
            ' ESODA_EKSODA.CATEGORY holds the category ID, so a count above zero means entries
            ' still use this category.
            If CInt(PubObjDB.ExecuteScalar("SELECT COUNT(*) FROM ESODA_EKSODA WHERE CATEGORY = @ID", p())) > 0 Then
                MessageBox.Show(rm.GetString("CANNOT_DELETE_CATEGORY"), rm.GetString("CANNOT_DELETE"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' No is the default button, so pressing Enter does not delete.
            If MessageBox.Show(rm.GetString("Q_DELETE_CATEGORY"), rm.GetString("DELETE"), MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub
            PubObjDB.ExecuteSQL("DELETE FROM ESODA_EKSODA_CATEGORIES WHERE ID = @ID", p())
            ' Nothing selects no particular row, since the deleted row is gone.
            CategoriesChanged(Nothing)
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub

    ''' <summary>Reads the categories again and hands a copy of them to the listeners.</summary>
    Private Sub CategoriesChanged(ByVal SelectedID As Object)
        Categories = New dsEsodaEksoda.ESODA_EKSODA_CATEGORIESDataTable
        ' The categories are read from the database rather than from the local copy, and columns
        ' the typed table lacks are ignored.
        Categories.Merge(PubObjDB.GetDataSet("SELECT ID, CATEGORY, TYPE FROM ESODA_EKSODA_CATEGORIES").Tables(0), False, MissingSchemaAction.Ignore)
        ShowCategories(SelectedID)
        ' A copy keeps the editor's DataSource and this list's table as separate objects.
        RaiseEvent myRowupdated(Me, Nothing, Categories.Copy())
    End Sub

End Class
