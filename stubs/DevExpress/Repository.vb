' Stand-in for the vendor's DevExpress.XtraEditors.Repository, .Controls, .Mask and .Registrator namespaces
' (the library can't be had here): the editors' settings objects and their collections.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Mask
    Public Enum MaskType
        None = 0
        DateTime
        DateTimeAdvancingCaret
        Numeric
        RegEx
        Regular
        Simple
        Custom
    End Enum

    Public Enum AutoCompleteType
        [Default] = 0
        None
        Strong
        Optimistic
    End Enum

    ''' <summary>Input mask settings: kept, not enforced (the vertical grid checks a RegEx mask when a value is posted).</summary>
    Public Class MaskProperties
        Public Property MaskType As MaskType
        Public Property EditMask As String = ""
        Public Property AutoComplete As AutoCompleteType
        Public Property BeepOnError As Boolean
        Public Property IgnoreMaskBlank As Boolean = True
        Public Property PlaceHolder As Char = "_"c
        Public Property SaveLiteral As Boolean = True
        Public Property ShowPlaceHolders As Boolean = True
        Public Property UseMaskAsDisplayFormat As Boolean
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Controls

    Public Enum ButtonPredefines
        Ellipsis = 0
        Glyph
        Close
        Combo
        Delete
        Plus
        Minus
        Redo
        Undo
        OK
        DropDown
        SpinUp
        SpinDown
        Search
        Clear
    End Enum

    Public Enum BorderStyles
        [Default] = 0
        NoBorder
        Simple
        Flat
        HotFlat
        UltraFlat
        Style3D
        Office2003
    End Enum

    Public Enum TextEditStyles
        Standard = 0
        DisableTextEditor
        HideTextEditor
    End Enum

    Public Enum CheckStyles
        Standard = 0
        Radio
        UserDefined
    End Enum

    Public Enum ExceptionMode
        [Default] = 0
        DisplayError
        ThrowException
        NoAction
        Ignore
    End Enum

    ''' <summary>A collection that tells its owner when it changes.</summary>
    Public Class ChangeNotifyingCollection(Of T)
        Inherits System.Collections.ObjectModel.Collection(Of T)
        Friend Event CollectionChanged As EventHandler
        ''' <summary>Adds an item and gives its index.</summary>
        Public Shadows Function Add(item As T) As Integer
            MyBase.Add(item)
            Return Count - 1
        End Function
        Private adding As Boolean
        Public Sub AddRange(values As IEnumerable(Of T))
            adding = True
            Try
                For Each it In values
                    MyBase.Add(it)
                Next
            Finally
                adding = False
            End Try
            OnChanged()
        End Sub
        Protected Sub OnChanged()
            If Not adding Then RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            OnChanged()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            OnChanged()
        End Sub
        Protected Overrides Sub SetItem(index As Integer, item As T)
            MyBase.SetItem(index, item)
            OnChanged()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            OnChanged()
        End Sub
        ''' <summary>
        ''' Empty in this stub, so each change made before EndUpdate still raises CollectionChanged
        ''' at once, and EndUpdate then raises it once more. In DevExpress, BeginUpdate holds change
        ''' notifications until the matching EndUpdate.
        ''' </summary>
        Public Sub BeginUpdate()
        End Sub
        Public Sub EndUpdate()
            OnChanged()
        End Sub
    End Class

    ''' <summary>A button shown in a ButtonEdit.</summary>
    Public Class EditorButton
        Friend Owner As EditorButtonCollection
        Private m_enabled As Boolean = True
        Private m_visible As Boolean = True
        Private m_toolTip As String = ""

        Public Sub New()
        End Sub
        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub
        ''' <summary>
        ''' This stub ignores the imageLocation, appearance, superTip and enableImageTransparency
        ''' arguments, so the button keeps its defaults for them. In DevExpress, this constructor
        ''' sets each of them on the button.
        ''' </summary>
        Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean, isLeft As Boolean,
                       imageLocation As ImageLocation, image As Image, shortcut As KeyShortcut, appearance As SerializableAppearanceObject,
                       toolTip As String, tag As Object, superTip As SuperToolTip, enableImageTransparency As Boolean)
            Me.Kind = kind
            Me.Caption = caption
            Me.Width = width
            m_enabled = enabled
            m_visible = visible
            Me.IsLeft = isLeft
            Me.Image = image
            Me.Shortcut = shortcut
            m_toolTip = If(toolTip, "")
            Me.Tag = tag
        End Sub

        ''' <summary>
        ''' In this stub, these properties raise no change on the owning collection when set; only
        ''' Enabled, Visible and ToolTip do. In DevExpress, setting any button property updates the
        ''' editor that shows the button.
        ''' </summary>
        Public Property Kind As ButtonPredefines
        Public Property Caption As String = ""
        Public Property Width As Integer = -1
        Public Property IsLeft As Boolean
        Public Property Image As Image
        Public Property Shortcut As KeyShortcut
        Public Property Tag As Object
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property Enabled As Boolean
            Get
                Return m_enabled
            End Get
            Set(value As Boolean)
                m_enabled = value
                Changed()
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return m_visible
            End Get
            Set(value As Boolean)
                m_visible = value
                Changed()
            End Set
        End Property
        Public Property ToolTip As String
            Get
                Return m_toolTip
            End Get
            Set(value As String)
                m_toolTip = value
                Changed()
            End Set
        End Property
        ''' <summary>The button's position in its collection.</summary>
        Public ReadOnly Property Index As Integer
            Get
                Return If(Owner Is Nothing, -1, Owner.IndexOf(Me))
            End Get
        End Property
        Private Sub Changed()
            If Owner IsNot Nothing Then Owner.NotifyChanged()
        End Sub
    End Class

    Public Class EditorButtonCollection
        Inherits ChangeNotifyingCollection(Of EditorButton)
        Protected Overrides Sub InsertItem(index As Integer, item As EditorButton)
            item.Owner = Me
            MyBase.InsertItem(index, item)
        End Sub
        Friend Sub NotifyChanged()
            OnChanged()
        End Sub
    End Class

    ''' <summary>A column of a LookUpEdit's drop-down list.</summary>
    Public Class LookUpColumnInfo
        Public Sub New()
        End Sub
        Public Sub New(fieldName As String, caption As String)
            Me.FieldName = fieldName
            Me.Caption = caption
        End Sub
        Public Sub New(fieldName As String, caption As String, width As Integer, formatType As FormatType, formatString As String, visible As Boolean, alignment As HorzAlignment)
            Me.New(fieldName, caption)
            Me.Width = width
            Me.FormatType = formatType
            Me.FormatString = formatString
            Me.Visible = visible
            Me.Alignment = alignment
        End Sub
        Public Property FieldName As String = ""
        Public Property Caption As String = ""
        Public Property Width As Integer = 20
        Public Property FormatType As FormatType
        Public Property FormatString As String = ""
        Public Property Visible As Boolean = True
        Public Property Alignment As HorzAlignment
    End Class

    Public Class LookUpColumnInfoCollection
        Inherits ChangeNotifyingCollection(Of LookUpColumnInfo)
        Public Function CreateColumn() As LookUpColumnInfo
            Return New LookUpColumnInfo
        End Function
        Default Public Overloads ReadOnly Property Item(fieldName As String) As LookUpColumnInfo
            Get
                Return Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
    End Class

    ''' <summary>An item of an ImageComboBoxEdit: text, value and image index.</summary>
    Public Class ImageComboBoxItem
        Public Sub New()
        End Sub
        Public Sub New(description As String)
            Me.Description = description
        End Sub
        Public Sub New(description As String, value As Object, imageIndex As Integer)
            Me.Description = description
            Me.Value = value
            Me.ImageIndex = imageIndex
        End Sub
        Public Property Description As String = ""
        Public Property Value As Object
        Public Property ImageIndex As Integer = -1
        Public Overrides Function ToString() As String
            Return Description
        End Function
    End Class

    Public Class ImageComboBoxItemCollection
        Inherits ChangeNotifyingCollection(Of ImageComboBoxItem)
    End Class

    ''' <summary>An item of a RadioGroup.</summary>
    Public Class RadioGroupItem
        Friend Owner As RadioGroupItemCollection
        Private m_description As String = ""
        Public Sub New()
        End Sub
        Public Sub New(value As Object, description As String)
            Me.Value = value
            m_description = description
        End Sub
        Public Property Value As Object
        Public Property Enabled As Boolean = True
        Public Property Description As String
            Get
                Return m_description
            End Get
            Set(v As String)
                m_description = v
                If Owner IsNot Nothing Then Owner.NotifyChanged()
            End Set
        End Property
    End Class

    Public Class RadioGroupItemCollection
        Inherits ChangeNotifyingCollection(Of RadioGroupItem)
        Protected Overrides Sub InsertItem(index As Integer, item As RadioGroupItem)
            item.Owner = Me
            MyBase.InsertItem(index, item)
        End Sub
        Friend Sub NotifyChanged()
            OnChanged()
        End Sub
    End Class

    ''' <summary>An item of a CheckedComboBoxEdit: a value and its check state.</summary>
    Public Class CheckedListBoxItem
        Friend Owner As CheckedListBoxItemCollection
        Private m_state As CheckState
        Public Sub New()
        End Sub
        Public Sub New(value As Object)
            Me.Value = value
        End Sub
        Public Sub New(value As Object, description As String)
            Me.Value = value
            Me.Description = description
        End Sub
        Public Sub New(value As Object, isChecked As Boolean)
            Me.Value = value
            m_state = If(isChecked, CheckState.Checked, CheckState.Unchecked)
        End Sub
        Public Property Value As Object
        Public Property Description As String
        Public Property Enabled As Boolean = True
        Public Property CheckState As CheckState
            Get
                Return m_state
            End Get
            Set(v As CheckState)
                m_state = v
                If Owner IsNot Nothing Then Owner.NotifyChanged()
            End Set
        End Property
        Public Overrides Function ToString() As String
            Return If(Description, If(Value Is Nothing, "", Value.ToString()))
        End Function
    End Class

    Public Class CheckedListBoxItemCollection
        Inherits ChangeNotifyingCollection(Of CheckedListBoxItem)
        Protected Overrides Sub InsertItem(index As Integer, item As CheckedListBoxItem)
            item.Owner = Me
            MyBase.InsertItem(index, item)
        End Sub
        Public Overloads Function Add(value As Object) As Integer
            Dim it = TryCast(value, CheckedListBoxItem)
            If it Is Nothing Then it = New CheckedListBoxItem(value)
            Return MyBase.Add(it)
        End Function
        Public Overloads Function Add(value As Object, isChecked As Boolean) As Integer
            MyBase.Add(New CheckedListBoxItem(value, isChecked))
            Return Count - 1
        End Function
        Public Overloads Function Add(value As Object, description As String) As Integer
            MyBase.Add(New CheckedListBoxItem(value, description))
            Return Count - 1
        End Function
        Friend Sub NotifyChanged()
            OnChanged()
        End Sub
    End Class

    Public Class ComboBoxItemCollection
        Inherits ChangeNotifyingCollection(Of Object)
    End Class

    ' ---- event args ----

    Public Class ButtonPressedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Button As EditorButton
        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub
    End Class
    Public Delegate Sub ButtonPressedEventHandler(sender As Object, e As ButtonPressedEventArgs)

    Public Class ChangingEventArgs
        Inherits CancelEventArgs
        Public ReadOnly Property OldValue As Object
        Public Property NewValue As Object
        Public Sub New(oldValue As Object, newValue As Object)
            Me.OldValue = oldValue
            Me.NewValue = newValue
        End Sub
    End Class
    Public Delegate Sub ChangingEventHandler(sender As Object, e As ChangingEventArgs)

    Public Class ProcessNewValueEventArgs
        Inherits EventArgs
        Public Property DisplayValue As Object
        Public Property Handled As Boolean
        Public Sub New(displayValue As Object)
            Me.DisplayValue = displayValue
        End Sub
    End Class
    Public Delegate Sub ProcessNewValueEventHandler(sender As Object, e As ProcessNewValueEventArgs)

    Public Class QueryDisplayTextEventArgs
        Inherits EventArgs
        Public ReadOnly Property EditValue As Object
        Public Property DisplayText As String
        Public Sub New(editValue As Object, displayText As String)
            Me.EditValue = editValue
            Me.DisplayText = displayText
        End Sub
    End Class

    Public Class QueryResultValueEventArgs
        Inherits EventArgs
        Public Property Value As Object
        Public Sub New(value As Object)
            Me.Value = value
        End Sub
    End Class

    Public Class InvalidValueExceptionEventArgs
        Inherits EventArgs
        Public Property ExceptionMode As ExceptionMode = ExceptionMode.DisplayError
        Public Property ErrorText As String
        Public Property Exception As Exception
        Public Property Value As Object
        Public Sub New(errorText As String, exception As Exception, value As Object)
            Me.ErrorText = errorText
            Me.Exception = exception
            Me.Value = value
        End Sub
    End Class
    Public Delegate Sub InvalidValueExceptionEventHandler(sender As Object, e As InvalidValueExceptionEventArgs)

