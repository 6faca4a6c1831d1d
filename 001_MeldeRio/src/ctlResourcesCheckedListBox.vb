Imports FirebirdSql.Data.FirebirdClient

''' <summary>
''' The list of the appointment book's resources (providers) beside the scheduler. Unchecking a
''' resource hides its column and keeps it hidden (PROVIDERS.CHHIDE); Up and Down change the order
''' of the columns (PROVIDERS.LISTPOSITION) and raise ResourcesReordered, on which the book reloads
''' its providers.
''' </summary>
Public Class ctlResourcesCheckedListBox

    Public Event ResourcesReordered(ByVal sender As Object, ByVal e As EventArgs)

    Private Sub btnUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUp.Click
        MoveSelected(-1)
    End Sub

    Private Sub btnDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown.Click
        MoveSelected(1)
    End Sub

    ''' <summary>Moves the selected resource one place up (-1) or down (1) and saves the new order.</summary>
    Private Sub MoveSelected(ByVal iStep As Integer)
        Dim iFrom As Integer = ResourcesCheckedListBox.SelectedIndex
        Dim iTo As Integer = iFrom + iStep
        If iFrom < 0 OrElse iTo < 0 OrElse iTo >= ResourcesCheckedListBox.ResourceIds.Count Then Exit Sub
        Try
            Cursor.Current = Cursors.WaitCursor
            Dim lstIds As New List(Of Object)(ResourcesCheckedListBox.ResourceIds)
            Dim oId As Object = lstIds(iFrom)
            lstIds.RemoveAt(iFrom)
            lstIds.Insert(iTo, oId)
            For i As Integer = 0 To lstIds.Count - 1
                PubObjDB.ExecuteSQL("UPDATE PROVIDERS SET LISTPOSITION = @LISTPOSITION WHERE ID = @ID", {New FbParameter("@LISTPOSITION", i + 1), New FbParameter("@ID", CInt(lstIds(i)))})
            Next
            ResourcesCheckedListBox.SelectedIndex = iTo
            RaiseEvent ResourcesReordered(Me, EventArgs.Empty)
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' The checked list of the scheduler's resources, in the storage's order. It follows the
    ''' resources table the storage is bound to, so every reload of the providers shows again.
    ''' </summary>
    Public Class cResourcesCheckedList
        Inherits CheckedListBox
        Implements System.ComponentModel.ISupportInitialize

        Private m_Scheduler As DevExpress.XtraScheduler.SchedulerControl
        Private m_Table As DataTable
        Private Filling As Boolean
        Private RefreshPending As Boolean

        ''' <summary>The Id of each item's resource, by index.</summary>
        Public ReadOnly Property ResourceIds As New List(Of Object)

        Public Sub New()
            CheckOnClick = True
            IntegralHeight = False
        End Sub

        Public Property SchedulerControl As DevExpress.XtraScheduler.SchedulerControl
            Get
                Return m_Scheduler
            End Get
            Set(ByVal value As DevExpress.XtraScheduler.SchedulerControl)
                m_Scheduler = value
                HookTable()
            End Set
        End Property

        ''' <summary>Listens to the table the storage's resources come from.</summary>
        Private Sub HookTable()
            If m_Table IsNot Nothing Then
                RemoveHandler m_Table.RowChanged, AddressOf Table_Changed
                RemoveHandler m_Table.RowDeleted, AddressOf Table_Changed
                RemoveHandler m_Table.TableCleared, AddressOf Table_Changed
                m_Table = Nothing
            End If
            If m_Scheduler Is Nothing OrElse m_Scheduler.Storage Is Nothing Then Exit Sub
            Dim oSource As Object = m_Scheduler.Storage.Resources.DataSource
            If TypeOf oSource Is DataSet AndAlso CType(oSource, DataSet).Tables.Contains(m_Scheduler.Storage.Resources.DataMember) Then
                m_Table = CType(oSource, DataSet).Tables(m_Scheduler.Storage.Resources.DataMember)
            Else
                m_Table = TryCast(oSource, DataTable)
            End If
            If m_Table Is Nothing Then Exit Sub
            AddHandler m_Table.RowChanged, AddressOf Table_Changed
            AddHandler m_Table.RowDeleted, AddressOf Table_Changed
            AddHandler m_Table.TableCleared, AddressOf Table_Changed
        End Sub

        ''' <summary>
        ''' A reload changes many rows and then sets the resources' colours and hidden state, so the
        ''' list is filled once, after the reload is over.
        ''' </summary>
        Private Sub Table_Changed(ByVal sender As Object, ByVal e As EventArgs)
            If RefreshPending OrElse Not IsHandleCreated Then Exit Sub
            RefreshPending = True
            BeginInvoke(New MethodInvoker(AddressOf FillFromScheduler))
        End Sub

        ''' <summary>Fills the list from the scheduler's resources, keeping the selected place.</summary>
        Public Sub FillFromScheduler()
            RefreshPending = False
            If m_Scheduler Is Nothing OrElse m_Scheduler.Storage Is Nothing Then Exit Sub
            Dim iSelected As Integer = SelectedIndex
            Filling = True
            BeginUpdate()
            Try
                Items.Clear()
                ResourceIds.Clear()
                For i As Integer = 0 To m_Scheduler.Storage.Resources.Items.Count - 1
                    Dim r As DevExpress.XtraScheduler.Resource = m_Scheduler.Storage.Resources.Items(i)
                    Items.Add(r.Caption, r.Visible)
                    ResourceIds.Add(r.Id)
                Next
                If iSelected < Items.Count Then SelectedIndex = iSelected
            Finally
                EndUpdate()
                Filling = False
            End Try
        End Sub

        ''' <summary>Shows or hides the resource and saves the choice in PROVIDERS.CHHIDE.</summary>
        Protected Overrides Sub OnItemCheck(ByVal ice As ItemCheckEventArgs)
            MyBase.OnItemCheck(ice)
            If Filling OrElse m_Scheduler Is Nothing OrElse ice.Index >= ResourceIds.Count Then Exit Sub
            Try
                Dim bVisible As Boolean = (ice.NewValue = CheckState.Checked)
                Dim r As DevExpress.XtraScheduler.Resource = m_Scheduler.Storage.Resources.GetResourceById(ResourceIds(ice.Index))
                If r IsNot Nothing Then r.Visible = bVisible
                PubObjDB.ExecuteSQL("UPDATE PROVIDERS SET CHHIDE = @CHHIDE WHERE ID = @ID", {New FbParameter("@CHHIDE", If(bVisible, 0, 1)), New FbParameter("@ID", CInt(ResourceIds(ice.Index)))})
                m_Scheduler.Refresh()
            Catch ex As Exception
                PubObjErr.ShowBadError(ex, "")
            End Try
        End Sub

        Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
            MyBase.OnHandleCreated(e)
            HookTable()
            FillFromScheduler()
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

End Class
