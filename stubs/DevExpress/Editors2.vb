' Stand-in for the vendor's DevExpress.XtraEditors list, date, number and check editors, the popup
' container and the ViewInfo/Drawing/Popup helpers (the library can't be had here).
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    ''' <summary>The shared part of the editors built on a ComboBox: Properties, EditValue and popup events.</summary>
    Public MustInherit Class ComboEditBase
        Inherits ComboBox
        Friend ReadOnly core As EditCore
        Private ReadOnly m_props As RepositoryItem
        Protected Rebuilding As Boolean

        Protected Sub New(props As RepositoryItem)
            m_props = props
            m_props.OwnerEdit = Me
            AddHandler m_props.PropertiesChanged, Sub(s, e) ApplyProperties()
            core = New EditCore(Me, Function() m_props, AddressOf ShowValue, Sub(e) RaiseEvent EditValueChanging(Me, e), Sub() RaiseEvent EditValueChanged(Me, EventArgs.Empty))
            DrawMode = DrawMode.OwnerDrawFixed
        End Sub

        Friend ReadOnly Property BaseProperties As RepositoryItem
            Get
                Return m_props
            End Get
        End Property
        ''' <summary>
        ''' StyleController and MenuManager are only stored in this stub, and LookAndFeel is a fresh
        ''' object linked to nothing, so none of them changes how the editor looks or which menus it
        ''' shows; in DevExpress a style controller's appearance and a menu manager's menus are
        ''' applied to the editor.
        ''' </summary>
        Public Property StyleController As Object
        Public Property MenuManager As Object
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public Event EditValueChanged As EventHandler
        Public Event EditValueChanging As ChangingEventHandler
        Public Event QueryPopUp As CancelEventHandler
        Public Shadows Event DrawItem As ListBoxDrawItemEventHandler

        Public Property EditValue As Object
            Get
                Return core.Value
            End Get
            Set(value As Object)
                core.SetValue(value, False)
            End Set
        End Property

        ''' <summary>Shows the current value (selects its item).</summary>
        Protected MustOverride Sub ShowValue()
        ''' <summary>The value the selected item (or typed text) stands for.</summary>
        Protected MustOverride Function CurrentValue() As Object
        ''' <summary>Refills the items from Properties.</summary>
        Protected MustOverride Sub FillItems()

        Protected Overridable Sub ApplyProperties()
            Rebuilding = True
            Try
                BeginUpdate()
                FillItems()
                EndUpdate()
            Finally
                Rebuilding = False
            End Try
            Dim p = TryCast(m_props, RepositoryItemButtonEdit)
            If p IsNot Nothing Then DropDownStyle = If(p.TextEditStyle = TextEditStyles.Standard AndAlso AllowTyping, ComboBoxStyle.DropDown, ComboBoxStyle.DropDownList)
            core.Show()
        End Sub

        Protected Overridable ReadOnly Property AllowTyping As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If Not Rebuilding AndAlso Not core.Syncing Then core.SetValue(CurrentValue(), True)
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            If Not Rebuilding AndAlso Not core.Syncing AndAlso DropDownStyle = ComboBoxStyle.DropDown AndAlso SelectedIndex < 0 Then core.SetValue(CurrentValue(), True)
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            If m_props.ReadOnly Then e.Handled = True
            MyBase.OnKeyPress(e)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            m_props.RaiseKeyDown(Me, e)
        End Sub

        ''' <summary>Asks QueryPopUp first; a cancelled or read-only editor stays closed.</summary>
        Protected Overrides Sub OnDropDown(e As EventArgs)
            Dim ce As New CancelEventArgs
            RaiseEvent QueryPopUp(Me, ce)
            Dim pb = TryCast(m_props, RepositoryItemPopupBase)
            If pb IsNot Nothing AndAlso Not pb.RaiseQueryPopUp(Me) Then ce.Cancel = True
            If ce.Cancel OrElse m_props.ReadOnly Then
                BeginInvoke(New MethodInvoker(Sub() DroppedDown = False))
                Return
            End If
            MyBase.OnDropDown(e)
        End Sub

        Public Sub ShowPopup()
            DroppedDown = True
        End Sub
        Public Sub ClosePopup()
            DroppedDown = False
        End Sub

        ''' <summary>The text an item shows.</summary>
        Protected Overridable Function ItemText(item As Object) As String
            Return GetItemText(item)
        End Function
        Protected Overridable Function ItemImage(item As Object) As Image
            Return Nothing
        End Function

        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index < 0 OrElse e.Index >= Items.Count Then Return
            Dim item = Items(e.Index)
            Dim ap As New AppearanceObject With {.ForeColor = e.ForeColor, .Font = e.Font}
            Dim le As New ListBoxDrawItemEventArgs(e.Graphics, ap, e.Bounds, item, e.Index, e.State)
            RaiseEvent DrawItem(Me, le)
            If le.Handled Then Return
            Dim r = e.Bounds
            Dim img = ItemImage(item)
            If img IsNot Nothing Then
                e.Graphics.DrawImage(img, r.X + 1, r.Y + (r.Height - Math.Min(img.Height, r.Height)) \ 2, Math.Min(img.Width, r.Height), Math.Min(img.Height, r.Height))
                r.X += r.Height + 2
                r.Width -= r.Height + 2
            End If
            Dim fore = If((e.State And DrawItemState.Selected) <> 0 AndAlso ap.ForeColor = e.ForeColor, SystemColors.HighlightText, ap.ForeColor)
            TextRenderer.DrawText(e.Graphics, ItemText(item), If(ap.Font, e.Font), r, fore, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.EndEllipsis)
            e.DrawFocusRectangle()
        End Sub
    End Class

    ''' <summary>A combo box whose items are Properties.Items; EditValue is the selected item (or the typed text).</summary>
    Public Class ComboBoxEdit
        Inherits ComboEditBase
        ''' <summary>
        ''' Here ComboBoxEdit derives from the WinForms ComboBox, so it carries that control's own
        ''' members, events and drop-down list. The DevExpress ComboBoxEdit is a text editor with a
        ''' popup and is not a ComboBox.
        ''' </summary>
        Public Sub New()
            MyBase.New(New RepositoryItemComboBox)
        End Sub
        Public ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return CType(BaseProperties, RepositoryItemComboBox)
            End Get
        End Property
        Protected Overrides Sub FillItems()
            Items.Clear()
            Items.AddRange(Properties.Items.ToArray())
        End Sub
        Protected Overrides Sub ShowValue()
            Dim v = core.Value
            Dim i = If(EditCore.IsEmpty(v), -1, Items.IndexOf(v))
            SelectedIndex = i
            If i < 0 AndAlso DropDownStyle = ComboBoxStyle.DropDown Then Text = If(EditCore.IsEmpty(v), "", v.ToString())
        End Sub
        Protected Overrides Function CurrentValue() As Object
            If SelectedIndex >= 0 Then Return SelectedItem
            Return If(Text = "", Nothing, Text)
        End Function
    End Class

    ''' <summary>A combo box of ImageComboBoxItems; EditValue is the selected item's Value.</summary>
    Public Class ImageComboBoxEdit
        Inherits ComboEditBase
        Public Sub New()
            MyBase.New(New RepositoryItemImageComboBox)
        End Sub
        Public ReadOnly Property Properties As RepositoryItemImageComboBox
            Get
                Return CType(BaseProperties, RepositoryItemImageComboBox)
            End Get
        End Property
        Protected Overrides ReadOnly Property AllowTyping As Boolean
            Get
                Return False
            End Get
        End Property
        Protected Overrides Sub FillItems()
            Items.Clear()
            Items.AddRange(Properties.Items.ToArray())
        End Sub
        Protected Overrides Sub ShowValue()
            Dim it = Properties.Items.FirstOrDefault(Function(i) EditCore.SameValue(i.Value, core.Value) OrElse Object.Equals(i.Value, core.Value))
            SelectedIndex = If(it Is Nothing, -1, Items.IndexOf(it))
        End Sub
        Protected Overrides Function CurrentValue() As Object
            Dim it = TryCast(SelectedItem, ImageComboBoxItem)
            Return If(it Is Nothing, Nothing, it.Value)
        End Function
        Protected Overrides Function ItemImage(item As Object) As Image
            Dim it = TryCast(item, ImageComboBoxItem)
            If it Is Nothing OrElse it.ImageIndex < 0 Then Return Nothing
            Dim imgs = Properties.SmallImages
            If TypeOf imgs Is ImageCollection AndAlso it.ImageIndex < CType(imgs, ImageCollection).Images.Count Then Return CType(imgs, ImageCollection).Images(it.ImageIndex)
            If TypeOf imgs Is ImageList AndAlso it.ImageIndex < CType(imgs, ImageList).Images.Count Then Return CType(imgs, ImageList).Images(it.ImageIndex)
            Return Nothing
        End Function
    End Class

    ''' <summary>A combo box bound to Properties.DataSource: shows DisplayMember, EditValue is ValueMember.</summary>
    Public Class LookUpEdit
        Inherits ComboEditBase

        ''' <summary>A row of the data source with its value and text.</summary>
        Private Class RowItem
            Public Row As Object
            Public Value As Object
            Public Text As String
            Public Overrides Function ToString() As String
                Return Text
            End Function
        End Class

        Public Event ProcessNewValue As ProcessNewValueEventHandler

        Public Sub New()
            MyBase.New(New RepositoryItemLookUpEdit)
        End Sub
        Public ReadOnly Property Properties As RepositoryItemLookUpEdit
            Get
                Return CType(BaseProperties, RepositoryItemLookUpEdit)
            End Get
        End Property

        Protected Overrides Sub FillItems()
            Items.Clear()
            Dim list = Properties.GetList()
            If list Is Nothing Then Return
            For Each row In list
                Dim v = RepositoryItemLookUpEditBase.GetField(row, Properties.ValueMember)
                Dim d = RepositoryItemLookUpEditBase.GetField(row, If(Properties.DisplayMember = "", Properties.ValueMember, Properties.DisplayMember))
                Items.Add(New RowItem With {.Row = row, .Value = v, .Text = If(EditCore.IsEmpty(d), "", d.ToString())})
            Next
        End Sub

        Private Function IndexOfValue(v As Object) As Integer
            If EditCore.IsEmpty(v) Then Return -1
            For i = 0 To Items.Count - 1
                Dim iv = CType(Items(i), RowItem).Value
                If Object.Equals(iv, v) OrElse (Not EditCore.IsEmpty(iv) AndAlso iv.ToString() = v.ToString()) Then Return i
            Next
            Return -1
        End Function

        Protected Overrides Sub ShowValue()
            Dim i = IndexOfValue(core.Value)
            SelectedIndex = i
            If i < 0 AndAlso DropDownStyle = ComboBoxStyle.DropDown Then Text = If(EditCore.IsEmpty(core.Value), "", core.Value.ToString())
        End Sub

        Protected Overrides Function CurrentValue() As Object
            Dim it = TryCast(SelectedItem, RowItem)
            If it IsNot Nothing Then Return it.Value
            Return core.Value
        End Function

        ''' <summary>The selected row of the data source (a DataRowView for a table).</summary>
        Public Function GetSelectedDataRow() As Object
            Dim it = TryCast(SelectedItem, RowItem)
            Return If(it Is Nothing, Nothing, it.Row)
        End Function

        ''' <summary>A field of the selected row.</summary>
        Public Function GetColumnValue(fieldName As String) As Object
            Dim row = GetSelectedDataRow()
            Return If(row Is Nothing, Nothing, RepositoryItemLookUpEditBase.GetField(row, fieldName))
        End Function

        ''' <summary>Text typed that matches no row is offered through ProcessNewValue; when handled it is taken.</summary>
        Protected Overrides Sub OnValidating(e As CancelEventArgs)
            If DropDownStyle = ComboBoxStyle.DropDown AndAlso Text <> "" Then
                Dim typed = Text
                Dim i = FindStringExact(typed)
                If i >= 0 Then
                    SelectedIndex = i
                Else
                    Dim pe As New ProcessNewValueEventArgs(typed)
                    RaiseEvent ProcessNewValue(Me, pe)
                    If Not pe.Handled Then Properties.RaiseProcessNewValue(Me, pe)
                    If pe.Handled Then
                        ApplyProperties()
                        i = FindStringExact(typed)
                        If i >= 0 Then SelectedIndex = i Else core.SetValue(typed, False)
                    Else
                        core.Show()
                    End If
                End If
            End If
            MyBase.OnValidating(e)
        End Sub
    End Class

    ''' <summary>A combo box whose drop-down is a checked list; EditValue is the checked values joined by the separator.</summary>
    Public Class CheckedComboBoxEdit
        Inherits ComboEditBase
        Private popup As ToolStripDropDown

        Public Sub New()
            MyBase.New(New RepositoryItemCheckedComboBoxEdit)
            DropDownStyle = ComboBoxStyle.DropDown
        End Sub
        Public ReadOnly Property Properties As RepositoryItemCheckedComboBoxEdit
            Get
                Return CType(BaseProperties, RepositoryItemCheckedComboBoxEdit)
            End Get
        End Property

        ''' <summary>The checks are the value: after a change of them the value follows.</summary>
        Protected Overrides Sub ApplyProperties()
            If Not core.Syncing Then core.SetValue(CheckedValue(), False)
        End Sub

        Private Function CheckedValue() As Object
            Dim vals = Properties.Items.Where(Function(i) i.CheckState = CheckState.Checked).Select(Function(i) If(i.Value Is Nothing, "", i.Value.ToString())).ToArray()
            Return If(vals.Length = 0, Nothing, CObj(String.Join(Properties.SeparatorChar & " ", vals)))
        End Function

        Protected Overrides Sub FillItems()
            Items.Clear()
        End Sub

        Protected Overrides Sub ShowValue()
            Dim v = core.Value
            Dim parts = If(EditCore.IsEmpty(v), New String() {}, v.ToString().Split(Properties.SeparatorChar).Select(Function(s) s.Trim()).ToArray())
            Properties.BeginUpdate()
            For Each it In Properties.Items
                it.CheckState = If(parts.Contains(If(it.Value Is Nothing, "", it.Value.ToString())), CheckState.Checked, CheckState.Unchecked)
            Next
            Properties.CancelUpdate()
            Text = If(EditCore.IsEmpty(v), "", v.ToString())
        End Sub

        Protected Overrides Function CurrentValue() As Object
            Return CheckedValue()
        End Function

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            e.Handled = True
        End Sub

        ''' <summary>Opens the checked list instead of the plain list.</summary>
        Protected Overrides Sub OnDropDown(e As EventArgs)
            BeginInvoke(New MethodInvoker(Sub() DroppedDown = False))
            If Properties.ReadOnly OrElse Not Properties.RaiseQueryPopUp(Me) Then Return
            Dim list As New CheckedListBox With {.CheckOnClick = True, .BorderStyle = BorderStyle.None, .IntegralHeight = False}
            For Each it In Properties.Items
                list.Items.Add(it, it.CheckState = CheckState.Checked)
            Next
            list.Size = New Size(Math.Max(Width, 80), Math.Min(300, Math.Max(1, Properties.Items.Count) * list.ItemHeight + 6))
            AddHandler list.ItemCheck, Sub(s, ie)
                                           Dim it = CType(list.Items(ie.Index), CheckedListBoxItem)
                                           it.CheckState = ie.NewValue
                                       End Sub
            popup = New ToolStripDropDown With {.AutoSize = True, .Padding = Padding.Empty}
            popup.Items.Add(New ToolStripControlHost(list) With {.Padding = Padding.Empty, .Margin = Padding.Empty, .AutoSize = False, .Size = list.Size})
            AddHandler popup.Closed, Sub(s, ce) core.SetValue(CheckedValue(), False)
            popup.Show(Me, New Point(0, Height))
        End Sub
    End Class

    ''' <summary>A date editor: EditValue is a Date, or Nothing for an empty editor.</summary>
    Public Class DateEdit
        Inherits DateTimePicker
        Private ReadOnly core As EditCore

        Public Sub New()
            Properties.OwnerEdit = Me
            AddHandler Properties.PropertiesChanged, Sub(s, e) core.Show()
            core = New EditCore(Me, Function() Properties, AddressOf ShowValue, Sub(e) RaiseEvent EditValueChanging(Me, e), Sub()
                                                                                                                               RaiseEvent EditValueChanged(Me, EventArgs.Empty)
                                                                                                                               RaiseEvent DateTimeChanged(Me, EventArgs.Empty)
                                                                                                                           End Sub)
            Format = DateTimePickerFormat.Short
            DatePickerMend.Attach(Me)
            ShowValue()
        End Sub

        Public ReadOnly Property Properties As New RepositoryItemDateEdit
        Public Property StyleController As Object
        Public Property MenuManager As Object
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public Event EditValueChanged As EventHandler
        Public Event EditValueChanging As ChangingEventHandler
        Public Event DateTimeChanged As EventHandler

        Public Property EditValue As Object
            Get
                Return core.Value
            End Get
            Set(value As Object)
                core.SetValue(value, False)
            End Set
        End Property

        ''' <summary>The date; Date.MinValue when the editor is empty.</summary>
        Public Property DateTime As Date
            Get
                Return If(TypeOf core.Value Is Date, CDate(core.Value), Date.MinValue)
            End Get
            Set(value As Date)
                core.SetValue(value, False)
            End Set
        End Property

        Private Sub ShowValue()
            If TypeOf core.Value Is Date Then
                Dim d = CDate(core.Value)
                Value = If(d < MinDate, MinDate, If(d > MaxDate, MaxDate, d))
                Format = DateTimePickerFormat.Custom
                CustomFormat = If(Properties.DisplayFormat.FormatString <> "", Properties.DisplayFormat.FormatString, Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern)
            Else
                Format = DateTimePickerFormat.Custom
                CustomFormat = " "
            End If
        End Sub

        Protected Overrides Sub OnValueChanged(e As EventArgs)
            MyBase.OnValueChanged(e)
            If core Is Nothing OrElse core.Syncing Then Return
            If Properties.ReadOnly Then core.Show() Else core.SetValue(Value, True)
        End Sub

        Protected Overrides Sub OnCloseUp(e As EventArgs)
            MyBase.OnCloseUp(e)
            If Not Properties.ReadOnly AndAlso core.Value Is Nothing Then core.SetValue(Value, False)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If (e.KeyCode = Keys.Delete OrElse e.KeyCode = Keys.Back) AndAlso Not Properties.ReadOnly Then
                core.SetValue(Nothing, False)
                e.Handled = True
            End If
            MyBase.OnKeyDown(e)
        End Sub
    End Class

    ''' <summary>
    ''' Mends what Mono's date picker does differently: its drop-down calendar draws no days at the
    ''' 8.25 pt default font; a typed separator does not move on to the next part of the date; while
    ''' the calendar is down it takes every key and click, so Esc reaches the window instead of closing
    ''' it, and the click that closes it is lost.
    ''' </summary>
    Friend Class DatePickerMend
        Implements IMessageFilter
        Private Const WM_KEYDOWN As Integer = &H100, WM_LBUTTONDOWN As Integer = &H201, WM_LBUTTONUP As Integer = &H202
        Private ReadOnly picker As DateTimePicker
        Private dropped As Boolean
        ''' <summary>What the click that closed the calendar went on to, until its button comes up.</summary>
        Private target As Control

        Private Sub New(picker As DateTimePicker)
            Me.picker = picker
        End Sub

        Public Shared Sub Attach(picker As DateTimePicker)
            Dim m As New DatePickerMend(picker)
            picker.CalendarFont = New Font(FontFamily.GenericSansSerif, 8.0F)
            AddHandler picker.KeyPress, Sub(s, e) If Char.IsPunctuation(e.KeyChar) Then picker.WindowTarget.OnMessage(Message.Create(picker.Handle, WM_KEYDOWN, New IntPtr(Keys.Right), IntPtr.Zero))
            AddHandler picker.DropDown, Sub()
                                            m.dropped = True
                                            Application.RemoveMessageFilter(m)
                                            Application.AddMessageFilter(m)
                                        End Sub
            AddHandler picker.CloseUp, Sub() m.dropped = False
            ' Mono raises no CloseUp when a day is picked, so the filter still counts the calendar as down:
            ' once its picker is gone it would take the click closing another picker's calendar.
            AddHandler picker.Disposed, Sub() Application.RemoveMessageFilter(m)
        End Sub

        Private Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
            Dim cal = TryCast(Control.FromHandle(m.HWnd), MonthCalendar)
            If m.Msg = WM_KEYDOWN AndAlso dropped AndAlso CInt(m.WParam) = Keys.Escape Then
                ' Esc: a click outside the calendar closes it (down and up, so that it lets the mouse go).
                Dim outside = Message.Create(m.HWnd, WM_LBUTTONDOWN, New IntPtr(1), New IntPtr(&HFFFFFFFF))
                cal?.WindowTarget.OnMessage(outside)
                outside = Message.Create(m.HWnd, WM_LBUTTONUP, IntPtr.Zero, New IntPtr(&HFFFFFFFF))
                cal?.WindowTarget.OnMessage(outside)
                dropped = False
                Return True
            ElseIf m.Msg = WM_LBUTTONDOWN AndAlso dropped AndAlso cal IsNot Nothing AndAlso Not cal.RectangleToScreen(cal.ClientRectangle).Contains(Control.MousePosition) Then
                cal.WindowTarget.OnMessage(m)
                dropped = False
                ' A click on the picker itself only closes the calendar.
                target = ControlAt(Control.MousePosition)
                If target Is picker Then target = Nothing
                Return Forward(m)
            ElseIf m.Msg = WM_LBUTTONUP AndAlso target IsNot Nothing Then
                ' The button comes up where the calendar held the mouse: its place is taken afresh.
                Forward(m)
                target = Nothing
                Return True
            End If
            If Not dropped AndAlso target Is Nothing Then Application.RemoveMessageFilter(Me)
            Return False
        End Function

        ''' <summary>The innermost shown control of the picker's window under a point of the screen.</summary>
        Private Function ControlAt(pt As Point) As Control
            Dim c = picker.TopLevelControl
            Do
                Dim child = c?.GetChildAtPoint(c.PointToClient(pt), GetChildAtPointSkip.Invisible Or GetChildAtPointSkip.Disabled)
                If child Is Nothing Then Return c
                c = child
            Loop
        End Function

        ''' <summary>Hands a mouse message to the target, at the same place of the screen.</summary>
        Private Function Forward(m As Message) As Boolean
            If target Is Nothing Then Return True
            Dim p = target.PointToClient(Control.MousePosition)
            target.WindowTarget.OnMessage(Message.Create(target.Handle, m.Msg, m.WParam, New IntPtr((p.Y << 16) Or (p.X And &HFFFF))))
            Return True
        End Function
    End Class

    ''' <summary>A time editor: Time and EditValue hold the Date whose TimeOfDay is shown.</summary>
    Public Class TimeEdit
        Inherits DateTimePicker
        Private ReadOnly core As EditCore

        Public Sub New()
            Properties.OwnerEdit = Me
            core = New EditCore(Me, Function() Properties, AddressOf ShowValue, Sub(e) RaiseEvent EditValueChanging(Me, e), Sub() RaiseEvent EditValueChanged(Me, EventArgs.Empty))
            Format = DateTimePickerFormat.Time
            ShowUpDown = True
        End Sub

        Public ReadOnly Property Properties As New RepositoryItemTimeEdit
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

        Public Property Time As Date
            Get
                Return If(TypeOf core.Value Is Date, CDate(core.Value), Date.MinValue)
            End Get
            Set(value As Date)
                core.SetValue(value, False)
            End Set
        End Property

        Private Sub ShowValue()
            If TypeOf core.Value Is Date Then
                Dim d = CDate(core.Value)
                Value = If(d < MinDate, MinDate.Date + d.TimeOfDay, If(d > MaxDate, MaxDate, d))
            End If
        End Sub

        Protected Overrides Sub OnValueChanged(e As EventArgs)
            MyBase.OnValueChanged(e)
            If core Is Nothing OrElse core.Syncing Then Return
            If Properties.ReadOnly Then core.Show() Else core.SetValue(Value, True)
        End Sub
    End Class

    ''' <summary>A number editor: EditValue is a Decimal, or Nothing for an empty editor.</summary>
    Public Class SpinEdit
        Inherits NumericUpDown
        Private ReadOnly core As EditCore

        Public Sub New()
            Properties.OwnerEdit = Me
            AddHandler Properties.PropertiesChanged, Sub(s, e) ApplyProperties()
            core = New EditCore(Me, Function() Properties, AddressOf ShowValue, Sub(e) RaiseEvent EditValueChanging(Me, e), Sub() RaiseEvent EditValueChanged(Me, EventArgs.Empty))
            ApplyProperties()
        End Sub

        Public ReadOnly Property Properties As New RepositoryItemSpinEdit
        Public Property StyleController As Object
        Public Property MenuManager As Object
        Public Event EditValueChanged As EventHandler
        Public Event EditValueChanging As ChangingEventHandler

        Public Property EditValue As Object
            Get
                Return core.Value
            End Get
            Set(value As Object)
                If Not EditCore.IsEmpty(value) Then value = CDec(value)
                core.SetValue(value, False)
            End Set
        End Property

        ''' <summary>Min and max both 0: no limits.</summary>
        Private Sub ApplyProperties()
            If core IsNot Nothing Then core.Syncing = True
            ' When both limits are 0, this stub still holds the value between -999999999 and
            ' 999999999, and ShowValue clamps any larger EditValue into that range. DevExpress
            ' sets no limit at all in that case.
            If Properties.MinValue = 0D AndAlso Properties.MaxValue = 0D Then
                Minimum = -999999999D
                Maximum = 999999999D
            Else
                Minimum = Properties.MinValue
                Maximum = Math.Max(Properties.MinValue, Properties.MaxValue)
            End If
            Increment = Properties.Increment
            MyBase.ReadOnly = Properties.ReadOnly
            InterceptArrowKeys = Not Properties.ReadOnly
            If core IsNot Nothing Then
                core.Syncing = False
                core.Show()
            End If
        End Sub

        Private Sub ShowValue()
            If EditCore.IsEmpty(core.Value) Then
                Value = Math.Max(Minimum, Math.Min(0D, Maximum))
                Text = ""
            Else
                Value = Math.Max(Minimum, Math.Min(CDec(core.Value), Maximum))
            End If
        End Sub

        Protected Overrides Sub OnValueChanged(e As EventArgs)
            MyBase.OnValueChanged(e)
            If core Is Nothing OrElse core.Syncing Then Return
            If Properties.ReadOnly Then core.Show() Else core.SetValue(Value, True)
        End Sub
    End Class

    ''' <summary>A check box: EditValue is ValueChecked/ValueUnchecked; with a RadioGroupIndex it acts as a radio button.</summary>
    Public Class CheckEdit
        Inherits CheckBox
        Private ReadOnly core As EditCore

        Public Sub New()
            Properties.OwnerEdit = Me
            AddHandler Properties.PropertiesChanged, Sub(s, e) If Properties.Caption <> "" Then Text = Properties.Caption
            core = New EditCore(Me, Function() Properties, Sub() Checked = IsCheckedValue(core.Value), Sub(e) RaiseEvent EditValueChanging(Me, e), Sub() RaiseEvent EditValueChanged(Me, EventArgs.Empty))
            core.Value = False
        End Sub

        Public ReadOnly Property Properties As New RepositoryItemCheckEdit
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

        Private Function IsCheckedValue(v As Object) As Boolean
            If EditCore.IsEmpty(v) Then Return False
            If Object.Equals(v, Properties.ValueChecked) Then Return True
            If TypeOf v Is Boolean Then Return CBool(v)
            Return False
        End Function

        Private inUserChange As Boolean

        ''' <summary>A change of Checked goes through EditValueChanging, which may undo it (then without events).</summary>
        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            If core.Syncing AndAlso inUserChange Then Return
            If Not core.Syncing Then
                Dim wantChecked = Checked
                inUserChange = True
                Try
                    core.SetValue(If(wantChecked, Properties.ValueChecked, Properties.ValueUnchecked), True)
                Finally
                    inUserChange = False
                End Try
                If IsCheckedValue(core.Value) <> wantChecked Then Return
            End If
            MyBase.OnCheckedChanged(e)
            If Checked AndAlso Properties.RadioGroupIndex >= 0 AndAlso Parent IsNot Nothing Then
                For Each c In Parent.Controls.OfType(Of CheckEdit)()
                    If c IsNot Me AndAlso c.Properties.RadioGroupIndex = Properties.RadioGroupIndex Then c.Checked = False
                Next
            End If
        End Sub

        ''' <summary>A click asks EditValueChanging with the new value while Checked still holds the old one;
        ''' a radio item stays checked when clicked again.</summary>
        Protected Overrides Sub OnClick(e As EventArgs)
            If Not (Properties.RadioGroupIndex >= 0 AndAlso Checked) AndAlso Not Properties.ReadOnly Then core.SetValue(If(Checked, Properties.ValueUnchecked, Properties.ValueChecked), False)
            AutoCheck = False
            MyBase.OnClick(e)
            AutoCheck = True
        End Sub
    End Class

    ''' <summary>A panel of radio buttons made from Properties.Items; EditValue is the checked item's Value.</summary>
    Public Class RadioGroup
        Inherits Panel
        Private ReadOnly core As EditCore
        Private m_index As Integer = -1
        Private building As Boolean

        Public Sub New()
            Properties.OwnerEdit = Me
            AddHandler Properties.PropertiesChanged, Sub(s, e) Rebuild()
            core = New EditCore(Me, Function() Properties, AddressOf ShowValue, Sub(e) RaiseEvent EditValueChanging(Me, e), Sub() RaiseEvent EditValueChanged(Me, EventArgs.Empty))
        End Sub

        Public ReadOnly Property Properties As New RepositoryItemRadioGroup
        Public Property StyleController As Object
        Public Property MenuManager As Object
        Public Event EditValueChanged As EventHandler
        Public Event EditValueChanging As ChangingEventHandler
        Public Event SelectedIndexChanged As EventHandler

        Public Property EditValue As Object
            Get
                Return core.Value
            End Get
            Set(value As Object)
                core.SetValue(value, False)
            End Set
        End Property

        Public Property SelectedIndex As Integer
            Get
                Return m_index
            End Get
            Set(value As Integer)
                If value < 0 OrElse value >= Properties.Items.Count Then
                    core.SetValue(Nothing, False)
                Else
                    core.SetValue(Properties.Items(value).Value, False)
                End If
            End Set
        End Property

        Private Sub Rebuild()
            building = True
            SuspendLayout()
            For Each c As Control In Controls.Cast(Of Control).ToList()
                c.Dispose()
            Next
            Dim n = Properties.Items.Count
            Dim cols = If(Properties.Columns > 0, Properties.Columns, 1)
            Dim rows = Math.Max(1, CInt(Math.Ceiling(n / cols)))
            For i = 0 To n - 1
                Dim it = Properties.Items(i)
                Dim rb As New RadioButton With {.Text = it.Description, .Tag = i, .Enabled = it.Enabled, .AutoSize = False,
                    .Bounds = New Rectangle(2 + (i \ rows) * ((Width - 4) \ cols), 2 + (i Mod rows) * Math.Max(20, (Height - 4) \ rows), (Width - 4) \ cols, Math.Max(20, (Height - 4) \ rows))}
                AddHandler rb.CheckedChanged, AddressOf RadioChanged
                AddHandler rb.MouseUp, Sub(s, me2) OnMouseUp(me2)
                Controls.Add(rb)
            Next
            ResumeLayout()
            building = False
            core.Show()
        End Sub

        Private Sub RadioChanged(sender As Object, e As EventArgs)
            Dim rb = CType(sender, RadioButton)
            If building OrElse core.Syncing OrElse Not rb.Checked Then Return
            If Properties.ReadOnly Then
                core.Show()
                Return
            End If
            core.SetValue(Properties.Items(CInt(rb.Tag)).Value, True)
            SetIndex()
        End Sub

        Private Sub ShowValue()
            SetIndex()
            For Each rb In Controls.OfType(Of RadioButton)()
                rb.Checked = (CInt(rb.Tag) = m_index)
            Next
        End Sub

        Private Sub SetIndex()
            Dim i = -1
            For k = 0 To Properties.Items.Count - 1
                Dim v = Properties.Items(k).Value
                If Object.Equals(v, core.Value) OrElse (v IsNot Nothing AndAlso Not EditCore.IsEmpty(core.Value) AndAlso v.ToString() = core.Value.ToString()) Then
                    i = k
                    Exit For
                End If
            Next
            If i <> m_index Then
                m_index = i
                RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            End If
        End Sub

        Protected Overrides Sub OnSizeChanged(e As EventArgs)
            MyBase.OnSizeChanged(e)
            If Properties.Items.Count > 0 Then Rebuild()
        End Sub
    End Class

    ' ---------------- progress and track bars (bar cell editors) ----------------

    Public Class ProgressBarControl
        Inherits ProgressBar
        ''' <summary>
        ''' Properties is never read in this stub. The range that EditValue is clamped to is the
        ''' WinForms ProgressBar's own Minimum and Maximum, which are 0 and 100 unless they are set
        ''' on the control. DevExpress takes the range from Properties.Minimum and
        ''' Properties.Maximum.
        ''' </summary>
        Public ReadOnly Property Properties As New RepositoryItemProgressBar
        Public Property EditValue As Object
            Get
                Return Value
            End Get
            Set(v As Object)
                Value = If(EditCore.IsEmpty(v), Minimum, Math.Max(Minimum, Math.Min(Maximum, CInt(v))))
            End Set
        End Property
    End Class

    Public Class MarqueeProgressBarControl
        Inherits ProgressBar
        Public Sub New()
            Style = ProgressBarStyle.Marquee
        End Sub
        Public ReadOnly Property Properties As New RepositoryItemMarqueeProgressBar
        Public Property EditValue As Object
    End Class

    Public Class ZoomTrackBarControl
        Inherits TrackBar
        Public Event EditValueChanged As EventHandler
        Public Sub New()
            Properties.OwnerEdit = Me
            AddHandler Properties.PropertiesChanged, Sub(s, e)
                                                         Minimum = Properties.Minimum
                                                         Maximum = Math.Max(Properties.Minimum, Properties.Maximum)
                                                     End Sub
            TickStyle = TickStyle.None
            AddHandler ValueChanged, Sub()
                                         RaiseEvent EditValueChanged(Me, EventArgs.Empty)
                                         Properties.RaiseEditValueChanged(Me)
                                     End Sub
        End Sub
        Public ReadOnly Property Properties As New RepositoryItemZoomTrackBar
        Public Property EditValue As Object
            Get
                Return Value
            End Get
            Set(v As Object)
                Value = If(EditCore.IsEmpty(v), Minimum, Math.Max(Minimum, Math.Min(Maximum, CInt(v))))
            End Set
        End Property
    End Class

    ' ---------------- popup container ----------------

    ''' <summary>The panel a PopupContainerEdit shows in its popup.</summary>
    Public Class PopupContainerControl
        Inherits Panel
        ''' <summary>The editor whose popup shows this control.</summary>
        Public Property OwnerEdit As PopupContainerEdit
    End Class

    ''' <summary>A text editor whose popup shows Properties.PopupControl.</summary>
    Public Class PopupContainerEdit
        Inherits ButtonEdit
        Private popupForm As Popup.PopupContainerForm

        Public Sub New()
            If Properties.Buttons.Count = 0 Then Properties.Buttons.Add(New EditorButton(ButtonPredefines.Combo))
        End Sub

        ''' <summary>The registered name: its repository item type is made for this editor.</summary>
        Public Overridable ReadOnly Property EditorTypeName As String
            Get
                Return "PopupContainerEdit"
            End Get
        End Property

        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Dim reg = Registrator.EditorRegistrationInfo.Default.Editors
            If reg.Contains(EditorTypeName) Then Return CType(Activator.CreateInstance(reg(EditorTypeName).PropertiesType), RepositoryItem)
            Return New RepositoryItemPopupContainerEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemPopupContainerEdit
            Get
                Return CType(BaseProperties, RepositoryItemPopupContainerEdit)
            End Get
        End Property

        Protected Overrides ReadOnly Property DisplayText As String
            Get
                Return Properties.QueryDisplayText(core.Value)
            End Get
        End Property

        Protected Overrides Function ParseText(text As String) As Object
            Return Properties.QueryResultValue(text)
        End Function

        Public ReadOnly Property IsPopupOpen As Boolean
            Get
                Return popupForm IsNot Nothing AndAlso popupForm.Visible
            End Get
        End Property

        ''' <summary>Makes the popup window; a subclass may give its own.</summary>
        Protected Overridable Function CreatePopupForm() As Popup.PopupContainerForm
            Return New Popup.PopupContainerForm(Me)
        End Function

        ''' <summary>Opens the popup unless QueryPopUp cancels it.</summary>
        Public Sub ShowPopup()
            If IsPopupOpen OrElse Properties.ReadOnly OrElse Properties.PopupControl Is Nothing Then Return
            If Not Properties.RaiseQueryPopUp(Me) Then Return
            Properties.PopupControl.OwnerEdit = Me
            popupForm = CreatePopupForm()
            AddHandler popupForm.FormClosed, Sub(s, e)
                                                 popupForm = Nothing
                                                 Properties.RaiseClosed(Me)
                                             End Sub
            popupForm.ShowPopupForm()
            Properties.RaisePopup(Me)
        End Sub

        ''' <summary>Closes the popup and gives the keyboard back to this editor.</summary>
        Public Sub ClosePopup()
            If popupForm Is Nothing Then Return
            popupForm.Close()
            Focus()
        End Sub

        ''' <summary>Re-reads the value: the text shown may depend on settings that changed.</summary>
        Public Sub RefreshEditValue()
            core.Show()
        End Sub

        Protected Overrides Sub OnButtonPressed(e As ButtonPressedEventArgs)
            MyBase.OnButtonPressed(e)
            If e.Button.Kind = ButtonPredefines.Combo OrElse e.Button.Kind = ButtonPredefines.DropDown Then ShowPopup()
        End Sub
    End Class

    Public Enum NavigatorButtonType
        Custom = 0
        First
        PrevPage
        Prev
        [Next]
        NextPage
        Last
        Append
        Remove
        Edit
        EndEdit
        CancelEdit
    End Enum

    Public Enum NavigatorButtonsTextLocation
        None = 0
        Center
        Begin
        [End]
    End Enum

    ''' <summary>A button of a data navigator.</summary>
    Public Class NavigatorButton
        Public Sub New(buttonType As NavigatorButtonType)
            Me.ButtonType = buttonType
        End Sub
        Public ReadOnly Property ButtonType As NavigatorButtonType
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True
        Public Property Hint As String = ""
        Public Property Tag As Object
    End Class

    Public Class NavigatorButtonClickEventArgs
        Inherits EventArgs
        Public Sub New(button As NavigatorButton)
            Me.Button = button
        End Sub
        Public ReadOnly Property Button As NavigatorButton
        Public Property Handled As Boolean
    End Class
    Public Delegate Sub NavigatorButtonClickEventHandler(sender As Object, e As NavigatorButtonClickEventArgs)

End Namespace

Namespace DevExpress.XtraEditors.Popup

    ''' <summary>The window a PopupContainerEdit opens below itself, holding its PopupControl.</summary>
    Public Class PopupContainerForm
        Inherits Form
        Private ReadOnly m_owner As PopupContainerEdit

        Public Sub New(ownerEdit As PopupContainerEdit)
            m_owner = ownerEdit
            FormBorderStyle = If(ownerEdit.Properties.PopupSizeable, FormBorderStyle.SizableToolWindow, FormBorderStyle.None)
            ControlBox = False
            Text = ""
            ShowInTaskbar = False
            StartPosition = FormStartPosition.Manual
            KeyPreview = True
        End Sub

        Public ReadOnly Property OwnerEdit As PopupContainerEdit
            Get
                Return m_owner
            End Get
        End Property

        ''' <summary>Places the popup control in the window, shows it under the editor and focuses the control.</summary>
        Public Overridable Sub ShowPopupForm()
            Dim pc = m_owner.Properties.PopupControl
            If pc Is Nothing Then Return
            ClientSize = pc.Size
            pc.Dock = DockStyle.Fill
            pc.Visible = True
            Controls.Add(pc)
            Dim p = m_owner.PointToScreen(New Point(0, m_owner.Height))
            Dim wa = Screen.FromControl(m_owner).WorkingArea
            If p.Y + Height > wa.Bottom Then p.Y = m_owner.PointToScreen(Point.Empty).Y - Height
            Location = New Point(Math.Max(wa.Left, Math.Min(p.X, wa.Right - Width)), Math.Max(wa.Top, p.Y))
            Show(m_owner.FindForm())
            FocusFormControl(pc)
        End Sub

        ''' <summary>Moves the focus into the popup.</summary>
        Protected Overridable Sub FocusFormControl(control As Control)
            If control IsNot Nothing AndAlso control.CanFocus Then control.Focus()
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If e.KeyCode = Keys.Escape Then m_owner.ClosePopup()
            MyBase.OnKeyDown(e)
        End Sub

        Protected Overrides Sub OnDeactivate(e As EventArgs)
            MyBase.OnDeactivate(e)
            If m_owner.Properties.CloseOnOuterMouseClick Then BeginInvoke(New MethodInvoker(AddressOf Close))
        End Sub

        ''' <summary>Gives the popup control back (it is kept for the next popup).</summary>
        Protected Overrides Sub OnFormClosing(e As FormClosingEventArgs)
            Dim pc = m_owner.Properties.PopupControl
            If pc IsNot Nothing AndAlso Controls.Contains(pc) Then
                Controls.Remove(pc)
                pc.Visible = False
            End If
            MyBase.OnFormClosing(e)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors.ViewInfo

    Public Enum EditHitTest
        None = 0
        MaskBox
        Button
    End Enum

    Public Class EditHitInfo
        Public Sub New(hitTest As EditHitTest, hitObject As Object)
            Me.HitTest = hitTest
            Me.HitObject = hitObject
        End Sub
        Public ReadOnly Property HitTest As EditHitTest
        ''' <summary>The EditorButton hit, if any.</summary>
        Public ReadOnly Property HitObject As Object
    End Class

    ''' <summary>Tells which part of a ButtonEdit a point (in its coordinates) lies on.</summary>
    Public Class ButtonEditViewInfo
        Private ReadOnly edit As ButtonEdit
        Public Sub New(edit As ButtonEdit)
            Me.edit = edit
        End Sub
        Public Function CalcHitInfo(p As Point) As EditHitInfo
            For Each kv In edit.ButtonBounds()
                If kv.Value.Contains(p) Then Return New EditHitInfo(EditHitTest.Button, kv.Key)
            Next
            If edit.ClientRectangle.Contains(p) Then Return New EditHitInfo(EditHitTest.MaskBox, Nothing)
            Return New EditHitInfo(EditHitTest.None, Nothing)
        End Function
    End Class

    Public Class PopupContainerEditViewInfo
        Inherits ButtonEditViewInfo
        Public Sub New(edit As PopupContainerEdit)
            MyBase.New(edit)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors

    ''' <summary>Paints an editor: the WinForms control paints itself, so this does nothing. (Kept out of a
    ''' Drawing namespace: the program's files that import DevExpress.XtraEditors mean System.Drawing by
    ''' "Drawing.".)</summary>
    Public Class BaseEditPainter
    End Class

    Public Class ButtonEditPainter
        Inherits BaseEditPainter
    End Class

End Namespace
