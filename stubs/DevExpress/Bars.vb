' Stand-in for the vendor's DevExpress.XtraBars and DevExpress.XtraBars.Docking namespaces (the library
' can't be had here): bars and their items, shown as WinForms ToolStrips, menus and context menus.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraBars

    Public Enum BarItemVisibility
        Always = 0
        Never
        OnlyInCustomizing
        OnlyInRuntime
    End Enum

    Public Enum BarDockStyle
        None = 0
        Left
        Top
        Right
        Bottom
        Standalone
    End Enum

    Public Enum BarCanDockStyle
        All = 0
        Floating
        Left
        Top
        Right
        Bottom
        Standalone
    End Enum

    Public Enum BarButtonStyle
        [Default] = 0
        Check
        DropDown
        CheckDropDown
    End Enum

    Public Enum BarLinkUserDefines
        None = 0
        Caption
        Glyph
        PaintStyle
        Width
    End Enum

    Public Enum BarItemPaintStyle
        Standard = 0
        Caption
        CaptionInMenu
        CaptionGlyph
    End Enum

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public Sub New(item As BarItem, link As BarItemLink)
            Me.Item = item
            Me.Link = link
        End Sub
        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property Link As BarItemLink
    End Class
    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    Public Class HighlightedLinkChangedEventArgs
        Inherits EventArgs
        Public Sub New(link As BarItemLink, prevLink As BarItemLink)
            Me.Link = link
            Me.PrevLink = prevLink
        End Sub
        Public ReadOnly Property Link As BarItemLink
        Public ReadOnly Property PrevLink As BarItemLink
    End Class
    Public Delegate Sub HighlightedLinkChangedEventHandler(sender As Object, e As HighlightedLinkChangedEventArgs)

    Public Class ListItemClickEventArgs
        Inherits EventArgs
        Public Sub New(item As BarItem, index As Integer)
            Me.Item = item
            Me.Index = index
        End Sub
        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property Index As Integer
    End Class
    Public Delegate Sub ListItemClickEventHandler(sender As Object, e As ListItemClickEventArgs)

    ''' <summary>Where an item shows on a bar or in a menu.</summary>
    Public Class BarItemLink
        Friend Sub New(item As BarItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As BarItem
        Public Property BeginGroup As Boolean
        Public Property Visible As Boolean = True
        Public Property Width As Integer
        Public Property UserCaption As String = ""
        ''' <summary>The ToolStripItem that shows this link at present.</summary>
        Friend View As ToolStripItem
        Public ReadOnly Property Caption As String
            Get
                Return If(UserCaption <> "", UserCaption, Item.Caption)
            End Get
        End Property
        Public ReadOnly Property Manager As BarManager
            Get
                Return Item.Manager
            End Get
        End Property
        ''' <summary>Screen bounds of the link's view.</summary>
        Public ReadOnly Property ScreenBounds As Rectangle
            Get
                If View Is Nothing OrElse View.Owner Is Nothing Then Return Rectangle.Empty
                Return View.Owner.RectangleToScreen(View.Bounds)
            End Get
        End Property
    End Class

    Public Class BarButtonItemLink
        Inherits BarItemLink
        Friend Sub New(item As BarItem)
            MyBase.New(item)
        End Sub
    End Class

    Public Class BarEditItemLink
        Inherits BarItemLink
        Friend Editor As Control
        Friend Sub New(item As BarItem)
            MyBase.New(item)
        End Sub
        ''' <summary>Takes the in-place editor's value into the item.</summary>
        Public Sub PostEditor()
            If Editor IsNot Nothing Then CType(Item, BarEditItem).EditValue = CObj(Editor).EditValue
        End Sub
    End Class

    Public Class BarItemLinkCollection
        Inherits System.Collections.ObjectModel.Collection(Of BarItemLink)
        Public Overloads Function Add(item As BarItem) As BarItemLink
            Return Add(item, False)
        End Function
        Public Overloads Function Add(item As BarItem, beginGroup As Boolean) As BarItemLink
            Dim link = item.CreateLink()
            link.BeginGroup = beginGroup
            MyBase.Add(link)
            Return link
        End Function
        ''' <summary>Called after a link is added or removed.</summary>
        Friend Changed As Action
        Protected Overrides Sub InsertItem(index As Integer, item As BarItemLink)
            MyBase.InsertItem(index, item)
            If Changed IsNot Nothing Then Changed()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            If Changed IsNot Nothing Then Changed()
        End Sub
    End Class

    ''' <summary>A link as the Designer describes it.</summary>
    Public Class LinkPersistInfo
        Public Sub New()
        End Sub
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
        Public Sub New(item As BarItem, beginGroup As Boolean)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub
        ''' <summary>
        ''' The mostRecentlyUsed argument is dropped in this stub, while the library's
        ''' LinkPersistInfo keeps it.
        ''' </summary>
        Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, caption As String, beginGroup As Boolean, visible As Boolean, mostRecentlyUsed As Boolean, width As Integer)
            Me.Item = item
            Me.UserDefine = userDefine
            Me.Caption = caption
            Me.BeginGroup = beginGroup
            Me.Visible = visible
            Me.Width = width
        End Sub
        Public Property Item As BarItem
        Public Property UserDefine As BarLinkUserDefines
        Public Property Caption As String = ""
        Public Property BeginGroup As Boolean
        Public Property Visible As Boolean = True
        Public Property Width As Integer
    End Class

    ''' <summary>Links described by LinkPersistInfo, turned into the owner's ItemLinks.</summary>
    Public Class LinksInfo
        Inherits System.Collections.ObjectModel.Collection(Of LinkPersistInfo)
        Private ReadOnly target As BarItemLinkCollection
        Friend Sub New(target As BarItemLinkCollection)
            Me.target = target
        End Sub
        Public Sub AddRange(infos As LinkPersistInfo())
            For Each i In infos
                Add(i)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, info As LinkPersistInfo)
            MyBase.InsertItem(index, info)
            If info.Item Is Nothing Then Return
            Dim link = target.Add(info.Item, info.BeginGroup)
            link.Visible = info.Visible
            link.Width = info.Width
            If info.UserDefine = BarLinkUserDefines.Caption Then link.UserCaption = info.Caption
        End Sub
    End Class

    ''' <summary>A command of a bar or menu; its links show it as ToolStripItems.</summary>
    Public Class BarItem
        Inherits Component
        Private m_caption As String = ""
        Private m_enabled As Boolean = True
        Private m_visibility As BarItemVisibility
        Private m_glyph As Image
        Private m_hint As String = ""
        Private m_paintStyle As BarItemPaintStyle
        Friend ReadOnly LinkList As New List(Of BarItemLink)

        Public Sub New()
            AddHandler Appearance.ForeColorChanged, Sub() UpdateViews()
        End Sub

        Public Property Name As String = ""
        Public Property Id As Integer
        Public Property Tag As Object
        Public Property Manager As BarManager
        ''' <summary>
        ''' SuperTip is only stored in this stub and never shown, so hovering a link shows the Hint
        ''' or caption as a plain ToolStrip tooltip instead; DevExpress shows the super tooltip.
        ''' </summary>
        Public Property SuperTip As SuperToolTip
        Public Property Border As XtraEditors.Controls.BorderStyles
        Public Property TextAlignment As StringAlignment
        Public ReadOnly Property Appearance As New BarItemAppearance
        Public Event ItemClick As ItemClickEventHandler

        Public Property Caption As String
            Get
                Return m_caption
            End Get
            Set(value As String)
                m_caption = If(value, "")
                UpdateViews()
            End Set
        End Property
        Public Property Enabled As Boolean
            Get
                Return m_enabled
            End Get
            Set(value As Boolean)
                m_enabled = value
                UpdateViews()
            End Set
        End Property
        Public Property Visibility As BarItemVisibility
            Get
                Return m_visibility
            End Get
            Set(value As BarItemVisibility)
                m_visibility = value
                UpdateViews()
            End Set
        End Property
        Public Property Glyph As Image
            Get
                Return m_glyph
            End Get
            Set(value As Image)
                m_glyph = value
                UpdateViews()
            End Set
        End Property
        Public Property Hint As String
            Get
                Return m_hint
            End Get
            Set(value As String)
                m_hint = If(value, "")
                UpdateViews()
            End Set
        End Property
        Public Property PaintStyle As BarItemPaintStyle
            Get
                Return m_paintStyle
            End Get
            Set(value As BarItemPaintStyle)
                m_paintStyle = value
                UpdateViews()
            End Set
        End Property

        ''' <summary>The item's links, on all bars and menus.</summary>
        Public ReadOnly Property Links As IList(Of BarItemLink)
            Get
                Return LinkList.AsReadOnly()
            End Get
        End Property

        Friend Overridable Function CreateLink() As BarItemLink
            Dim l As New BarItemLink(Me)
            LinkList.Add(l)
            Return l
        End Function

        ''' <summary>Makes the ToolStripItem that shows a link (in a menu or on a bar).</summary>
        Friend Overridable Function CreateView(link As BarItemLink, inMenu As Boolean) As ToolStripItem
            Dim v As ToolStripItem = If(inMenu, CType(New ToolStripMenuItem, ToolStripItem), New ToolStripButton)
            AddHandler v.Click, Sub() PerformClick(link)
            Return v
        End Function

        Friend Function MakeView(link As BarItemLink, inMenu As Boolean) As ToolStripItem
            Dim v = CreateView(link, inMenu)
            link.View = v
            v.Tag = link
            AddHandler v.MouseEnter, Sub() If Manager IsNot Nothing Then Manager.OnLinkHighlighted(link)
            ApplyView(link, v)
            Return v
        End Function

        Protected Friend Overridable Sub ApplyView(link As BarItemLink, v As ToolStripItem)
            If Not TypeOf v Is ToolStripControlHost Then v.Text = link.Caption ' an editor shows its value, not the caption
            v.Enabled = m_enabled
            v.Visible = link.Visible AndAlso (m_visibility = BarItemVisibility.Always OrElse m_visibility = BarItemVisibility.OnlyInRuntime)
            v.Image = m_glyph
            v.ToolTipText = If(m_hint <> "", m_hint, link.Caption)
            If Not Appearance.ForeColor.IsEmpty Then v.ForeColor = Appearance.ForeColor
            If Not TypeOf v Is ToolStripMenuItem AndAlso Not TypeOf v Is ToolStripControlHost Then
                v.DisplayStyle = If(m_glyph Is Nothing OrElse m_paintStyle = BarItemPaintStyle.CaptionGlyph OrElse m_paintStyle = BarItemPaintStyle.Caption,
                                    If(m_glyph Is Nothing OrElse m_paintStyle = BarItemPaintStyle.Caption, ToolStripItemDisplayStyle.Text, ToolStripItemDisplayStyle.ImageAndText),
                                    ToolStripItemDisplayStyle.Image)
            End If
        End Sub

        Friend Sub UpdateViews()
            For Each l In LinkList
                If l.View IsNot Nothing AndAlso Not l.View.IsDisposed Then ApplyView(l, l.View)
            Next
        End Sub

        ''' <summary>Raises ItemClick on the item and on its manager.</summary>
        Public Sub PerformClick()
            PerformClick(If(LinkList.Count > 0, LinkList(0), Nothing))
        End Sub
        Friend Overridable Sub PerformClick(link As BarItemLink)
            If Not m_enabled Then Return
            Dim e As New ItemClickEventArgs(Me, link)
            If Manager IsNot Nothing Then Manager.PressedLink = link
            Try
                RaiseEvent ItemClick(Me, e)
                If Manager IsNot Nothing Then Manager.RaiseItemClick(e)
            Finally
                If Manager IsNot Nothing Then Manager.PressedLink = Nothing
            End Try
        End Sub
    End Class

    ''' <summary>The appearance of a bar item: its fore colour is shown.</summary>
    Public Class BarItemAppearance
        Inherits AppearanceObject
        Friend Event ForeColorChanged As Action
        Public Shadows Property ForeColor As Color
            Get
                Return MyBase.ForeColor
            End Get
            Set(value As Color)
                MyBase.ForeColor = value
                RaiseEvent ForeColorChanged()
            End Set
        End Property
    End Class

    Public Class BarButtonItem
        Inherits BarItem
        Public Sub New()
        End Sub
        Public Sub New(manager As BarManager, caption As String)
            Me.Manager = manager
            Me.Caption = caption
            If manager IsNot Nothing Then manager.Items.Add(Me)
        End Sub
        Public Property ButtonStyle As BarButtonStyle
        Public Property DropDownControl As Object
        ''' <summary>
        ''' In this stub Down is only stored: a click never toggles it and no view draws the button
        ''' as pressed. In DevExpress, a button whose ButtonStyle is Check flips Down on each click.
        ''' </summary>
        Public Property Down As Boolean
        Public Property GroupIndex As Integer

        Friend Overrides Function CreateLink() As BarItemLink
            Dim l As New BarButtonItemLink(Me)
            LinkList.Add(l)
            Return l
        End Function

        ''' <summary>With a PopupMenu as drop-down, the arrow part opens it (the link as its Activator).</summary>
        Friend Overrides Function CreateView(link As BarItemLink, inMenu As Boolean) As ToolStripItem
            Dim menu = TryCast(DropDownControl, PopupMenu)
            If inMenu OrElse menu Is Nothing OrElse ButtonStyle = BarButtonStyle.Default OrElse ButtonStyle = BarButtonStyle.Check Then Return MyBase.CreateView(link, inMenu)
            Dim sb As New ToolStripSplitButton
            AddHandler sb.ButtonClick, Sub() PerformClick(link)
            AddHandler sb.MouseDown, Sub(s, e)
                                         If e.X >= sb.DropDownButtonBounds.Left Then menu.ShowPopup(sb.Owner.PointToScreen(New Point(sb.Bounds.Left, sb.Bounds.Bottom)), link)
                                     End Sub
            Return sb
        End Function
    End Class

    Public Class BarStaticItem
        Inherits BarItem
        Public Property AutoSize As BarStaticItemSize
        Public Property Width As Integer
        Friend Overrides Function CreateView(link As BarItemLink, inMenu As Boolean) As ToolStripItem
            Return New ToolStripLabel
        End Function
    End Class

    Public Enum BarStaticItemSize
        Content = 0
        None
        Spring
    End Enum

    ''' <summary>An editor on a bar: Edit (a RepositoryItem) makes the editor, EditValue is kept in step with it.</summary>
    Public Class BarEditItem
        Inherits BarItem
        Private m_value As Object
        Public Property Edit As RepositoryItem
        Public Property EditHeight As Integer
        Public Property Width As Integer = 100
        Public Property AutoFillWidth As Boolean
        Public Event EditValueChanged As EventHandler

        Public Property EditValue As Object
            Get
                Return m_value
            End Get
            Set(value As Object)
                If XtraEditors.EditCore.SameValue(m_value, value) Then Return
                m_value = value
                For Each l In LinkList.OfType(Of BarEditItemLink)()
                    If l.Editor IsNot Nothing AndAlso Not XtraEditors.EditCore.SameValue(CObj(l.Editor).EditValue, value) Then CObj(l.Editor).EditValue = value
                Next
                RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Friend Overrides Function CreateLink() As BarItemLink
            Dim l As New BarEditItemLink(Me)
            LinkList.Add(l)
            Return l
        End Function

        Friend Overrides Function CreateView(link As BarItemLink, inMenu As Boolean) As ToolStripItem
            Dim el = CType(link, BarEditItemLink)
            Dim ed As Control = If(Edit Is Nothing, New XtraEditors.TextEdit(), Edit.CreateEditor())
            el.Editor = ed
            CObj(ed).EditValue = m_value
            Dim w = If(link.Width > 0, link.Width, Width)
            ed.Width = w
            ed.MinimumSize = New Size(w, 0) ' Mono's ToolStripControlHost would shrink the editor to a few pixels
            Dim changed As EventHandler = Sub(s, e)
                                              If Manager IsNot Nothing Then Manager.ActiveEditItemLink = el
                                              EditValue = CObj(ed).EditValue
                                          End Sub
            Dim ev = ed.GetType().GetEvent("EditValueChanged")
            If ev IsNot Nothing Then ev.AddEventHandler(ed, changed)
            Return New ToolStripControlHost(ed) With {.AutoSize = False, .Width = w}
        End Function

        ''' <summary>Shows the item's value in its editors again.</summary>
        Public Sub Refresh()
            For Each l In LinkList.OfType(Of BarEditItemLink)()
                If l.Editor IsNot Nothing Then
                    CObj(l.Editor).EditValue = m_value
                    l.Editor.Refresh()
                End If
            Next
        End Sub
    End Class

    ''' <summary>A menu of links; GetItemData is raised each time before it opens.</summary>
    Public Class BarSubItem
        Inherits BarItem
        Public Sub New()
            LinksPersistInfo = New LinksInfo(ItemLinks)
        End Sub
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
        Public ReadOnly Property LinksPersistInfo As LinksInfo
        Public Event GetItemData As EventHandler
        Public Event Popup As EventHandler

        Friend Overrides Function CreateView(link As BarItemLink, inMenu As Boolean) As ToolStripItem
            Dim v As ToolStripDropDownItem = If(inMenu, CType(New ToolStripMenuItem, ToolStripDropDownItem), New ToolStripDropDownButton)
            v.DropDownItems.Add(New ToolStripSeparator)
            AddHandler v.DropDownOpening, Sub()
                                              RaiseEvent GetItemData(Me, EventArgs.Empty)
                                              RaiseEvent Popup(Me, EventArgs.Empty)
                                              FillDropDown(v)
                                          End Sub
            Return v
        End Function

        Protected Friend Overridable Sub FillDropDown(v As ToolStripDropDownItem)
            v.DropDownItems.Clear()
            BarManager.AddViews(v.DropDownItems, ItemLinks, True)
            If v.DropDownItems.Count = 0 Then v.DropDownItems.Add(New ToolStripMenuItem("(none)") With {.Enabled = False})
        End Sub
    End Class

    ''' <summary>Links shown in place of the item, in the menu it stands in.</summary>
    Public Class BarLinkContainerItem
        Inherits BarSubItem
    End Class

    ''' <summary>A menu of strings; ListItemClick tells which was chosen.</summary>
    Public Class BarListItem
        Inherits BarSubItem
        Public ReadOnly Property Strings As New Specialized.StringCollection
        Public Property ItemIndex As Integer = -1
        Public Property ShowChecks As Boolean
        Public Event ListItemClick As ListItemClickEventHandler
        Protected Friend Overrides Sub FillDropDown(v As ToolStripDropDownItem)
            v.DropDownItems.Clear()
            For i = 0 To Strings.Count - 1
                Dim idx = i
                v.DropDownItems.Add(New ToolStripMenuItem(Strings(i), Nothing, Sub()
                                                                                  ItemIndex = idx
                                                                                  RaiseEvent ListItemClick(Me, New ListItemClickEventArgs(Me, idx))
                                                                              End Sub) With {.Checked = ShowChecks AndAlso i = ItemIndex})
            Next
        End Sub
    End Class

    ''' <summary>A menu of the MDI child windows of the manager's form; a click activates one.</summary>
    Public Class BarMdiChildrenListItem
        Inherits BarSubItem
        Protected Friend Overrides Sub FillDropDown(v As ToolStripDropDownItem)
            v.DropDownItems.Clear()
            Dim f = TryCast(If(Manager Is Nothing, Nothing, Manager.Form), Form)
            If f Is Nothing Then Return
            For Each child In f.MdiChildren
                Dim c = child
                v.DropDownItems.Add(New ToolStripMenuItem(c.Text, Nothing, Sub() c.Activate()) With {.Checked = c Is f.ActiveMdiChild})
            Next
        End Sub
    End Class

    ''' <summary>A menu of the manager's bars; a click shows or hides one.</summary>
    Public Class BarToolbarsListItem
        Inherits BarSubItem
        Protected Friend Overrides Sub FillDropDown(v As ToolStripDropDownItem)
            v.DropDownItems.Clear()
            If Manager Is Nothing Then Return
            For Each b In Manager.Bars
                Dim bar = b
                v.DropDownItems.Add(New ToolStripMenuItem(If(bar.Text <> "", bar.Text, bar.BarName), Nothing, Sub() bar.Visible = Not bar.Visible) With {.Checked = bar.Visible})
            Next
        End Sub
    End Class

    Public Class OptionsBar
        Public Property AllowQuickCustomization As Boolean = True
        Public Property DrawDragBorder As Boolean = True
        ''' <summary>
        ''' MultiLine, UseWholeRow and DrawSizeGrip are never read in this stub, so a bar never
        ''' wraps, stretches across its row or draws a size grip, unlike DevExpress, where these
        ''' options govern exactly that.
        ''' </summary>
        Public Property MultiLine As Boolean
        Public Property UseWholeRow As Boolean
        Public Property DrawSizeGrip As Boolean
    End Class

    ''' <summary>A toolbar, main menu or status bar of a BarManager.</summary>
    Public Class Bar
        Inherits Component
        Private m_visible As Boolean = True
        Friend Strip As ToolStrip

        Public Sub New()
            LinksPersistInfo = New LinksInfo(ItemLinks)
            ItemLinks.Changed = AddressOf ShowLinks
        End Sub
        Public Sub New(manager As BarManager)
            Me.New()
            Me.Manager = manager
        End Sub
        ''' <summary>Once the bar is built, shows its links again (links added or removed while the program runs).</summary>
        Private Sub ShowLinks()
            If Strip Is Nothing Then Return
            Dim old = Strip.Items.Cast(Of ToolStripItem)().ToList()
            Strip.Items.Clear()
            old.ForEach(Sub(v) v.Dispose())
            BarManager.AddViews(Strip.Items, ItemLinks, False)
        End Sub
        Public Sub New(manager As BarManager, name As String)
            Me.New(manager)
            BarName = name
            Text = name
        End Sub
        Public Property Manager As BarManager
        Public Property BarName As String = ""
        Public Property Text As String = ""
        ''' <summary>
        ''' In this stub DockCol is never read and DockRow only sets the order in which BuildBars
        ''' adds strips, so neither places a bar at a column or row the way DevExpress does.
        ''' </summary>
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property DockStyle As BarDockStyle
        Public Property CanDockStyle As BarCanDockStyle
        Public Property BarItemHorzIndent As Integer
        Public Property StandaloneBarDockControl As StandaloneBarDockControl
        Public ReadOnly Property OptionsBar As New OptionsBar
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
        Public ReadOnly Property LinksPersistInfo As LinksInfo
        Public Property Visible As Boolean
            Get
                Return m_visible
            End Get
            Set(value As Boolean)
                m_visible = value
                If Strip IsNot Nothing Then
                    Strip.Visible = value
                    Dim dc = TryCast(Strip.Parent, BarDockControl)
                    If dc IsNot Nothing Then dc.FitToBars()
                End If
            End Set
        End Property
        Public Sub AddItem(item As BarItem)
            ItemLinks.Add(item)
        End Sub
    End Class

    Public Class BarAndDockingControllerPropertiesBar
        Public Property AllowLinkLighting As Boolean = True
    End Class

    Public Class BarAndDockingController
        Inherits Component
        Implements ISupportInitialize
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        ''' <summary>
        ''' This stub never applies the controller's LookAndFeel or PropertiesBar to any bar, and
        ''' BeginInit and EndInit do nothing. In DevExpress, a controller assigned to managers
        ''' styles their bars and docks.
        ''' </summary>
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public ReadOnly Property PropertiesBar As New BarAndDockingControllerPropertiesBar
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>The strip of bars at one edge of the form.</summary>
    Public Class BarDockControl
        Inherits Panel
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property Manager As BarManager

        ''' <summary>Takes the height (or width, at the sides) of the shown bars it holds.</summary>
        Friend Sub FitToBars()
            Dim strips = Controls.OfType(Of ToolStrip)().Where(Function(t) TypeOf t.Tag Is Bar AndAlso CType(t.Tag, Bar).Visible).ToList()
            AutoSize = False
            If Dock = DockStyle.Left OrElse Dock = DockStyle.Right Then
                Width = strips.Sum(Function(t) t.PreferredSize.Width)
            Else
                Height = strips.Sum(Function(t) t.PreferredSize.Height)
            End If
        End Sub
    End Class

    ''' <summary>A place on the form for bars docked Standalone.</summary>
    Public Class StandaloneBarDockControl
        Inherits BarDockControl
        Public Property AutoSizeInLayoutControl As Boolean
    End Class

    Public Class BarItems
        Inherits System.Collections.ObjectModel.Collection(Of BarItem)
        Private ReadOnly manager As BarManager
        Friend Sub New(manager As BarManager)
            Me.manager = manager
        End Sub
        Public Sub AddRange(items As BarItem())
            For Each i In items
                Add(i)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As BarItem)
            item.Manager = manager
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    Public Class Bars
        Inherits System.Collections.ObjectModel.Collection(Of Bar)
        Private ReadOnly manager As BarManager
        Friend Sub New(manager As BarManager)
            Me.manager = manager
        End Sub
        Public Sub AddRange(bars As Bar())
            For Each b In bars
                Add(b)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, bar As Bar)
            bar.Manager = manager
            MyBase.InsertItem(index, bar)
        End Sub
        Default Public Overloads ReadOnly Property Item(barName As String) As Bar
            Get
                Return Me.FirstOrDefault(Function(b) b.BarName = barName)
            End Get
        End Property
    End Class

    Public Class RepositoryItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of RepositoryItem)
        Public Sub AddRange(items As RepositoryItem())
            For Each i In items
                Add(i)
            Next
        End Sub
    End Class

    ''' <summary>Owns the bars and items of a form and shows each bar as a ToolStrip in its dock control.</summary>
    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize

        ''' <summary>Times the tooltips of the links (read by the program through reflection).</summary>
        Private selectionInfo As New ViewInfo.BarSelectionInfo
        Private initializing As Boolean
        Private highlighted As BarItemLink

        Public Sub New()
            Bars = New Bars(Me)
            Items = New BarItems(Me)
        End Sub
        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property Bars As Bars
        Public ReadOnly Property Items As BarItems
        Public ReadOnly Property DockControls As New List(Of BarDockControl)
        Public ReadOnly Property RepositoryItems As New RepositoryItemCollection
        Public Property Form As Control
        Public Property MainMenu As Bar
        Public Property StatusBar As Bar
        Public Property Controller As BarAndDockingController
        Public Property Images As Object
        Public Property MaxItemId As Integer
        ''' <summary>
        ''' These four flags are stored and never read in this stub, so no customization form,
        ''' quick-customization button or toolbars popup ever appears; in DevExpress they switch
        ''' those features on or off.
        ''' </summary>
        Public Property AllowCustomization As Boolean = True
        Public Property AllowMoveBarOnToolbar As Boolean = True
        Public Property AllowQuickCustomization As Boolean = True
        Public Property AllowShowToolbarsPopup As Boolean = True
        ''' <summary>The link being clicked, during ItemClick.</summary>
        Public Property PressedLink As BarItemLink
        ''' <summary>The edit link whose editor changed last.</summary>
        Public Property ActiveEditItemLink As BarEditItemLink

        Public Event ItemClick As ItemClickEventHandler
        Public Event HighlightedLinkChanged As HighlightedLinkChangedEventHandler

        Friend Sub RaiseItemClick(e As ItemClickEventArgs)
            RaiseEvent ItemClick(Me, e)
        End Sub

        Friend Sub OnLinkHighlighted(link As BarItemLink)
            If link Is highlighted Then Return
            Dim prev = highlighted
            highlighted = link
            RaiseEvent HighlightedLinkChanged(Me, New HighlightedLinkChangedEventArgs(link, prev))
        End Sub

        ''' <summary>Clicks the item in code, as the user would.</summary>
        Public Sub PerformClick(item As BarItem)
            If item IsNot Nothing Then item.PerformClick()
        End Sub

        ''' <summary>Adds the views of the links to a ToolStrip item list (separators for BeginGroup).</summary>
        Friend Shared Sub AddViews(target As ToolStripItemCollection, links As IEnumerable(Of BarItemLink), inMenu As Boolean)
            For Each l In links
                If TypeOf l.Item Is BarLinkContainerItem AndAlso inMenu Then
                    AddViews(target, CType(l.Item, BarLinkContainerItem).ItemLinks, True)
                    Continue For
                End If
                If l.BeginGroup AndAlso target.Count > 0 Then target.Add(New ToolStripSeparator)
                target.Add(l.Item.MakeView(l, inMenu))
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            initializing = False
            BuildBars()
        End Sub

        ''' <summary>Puts each bar, as a ToolStrip, into the dock control of its side.</summary>
        Public Sub BuildBars()
            Dim sides = {DockStyle.Top, DockStyle.Bottom, DockStyle.Left, DockStyle.Right}
            Dim k = 0
            For Each dc In DockControls
                dc.Manager = Me
                If Not TypeOf dc Is StandaloneBarDockControl AndAlso dc.Dock = DockStyle.None AndAlso k < sides.Length Then dc.Dock = sides(k)
                If Not TypeOf dc Is StandaloneBarDockControl Then k += 1
            Next
            For Each bar In Bars.OrderByDescending(Function(b) b.DockRow)
                If bar.Strip IsNot Nothing Then
                    bar.Strip.Parent = Nothing
                    bar.Strip.Dispose()
                End If
                Dim ts As ToolStrip
                If bar Is MainMenu Then
                    ts = New MenuStrip
                ElseIf bar Is StatusBar OrElse bar.DockStyle = BarDockStyle.Bottom Then
                    ts = New StatusStrip With {.SizingGrip = False}
                Else
                    ts = New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden}
                End If
                ts.Text = bar.Text
                ts.Name = bar.BarName
                ts.Tag = bar
                AddViews(ts.Items, bar.ItemLinks, False)
                bar.Strip = ts
                ts.Visible = bar.Visible
                Dim host As Control = Nothing
                If bar.DockStyle = BarDockStyle.Standalone Then
                    host = bar.StandaloneBarDockControl
                Else
                    Dim want = If(bar.DockStyle = BarDockStyle.Bottom, DockStyle.Bottom, If(bar.DockStyle = BarDockStyle.Left, DockStyle.Left, If(bar.DockStyle = BarDockStyle.Right, DockStyle.Right, DockStyle.Top)))
                    host = DockControls.FirstOrDefault(Function(d) Not TypeOf d Is StandaloneBarDockControl AndAlso d.Dock = want)
                End If
                If host Is Nothing Then host = Form
                If host Is Nothing Then Continue For
                If bar.DockStyle = BarDockStyle.Left OrElse bar.DockStyle = BarDockStyle.Right Then
                    ts.Dock = DockStyle.Left
                    ts.LayoutStyle = ToolStripLayoutStyle.VerticalStackWithOverflow
                Else
                    ts.Dock = If(host Is Form AndAlso bar.DockStyle = BarDockStyle.Bottom, DockStyle.Bottom, DockStyle.Top)
                End If
                host.Controls.Add(ts)
            Next
            For Each dc In DockControls
                dc.FitToBars()
            Next
        End Sub

        ''' <summary>Saves which bars are shown, as XML.</summary>
        Public Sub SaveLayoutToStream(stream As IO.Stream)
            ' This stub writes only each bar's name and visibility, in a format of its own.
            ' DevExpress's layout saving also records where bars are docked and positioned, so
            ' files from either side carry different data.
            Dim doc As New XElement("BarManager", Bars.Select(Function(b) New XElement("Bar", New XAttribute("Name", b.BarName), New XAttribute("Visible", b.Visible))))
            Dim w As New IO.StreamWriter(stream)
            w.Write(doc.ToString())
            w.Flush()
        End Sub
        Public Sub RestoreLayoutFromStream(stream As IO.Stream)
            Dim doc = XElement.Load(stream)
            For Each e In doc.Elements("Bar")
                Dim b = Bars(CStr(e.Attribute("Name")))
                If b IsNot Nothing Then b.Visible = CBool(e.Attribute("Visible"))
            Next
        End Sub
        Public Sub SaveLayoutToXml(path As String)
            Using fs As New IO.FileStream(path, IO.FileMode.Create)
                SaveLayoutToStream(fs)
            End Using
        End Sub
        Public Sub RestoreLayoutFromXml(path As String)
            Using fs As New IO.FileStream(path, IO.FileMode.Open)
                RestoreLayoutFromStream(fs)
            End Using
        End Sub
    End Class

    ''' <summary>A context menu of links; Activator is the link that opened it.</summary>
    Public Class PopupMenu
        Inherits ContextMenuStrip
        Implements ISupportInitialize
        Private m_opened As Boolean

        ''' <summary>
        ''' Here PopupMenu is a WinForms ContextMenuStrip, so it also carries that class's Items,
        ''' Show, Close and events; DevExpress's PopupMenu is a bar component, not a ToolStrip.
        ''' </summary>
        Public Sub New()
            LinksPersistInfo = New LinksInfo(ItemLinks)
        End Sub
        Public Sub New(container As IContainer)
            MyBase.New(container)
            LinksPersistInfo = New LinksInfo(ItemLinks)
        End Sub
        Public Property Manager As BarManager
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
        Public ReadOnly Property LinksPersistInfo As LinksInfo
        ''' <summary>What opened the menu: a link, a control, or Nothing.</summary>
        Public Property Activator As Object
        Public Shadows ReadOnly Property Opened As Boolean
            Get
                Return m_opened
            End Get
        End Property
        Public Event BeforePopup As CancelEventHandler
        Public Event CloseUp As EventHandler

        Public Sub AddItem(item As BarItem)
            ItemLinks.Add(item)
        End Sub

        Public Sub ShowPopup(screenPoint As Point)
            ShowPopup(screenPoint, Nothing)
        End Sub
        Public Sub ShowPopup(screenPoint As Point, activator As Object)
            Me.Activator = activator
            Show(screenPoint)
        End Sub
        Public Sub HidePopup()
            Close()
        End Sub

        ''' <summary>Asks BeforePopup, then fills the menu from the links.</summary>
        Protected Overrides Sub OnOpening(e As CancelEventArgs)
            RaiseEvent BeforePopup(Me, e)
            If Not e.Cancel Then
                Items.Clear()
                BarManager.AddViews(Items, ItemLinks, True)
                If Items.Count = 0 Then e.Cancel = True
            End If
            MyBase.OnOpening(e)
        End Sub
        Protected Overrides Sub OnOpened(e As EventArgs)
            m_opened = True
            MyBase.OnOpened(e)
        End Sub
        Protected Overrides Sub OnClosed(e As ToolStripDropDownClosedEventArgs)
            m_opened = False
            MyBase.OnClosed(e)
            RaiseEvent CloseUp(Me, EventArgs.Empty)
            Activator = Nothing
        End Sub

        Private Sub BeginInitDx() Implements ISupportInitialize.BeginInit
        End Sub
        Private Sub EndInitDx() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraBars.ViewInfo

    ''' <summary>The manager's state of the highlighted link; holds its tooltip timer.</summary>
    Public Class BarSelectionInfo
        Public ReadOnly Property ToolTipTimer As New Timer With {.Interval = 500}
    End Class

End Namespace
