' Stand-in for Infragistics.Win.UltraWinTabControl (a commercial tab control, not served by a
' registry here), as frmMain's chat tab strip uses it: an UltraTabControl on a WinForms TabControl
' whose tabs, kept by key, each wrap one TabPage.
Namespace Infragistics.Win.UltraWinTabControl
    Public Delegate Sub SelectedTabChangedEventHandler(ByVal sender As Object, ByVal e As SelectedTabChangedEventArgs)

    Public Class SelectedTabChangedEventArgs
        Inherits EventArgs
        ''' <summary>The tab now selected, or Nothing.</summary>
        Public ReadOnly Property Tab As UltraTab
        Public Sub New(ByVal oTab As UltraTab)
            Tab = oTab
        End Sub
    End Class

    ''' <summary>A tab strip whose tabs are UltraTab objects.</summary>
    Public Class UltraTabControl
        Inherits TabControl

        Public ReadOnly Property Tabs As UltraTabsCollection
        Public Event SelectedTabChanged As SelectedTabChangedEventHandler

        Public Sub New()
            Tabs = New UltraTabsCollection(Me)
        End Sub

        ''' <summary>The selected tab, or Nothing.</summary>
        Public Shadows Property SelectedTab As UltraTab
            Get
                Return Tabs.FirstOrDefault(Function(t) t.TabPage Is MyBase.SelectedTab)
            End Get
            Set(ByVal value As UltraTab)
                MyBase.SelectedTab = If(value Is Nothing, Nothing, value.TabPage)
            End Set
        End Property

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            RaiseEvent SelectedTabChanged(Me, New SelectedTabChangedEventArgs(SelectedTab))
        End Sub
    End Class

    ''' <summary>One tab: a key, a caption and the page it shows.</summary>
    Public Class UltraTab
        Private ReadOnly oControl As UltraTabControl

        Public ReadOnly Property Key As String
        Public ReadOnly Property TabPage As TabPage = New TabPage
        Public Property Tag As Object

        Friend Sub New(ByVal ctl As UltraTabControl, ByVal sKey As String, ByVal sText As String)
            oControl = ctl
            Key = sKey
            TabPage.Text = sText
        End Sub

        Public Property Text As String
            Get
                Return TabPage.Text
            End Get
            Set(ByVal value As String)
                TabPage.Text = value
            End Set
        End Property

        ''' <summary>Whether this is the selected tab; setting True selects it.</summary>
        Public Property Selected As Boolean
            Get
                Return oControl.SelectedTab Is Me
            End Get
            Set(ByVal value As Boolean)
                If value Then oControl.SelectedTab = Me
            End Set
        End Property
    End Class

    ''' <summary>The tabs of an UltraTabControl, in order.</summary>
    Public Class UltraTabsCollection
        Implements IEnumerable(Of UltraTab)

        Private ReadOnly oControl As UltraTabControl
        Private ReadOnly lstTabs As New List(Of UltraTab)

        Friend Sub New(ByVal ctl As UltraTabControl)
            oControl = ctl
        End Sub

        ''' <summary>Adds a tab at the end.</summary>
        Public Function Add(Optional ByVal sKey As String = "", Optional ByVal sText As String = "") As UltraTab
            Dim oTab As New UltraTab(oControl, sKey, sText)
            lstTabs.Add(oTab)
            oControl.TabPages.Add(oTab.TabPage)
            Return oTab
        End Function

        Public Sub Remove(ByVal oTab As UltraTab)
            lstTabs.Remove(oTab)
            oControl.TabPages.Remove(oTab.TabPage)
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return lstTabs.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal iIndex As Integer) As UltraTab
            Get
                Return lstTabs(iIndex)
            End Get
        End Property

        ''' <summary>The tab with the key; a missing key throws.</summary>
        Default Public ReadOnly Property Item(ByVal sKey As String) As UltraTab
            Get
                Dim oTab As UltraTab = lstTabs.FirstOrDefault(Function(t) t.Key = sKey)
                If oTab Is Nothing Then Throw New KeyNotFoundException("No tab with key " & sKey)
                Return oTab
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator(Of UltraTab) Implements IEnumerable(Of UltraTab).GetEnumerator
            Return lstTabs.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return lstTabs.GetEnumerator()
        End Function
    End Class
End Namespace