End Namespace

Namespace DevExpress.XtraEditors.Registrator

    ''' <summary>Marks a repository item class that registers its editor.</summary>
    <AttributeUsage(AttributeTargets.Class)>
    Public Class UserRepositoryItemAttribute
        Inherits Attribute
        Public ReadOnly Property RegistrationMethodName As String
        Public Sub New(registrationMethodName As String)
            Me.RegistrationMethodName = registrationMethodName
        End Sub
    End Class

    ''' <summary>Pairs an editor name with its editor and repository item types.</summary>
    Public Class EditorClassInfo
        Public Sub New(name As String, editorType As Type, propertiesType As Type, viewInfoType As Type, painter As BaseEditPainter, designTimeVisible As Boolean)
            Me.Name = name
            Me.EditorType = editorType
            Me.PropertiesType = propertiesType
            Me.ViewInfoType = viewInfoType
            Me.Painter = painter
            Me.DesignTimeVisible = designTimeVisible
        End Sub
        Public ReadOnly Property Name As String
        Public ReadOnly Property EditorType As Type
        Public ReadOnly Property PropertiesType As Type
        Public ReadOnly Property ViewInfoType As Type
        Public ReadOnly Property Painter As BaseEditPainter
        Public ReadOnly Property DesignTimeVisible As Boolean
    End Class

    Public Class EditorClassInfoCollection
        Inherits System.Collections.ObjectModel.KeyedCollection(Of String, EditorClassInfo)
        Public Sub New()
            MyBase.New(StringComparer.OrdinalIgnoreCase)
        End Sub
        Protected Overrides Function GetKeyForItem(item As EditorClassInfo) As String
            Return item.Name
        End Function
        ''' <summary>Adds the editor, or replaces one of the same name.</summary>
        Public Overloads Sub Add(info As EditorClassInfo)
            If Contains(info.Name) Then Remove(info.Name)
            MyBase.Add(info)
        End Sub
    End Class

    ''' <summary>The registered editors, looked up by EditorTypeName.</summary>
    Public Class EditorRegistrationInfo
        Public Shared ReadOnly Property [Default] As New EditorRegistrationInfo
        Public ReadOnly Property Editors As New EditorClassInfoCollection

        ''' <summary>
        ''' This stub registers only these editors, and each one gets no view-info type or painter.
        ''' DevExpress also registers its other editors, such as CalcEdit and ColorEdit, each with
        ''' its view-info and painter types.
        ''' </summary>
        Private Sub New()
            Reg("TextEdit", GetType(TextEdit), GetType(Repository.RepositoryItemTextEdit))
            Reg("ButtonEdit", GetType(ButtonEdit), GetType(Repository.RepositoryItemButtonEdit))
            Reg("MemoEdit", GetType(MemoEdit), GetType(Repository.RepositoryItemMemoEdit))
            Reg("DateEdit", GetType(DateEdit), GetType(Repository.RepositoryItemDateEdit))
            Reg("TimeEdit", GetType(TimeEdit), GetType(Repository.RepositoryItemTimeEdit))
            Reg("SpinEdit", GetType(SpinEdit), GetType(Repository.RepositoryItemSpinEdit))
            Reg("ComboBoxEdit", GetType(ComboBoxEdit), GetType(Repository.RepositoryItemComboBox))
            Reg("LookUpEdit", GetType(LookUpEdit), GetType(Repository.RepositoryItemLookUpEdit))
            Reg("ImageComboBoxEdit", GetType(ImageComboBoxEdit), GetType(Repository.RepositoryItemImageComboBox))
            Reg("CheckedComboBoxEdit", GetType(CheckedComboBoxEdit), GetType(Repository.RepositoryItemCheckedComboBoxEdit))
            Reg("CheckEdit", GetType(CheckEdit), GetType(Repository.RepositoryItemCheckEdit))
            Reg("RadioGroup", GetType(RadioGroup), GetType(Repository.RepositoryItemRadioGroup))
            Reg("HyperLinkEdit", GetType(HyperLinkEdit), GetType(Repository.RepositoryItemHyperLinkEdit))
            Reg("PictureEdit", GetType(PictureEdit), GetType(Repository.RepositoryItemPictureEdit))
            Reg("PopupContainerEdit", GetType(PopupContainerEdit), GetType(Repository.RepositoryItemPopupContainerEdit))
            Reg("ProgressBarControl", GetType(ProgressBarControl), GetType(Repository.RepositoryItemProgressBar))
            Reg("MarqueeProgressBarControl", GetType(MarqueeProgressBarControl), GetType(Repository.RepositoryItemMarqueeProgressBar))
            Reg("ZoomTrackBarControl", GetType(ZoomTrackBarControl), GetType(Repository.RepositoryItemZoomTrackBar))
        End Sub
        Private Sub Reg(name As String, editor As Type, props As Type)
            Editors.Add(New EditorClassInfo(name, editor, props, Nothing, Nothing, True))
        End Sub
    End Class

End Namespace
