' Stand-in for the vendor's DevExpress.XtraTab, DevExpress.XtraTabbedMdi and DevExpress.XtraBars.Docking
' namespaces (the library can't be had here): tab pages on a WinForms TabControl, MDI children as tabs,
' and dock panels as plain containers.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel

Namespace DevExpress.XtraTab

    ''' <summary>A tab control whose pages can be hidden (PageVisible) and shown again in their place.</summary>
    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize
        ''' <summary>Every page ever added, in order, hidden ones included.</summary>
        Friend ReadOnly AllPages As New List(Of XtraTabPage)

        Public ReadOnly Property LookAndFeel As New UserLookAndFeel

        Private pendingPage As XtraTabPage

        ''' <summary>The selected page; one set before it is added is selected when it comes.</summary>
        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                If value IsNot Nothing AndAlso TabPages.Contains(value) Then SelectedTab = value Else pendingPage = value
            End Set
        End Property

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            Dim p = TryCast(e.Control, XtraTabPage)
            If p Is Nothing Then Return
            If Not AllPages.Contains(p) Then AllPages.Add(p)
            p.TabControlOwner = Me
            If p Is pendingPage Then
                pendingPage = Nothing
                SelectedTab = p
            End If
        End Sub

        ''' <summary>Puts a hidden page back at its place among the shown ones.</summary>
        Friend Sub ShowPage(page As XtraTabPage)
            If TabPages.Contains(page) Then Return
            Dim idx = 0
            For Each p In AllPages
                If p Is page Then Exit For
                If TabPages.Contains(p) Then idx += 1
            Next
            TabPages.Insert(idx, page)
        End Sub

        Private Sub BeginInitDx() Implements ISupportInitialize.BeginInit
        End Sub
        Private Sub EndInitDx() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A page of an XtraTabControl; it scrolls its content like XtraScrollableControl.</summary>
    Public Class XtraTabPage
        Inherits XtraEditors.XtraScrollableControl
        Private m_pageVisible As Boolean = True
        Friend TabControlOwner As XtraTabControl

        Public Sub New()
            AutoScroll = False
        End Sub

        ''' <summary>
        ''' PageEnabled, Image and Tooltip are only stored in this stub. A disabled page can still
        ''' be selected, and no image or tooltip appears on its tab. The library's tab control greys
        ''' out a disabled tab and shows the page's image and tooltip on it.
        ''' </summary>
        Public Property PageEnabled As Boolean = True
        Public Property Image As Image
        Public Property Tooltip As String = ""

        ''' <summary>Brings the page to the front of its tab control.</summary>
        Public Shadows Sub Show()
            Dim tc = If(TabControlOwner, TryCast(Parent, XtraTabControl))
            If tc IsNot Nothing AndAlso tc.TabPages.Contains(Me) Then tc.SelectedTab = Me Else MyBase.Show()
        End Sub

        ''' <summary>False takes the tab off its control; True puts it back where it was.</summary>
        Public Property PageVisible As Boolean
            Get
                Return m_pageVisible
            End Get
            Set(value As Boolean)
                m_pageVisible = value
                Dim tc = If(TabControlOwner, TryCast(Parent, XtraTabControl))
                If tc Is Nothing Then Return
                If value Then
                    tc.ShowPage(Me)
                ElseIf tc.TabPages.Contains(Me) Then
                    tc.TabPages.Remove(Me)
                End If
            End Set
        End Property
    End Class

End Namespace

Namespace DevExpress.XtraTabbedMdi

    ''' <summary>Shows the MDI children of MdiParent as tabs (maximized windows with a tab strip);
    ''' with no MdiParent they stay plain MDI windows.</summary>
    Public Class XtraTabbedMdiManager
        Inherits Component
        Private m_parent As Form
        Private strip As ToolStrip

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property Appearance As New TabbedMdiAppearance(Me)
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel

        Public Property MdiParent As Form
            Get
                Return m_parent
            End Get
            Set(value As Form)
                If value Is m_parent Then Return
                If m_parent IsNot Nothing Then Detach()
                m_parent = value
                If m_parent IsNot Nothing Then Attach()
            End Set
        End Property

        Private Sub Attach()
            m_parent.IsMdiContainer = True
            strip = New ToolStrip With {.Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden, .RenderMode = ToolStripRenderMode.System}
            If Not Appearance.BackColor.IsEmpty Then strip.BackColor = Appearance.BackColor
            Dim closer As New ToolStripButton("X") With {.Alignment = ToolStripItemAlignment.Right, .ToolTipText = "Close"}
            AddHandler closer.Click, Sub() If m_parent.ActiveMdiChild IsNot Nothing Then m_parent.ActiveMdiChild.Close()
            strip.Items.Add(closer)
            m_parent.Controls.Add(strip)
            AddHandler m_parent.MdiChildActivate, AddressOf SyncTabs
            AddHandler m_parent.EnabledChanged, AddressOf FocusActiveChild
            SyncTabs(Nothing, EventArgs.Empty)
        End Sub

        ''' <summary>Gives the active window the keyboard again when a modal dialog closes (Mono left it on
        ''' the closed dialog, so Esc reached no window).</summary>
        Private Sub FocusActiveChild(sender As Object, e As EventArgs)
            Dim frm = CType(sender, Form)
            If frm.Enabled Then frm.BeginInvoke(New MethodInvoker(Sub() If frm.ActiveMdiChild IsNot Nothing Then frm.ActiveMdiChild.Focus()))
        End Sub

        Private Sub Detach()
            RemoveHandler m_parent.MdiChildActivate, AddressOf SyncTabs
            RemoveHandler m_parent.EnabledChanged, AddressOf FocusActiveChild
            If strip IsNot Nothing Then
                m_parent.Controls.Remove(strip)
                strip.Dispose()
                strip = Nothing
            End If
            For Each c In m_parent.MdiChildren
                If c.WindowState = FormWindowState.Maximized Then c.WindowState = FormWindowState.Normal
            Next
        End Sub

        Friend Sub ApplyBackColor()
            If strip IsNot Nothing AndAlso Not Appearance.BackColor.IsEmpty Then strip.BackColor = Appearance.BackColor
        End Sub

        ''' <summary>One tab per child, the active one checked and maximized (maximizing the others would bring them forward).</summary>
        Private Sub SyncTabs(sender As Object, e As EventArgs)
            If strip Is Nothing OrElse m_parent Is Nothing Then Return
            Dim children = m_parent.MdiChildren.Where(Function(c) Not c.IsDisposed AndAlso Not c.Disposing).ToList()
            For Each b In strip.Items.OfType(Of ToolStripButton)().Where(Function(x) TypeOf x.Tag Is Form).ToList()
                If Not children.Contains(CType(b.Tag, Form)) Then
                    strip.Items.Remove(b)
                    b.Dispose()
                End If
            Next
            For Each c In children
                Dim child = c
                Dim tab = strip.Items.OfType(Of ToolStripButton)().FirstOrDefault(Function(x) x.Tag Is child)
                If tab Is Nothing Then
                    tab = New ToolStripButton(child.Text) With {.Tag = child, .DisplayStyle = ToolStripItemDisplayStyle.Text}
                    AddHandler tab.Click, Sub() child.Activate()
                    AddHandler child.TextChanged, Sub() tab.Text = child.Text
                    AddHandler child.FormClosed, Sub() m_parent.BeginInvoke(New MethodInvoker(Sub() SyncTabs(Nothing, EventArgs.Empty)))
                    strip.Items.Add(tab)
                End If
                tab.Checked = child Is m_parent.ActiveMdiChild
                If tab.Checked AndAlso child.WindowState <> FormWindowState.Maximized Then child.WindowState = FormWindowState.Maximized
            Next
            strip.Visible = children.Count > 0
        End Sub
    End Class

    Public Class TabbedMdiAppearance
        Inherits AppearanceObject
        Private ReadOnly owner As XtraTabbedMdiManager
        Friend Sub New(owner As XtraTabbedMdiManager)
            Me.owner = owner
        End Sub
        Public Shadows Property BackColor As Color
            Get
                Return MyBase.BackColor
            End Get
            Set(value As Color)
                MyBase.BackColor = value
                owner.ApplyBackColor()
            End Set
        End Property
    End Class

End Namespace

Namespace DevExpress.XtraBars.Docking

    Public Enum DockingStyle
        Float = 0
        Top
        Bottom
        Left
        Right
        Fill
    End Enum

    Public Class DockPanelOptions
        ''' <summary>
        ''' These options are only stored. The caption here is a bare label with no close, auto-hide
        ''' or maximize buttons, and the panel cannot float. The library shows those buttons and
        ''' allows floating as the options set.
        ''' </summary>
        Public Property ShowCloseButton As Boolean = True
        Public Property ShowAutoHideButton As Boolean = True
        Public Property ShowMaximizeButton As Boolean = True
        Public Property AllowFloating As Boolean = True
    End Class

    ''' <summary>A docked panel with a caption: a plain container.</summary>
    Public Class DockPanel
        Inherits Panel
        Private ReadOnly header As New Label With {.Dock = DockStyle.Top, .Height = 18, .BackColor = SystemColors.ActiveCaption, .ForeColor = SystemColors.ActiveCaptionText, .TextAlign = ContentAlignment.MiddleLeft}
        Public Sub New()
            Controls.Add(header)
        End Sub
        Public Property ID As Guid = Guid.NewGuid()
        Public ReadOnly Property Options As New DockPanelOptions
        ''' <summary>
        ''' Float size and location, original size and the tabbed-document flag are kept but never
        ''' applied, so the panel stays where its Dock puts it. In the library they size and place
        ''' the floating window and dock the panel as a document tab.
        ''' </summary>
        Public Property FloatSize As Size
        Public Property FloatLocation As Point
        Public Property OriginalSize As Size
        Public Property DockedAsTabbedDocument As Boolean
        Public Property Appearance As New AppearanceObject
        <Browsable(True)>
        Public Overrides Property Text As String
            Get
                Return header.Text
            End Get
            Set(value As String)
                header.Text = value
            End Set
        End Property
    End Class

    ''' <summary>The container of a dock panel's controls.</summary>
    Public Class ControlContainer
        Inherits Panel
    End Class

    ''' <summary>Where auto-hidden panels wait at a side of the form.</summary>
    Public Class AutoHideContainer
        Inherits Panel
    End Class

    Public Class DockManagerSerializationOptions
        Public Property RestoreDockPanelsText As Boolean = True
    End Class

    ''' <summary>Keeps the dock panels of a form; their layout is saved as XML (name, shown, size, caption).</summary>
    Public Class DockManager
        Inherits Component
        Implements ISupportInitialize
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Property Form As ContainerControl
        Public Property Controller As BarAndDockingController
        Public Property MenuManager As Object
        Public Property TopZIndexControls As New Specialized.StringCollection
        Public ReadOnly Property SerializationOptions As New DockManagerSerializationOptions
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel

        ''' <summary>The dock panels on the form.</summary>
        Public ReadOnly Property Panels As List(Of DockPanel)
            Get
                Dim result As New List(Of DockPanel)
                If Form IsNot Nothing Then Collect(Form, result)
                Return result
            End Get
        End Property
        Private Shared Sub Collect(c As Control, result As List(Of DockPanel))
            For Each child As Control In c.Controls
                If TypeOf child Is DockPanel Then result.Add(CType(child, DockPanel))
                Collect(child, result)
            Next
        End Sub

        Public Function AddPanel(dock As DockingStyle) As DockPanel
            ' Any style other than Top, Bottom, Left or Right gives a panel docked as Fill, and
            ' Float does too. The library's AddPanel with Float makes a floating panel instead.
            Dim p As New DockPanel With {.Dock = If(dock = DockingStyle.Top, DockStyle.Top, If(dock = DockingStyle.Bottom, DockStyle.Bottom, If(dock = DockingStyle.Left, DockStyle.Left, If(dock = DockingStyle.Right, DockStyle.Right, DockStyle.Fill))))}
            If Form IsNot Nothing Then Form.Controls.Add(p)
            Return p
        End Function

        ''' <summary>Takes the panel off the form and disposes it.</summary>
        Public Sub RemovePanel(panel As DockPanel)
            If panel Is Nothing Then Return
            If panel.Parent IsNot Nothing Then panel.Parent.Controls.Remove(panel)
            panel.Dispose()
        End Sub

        Public Sub SaveLayoutToStream(stream As IO.Stream)
            ' The XML holds only each panel's name, visibility, width, height and caption. Dock
            ' side, floating and auto-hide state are therefore neither saved nor restored, unlike
            ' the library's layouts, which keep them.
            Dim doc As New XElement("DockManager", Panels.Select(Function(p) New XElement("Panel", New XAttribute("Name", p.Name), New XAttribute("Visible", p.Visible),
                                                                                    New XAttribute("Width", p.Width), New XAttribute("Height", p.Height), New XAttribute("Text", p.Text))))
            Dim w As New IO.StreamWriter(stream)
            w.Write(doc.ToString())
            w.Flush()
        End Sub

        Public Sub RestoreLayoutFromStream(stream As IO.Stream)
            Dim doc = XElement.Load(stream)
            Dim byName = Panels.ToDictionary(Function(p) p.Name)
            For Each e In doc.Elements("Panel")
                Dim p As DockPanel = Nothing
                If Not byName.TryGetValue(CStr(e.Attribute("Name")), p) Then Continue For
                p.Visible = CBool(e.Attribute("Visible"))
                p.Size = New Size(CInt(e.Attribute("Width")), CInt(e.Attribute("Height")))
                If SerializationOptions.RestoreDockPanelsText Then p.Text = CStr(e.Attribute("Text"))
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

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
