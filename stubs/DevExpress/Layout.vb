' Stand-in for the vendor's DevExpress.XtraLayout namespace (the library can't be had here): a panel
' that puts each item's control where the item's Location and Size say, with a caption label.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils

Namespace DevExpress.XtraLayout.Utils

    Public Enum LayoutVisibility
        Always = 0
        Never
        OnlyInCustomization
        OnlyInRuntime
    End Enum

    ''' <summary>Spacing around content, given as left, right, top, bottom.</summary>
    Public Structure Padding
        Public Sub New(all As Integer)
            Me.New(all, all, all, all)
        End Sub
        Public Sub New(left As Integer, right As Integer, top As Integer, bottom As Integer)
            Me.Left = left
            Me.Right = right
            Me.Top = top
            Me.Bottom = bottom
        End Sub
        Public Property Left As Integer
        Public Property Right As Integer
        Public Property Top As Integer
        Public Property Bottom As Integer
    End Structure

End Namespace

Namespace DevExpress.XtraLayout

    Public Enum SizeConstraintsType
        [Default] = 0
        SupportHorzAlignment
        Custom
    End Enum

    Public Enum TextAlignModeItem
        UseParentOptions = 0
        AutoSize
        CustomSize
        AutoSizeInGroups
    End Enum

    Public Class OptionsFocus
        Public Property EnableAutoTabOrder As Boolean = True
    End Class

    Public Class OptionsCustomizationForm
        Public Property DesignTimeCustomizationFormPositionAndSize As Rectangle?
    End Class

    ''' <summary>A cell of a layout: its place (relative to its group's content) and size.</summary>
    Public Class BaseLayoutItem
        Inherits Component
        Implements ISupportInitialize
        Private m_visibility As Utils.LayoutVisibility

        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property CustomizationFormText As String = ""
        Public Property Location As Point
        Public Property Size As Size
        Public Property MinSize As Size
        Public Property MaxSize As Size
        Public Property SizeConstraintsType As SizeConstraintsType
        Public Property TextSize As Size
        Public Property TextVisible As Boolean = True
        Public Property TextLocation As Locations
        Public Property TextToControlDistance As Integer = 5
        Public Property AllowHotTrack As Boolean
        Public Property Padding As New Utils.Padding(2)
        Public Property Spacing As New Utils.Padding(0)
        Public ReadOnly Property AppearanceItemCaption As New AppearanceObject
        Public Property Parent As LayoutControlGroup
        Public Property Tag As Object

        Public Property Visibility As Utils.LayoutVisibility
            Get
                Return m_visibility
            End Get
            Set(value As Utils.LayoutVisibility)
                m_visibility = value
                Dim lc = Owner
                If lc IsNot Nothing Then lc.PerformItemsLayout()
            End Set
        End Property

        ''' <summary>Shown: this item and all its groups are visible.</summary>
        Friend ReadOnly Property IsShown As Boolean
            Get
                Dim vis = m_visibility = Utils.LayoutVisibility.Always OrElse m_visibility = Utils.LayoutVisibility.OnlyInRuntime
                Return vis AndAlso (Parent Is Nothing OrElse Parent.IsShown)
            End Get
        End Property

        ''' <summary>The layout control the item's root group belongs to.</summary>
        Public ReadOnly Property Owner As LayoutControl
            Get
                Dim g As BaseLayoutItem = Me
                While g.Parent IsNot Nothing
                    g = g.Parent
                End While
                Dim root = TryCast(g, LayoutControlGroup)
                Return If(root Is Nothing, Nothing, root.LayoutControl)
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class EmptySpaceItem
        Inherits BaseLayoutItem
        Public Sub New()
            TextVisible = False
        End Sub
    End Class

    ''' <summary>
    ''' Neither a SimpleSeparator nor an EmptySpaceItem is drawn or takes up space here, because
    ''' PlaceGroup only places groups and LayoutControlItems; in DevExpress a SimpleSeparator paints
    ''' a line.
    ''' </summary>
    Public Class SimpleSeparator
        Inherits BaseLayoutItem
        Public Sub New()
            TextVisible = False
        End Sub
    End Class

    ''' <summary>An item that holds a control and its caption (Text).</summary>
    Public Class LayoutControlItem
        Inherits BaseLayoutItem
        Public Property Control As Control
        Public Property TextAlignMode As TextAlignModeItem
        Public Event Click As EventHandler
        Friend Caption As Label
        Friend Sub RaiseClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class LayoutGroupItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of BaseLayoutItem)
        Private ReadOnly group As LayoutControlGroup
        Friend Sub New(group As LayoutControlGroup)
            Me.group = group
        End Sub
        Public Sub AddRange(items As BaseLayoutItem())
            For Each i In items
                Add(i)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As BaseLayoutItem)
            item.Parent = group
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    ''' <summary>A group of items, with or without a border and caption.</summary>
    Public Class LayoutControlGroup
        Inherits BaseLayoutItem
        Friend LayoutControl As LayoutControl
        Friend Frame As GroupBox
        Public Sub New()
            Items = New LayoutGroupItemCollection(Me)
            Padding = New Utils.Padding(12)
        End Sub
        Public ReadOnly Property Items As LayoutGroupItemCollection
        Public Property GroupBordersVisible As Boolean = True
        Public Property EnableIndentsWithoutBorders As DefaultBoolean
        Public ReadOnly Property AppearanceGroup As New AppearanceObject
        Public Function AddItem() As LayoutControlItem
            Dim it As New LayoutControlItem
            Items.Add(it)
            Return it
        End Function
        ''' <summary>Where the content starts, from the group's corner.</summary>
        Friend ReadOnly Property ContentOffset As Point
            Get
                If Not GroupBordersVisible Then Return New Point(Padding.Left, Padding.Top)
                ' The content offset of a bordered group is a fixed 12 or 32 pixels in this stub,
                ' while DevExpress works it out from the group's paddings and skin.
                Return New Point(12, If(TextVisible, 32, 12))
            End Get
        End Property
    End Class

    ''' <summary>A panel that places the controls of its Root group's items.</summary>
    Public Class LayoutControl
        Inherits Panel
        Implements ISupportInitialize
        Private m_root As LayoutControlGroup
        Private initializing As Boolean

        ''' <summary>
        ''' This stub starts with no Root, so nothing is laid out until one is assigned; the
        ''' DevExpress LayoutControl creates its own Root group.
        ''' </summary>
        Public Sub New()
            AutoScroll = True
        End Sub
        Public ReadOnly Property OptionsFocus As New OptionsFocus
        Public ReadOnly Property OptionsCustomizationForm As New OptionsCustomizationForm
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel
        Public Property Root As LayoutControlGroup
            Get
                Return m_root
            End Get
            Set(value As LayoutControlGroup)
                m_root = value
                If value IsNot Nothing Then value.LayoutControl = Me
                PerformItemsLayout()
            End Set
        End Property

        ''' <summary>Places every shown item's control and caption; hides the others.</summary>
        Public Sub PerformItemsLayout()
            If initializing OrElse m_root Is Nothing Then Return
            SuspendLayout()
            PlaceGroup(m_root, m_root.Location)
            ResumeLayout()
        End Sub

        Private Sub PlaceGroup(g As LayoutControlGroup, corner As Point)
            Dim shown = g.IsShown
            If g IsNot m_root AndAlso g.GroupBordersVisible Then
                If g.Frame Is Nothing Then
                    g.Frame = New GroupBox
                    Controls.Add(g.Frame)
                    g.Frame.SendToBack()
                End If
                g.Frame.Text = If(g.TextVisible, g.Text, "")
                g.Frame.Bounds = New Rectangle(corner, g.Size)
                g.Frame.Visible = shown
            End If
            Dim off = g.ContentOffset
            For Each it In g.Items
                Dim p As New Point(corner.X + off.X + it.Location.X, corner.Y + off.Y + it.Location.Y)
                If TypeOf it Is LayoutControlGroup Then
                    PlaceGroup(CType(it, LayoutControlGroup), p)
                ElseIf TypeOf it Is LayoutControlItem Then
                    PlaceItem(CType(it, LayoutControlItem), New Rectangle(p, it.Size))
                End If
            Next
        End Sub

        Private Sub PlaceItem(it As LayoutControlItem, r As Rectangle)
            Dim shown = it.IsShown
            ' Only Padding shrinks the cell here. Spacing, MinSize, MaxSize, SizeConstraintsType
            ' and TextAlignMode are ignored, though DevExpress uses them when it sizes items.
            r = New Rectangle(r.X + it.Padding.Left, r.Y + it.Padding.Top, Math.Max(0, r.Width - it.Padding.Left - it.Padding.Right), Math.Max(0, r.Height - it.Padding.Top - it.Padding.Bottom))
            Dim ctl = it.Control
            If it.TextVisible AndAlso it.Text <> "" Then
                If it.Caption Is Nothing Then
                    ' Captions here, and group frames, are real Label and GroupBox child controls,
                    ' while DevExpress paints them itself.
                    it.Caption = New Label With {.AutoSize = False, .AutoEllipsis = True}
                    AddHandler it.Caption.Click, Sub() it.RaiseClick()
                    Controls.Add(it.Caption)
                    it.Caption.BringToFront() ' added last, it would lie behind the group frames
                End If
                it.Caption.Text = it.Text
                If it.AppearanceItemCaption.Font IsNot Nothing Then it.Caption.Font = it.AppearanceItemCaption.Font
                Dim ts = it.TextSize
                If ts.Width <= 0 OrElse ts.Height <= 0 Then ts = TextRenderer.MeasureText(it.Text, it.Caption.Font)
                If it.TextLocation = Locations.Top Then
                    ts.Height = Math.Max(ts.Height, it.Caption.PreferredHeight) ' Mono draws no line taller than its label
                    it.Caption.Bounds = New Rectangle(r.X, r.Y, r.Width, ts.Height)
                    it.Caption.TextAlign = ContentAlignment.BottomLeft
                    Dim d = ts.Height + it.TextToControlDistance
                    r = New Rectangle(r.X, r.Y + d, r.Width, Math.Max(0, r.Height - d))
                Else
                    it.Caption.Bounds = New Rectangle(r.X, r.Y, ts.Width, r.Height)
                    it.Caption.TextAlign = ContentAlignment.MiddleLeft
                    Dim d = ts.Width + it.TextToControlDistance
                    r = New Rectangle(r.X + d, r.Y, Math.Max(0, r.Width - d), r.Height)
                End If
                it.Caption.Visible = shown
            ElseIf it.Caption IsNot Nothing Then
                it.Caption.Visible = False
            End If
            If ctl IsNot Nothing Then
                If ctl.Parent IsNot Me Then Controls.Add(ctl)
                ctl.Bounds = r
                ctl.Visible = shown
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            initializing = True
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            initializing = False
            PerformItemsLayout()
        End Sub
    End Class

End Namespace
