' Stand-in for the vendor's DevExpress.Utils, DevExpress.Data, DevExpress.LookAndFeel and DevExpress.Skins
' namespaces (the library can't be had here): only the types and members MeldeRio's files use.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Text.RegularExpressions

Namespace DevExpress.Utils

    Public Enum DefaultBoolean
        [Default] = 0
        [True] = 1
        [False] = 2
    End Enum

    Public Enum HorzAlignment
        [Default] = 0
        Near
        Center
        Far
    End Enum

    Public Enum VertAlignment
        [Default] = 0
        Top
        Center
        Bottom
    End Enum

    Public Enum WordWrap
        [Default] = 0
        Wrap
        NoWrap
    End Enum

    Public Enum Trimming
        [Default] = 0
        None
        Character
        Word
        EllipsisCharacter
        EllipsisWord
        EllipsisPath
    End Enum

    Public Enum HKeyPrefix
        [Default] = 0
        None
        Show
        Hide
    End Enum

    Public Enum FormatType
        None = 0
        Numeric
        DateTime
        Custom
    End Enum

    Public Enum EditorShowMode
        [Default] = 0
        MouseDown
        MouseUp
        Click
        MouseDownFocused
    End Enum

    Public Enum Locations
        [Default] = 0
        Left
        Top
        Right
        Bottom
    End Enum

    Public Enum ToolTipIconType
        None = 0
        Application
        Asterisk
        [Error]
        Exclamation
        Hand
        Information
        Question
        Warning
        WindLogo
    End Enum

    Public Enum ToolTipType
        [Default] = 0
        Standard
        SuperTip
    End Enum

    ''' <summary>Which of an appearance's settings are in force.</summary>
    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseFont As Boolean
        Public Property UseImage As Boolean
        Public Property UseTextOptions As Boolean
        Public Property UseBorderColor As Boolean
    End Class

    ''' <summary>Text placement settings of an appearance.</summary>
    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
        Public Property VAlignment As VertAlignment
        Public Property WordWrap As WordWrap
        Public Property Trimming As Trimming
        Public Property HotkeyPrefix As HKeyPrefix

        ''' <summary>The content alignment these options stand for (default: left, middle).</summary>
        Public Function ToContentAlignment() As ContentAlignment
            Dim h As Integer = If(HAlignment = HorzAlignment.Center, 1, If(HAlignment = HorzAlignment.Far, 2, 0))
            Dim v As Integer = If(VAlignment = VertAlignment.Top, 0, If(VAlignment = VertAlignment.Bottom, 2, 1))
            Return CType(1 << (v * 4 + h), ContentAlignment)
        End Function
    End Class

    ''' <summary>Colours, font and text options of a painted element.</summary>
    Public Class AppearanceObject
        Public Property BackColor As Color = Color.Empty
        Public Property BackColor2 As Color = Color.Empty
        Public Property ForeColor As Color = Color.Empty
        Public Property BorderColor As Color = Color.Empty
        Public Property Font As Font
        Public Property GradientMode As Drawing2D.LinearGradientMode
        Public Property Image As Image
        Public Property DisabledImage As Image
        Public Property HoverImage As Image
        Public Property PressedImage As Image
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions

        ''' <summary>Takes over the settings the other appearance has in force.</summary>
        Public Sub Combine(other As AppearanceObject)
            If other Is Nothing Then Return
            ' Only back colour, fore colour and font are taken over here; the other appearance's
            ' border colour, second back colour, images and text options are ignored. The library
            ' combines those settings as well.
            If Not other.BackColor.IsEmpty Then BackColor = other.BackColor
            If Not other.ForeColor.IsEmpty Then ForeColor = other.ForeColor
            If other.Font IsNot Nothing Then Font = other.Font
        End Sub
    End Class

    ''' <summary>A display format: FormatString applied through String.Format.</summary>
    Public Class FormatInfo
        Public Property FormatType As FormatType
        Public Property FormatString As String = ""
        Public Function GetDisplayText(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            If FormatType = FormatType.None OrElse String.IsNullOrEmpty(FormatString) Then Return value.ToString()
            Dim f = If(FormatString.Contains("{"), FormatString, "{0:" & FormatString & "}")
            Return String.Format(f, value)
        End Function
    End Class

    Public Class SerializableAppearanceObject
        Inherits AppearanceObject
    End Class

    ''' <summary>A keyboard shortcut of a button.</summary>
    Public Class KeyShortcut
        Public ReadOnly Property Key As Keys
        Public Sub New(key As Keys)
            Me.Key = key
        End Sub
        Public Shared ReadOnly Property Empty As New KeyShortcut(Keys.None)
    End Class

    Public Class DXCollection(Of T)
        Inherits System.Collections.ObjectModel.Collection(Of T)
    End Class

    Public Class BaseToolTipItem
        Public Property Text As String
        Public Property LeftIndent As Integer
    End Class

    Public Class ToolTipItem
        Inherits BaseToolTipItem
    End Class

    Public Class ToolTipTitleItem
        Inherits BaseToolTipItem
    End Class

    Public Class ToolTipItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of BaseToolTipItem)
        Public Overloads Function Add(text As String) As ToolTipItem
            Dim it As New ToolTipItem With {.Text = text}
            Add(it)
            Return it
        End Function
    End Class

    ''' <summary>A tooltip of several text items.</summary>
    Public Class SuperToolTip
        Public ReadOnly Property Items As New ToolTipItemCollection
        Public Property AllowHtmlText As DefaultBoolean
        Public Property FixedTooltipWidth As Boolean = True
        Public Property MaxWidth As Integer

        ''' <summary>The items' text as plain lines (html tags dropped, &lt;br&gt; as new lines).</summary>
        Public Function ToPlainText() As String
            Dim s = String.Join(Environment.NewLine, Items.Select(Function(i) i.Text))
            s = Regex.Replace(s, "<br\s*/?>", Environment.NewLine, RegexOptions.IgnoreCase)
            Return Regex.Replace(s, "<[^>]*>", "")
        End Function
    End Class

    Public Class ToolTipControllerShowEventArgs
        Inherits EventArgs
        Public Property SuperTip As SuperToolTip
        Public Property ToolTip As String
        Public Property Title As String
        Public Property SelectedObject As Object
    End Class

    Public Delegate Sub ToolTipControllerBeforeShowEventHandler(sender As Object, e As ToolTipControllerShowEventArgs)

    ''' <summary>Shows tooltips for controls (on a WinForms ToolTip) and for objects inside a control.</summary>
    Public Class ToolTipController
        Inherits Component
        Private ReadOnly tip As New ToolTip
        Private ReadOnly titles As New Dictionary(Of Control, String)

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property AllowHtmlText As Boolean
        Public Property ToolTipType As ToolTipType
        Public Property AutoPopDelay As Integer
            Get
                Return tip.AutoPopDelay
            End Get
            Set(value As Integer)
                tip.AutoPopDelay = Math.Min(value, 32767)
            End Set
        End Property
        ''' <summary>The object under the mouse whose tooltip is being shown.</summary>
        Public Property ActiveObject As Object

        Public Event BeforeShow As ToolTipControllerBeforeShowEventHandler

        Public Sub SetToolTip(control As Control, text As String)
            tip.SetToolTip(control, text)
        End Sub
        ''' <summary>
        ''' Titles are stored but never handed to the ToolTip, so no title shows. The library shows
        ''' the title above the tooltip text.
        ''' </summary>
        Public Sub SetTitle(control As Control, title As String)
            titles(control) = title
        End Sub
        ''' <summary>
        ''' Empty, so no icon is shown. The library draws the chosen icon in that control's tooltip.
        ''' </summary>
        Public Sub SetToolTipIconType(control As Control, type As ToolTipIconType)
        End Sub
        ''' <summary>
        ''' Empty, so the per-control HTML setting has no effect; HTML tags are only ever stripped,
        ''' through ToPlainText in ShowHint. The library renders the tags when HTML is allowed.
        ''' </summary>
        Public Sub SetAllowHtmlText(control As Control, value As DefaultBoolean)
        End Sub

        ''' <summary>Shows the tooltip for an object inside a control: BeforeShow fills it in.</summary>
        Public Sub ShowHint(activeObject As Object, control As Control, location As Point)
            Me.ActiveObject = activeObject
            Dim e As New ToolTipControllerShowEventArgs With {.SelectedObject = activeObject}
            RaiseEvent BeforeShow(Me, e)
            Dim text = If(e.SuperTip IsNot Nothing, e.SuperTip.ToPlainText(), e.ToolTip)
            If String.IsNullOrEmpty(text) Then HideHint(control) Else tip.Show(text, control, location, tip.AutoPopDelay)
        End Sub
        Public Sub HideHint(control As Control)
            ActiveObject = Nothing
            tip.Hide(control)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then tip.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>Images kept in a list, addressed by index.</summary>
    Public Class ImageCollection
        Inherits Component
        Implements ISupportInitialize
        Public ReadOnly Property Images As New List(Of Image)
        ''' <summary>
        ''' ImageStream is never read, so images serialized in it never reach Images. The library
        ''' loads its images from this stream.
        ''' </summary>
        Public Property ImageStream As ImageCollectionStreamer
        Public Property ImageSize As Size = New Size(16, 16)
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Sub AddImage(image As Image)
            Images.Add(image)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Serialized images of an ImageCollection (resx only).</summary>
    <Serializable>
    Public Class ImageCollectionStreamer
    End Class

    Public Class LayoutUpgadeEventArgs
        Inherits EventArgs
        Public ReadOnly Property PreviousVersion As String
        Public Sub New(previousVersion As String)
            Me.PreviousVersion = previousVersion
        End Sub
    End Class

    Public Delegate Sub LayoutUpgadeEventHandler(sender As Object, e As LayoutUpgadeEventArgs)

End Namespace

Namespace DevExpress.Data

    Public Enum ColumnSortOrder
        None = 0
        Ascending
        Descending
    End Enum

    Public Enum SummaryItemType
        Sum = 0
        Min
        Max
        Count
        Average
        Custom
        None
    End Enum

    Public Enum UnboundColumnType
        Bound = 0
        [Integer]
        [Decimal]
        DateTime
        [String]
        [Boolean]
        [Object]
    End Enum

    Public Enum CustomSummaryProcess
        Start = 0
        Calculate
        Finalize
    End Enum

    Public Class CustomSummaryEventArgs
        Inherits EventArgs
        Public Property SummaryProcess As CustomSummaryProcess
        Public Property FieldValue As Object
        Public Property Item As Object
        Public Property RowHandle As Integer
        Public Property TotalValue As Object
        Public Property TotalValueReady As Boolean
    End Class

    Public Delegate Sub CustomSummaryEventHandler(sender As Object, e As CustomSummaryEventArgs)

End Namespace

Namespace DevExpress.LookAndFeel

    Public Enum LookAndFeelStyle
        Flat = 0
        UltraFlat
        Style3D
        Office2003
        Skin
    End Enum

    ''' <summary>The look settings of a control; kept, not painted.</summary>
    Public Class UserLookAndFeel
        Public Property SkinName As String = ""
        Public Property Style As LookAndFeelStyle
        Public Property UseDefaultLookAndFeel As Boolean = True
        Public Property UseWindowsXPTheme As Boolean
        Public Property ParentLookAndFeel As UserLookAndFeel
        ''' <summary>
        ''' Only the name is kept, and Style stays as it was. The library also switches the style to
        ''' Skin and paints with the named skin.
        ''' </summary>
        Public Sub SetSkinStyle(skinName As String)
            Me.SkinName = skinName
        End Sub
    End Class

    ''' <summary>The look shared by all controls of the program.</summary>
    Public Class DefaultLookAndFeel
        Inherits System.ComponentModel.Component
        Public Sub New()
        End Sub
        Public Sub New(container As System.ComponentModel.IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        ''' <summary>
        ''' These settings are not passed on to any other control's look in this stub. In the
        ''' library, controls that use the default look follow them.
        ''' </summary>
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
    End Class

    Public NotInheritable Class LookAndFeelHelper
        Private Sub New()
        End Sub
        ''' <summary>The system colour as the look paints it: unchanged, since no skin is painted.</summary>
        Public Shared Function GetSystemColor(lookAndFeel As UserLookAndFeel, color As Color) As Color
            Return color
        End Function
    End Class

End Namespace

Namespace DevExpress.Skins

    Public Class SkinColors
        Public Property BackColor As Color = SystemColors.Control
        Public Property BackColor2 As Color = SystemColors.Control
        Public Property ForeColor As Color = SystemColors.ControlText
    End Class

    Public Class SkinElement
        Public ReadOnly Property Color As New SkinColors
    End Class

    Public Class Skin
        Private ReadOnly elements As New Dictionary(Of String, SkinElement)
        Default Public ReadOnly Property Item(name As String) As SkinElement
            Get
                If Not elements.ContainsKey(name) Then elements(name) = New SkinElement
                Return elements(name)
            End Get
        End Property
    End Class

    ''' <summary>The grid's skin elements: plain system colours.</summary>
    Public NotInheritable Class GridSkins
        Private Sub New()
        End Sub
        Public Const SkinGridGroupPanel As String = "GridGroupPanel"
        Private Shared ReadOnly plain As New Skin
        ''' <summary>
        ''' The look-and-feel argument is ignored, and every caller gets the same shared Skin, so
        ''' element colours changed through one caller are seen by all. The library returns the skin
        ''' of the given look and feel.
        ''' </summary>
        Public Shared Function GetSkin(lookAndFeel As DevExpress.LookAndFeel.UserLookAndFeel) As Skin
            Return plain
        End Function
    End Class

End Namespace
