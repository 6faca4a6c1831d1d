' Stand-in for the vendor's DevExpress.XtraEditors.Repository namespace (the library can't be had here):
' the settings of each editor, also used as grid and bar cell editors.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Mask

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>The settings of an editor; the editor built from it (OwnerEdit) follows its changes.</summary>
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize

        Private updateCount As Integer
        Private m_readOnly As Boolean

        ''' <summary>Raised when a setting the owner editor shows has changed.</summary>
        Friend Event PropertiesChanged As EventHandler

        Public Property Name As String = ""
        Public Property Tag As Object
        ''' <summary>
        ''' In this stub, these auto-properties raise no PropertiesChanged when set, like most plain
        ''' settings of the items below. In DevExpress, setting such a property notifies the owner
        ''' editor.
        ''' </summary>
        Public Property Enabled As Boolean = True
        Public Property AutoHeight As Boolean = True
        Public Property AccessibleName As String
        Public Property AccessibleDescription As String
        Public Property NullText As String = ""
        Public Property BorderStyle As BorderStyles
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceDisabled As New AppearanceObject
        Public ReadOnly Property AppearanceFocused As New AppearanceObject
        Public ReadOnly Property AppearanceReadOnly As New AppearanceObject
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property EditFormat As New FormatInfo
        ''' <summary>The editor these settings belong to (Nothing for a grid or bar item's template).</summary>
        Public Property OwnerEdit As Control

        Public Property [ReadOnly] As Boolean
            Get
                Return m_readOnly
            End Get
            Set(value As Boolean)
                m_readOnly = value
                OnPropertiesChanged()
            End Set
        End Property

        ''' <summary>The registered name of the editor these settings are for.</summary>
        Public Overridable ReadOnly Property EditorTypeName As String
            Get
                ' This stub matches the exact registered type only, so a class derived from a
                ' registered item, such as one derived from RepositoryItemButtonEdit, gets
                ' "TextEdit". In DevExpress, each item class overrides EditorTypeName, so a
                ' derived class keeps its base's editor name.
                For Each info In Registrator.EditorRegistrationInfo.Default.Editors
                    If info.PropertiesType Is Me.GetType() Then Return info.Name
                Next
                Return "TextEdit"
            End Get
        End Property

        Public Event EditValueChanged As EventHandler
        Public Event EditValueChanging As ChangingEventHandler
        Public Event KeyDown As KeyEventHandler
        Public Event MouseUp As MouseEventHandler

        ''' <summary>Copies the settings (every settable property the two share) and the handlers of another item.</summary>
        Public Overridable Sub Assign(item As RepositoryItem)
            If item Is Nothing OrElse item Is Me Then Return
            BeginUpdate()
            Try
                ' Only properties with a public setter are copied, so the read-only Appearance
                ' objects, LookAndFeel and a text edit's Mask stay as they were. DevExpress's
                ' Assign also copies appearances and mask settings from the source item.
                For Each p In item.GetType().GetProperties(Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance)
                    If Not p.CanRead OrElse Not p.CanWrite OrElse p.GetIndexParameters().Length > 0 OrElse p.Name = "OwnerEdit" OrElse p.Name = "Site" Then Continue For
                    Try
                        Dim mine = Me.GetType().GetProperty(p.Name, Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance)
                        If mine IsNot Nothing AndAlso mine.CanWrite AndAlso mine.PropertyType.IsAssignableFrom(p.PropertyType) Then mine.SetValue(Me, p.GetValue(item))
                    Catch ex As Exception When TypeOf ex Is Reflection.AmbiguousMatchException OrElse TypeOf ex Is Reflection.TargetInvocationException
                        ' A shadowed or refusing property keeps its own value.
                    End Try
                Next
                DisplayFormat.FormatType = item.DisplayFormat.FormatType
                DisplayFormat.FormatString = item.DisplayFormat.FormatString
                EditFormat.FormatType = item.EditFormat.FormatType
                EditFormat.FormatString = item.EditFormat.FormatString
                EditValueChangedEvent = item.EditValueChangedEvent
                EditValueChangingEvent = item.EditValueChangingEvent
                KeyDownEvent = item.KeyDownEvent
                MouseUpEvent = item.MouseUpEvent
            Finally
                EndUpdate()
            End Try
        End Sub

        ''' <summary>Makes a new editor of this item's kind, with a copy of these settings.</summary>
        Public Overridable Function CreateEditor() As Control
            Dim info As Registrator.EditorClassInfo = Nothing
            If Registrator.EditorRegistrationInfo.Default.Editors.Contains(EditorTypeName) Then info = Registrator.EditorRegistrationInfo.Default.Editors(EditorTypeName)
            Dim edit As Control = If(info Is Nothing, New TextEdit(), CType(Activator.CreateInstance(info.EditorType), Control))
            CObj(edit).Properties.Assign(Me)
            Return edit
        End Function

        ''' <summary>The text shown for a value.</summary>
        Public Overridable Function GetDisplayText(editValue As Object) As String
            Return DisplayFormat.GetDisplayText(editValue)
        End Function

        Public Sub BeginUpdate()
            updateCount += 1
        End Sub
        Public Sub EndUpdate()
            If updateCount > 0 Then updateCount -= 1
            OnPropertiesChanged()
        End Sub
        Public Sub CancelUpdate()
            If updateCount > 0 Then updateCount -= 1
        End Sub
        Public ReadOnly Property IsLockUpdate As Boolean
            Get
                Return updateCount > 0
            End Get
        End Property
        ''' <summary>Brings the owner editor up to date with these settings now.</summary>
        Public Sub ForceInitialize()
            RaiseEvent PropertiesChanged(Me, EventArgs.Empty)
        End Sub
        Protected Sub OnPropertiesChanged()
            If updateCount = 0 Then RaiseEvent PropertiesChanged(Me, EventArgs.Empty)
        End Sub
        Protected Sub OnCollectionChanged(sender As Object, e As EventArgs)
            OnPropertiesChanged()
        End Sub

        Friend Sub RaiseEditValueChanged(sender As Object)
            RaiseEvent EditValueChanged(sender, EventArgs.Empty)
        End Sub
        Friend Sub RaiseEditValueChanging(sender As Object, e As ChangingEventArgs)
            RaiseEvent EditValueChanging(sender, e)
        End Sub
        Friend Sub RaiseKeyDown(sender As Object, e As KeyEventArgs)
            RaiseEvent KeyDown(sender, e)
        End Sub
        Friend Sub RaiseMouseUp(sender As Object, e As MouseEventArgs)
            RaiseEvent MouseUp(sender, e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            BeginUpdate()
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            EndUpdate()
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Private m_maxLength As Integer
        Public ReadOnly Property Mask As New MaskProperties
        Public Property NullValuePrompt As String = ""
        Public Property NullValuePromptShowForEmptyValue As Boolean
        Public Property AllowNullInput As DefaultBoolean
        Public Property CharacterCasing As CharacterCasing
        Public Property MaxLength As Integer
            Get
                Return m_maxLength
            End Get
            Set(value As Integer)
                m_maxLength = value
                OnPropertiesChanged()
            End Set
        End Property
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit
        Public Property AcceptsReturn As Boolean = True
        Public Property AcceptsTab As Boolean
        Public Property ScrollBars As ScrollBars = ScrollBars.Vertical
        Public Property WordWrap As Boolean = True
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
        Private m_style As TextEditStyles
        Public Event ButtonPressed As ButtonPressedEventHandler
        Public Event ButtonClick As ButtonPressedEventHandler

        Public Sub New()
            AddHandler Buttons.CollectionChanged, AddressOf OnCollectionChanged
        End Sub
        Public ReadOnly Property Buttons As New EditorButtonCollection
        Public Property TextEditStyle As TextEditStyles
            Get
                Return m_style
            End Get
            Set(value As TextEditStyles)
                m_style = value
                OnPropertiesChanged()
            End Set
        End Property
        Public Overrides Sub Assign(item As RepositoryItem)
            MyBase.Assign(item)
            Dim b = TryCast(item, RepositoryItemButtonEdit)
            If b IsNot Nothing AndAlso b IsNot Me Then
                ButtonPressedEvent = b.ButtonPressedEvent
                ButtonClickEvent = b.ButtonClickEvent
                Buttons.Clear()
                For Each eb In b.Buttons
                    Buttons.Add(New EditorButton(eb.Kind, eb.Caption, eb.Width, eb.Enabled, eb.Visible, eb.IsLeft, ImageLocation.MiddleCenter, eb.Image, eb.Shortcut, Nothing, eb.ToolTip, eb.Tag, Nothing, False))
                Next
            End If
        End Sub
        ''' <summary>
        ''' This stub raises both events together, on one call. In DevExpress, ButtonPressed is
        ''' raised when the button is pressed down, and ButtonClick when a full click on it
        ''' completes.
        ''' </summary>
        Friend Sub RaiseButtonPressed(sender As Object, e As ButtonPressedEventArgs)
            RaiseEvent ButtonPressed(sender, e)
            RaiseEvent ButtonClick(sender, e)
        End Sub
    End Class

    Public Class RepositoryItemPopupBase
        Inherits RepositoryItemButtonEdit
        Public Event QueryPopUp As CancelEventHandler
        Public Event Popup As EventHandler
        Public Event Closed As EventHandler
        Public Property ShowPopupCloseButton As Boolean = True
        Public Property PopupSizeable As Boolean = True
        Public Property CloseOnOuterMouseClick As Boolean = True
        Public Overrides Sub Assign(item As RepositoryItem)
            MyBase.Assign(item)
            Dim p = TryCast(item, RepositoryItemPopupBase)
            If p IsNot Nothing Then
                QueryPopUpEvent = p.QueryPopUpEvent
                PopupEvent = p.PopupEvent
                ClosedEvent = p.ClosedEvent
            End If
        End Sub
        ''' <summary>Raises QueryPopUp; True when no handler cancelled the popup.</summary>
        Friend Function RaiseQueryPopUp(sender As Object) As Boolean
            Dim e As New CancelEventArgs
            RaiseEvent QueryPopUp(sender, e)
            Return Not e.Cancel
        End Function
        Friend Sub RaisePopup(sender As Object)
            RaiseEvent Popup(sender, EventArgs.Empty)
        End Sub
        Friend Sub RaiseClosed(sender As Object)
            RaiseEvent Closed(sender, EventArgs.Empty)
        End Sub
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemPopupBase
        Public Sub New()
            AddHandler Items.CollectionChanged, AddressOf OnCollectionChanged
        End Sub
        Public ReadOnly Property Items As New ComboBoxItemCollection
        Public Property DropDownRows As Integer = 7
        Public Overrides Sub Assign(item As RepositoryItem)
            MyBase.Assign(item)
            Dim c = TryCast(item, RepositoryItemComboBox)
            If c IsNot Nothing AndAlso c IsNot Me Then
                Items.Clear()
                Items.AddRange(c.Items.ToList())
            End If
        End Sub
    End Class

    Public Class RepositoryItemImageComboBox
        Inherits RepositoryItemComboBox
        Public Sub New()
            AddHandler Items.CollectionChanged, AddressOf OnCollectionChanged
        End Sub
        ''' <summary>
        ''' In this stub, this is a separate collection from the base's ComboBoxItemCollection,
        ''' which stays empty, so code that reaches Items through a RepositoryItemComboBox reference
        ''' sees no image items. In DevExpress, ImageComboBoxItemCollection derives from
        ''' ComboBoxItemCollection, and both views give the same items.
        ''' </summary>
        Public Shadows ReadOnly Property Items As New ImageComboBoxItemCollection
        Public Property SmallImages As Object
        Public Property LargeImages As Object
        Public Property GlyphAlignment As HorzAlignment
        Public Overrides Sub Assign(item As RepositoryItem)
            MyBase.Assign(item)
            Dim c = TryCast(item, RepositoryItemImageComboBox)
            If c IsNot Nothing AndAlso c IsNot Me Then
                Items.Clear()
                Items.AddRange(c.Items.ToList())
            End If
        End Sub
        ''' <summary>The description of the item holding the value.</summary>
        Public Overrides Function GetDisplayText(editValue As Object) As String
            Dim it = Items.FirstOrDefault(Function(i) Object.Equals(i.Value, editValue))
            Return If(it Is Nothing, MyBase.GetDisplayText(editValue), it.Description)
        End Function
    End Class

    Public Class RepositoryItemCheckedComboBoxEdit
        Inherits RepositoryItemPopupBase
        Public Sub New()
            AddHandler Items.CollectionChanged, AddressOf OnCollectionChanged
        End Sub
        ''' <summary>
        ''' No Assign override copies these Items, nor a LookUpEdit's Columns or a RadioGroup's
        ''' Items, so an editor made by CreateEditor starts with empty ones. DevExpress's Assign
        ''' copies these collections.
        ''' </summary>
        Public ReadOnly Property Items As New CheckedListBoxItemCollection
        Public Property SeparatorChar As Char = ","c
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemPopupBase
        Public ReadOnly Property VistaTimeProperties As New RepositoryItemTimeEdit
        Public Property MinValue As Date
        Public Property MaxValue As Date
        Public Overrides Function GetDisplayText(editValue As Object) As String
            If TypeOf editValue Is Date AndAlso String.IsNullOrEmpty(DisplayFormat.FormatString) Then Return CDate(editValue).ToShortDateString()
            Return MyBase.GetDisplayText(editValue)
        End Function
    End Class

    Public Class RepositoryItemTimeEdit
        Inherits RepositoryItemButtonEdit
    End Class

    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItemButtonEdit
        Private m_min, m_max As Decimal
        Public Property IsFloatValue As Boolean = True
        Public Property Increment As Decimal = 1D
        Public Property MinValue As Decimal
            Get
                Return m_min
            End Get
            Set(value As Decimal)
                m_min = value
                OnPropertiesChanged()
            End Set
        End Property
        Public Property MaxValue As Decimal
            Get
                Return m_max
            End Get
            Set(value As Decimal)
                m_max = value
                OnPropertiesChanged()
            End Set
        End Property
    End Class

    Public Class RepositoryItemLookUpEditBase
        Inherits RepositoryItemPopupBase
        Private m_dataSource As Object
        Private m_display As String = ""
        Private m_value As String = ""
        Public Event ProcessNewValue As ProcessNewValueEventHandler
        Public Property DataSource As Object
            Get
                Return m_dataSource
            End Get
            Set(v As Object)
                m_dataSource = v
                OnPropertiesChanged()
            End Set
        End Property
        Public Property DisplayMember As String
            Get
                Return m_display
            End Get
            Set(v As String)
                m_display = If(v, "")
                OnPropertiesChanged()
            End Set
        End Property
        Public Property ValueMember As String
            Get
                Return m_value
            End Get
            Set(v As String)
                m_value = If(v, "")
                OnPropertiesChanged()
            End Set
        End Property
        Public Property ShowHeader As Boolean = True
        Public ReadOnly Property AppearanceDropDownHeader As New AppearanceObject
        Public Overrides Sub Assign(item As RepositoryItem)
            MyBase.Assign(item)
            Dim l = TryCast(item, RepositoryItemLookUpEditBase)
            If l IsNot Nothing Then ProcessNewValueEvent = l.ProcessNewValueEvent
        End Sub
        ''' <summary>The rows of the data source, as a list.</summary>
        Friend Function GetList() As IList
            Dim src = m_dataSource
            If TypeOf src Is IListSource Then Return CType(src, IListSource).GetList()
            Return TryCast(src, IList)
        End Function
        ''' <summary>The value of a field of a row of the data source.</summary>
        Friend Shared Function GetField(row As Object, field As String) As Object
            If row Is Nothing OrElse String.IsNullOrEmpty(field) Then Return row
            Dim p = TypeDescriptor.GetProperties(row).Find(field, True)
            Return If(p Is Nothing, Nothing, p.GetValue(row))
        End Function
        ''' <summary>The row whose ValueMember holds the value.</summary>
        Public Function GetDataSourceRowByKeyValue(keyValue As Object) As Object
            Dim list = GetList()
            If list Is Nothing OrElse keyValue Is Nothing Then Return Nothing
            For Each row In list
                Dim v = GetField(row, ValueMember)
                If Object.Equals(v, keyValue) OrElse (v IsNot Nothing AndAlso Not IsDBNull(v) AndAlso v.ToString() = keyValue.ToString()) Then Return row
            Next
            Return Nothing
        End Function
        Public Overrides Function GetDisplayText(editValue As Object) As String
            Dim row = GetDataSourceRowByKeyValue(editValue)
            If row Is Nothing Then Return If(editValue Is Nothing OrElse IsDBNull(editValue), NullText, editValue.ToString())
            Dim d = GetField(row, DisplayMember)
            Return If(d Is Nothing OrElse IsDBNull(d), "", d.ToString())
        End Function
        Friend Function RaiseProcessNewValue(sender As Object, e As ProcessNewValueEventArgs) As Boolean
            RaiseEvent ProcessNewValue(sender, e)
            Return e.Handled
        End Function
    End Class

    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemLookUpEditBase
        Public Sub New()
            AddHandler Columns.CollectionChanged, AddressOf OnCollectionChanged
        End Sub
        Public ReadOnly Property Columns As New LookUpColumnInfoCollection
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Private m_caption As String = ""
        Public Property Caption As String
            Get
                Return m_caption
            End Get
            Set(value As String)
                m_caption = If(value, "")
                OnPropertiesChanged()
            End Set
        End Property
        Public Property CheckStyle As CheckStyles
        ''' <summary>CheckEdits with the same index (0 or more) in one parent act as radio buttons.</summary>
        Public Property RadioGroupIndex As Integer = -1
        Public Property AutoWidth As Boolean
        Public Property DisplayValueChecked As String = ""
        Public Property DisplayValueUnchecked As String = ""
        Public Property DisplayValueGrayed As String = ""
        Public Property ValueChecked As Object = True
        Public Property ValueUnchecked As Object = False
        Public Property AllowGrayed As Boolean
    End Class

    Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem
        Public Sub New()
            AddHandler Items.CollectionChanged, AddressOf OnCollectionChanged
        End Sub
        Public ReadOnly Property Items As New RadioGroupItemCollection
        Public Property Columns As Integer
    End Class

    Public Class RepositoryItemHyperLinkEdit
        Inherits RepositoryItemButtonEdit
        Public Property Caption As String = ""
    End Class

    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem
        Public Property SizeMode As PictureBoxSizeMode
        Public Property ShowMenu As Boolean = True
    End Class

    Public Class RepositoryItemPopupContainerEdit
        Inherits RepositoryItemPopupBase
        Private m_popupControl As PopupContainerControl
        ''' <summary>The item has its drop-down button from the start, so a grid column's editor made from it has one too.</summary>
        Public Sub New()
            Buttons.Add(New EditorButton(ButtonPredefines.Combo))
        End Sub
        Public Property PopupControl As PopupContainerControl
            Get
                Return m_popupControl
            End Get
            Set(value As PopupContainerControl)
                m_popupControl = value
                OnPropertiesChanged()
            End Set
        End Property
        ''' <summary>Lets the item change the text shown for a value (called before it is shown).</summary>
        Protected Overridable Sub PreQueryDisplayText(e As QueryDisplayTextEventArgs)
        End Sub
        ''' <summary>Lets the item give the value the typed text stands for.</summary>
        Protected Overridable Sub PreQueryResultValue(e As QueryResultValueEventArgs)
        End Sub
        ''' <summary>
        ''' In this stub, only the overridable Pre... hooks can change the result. DevExpress also
        ''' raises public QueryDisplayText and QueryResultValue events on this item for handlers to
        ''' do so.
        ''' </summary>
        Friend Function QueryDisplayText(editValue As Object) As String
            Dim e As New QueryDisplayTextEventArgs(editValue, MyBase.GetDisplayText(editValue))
            PreQueryDisplayText(e)
            Return e.DisplayText
        End Function
        Friend Function QueryResultValue(value As Object) As Object
            Dim e As New QueryResultValueEventArgs(value)
            PreQueryResultValue(e)
            Return e.Value
        End Function
        Public Overrides Function GetDisplayText(editValue As Object) As String
            Return QueryDisplayText(editValue)
        End Function
    End Class

    Public Enum ScrollThumbStyle
        Rectangle = 0
        ArrowDownRight
        ArrowUpLeft
    End Enum

    Public Class RepositoryItemBaseProgressBar
        Inherits RepositoryItem
        Public Property ShowTitle As Boolean
    End Class

    Public Class RepositoryItemProgressBar
        Inherits RepositoryItemBaseProgressBar
        Public Property Minimum As Integer
        Public Property Maximum As Integer = 100
    End Class

    Public Class RepositoryItemMarqueeProgressBar
        Inherits RepositoryItemBaseProgressBar
    End Class

    Public Class RepositoryItemZoomTrackBar
        Inherits RepositoryItem
        Public Property Minimum As Integer
        Public Property Maximum As Integer = 10
        Public Property ScrollThumbStyle As ScrollThumbStyle
    End Class

End Namespace
