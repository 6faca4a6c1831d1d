Imports DevExpress.XtraEditors

''' <summary>
''' The income/expense category editor of the income and expenses list: its value is a category ID
''' (ESODA_EKSODA_CATEGORIES), chosen, added or renamed in its CategoriesPopupContainerControl.
''' </summary>
Public Class CategoriesPopupContainerEdit
    Inherits PopupContainerEdit

    ''' <summary>Registers the editor before the first one makes its repository item.</summary>
    Shared Sub New()
        RepositoryItemCategoryPopupContainerEdit.RegisterCustomPopupContainerEdit()
    End Sub

    Private m_Callback As Action(Of DataTable)
    Private m_Control As CategoriesPopupContainerControl

    Public Overrides ReadOnly Property EditorTypeName() As String
        Get
            Return RepositoryItemCategoryPopupContainerEdit.CustomPopupEditName
        End Get
    End Property

    Public Shadows ReadOnly Property Properties As RepositoryItemCategoryPopupContainerEdit
        Get
            Return CType(MyBase.Properties, RepositoryItemCategoryPopupContainerEdit)
        End Get
    End Property

    ''' <summary>
    ''' Called with the categories table after the popup changed the categories, so the list that
    ''' edits with this editor can show them.
    ''' </summary>
    Public Property DatasourceChangedCallback As Action(Of DataTable)
        Get
            Return m_Callback
        End Get
        Set(ByVal value As Action(Of DataTable))
            m_Callback = value
            If m_Control Is Nothing Then
                m_Control = TryCast(Properties.PopupControl, CategoriesPopupContainerControl)
                If m_Control IsNot Nothing Then AddHandler m_Control.myRowupdated, AddressOf PopupControl_RowUpdated
            End If
        End Set
    End Property

    Private Sub PopupControl_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs, ByVal d As DataTable)
        Properties.DataSource = d
        If m_Callback IsNot Nothing Then m_Callback(d)
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso m_Control IsNot Nothing Then
            RemoveHandler m_Control.myRowupdated, AddressOf PopupControl_RowUpdated
            m_Control = Nothing
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
