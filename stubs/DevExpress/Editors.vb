' Stand-in for the vendor's DevExpress.XtraEditors controls (the library can't be had here): each editor
' derives from its WinForms twin and keeps EditValue, its events and its Properties in step.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    Public Enum ImageLocation
        [Default] = 0
        MiddleCenter
        MiddleLeft
        MiddleRight
        TopCenter
        BottomCenter
    End Enum

    Public Enum LabelAutoSizeMode
        [Default] = 0
        None
        Horizontal
        Vertical
    End Enum

    Public Enum SplitFixedPanel
        Panel1 = 0
        Panel2
        None
    End Enum

    Public Enum SplitCollapsePanel
        None = 0
        Panel1
        Panel2
    End Enum

    ''' <summary>Holds an editor's value and raises its EditValueChanging/EditValueChanged.</summary>
    Friend Class EditCore
        Public Value As Object
        Public Syncing As Boolean
        Private ReadOnly owner As Control
        Private ReadOnly getProps As Func(Of RepositoryItem)
        Private ReadOnly showValue As Action
        Private ReadOnly raiseChanging As Action(Of ChangingEventArgs)
        Private ReadOnly raiseChanged As Action

        Public Sub New(owner As Control, getProps As Func(Of RepositoryItem), showValue As Action, raiseChanging As Action(Of ChangingEventArgs), raiseChanged As Action)
            Me.owner = owner
            Me.getProps = getProps
            Me.showValue = showValue
            Me.raiseChanging = raiseChanging
            Me.raiseChanged = raiseChanged
        End Sub

        Public Shared Function IsEmpty(v As Object) As Boolean
            Return v Is Nothing OrElse IsDBNull(v)
        End Function

        Public Shared Function SameValue(a As Object, b As Object) As Boolean
            If IsEmpty(a) OrElse IsEmpty(b) Then Return IsEmpty(a) AndAlso IsEmpty(b) AndAlso (a Is Nothing) = (b Is Nothing)
            Return a.GetType() Is b.GetType() AndAlso a.Equals(b)
        End Function

        ''' <summary>Sets the value. fromUser: the control already shows it (typed or picked).</summary>
        Public Sub SetValue(v As Object, fromUser As Boolean)
            If Syncing Then Return
            If Not SameValue(Value, v) Then
                Dim e As New ChangingEventArgs(Value, v)
                raiseChanging(e)
                getProps().RaiseEditValueChanging(owner, e)
                If Not e.Cancel Then
                    Value = e.NewValue
                    If Not fromUser Then Show()
                    raiseChanged()
                    getProps().RaiseEditValueChanged(owner)
                    Return
                End If
            End If
            If Not fromUser OrElse Not SameValue(Value, v) Then Show()
        End Sub

        ''' <summary>Shows the value in the control without taking it back as a user change.</summary>
        Public Sub Show()
            Dim was = Syncing
            Syncing = True
            Try
                showValue()
            Finally
                Syncing = was
            End Try
        End Sub
    End Class

    ''' <summary>A form with the vendor's look settings.</summary>
    Public Class XtraForm
        Inherits Form
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
    End Class

    ''' <summary>A user control with the vendor's look settings.</summary>
    Public Class XtraUserControl
        Inherits UserControl
        Implements ISupportInitialize
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        ''' <summary>The control's own appearance; DefaultAppearance gives the colours it starts with.</summary>
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property DefaultAppearance As New DevExpress.Utils.AppearanceObject With {.BackColor = SystemColors.Control, .ForeColor = SystemColors.ControlText}
        Private Sub BeginInitDx() Implements ISupportInitialize.BeginInit
        End Sub
        Private Sub EndInitDx() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A scrolling panel. It derives from TabPage (a Panel) so that XtraTabPage, which the program
    ''' casts to it, can be one too.</summary>
    Public Class XtraScrollableControl
        Inherits TabPage
        Public Sub New()
            AutoScroll = True
        End Sub
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
    End Class

    Public Class VScrollBar
        Inherits System.Windows.Forms.VScrollBar
    End Class

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        ''' <summary>
        ''' The value is only stored: this panel draws no border for any value, while the DevExpress
        ''' PanelControl draws a border by default.
        ''' </summary>
        Public Shadows Property BorderStyle As BorderStyles
        Private Sub BeginInitDx() Implements ISupportInitialize.BeginInit
        End Sub
        Private Sub EndInitDx() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class GroupControl
        Inherits PanelControl
    End Class

    ''' <summary>Two panels and a splitter; SplitterPosition is the size of the fixed panel.</summary>
    Public Class SplitContainerControl
        Inherits SplitContainer
        Implements ISupportInitialize
        Private m_fixed As SplitFixedPanel
        Private m_position As Integer = -1

        Public Property CollapsePanel As SplitCollapsePanel
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public ReadOnly Property Appearance As New AppearanceObject

        ''' <summary>True: the panels stand side by side.</summary>
        Public Property Horizontal As Boolean
            Get
                Return Orientation = Orientation.Vertical
            End Get
            Set(value As Boolean)
                Orientation = If(value, Orientation.Vertical, Orientation.Horizontal)
                ApplyPosition()
            End Set
        End Property

        Public Shadows Property FixedPanel As SplitFixedPanel
            Get
                Return m_fixed
            End Get
            Set(value As SplitFixedPanel)
                m_fixed = value
                MyBase.FixedPanel = If(value = SplitFixedPanel.Panel2, System.Windows.Forms.FixedPanel.Panel2, If(value = SplitFixedPanel.Panel1, System.Windows.Forms.FixedPanel.Panel1, System.Windows.Forms.FixedPanel.None))
                ApplyPosition()
            End Set
        End Property

        Private ReadOnly Property Extent As Integer
            Get
                Return If(Horizontal, Width, Height)
            End Get
        End Property

        Public Property SplitterPosition As Integer
            Get
                If m_fixed = SplitFixedPanel.Panel2 Then Return Math.Max(0, Extent - SplitterDistance - SplitterWidth)
                Return SplitterDistance
            End Get
            Set(value As Integer)
                m_position = value
                ApplyPosition()
            End Set
        End Property

        Private Sub ApplyPosition()
            If m_position < 0 Then Return
            Dim d = If(m_fixed = SplitFixedPanel.Panel2, Extent - m_position - SplitterWidth, m_position)
            Try
                If d > 0 AndAlso d < Extent Then SplitterDistance = d
            Catch ex As Exception
                ' Too small to hold both panels yet: placed again on the next resize.
            End Try
        End Sub

        Protected Overrides Sub OnSizeChanged(e As EventArgs)
            MyBase.OnSizeChanged(e)
            ApplyPosition()
        End Sub

        Public Sub New()
            AddHandler SplitterMoved, Sub(s, e) m_position = SplitterPosition
        End Sub

        ''' <summary>Hides the CollapsePanel (Panel2 when none is set).</summary>
        Public Property Collapsed As Boolean
            Get
                Return Panel1Collapsed OrElse Panel2Collapsed
            End Get
            Set(value As Boolean)
                If CollapsePanel = SplitCollapsePanel.Panel1 Then Panel1Collapsed = value Else Panel2Collapsed = value
            End Set
        End Property

        Private Sub BeginInitDx() Implements ISupportInitialize.BeginInit
        End Sub
        Private Sub EndInitDx() Implements ISupportInitialize.EndInit
            ApplyPosition()
        End Sub
    End Class

    Public Class LabelControl
        Inherits Label
        Public Sub New()
            AutoSize = True
        End Sub
        ' Mono lays out an anchored control only while it is shown, so a label hidden at design
        ' ("Saved", "Deleted") stayed at its design place when its parent was resized, out of
        ' sight. While hidden, a label anchored to the bottom follows its parent's height.
        Private m_Hidden As Boolean
        Private m_ParentHeight As Integer
        Protected Overrides Sub SetVisibleCore(value As Boolean)
            m_Hidden = Not value
            MyBase.SetVisibleCore(value)
        End Sub
        Protected Overrides Sub OnParentChanged(e As EventArgs)
            MyBase.OnParentChanged(e)
            If Parent Is Nothing Then Return
            m_ParentHeight = Parent.ClientSize.Height
            AddHandler Parent.Resize, Sub(sender As Object, ev As EventArgs)
                                          Dim h As Integer = CType(sender, Control).ClientSize.Height
                                          If m_Hidden AndAlso (Anchor And (AnchorStyles.Top Or AnchorStyles.Bottom)) = AnchorStyles.Bottom Then Top += h - m_ParentHeight
                                          m_ParentHeight = h
                                      End Sub
        End Sub
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property StyleController As Object
        Public Property AllowHtmlString As Boolean
        ''' <summary>
        ''' Only Horizontal and Default turn AutoSize on. Vertical turns it off just as None does,
        ''' and the getter gives back only Horizontal or None. The DevExpress label wraps its text
        ''' and grows in height when the mode is Vertical.
        ''' </summary>
        Public Shadows Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return If(AutoSize, LabelAutoSizeMode.Horizontal, LabelAutoSizeMode.None)
            End Get
            Set(value As LabelAutoSizeMode)
                AutoSize = (value = LabelAutoSizeMode.Horizontal OrElse value = LabelAutoSizeMode.Default)
            End Set
        End Property
    End Class

    Public Class SimpleButton
        Inherits Button
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public Property StyleController As Object
        Public Property AllowFocus As Boolean = True
        Public Property ImageLocation As ImageLocation
            Get
                ' The value that was set is not kept: the getter always gives Default, and the
                ' setter only maps MiddleLeft and MiddleRight onto the WinForms image alignment
                ' (any other value centres the image over the text). The DevExpress button returns
                ' the location it was given.
                Return ImageLocation.Default
            End Get
            Set(value As ImageLocation)
                ImageAlign = If(value = ImageLocation.MiddleLeft, ContentAlignment.MiddleLeft, If(value = ImageLocation.MiddleRight, ContentAlignment.MiddleRight, ContentAlignment.MiddleCenter))
                TextImageRelation = If(value = ImageLocation.MiddleLeft, TextImageRelation.ImageBeforeText, If(value = ImageLocation.MiddleRight, TextImageRelation.TextBeforeImage, TextImageRelation.Overlay))
            End Set
        End Property
    End Class

    ''' <summary>A button that opens its DropDownControl (a PopupMenu) below itself.</summary>
    Public Class DropDownButton
        Inherits SimpleButton
        Public Property DropDownControl As Object
        ''' <summary>
        ''' No click opens the menu in this stub. Only a call to ShowDropDown does, and any
        ''' DropDownControl that is not a PopupMenu is ignored. The DevExpress button opens its
        ''' drop-down from its arrow.
        ''' </summary>
        Public Sub ShowDropDown()
            Dim menu = TryCast(DropDownControl, XtraBars.PopupMenu)
            If menu IsNot Nothing Then menu.ShowPopup(PointToScreen(New Point(0, Height)))
        End Sub
    End Class

    Public Class CheckButton
        Inherits CheckBox
        Public Sub New()
            Appearance = System.Windows.Forms.Appearance.Button
        End Sub
    End Class

    ' ---------------- text editors ----------------

    ''' <summary>A text box editor: EditValue follows the text.</summary>
    Public Class TextEdit
        Inherits TextBox
        Friend ReadOnly core As EditCore
        Private ReadOnly m_props As RepositoryItem

        Public Sub New()
            m_props = CreateRepositoryItem()
            m_props.OwnerEdit = Me
            AddHandler m_props.PropertiesChanged, Sub(s, e) ApplyProperties()
            core = New EditCore(Me, Function() m_props, Sub() Text = DisplayText, Sub(e) RaiseEvent EditValueChanging(Me, e), Sub() RaiseEvent EditValueChanged(Me, EventArgs.Empty))
        End Sub

        Protected Overridable Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemTextEdit
        End Function

        Public ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return CType(m_props, RepositoryItemTextEdit)
            End Get
        End Property
        Friend ReadOnly Property BaseProperties As RepositoryItem
            Get
                Return m_props
            End Get
        End Property
        Public Property StyleController As Object
        Public Property MenuManager As Object
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public Event EditValueChanged As EventHandler
        Public Event EditValueChanging As ChangingEventHandler

        Public Property EditValue As Object
            Get
                Return core.Value
            End Get
            Set(value As Object)
                core.SetValue(value, False)
            End Set
        End Property

        ''' <summary>The text shown for the current value.</summary>
        Protected Overridable ReadOnly Property DisplayText As String
            Get
                Return m_props.GetDisplayText(core.Value)
            End Get
        End Property

        ''' <summary>The value the typed text stands for.</summary>
        Protected Overridable Function ParseText(text As String) As Object
            Return text
        End Function

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            If Not core.Syncing Then core.SetValue(ParseText(Text), True)
        End Sub

        ''' <summary>Brings the control in line with its Properties.</summary>
        Protected Overridable Sub ApplyProperties()
            Dim p = Properties
            MyBase.ReadOnly = p.ReadOnly
            ' A MaxLength of zero or less leaves the box at the WinForms limit of 32767
            ' characters. In DevExpress, zero means the text has no length limit.
            MaxLength = If(p.MaxLength > 0, p.MaxLength, 32767)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            m_props.RaiseKeyDown(Me, e)
        End Sub
        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            m_props.RaiseMouseUp(Me, e)
        End Sub
    End Class

    Public Class MemoEdit
        Inherits TextEdit
        Public Sub New()
            Multiline = True
            AcceptsReturn = True
            ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemMemoEdit
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemMemoEdit
            Get
                Return CType(BaseProperties, RepositoryItemMemoEdit)
            End Get
        End Property
        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            AcceptsReturn = Properties.AcceptsReturn
            ScrollBars = Properties.ScrollBars
            WordWrap = Properties.WordWrap
        End Sub
        ''' <summary>Without AcceptsReturn, Enter adds no line (Mono's multiline box adds one where the form has no AcceptButton).</summary>
        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            If e.KeyChar = ControlChars.Cr AndAlso Not AcceptsReturn Then e.Handled = True
            MyBase.OnKeyPress(e)
        End Sub
    End Class

    ''' <summary>A text box with buttons at its right edge; a click on one raises ButtonPressed.</summary>
    Public Class ButtonEdit
        Inherits TextEdit
        Private ReadOnly buttonPanel As New FlowLayoutPanel With {.Dock = DockStyle.Right, .WrapContents = False, .Margin = Padding.Empty, .Padding = Padding.Empty}
        Private ReadOnly tips As New System.Windows.Forms.ToolTip
        Public Event ButtonPressed As ButtonPressedEventHandler
        Public Event ButtonClick As ButtonPressedEventHandler

        Public Sub New()
            Controls.Add(buttonPanel)
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemButtonEdit
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemButtonEdit
            Get
                Return CType(BaseProperties, RepositoryItemButtonEdit)
            End Get
        End Property

        ''' <summary>The tooltip of the editor.</summary>
        Public Property ToolTip As String
            Get
                Return tips.GetToolTip(Me)
            End Get
            Set(value As String)
                tips.SetToolTip(Me, value)
            End Set
        End Property

        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            If Properties.TextEditStyle <> TextEditStyles.Standard Then MyBase.ReadOnly = True
            buttonPanel.SuspendLayout()
            For Each c As Control In buttonPanel.Controls.Cast(Of Control).ToList()
                c.Dispose()
            Next
            For Each eb In Properties.Buttons
                If Not eb.Visible Then Continue For
                ' A blank placeholder image (1x1) shows the kind's sign; the negative padding lets Mono draw
                ' the sign in a button lower than 22 px (it draws text 4 px inside, and none that doesn't fit).
                Dim b As New Button With {.Tag = eb, .Enabled = eb.Enabled, .Margin = Padding.Empty, .Image = eb.Image, .Padding = New Padding(-4),
                    .Text = If(eb.Image IsNot Nothing AndAlso eb.Image.Width > 1, "", ButtonText(eb)), .Width = If(eb.Width > 0, eb.Width, 22), .Height = Math.Max(ClientSize.Height, 16),
                    .FlatStyle = FlatStyle.Flat, .TabStop = False, .Cursor = Cursors.Default}
                b.FlatAppearance.BorderSize = 0
                ' Pressed on the mouse down; the click then reaches the editor's MouseClick at the button's place
                ' (a window the press opens takes the mouse up, and with it the click).
                AddHandler b.MouseDown, Sub(s, e) If e.Button = MouseButtons.Left Then PerformButtonPress(CType(CType(s, Control).Tag, EditorButton))
                AddHandler b.MouseClick, Sub(s, e) OnMouseClick(New MouseEventArgs(e.Button, e.Clicks, e.X + CType(s, Control).Left + buttonPanel.Left, e.Y + CType(s, Control).Top + buttonPanel.Top, e.Delta))
                If Not String.IsNullOrEmpty(eb.ToolTip) Then tips.SetToolTip(b, eb.ToolTip)
                buttonPanel.Controls.Add(b)
            Next
            ' Sized here: Mono's auto-sizing showed only the last button.
            buttonPanel.Width = buttonPanel.Controls.Cast(Of Control).Sum(Function(c) c.Width)
            buttonPanel.ResumeLayout()
        End Sub

        Private Shared Function ButtonText(eb As EditorButton) As String
            Select Case eb.Kind
                Case ButtonPredefines.Glyph : Return If(eb.Caption = "", "...", eb.Caption)
                Case ButtonPredefines.Delete, ButtonPredefines.Close, ButtonPredefines.Clear : Return "X"
                Case ButtonPredefines.Plus : Return "+"
                Case ButtonPredefines.Minus : Return "-"
                Case ButtonPredefines.Combo, ButtonPredefines.DropDown, ButtonPredefines.SpinDown : Return "v"
                Case ButtonPredefines.SpinUp : Return "^"
                Case ButtonPredefines.Redo : Return ">"
                Case ButtonPredefines.Undo : Return "<"
                Case ButtonPredefines.OK : Return "OK"
                Case Else : Return "..."
            End Select
        End Function

        ''' <summary>Raises ButtonPressed for the button, as a click on it does.</summary>
        Public Sub PerformButtonPress(button As EditorButton)
            If button Is Nothing OrElse Not button.Enabled OrElse Not Enabled Then Return
            Dim e As New ButtonPressedEventArgs(button)
            OnButtonPressed(e)
        End Sub
        Protected Overridable Sub OnButtonPressed(e As ButtonPressedEventArgs)
            RaiseEvent ButtonPressed(Me, e)
            RaiseEvent ButtonClick(Me, e)
            Properties.RaiseButtonPressed(Me, e)
        End Sub

        Public Function GetViewInfo() As ViewInfo.ButtonEditViewInfo
            Return New ViewInfo.ButtonEditViewInfo(Me)
        End Function

        ''' <summary>The bounds of the visible buttons, in the editor's coordinates.</summary>
        Friend Function ButtonBounds() As List(Of KeyValuePair(Of EditorButton, Rectangle))
            Dim result As New List(Of KeyValuePair(Of EditorButton, Rectangle))
            For Each c As Control In buttonPanel.Controls
                Dim r = c.Bounds
                r.Offset(buttonPanel.Location)
                result.Add(New KeyValuePair(Of EditorButton, Rectangle)(CType(c.Tag, EditorButton), r))
            Next
            Return result
        End Function
    End Class

    Public Class HyperLinkEdit
        Inherits LinkLabel
        Private ReadOnly core As EditCore
        Public Sub New()
            core = New EditCore(Me, Function() Properties, Sub() Text = If(EditCore.IsEmpty(core.Value), "", core.Value.ToString()), Sub(e) RaiseEvent EditValueChanging(Me, e), Sub() RaiseEvent EditValueChanged(Me, EventArgs.Empty))
            Properties.OwnerEdit = Me
            UseMnemonic = False ' the link shows its text as it is: an "&" is no access key
        End Sub
        Public ReadOnly Property Properties As New RepositoryItemHyperLinkEdit
        Public Property StyleController As Object
        Public Property MenuManager As Object
        Public Event EditValueChanged As EventHandler
        Public Event EditValueChanging As ChangingEventHandler
        Public Property EditValue As Object
            Get
                Return core.Value
            End Get
            Set(value As Object)
                core.SetValue(value, False)
            End Set
        End Property
        ''' <summary>Opens the link the value holds.</summary>
        Protected Overrides Sub OnLinkClicked(e As LinkLabelLinkClickedEventArgs)
            MyBase.OnLinkClicked(e)
            If EditCore.IsEmpty(core.Value) OrElse core.Value.ToString() = "" Then Return
            Try
                Process.Start(core.Value.ToString())
            Catch ex As Exception
            End Try
        End Sub
    End Class

    Public Class PictureEdit
        Inherits PictureBox
        Private ReadOnly core As EditCore
        Public Sub New()
            core = New EditCore(Me, Function() Properties, AddressOf ShowImage, Sub(e) RaiseEvent EditValueChanging(Me, e), Sub() RaiseEvent EditValueChanged(Me, EventArgs.Empty))
            Properties.OwnerEdit = Me
            SizeMode = PictureBoxSizeMode.Zoom
        End Sub
        Public ReadOnly Property Properties As New RepositoryItemPictureEdit
        Public Property StyleController As Object
        Public Property MenuManager As Object
        Public Event EditValueChanged As EventHandler
        Public Event EditValueChanging As ChangingEventHandler
        ''' <summary>An Image or the bytes of one.</summary>
        Public Property EditValue As Object
            Get
                Return core.Value
            End Get
            Set(value As Object)
                core.SetValue(value, False)
            End Set
        End Property
        Public Shadows Property Image As Image
            Get
                Return MyBase.Image
            End Get
            Set(value As Image)
                EditValue = value
            End Set
        End Property
        Private Sub ShowImage()
            Dim v = core.Value
            If TypeOf v Is Byte() Then
                Using ms As New IO.MemoryStream(CType(v, Byte()))
                    MyBase.Image = New Bitmap(Image.FromStream(ms))
                End Using
            Else
                MyBase.Image = TryCast(v, Image)
            End If
        End Sub
    End Class

    Public Class ListBoxControl
        Inherits ListBox
        Public Property StyleController As Object
        Public ReadOnly Property Appearance As New AppearanceObject
        ''' <summary>Without a data source the value of an item is the item itself.</summary>
        Public Shadows Property SelectedValue As Object
            Get
                Return If(DataSource Is Nothing, SelectedItem, MyBase.SelectedValue)
            End Get
            Set(value As Object)
                If DataSource Is Nothing Then SelectedItem = value Else MyBase.SelectedValue = value
            End Set
        End Property
        ''' <summary>A filled list has an item selected: the first, when it is shown with none.</summary>
        Protected Overrides Sub OnVisibleChanged(e As EventArgs)
            MyBase.OnVisibleChanged(e)
            If Visible AndAlso SelectedIndex < 0 AndAlso Items.Count > 0 Then SelectedIndex = 0
        End Sub
        Protected Overrides Function CreateItemCollection() As ObjectCollection
            Return New ItemCollection(Me)
        End Function
        Public Shadows ReadOnly Property Items As ItemCollection
            Get
                Return CType(MyBase.Items, ItemCollection)
            End Get
        End Property
        ''' <summary>Removing the selected item selects the one that takes its place, or the last.</summary>
        Public Class ItemCollection
            Inherits ObjectCollection
            Private ReadOnly owner As ListBoxControl
            Public Sub New(owner As ListBoxControl)
                MyBase.New(owner)
                Me.owner = owner
            End Sub
            Public Shadows Sub RemoveAt(index As Integer)
                Dim selected = owner.SelectedIndex
                MyBase.RemoveAt(index)
                If index = selected AndAlso Count > 0 Then owner.SelectedIndex = Math.Min(index, Count - 1)
            End Sub
        End Class
    End Class

    Public Class ListBoxDrawItemEventArgs
        Inherits EventArgs
        Public Sub New(graphics As Graphics, appearance As AppearanceObject, bounds As Rectangle, item As Object, index As Integer, state As DrawItemState)
            Me.Graphics = graphics
            Me.Appearance = appearance
            Me.Bounds = bounds
            Me.Item = item
            Me.Index = index
            Me.State = state
        End Sub
        Public ReadOnly Property Graphics As Graphics
        Public ReadOnly Property Appearance As AppearanceObject
        Public ReadOnly Property Bounds As Rectangle
        Public ReadOnly Property Item As Object
        Public ReadOnly Property Index As Integer
        Public ReadOnly Property State As DrawItemState
        Public Property Handled As Boolean
    End Class
    Public Delegate Sub ListBoxDrawItemEventHandler(sender As Object, e As ListBoxDrawItemEventArgs)

    ''' <summary>The vendor's message box: the WinForms one.</summary>
    Public NotInheritable Class XtraMessageBox
        Private Sub New()
        End Sub
        Public Shared Function Show(text As String) As DialogResult
            Return MessageBox.Show(text)
        End Function
        Public Shared Function Show(text As String, caption As String) As DialogResult
            Return MessageBox.Show(text, caption)
        End Function
        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons) As DialogResult
            Return MessageBox.Show(text, caption, buttons)
        End Function
        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function
        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon, defaultButton As MessageBoxDefaultButton) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon, defaultButton)
        End Function
        Public Shared Function Show(owner As IWin32Window, text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(owner, text, caption, buttons, icon)
        End Function
    End Class

End Namespace
