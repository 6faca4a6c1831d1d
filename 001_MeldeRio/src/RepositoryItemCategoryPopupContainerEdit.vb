' Defines a repository item for a popup container editor whose drop-down is a categories control.
' A shared constructor registers the editor name with the editor registry. A numeric edit value is
' turned into display text by looking up its row in the DataTable data source, and the result
' value comes from the owning editor. When the categories control reports a row update, the new
' table becomes the data source of this item and of the item captured when the popup last opened,
' and DataSourceChanged is raised.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Drawing
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Registrator

<UserRepositoryItem("RegisterCustomPopupContainerEdit")> _
Public Class RepositoryItemCategoryPopupContainerEdit
    Inherits RepositoryItemPopupContainerEdit

    Property DataSource As Object
    Property DisplayMember As String
    Property ValueMember As String

    Property ResultsList As New Specialized.OrderedDictionary
    Property ResultsIndexPosition As Integer

    Event DataSourceChanged(d As DataTable)
    ''' <summary>
    ''' A shared constructor runs before the first instance is created, so the editor name is
    ''' registered before any item exists.
    ''' </summary>
    Shared Sub New()
        RegisterCustomPopupContainerEdit()
    End Sub

    Public Const CustomPopupEditName As String = "CustomPopupContainerEdit"

    Public Overrides ReadOnly Property EditorTypeName() As String
        Get
            Return CustomPopupEditName
        End Get
    End Property


    Dim popupContainer As PopupContainerControl
    Public Sub New()
        Dim categoriesControl As New CategoriesPopupContainerControl
        ' Row updates reported by the popup control reach myRowUpdated, which swaps in the new
        ' data table.
        AddHandler categoriesControl.myRowupdated, AddressOf myRowUpdated
        popupContainer = categoriesControl
        PopupControl = categoriesControl

        Me.AllowNullInput = DefaultBoolean.True
        Me.ShowPopupCloseButton = False

        Me.PopupSizeable = False
        Me.TextEditStyle = TextEditStyles.Standard
        Me.Tag = Me

        AddHandler Me.QueryPopUp, AddressOf OnQueryPopUp
    End Sub

    Public Property MyId() As Integer

    Public Overrides Sub Assign(ByVal item As RepositoryItem)
        BeginUpdate()
        Try
            MyBase.Assign(item)
            ' CType throws for an item of another type, so only a Nothing item reaches the early
            ' return, and EndUpdate still runs in Finally.
            Dim source As RepositoryItemCategoryPopupContainerEdit = CType(item, RepositoryItemCategoryPopupContainerEdit)
            If source Is Nothing Then
                Return
            End If

            DataSource = source.DataSource
            DisplayMember = source.DisplayMember
            ValueMember = source.ValueMember
            ResultsIndexPosition = source.ResultsIndexPosition
            ' Only the reference is copied, so both items share one dictionary.
            ResultsList = source.ResultsList
        Finally
            EndUpdate()
        End Try
    End Sub

    ''' <summary>
    ''' σε κάθε νέο dropdowmn
    ''' </summary>
    Protected Overrides Sub PreQueryDisplayText(ByVal e As DevExpress.XtraEditors.Controls.QueryDisplayTextEventArgs)
        ' With no data source, or a non-numeric value, the display text is left as the base
        ' produced it.
        If DataSource Is Nothing Then
        ElseIf e.EditValue IsNot Nothing AndAlso IsNumeric(e.EditValue) Then
            Dim tbl As DataTable = DataSource
            If tbl.Rows.Count = 0 Then Return

            ' Rows.Find searches by primary key, so the table needs one: an edit value of 7 shows
            ' the DisplayMember of the row keyed 7, and a missing row leaves the text unchanged.
            Dim r As DataRow = tbl.Rows.Find(CInt(e.EditValue))
            If r Is Nothing Then Return
            e.DisplayText = r(DisplayMember)
        End If
    End Sub

    Protected Overrides Sub PreQueryResultValue(ByVal e As DevExpress.XtraEditors.Controls.QueryResultValueEventArgs)
        ' The value in the event args is replaced by the owning edit's EditValue.
        e.Value = CType(OwnerEdit, CategoriesPopupContainerEdit).EditValue
    End Sub
    Public Shared Sub RegisterCustomPopupContainerEdit()
        EditorRegistrationInfo.Default.Editors.Add(New EditorClassInfo(CustomPopupEditName, GetType(CategoriesPopupContainerEdit), GetType(RepositoryItemCategoryPopupContainerEdit), GetType(PopupContainerEditViewInfo), New CustomButtonEditPainter, True))
    End Sub

    Property myRepo As RepositoryItemCategoryPopupContainerEdit
    Private Sub OnQueryPopUp(sender As Object, e As System.ComponentModel.CancelEventArgs)
        Dim edit As CategoriesPopupContainerEdit = CType(sender, CategoriesPopupContainerEdit)
        Dim rep As RepositoryItemCategoryPopupContainerEdit = edit.Properties
        ' myRowUpdated writes each new table into the item captured here as well as into this one.
        myRepo = edit.Properties 'the dropdown form has been displayed so we have all controls

    End Sub

    Private Sub myRowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs, d As DataTable)
        DataSource = d
        myRepo.DataSource = d

        ' Removing and then adding keeps a single subscription across repeated updates, so the
        ' captured item's DataSourceChanged is forwarded once per change.
        If myRepo IsNot Me Then
            RemoveHandler myRepo.DataSourceChanged, AddressOf myRepo_DataSourceChanged
            AddHandler myRepo.DataSourceChanged, AddressOf myRepo_DataSourceChanged
        End If
        RaiseEvent DataSourceChanged(d)
    End Sub
    Private Sub myRepo_DataSourceChanged(d As DataTable)
        RaiseEvent DataSourceChanged(d)
    End Sub

End Class
