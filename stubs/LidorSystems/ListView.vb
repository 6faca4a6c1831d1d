' Stand-in for LidorSystems.IntegralUI (a commercial list control, not served by a registry here),
' as ctlImageScanAndBrowse's thumbnail list uses it: an IntegralUI ListView on a WinForms ListView.
' Its items, columns and sub items each keep a WinForms twin; the item images are drawn into an
' ImageList at ItemFormatStyle.ImageScaleFactor percent (at most 256 pixels), rebuilt when the scale,
' the view or an item image changes. An item's Content is shown as plain text, its tags dropped.
' What the Designer only sets (format styles, theme, ContentPanel, DragDropMode) is kept only.
Imports System.ComponentModel
Imports System.Text.RegularExpressions

Namespace LidorSystems.IntegralUI
    Public Enum DragDropMode
        None = 0
        [Default] = 1
    End Enum

    Public Enum VerticalAlignment
        Top = 0
        Middle = 1
        Bottom = 2
    End Enum

    ''' <summary>An event about one object (an item of the list).</summary>
    Public Class ObjectEventArgs
        Inherits EventArgs
        Public ReadOnly Property [Object] As Object
        Public Sub New(ByVal obj As Object)
            [Object] = obj
        End Sub
    End Class

    Public Delegate Sub ObjectEventHandler(ByVal sender As Object, ByVal e As ObjectEventArgs)
End Namespace

Namespace LidorSystems.IntegralUI.Style
    Public Enum CornerShape
        Squared = 0
        Rounded = 1
        Trimmed = 2
    End Enum

    Public Class BorderCornerShape
        Public Property TopLeft As CornerShape
        Public Property TopRight As CornerShape
        Public Property BottomLeft As CornerShape
        Public Property BottomRight As CornerShape
    End Class

    Public Class ControlFormatStyle
        Public Property BorderCornerShape As BorderCornerShape
    End Class
End Namespace

Namespace LidorSystems.IntegralUI.Lists.Style
    Public Class ListColumnFormatStyle
        Public Property ContentAlign As HorizontalAlignment
    End Class

    ''' <summary>How items are drawn; a new ImageScaleFactor (percent, X used) redraws the images.</summary>
    Public Class ListItemFormatStyle
        Private ReadOnly oList As ListView
        Private ptScale As New Point(100, 100)

        Friend Sub New(ByVal lst As ListView)
            oList = lst
        End Sub

        Public Property ImageScaleFactor As Point
            Get
                Return ptScale
            End Get
            Set(ByVal value As Point)
                If value = ptScale Then Return
                ptScale = value
                oList.Rebuild()
            End Set
        End Property

        Public Property TextAlign As ContentAlignment
        Public Property Padding As Padding
    End Class
End Namespace

Namespace LidorSystems.IntegralUI.Lists
    Public Enum ListViewAppearance
        Icons = 0
        Details = 1
        List = 2
    End Enum

    ''' <summary>A list of items with images and text, shown as icons, details or a list.</summary>
    Public Class ListView
        Inherits System.Windows.Forms.ListView
        Implements ISupportInitialize

        Private ReadOnly oImages As New ImageList With {.ColorDepth = ColorDepth.Depth32Bit}
        Private eView As ListViewAppearance = ListViewAppearance.Icons
        Private iSuspended As Integer
        Private bRebuildPending As Boolean

        Public Shadows ReadOnly Property Items As Global.LidorSystems.IntegralUI.Lists.ListViewItemCollection
        Public Shadows ReadOnly Property Columns As ListViewColumnCollection
        Public ReadOnly Property ItemFormatStyle As Style.ListItemFormatStyle
        Public Property ColumnFormatStyle As New Style.ListColumnFormatStyle
        Public Property FormatStyle As New IntegralUI.Style.ControlFormatStyle
        Public ReadOnly Property ContentPanel As New Panel
        Public Property DragDropMode As DragDropMode
        Public Property ScrollBarUseTheme As Boolean
        Public Property UseTheme As Boolean
        Public Property TextLines As Integer = 1

        ''' <summary>Raised while the mouse rests on an item; e.Object is the item.</summary>
        Public Shadows Event ItemMouseHover As ObjectEventHandler

        Public Sub New()
            Items = New Global.LidorSystems.IntegralUI.Lists.ListViewItemCollection(Me)
            Columns = New ListViewColumnCollection(Me)
            ItemFormatStyle = New Style.ListItemFormatStyle(Me)
            LargeImageList = oImages
            SmallImageList = oImages
            MultiSelect = False
            FullRowSelect = True
            HideSelection = False
            MyBase.View = System.Windows.Forms.View.LargeIcon
        End Sub

        Public Shadows Property View As ListViewAppearance
            Get
                Return eView
            End Get
            Set(ByVal value As ListViewAppearance)
                If value = eView Then Return
                eView = value
                MyBase.View = If(value = ListViewAppearance.Details, System.Windows.Forms.View.Details, If(value = ListViewAppearance.List, System.Windows.Forms.View.List, System.Windows.Forms.View.LargeIcon))
                Rebuild()
            End Set
        End Property

        ''' <summary>The one selected item, or Nothing; setting it selects only that item.</summary>
        Public Property SelectedItem As ListViewItem
            Get
                Return Items.FirstOrDefault(Function(itm) itm.Twin.Selected)
            End Get
            Set(ByVal value As ListViewItem)
                For Each itm As ListViewItem In Items
                    If itm IsNot value Then itm.Twin.Selected = False
                Next
                If value IsNot Nothing AndAlso value.Twin.ListView Is Me Then
                    value.Twin.Selected = True
                    value.Twin.Focused = True
                End If
            End Set
        End Property

        Public Sub SuspendUpdate()
            iSuspended += 1
            BeginUpdate()
        End Sub

        Public Sub ResumeUpdate()
            If iSuspended > 0 Then iSuspended -= 1
            EndUpdate()
            If iSuspended = 0 AndAlso bRebuildPending Then Rebuild()
        End Sub

        ''' <summary>The side of the square item images at the current scale.</summary>
        Private Function ImageSide() As Integer
            Dim iMax As Integer = 500
            If Items.Count > 0 Then iMax = Items.Max(Function(itm) If(itm.Image Is Nothing, 16, Math.Max(itm.Image.Width, itm.Image.Height)))
            Return Math.Max(16, Math.Min(256, iMax * ItemFormatStyle.ImageScaleFactor.X \ 100))
        End Function

        ''' <summary>Redraws every item image at the current scale and shows every item's text anew.</summary>
        Friend Sub Rebuild()
            If iSuspended > 0 Then
                bRebuildPending = True
                Return
            End If
            bRebuildPending = False
            BeginUpdate()
            Try
                oImages.Images.Clear()
                Dim iSide As Integer = ImageSide()
                oImages.ImageSize = New Size(iSide, iSide)
                For Each itm As ListViewItem In Items
                    ShowItem(itm)
                Next
            Finally
                EndUpdate()
            End Try
        End Sub

        ''' <summary>Puts the item's text, and its image fitted into the ImageList's square when bImage, on its twin.</summary>
        Friend Sub ShowItem(ByVal itm As ListViewItem, Optional ByVal bImage As Boolean = True)
            If bImage AndAlso oImages.Images.ContainsKey(itm.Key) Then oImages.Images.RemoveByKey(itm.Key)
            If bImage AndAlso itm.Image IsNot Nothing Then
                Dim iSide As Integer = oImages.ImageSize.Width
                Dim bmp As New Bitmap(iSide, iSide)
                Dim dScale As Double = Math.Min(iSide / itm.Image.Width, iSide / itm.Image.Height)
                Dim w As Integer = Math.Max(1, CInt(itm.Image.Width * dScale)), h As Integer = Math.Max(1, CInt(itm.Image.Height * dScale))
                Using g As Graphics = Graphics.FromImage(bmp)
                    g.DrawImage(itm.Image, (iSide - w) \ 2, (iSide - h) \ 2, w, h)
                End Using
                oImages.Images.Add(itm.Key, bmp)
            End If
            Dim twin As System.Windows.Forms.ListViewItem = itm.Twin
            twin.ImageKey = itm.Key
            Dim sContent As String = If(String.IsNullOrEmpty(itm.Content), If(itm.SubItems.Count > 0, itm.SubItems(0).Text, ""), itm.Content)
            ' In this stub a br tag becomes a line break only in the Icons view and a space in
            ' Details or List, where a WinForms row shows a single line, so "a<br/>b" reads "a b"
            ' there; other tags are stripped rather than drawn as formatting, unlike the library,
            ' which renders the markup.
            sContent = Regex.Replace(sContent, "<br\s*/?>", If(eView = ListViewAppearance.Icons, vbCrLf, " "), RegexOptions.IgnoreCase)
            twin.Text = System.Net.WebUtility.HtmlDecode(Regex.Replace(sContent, "<[^>]*>", ""))
            While twin.SubItems.Count < Math.Max(1, itm.SubItems.Count)
                twin.SubItems.Add("")
            End While
            For i As Integer = 1 To itm.SubItems.Count - 1
                twin.SubItems(i).Text = itm.SubItems(i).Text
            Next
        End Sub

        Friend Sub RemoveImage(ByVal sKey As String)
            If oImages.Images.ContainsKey(sKey) Then oImages.Images.RemoveByKey(sKey)
        End Sub

        Protected Overrides Sub OnItemMouseHover(ByVal e As ListViewItemMouseHoverEventArgs)
            MyBase.OnItemMouseHover(e)
            RaiseEvent ItemMouseHover(Me, New ObjectEventArgs(If(e.Item Is Nothing, Nothing, e.Item.Tag)))
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>The items of a ListView, in order.</summary>
    Public Class ListViewItemCollection
        Implements IEnumerable(Of ListViewItem)

        Private ReadOnly oList As ListView
        Private ReadOnly lstItems As New List(Of ListViewItem)

        Friend Sub New(ByVal lst As ListView)
            oList = lst
        End Sub

        Public Function Add(ByVal itm As ListViewItem) As Integer
            itm.Owner = oList
            lstItems.Add(itm)
            CType(oList, System.Windows.Forms.ListView).Items.Add(itm.Twin)
            If lstItems.Count = 1 Then
                oList.Rebuild()
            Else
                oList.ShowItem(itm)
            End If
            Return lstItems.Count - 1
        End Function

        Public Sub Remove(ByVal itm As ListViewItem)
            If Not lstItems.Remove(itm) Then Return
            CType(oList, System.Windows.Forms.ListView).Items.Remove(itm.Twin)
            oList.RemoveImage(itm.Key)
            itm.Owner = Nothing
        End Sub

        Public Sub Clear()
            For Each itm As ListViewItem In lstItems.ToList()
                Remove(itm)
            Next
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return lstItems.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal iIndex As Integer) As ListViewItem
            Get
                Return lstItems(iIndex)
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator(Of ListViewItem) Implements IEnumerable(Of ListViewItem).GetEnumerator
            Return lstItems.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return lstItems.GetEnumerator()
        End Function
    End Class

    ''' <summary>An item: its images, its content text and one sub item a column.</summary>
    Public Class ListViewItem
        Friend ReadOnly Key As String = Guid.NewGuid().ToString("N")
        Friend ReadOnly Twin As New System.Windows.Forms.ListViewItem
        Friend Owner As ListView
        Private imgImage As Image
        Private sContent As String

        Public ReadOnly Property SubItems As ListViewSubItemCollection
        Public Property Tag As Object
        Public Property LargeImage As Image
        Public Property SelectedImage As Image

        Public Sub New()
            SubItems = New ListViewSubItemCollection(Me)
            Twin.Tag = Me
        End Sub

        ''' <summary>The image the list shows, at its scale.</summary>
        Public Property Image As Image
            Get
                Return imgImage
            End Get
            Set(ByVal value As Image)
                imgImage = value
                If Owner IsNot Nothing Then Owner.ShowItem(Me)
            End Set
        End Property

        ''' <summary>The item's text, in HTML-like markup.</summary>
        Public Property Content As String
            Get
                Return sContent
            End Get
            Set(ByVal value As String)
                sContent = value
                Refresh()
            End Set
        End Property

        ''' <summary>
        ''' In this stub the alignment argument is ignored: WinForms EnsureVisible scrolls only as
        ''' far as needed, so the item can end at any edge rather than at the Top, Middle or Bottom
        ''' asked for.
        ''' </summary>
        Public Sub EnsureVisible(Optional ByVal eAlignment As IntegralUI.VerticalAlignment = IntegralUI.VerticalAlignment.Top)
            If Owner IsNot Nothing Then Twin.EnsureVisible()
        End Sub

        ''' <summary>Takes the item out of its list.</summary>
        Public Sub Remove()
            If Owner IsNot Nothing Then Owner.Items.Remove(Me)
        End Sub

        ''' <summary>Shows the item's text anew.</summary>
        Friend Sub Refresh()
            If Owner IsNot Nothing Then Owner.ShowItem(Me, False)
        End Sub
    End Class

    Public Class ListViewSubItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of ListViewSubItem)

        Private ReadOnly oItem As ListViewItem

        Friend Sub New(ByVal itm As ListViewItem)
            oItem = itm
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As ListViewSubItem)
            item.Owner = oItem
            MyBase.InsertItem(index, item)
            oItem.Refresh()
        End Sub
    End Class

    ''' <summary>The text of an item in one column.</summary>
    Public Class ListViewSubItem
        Friend Owner As ListViewItem
        Private sText As String = ""

        Public Property Text As String
            Get
                Return sText
            End Get
            Set(ByVal value As String)
                sText = If(value, "")
                If Owner IsNot Nothing Then Owner.Refresh()
            End Set
        End Property
    End Class

    ''' <summary>The columns of a ListView, found by index or key.</summary>
    Public Class ListViewColumnCollection
        Implements IEnumerable(Of ListViewColumn)

        Private ReadOnly oList As ListView
        Private ReadOnly lstColumns As New List(Of ListViewColumn)

        Friend Sub New(ByVal lst As ListView)
            oList = lst
        End Sub

        Public Function Add(ByVal col As ListViewColumn) As Integer
            lstColumns.Add(col)
            CType(oList, System.Windows.Forms.ListView).Columns.Add(col.Header)
            Return lstColumns.Count - 1
        End Function

        Public ReadOnly Property Count As Integer
            Get
                Return lstColumns.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal iIndex As Integer) As ListViewColumn
            Get
                Return lstColumns(iIndex)
            End Get
        End Property

        ''' <summary>The column with the key, or Nothing.</summary>
        Default Public ReadOnly Property Item(ByVal sKey As String) As ListViewColumn
            Get
                Return lstColumns.FirstOrDefault(Function(c) c.Key = sKey)
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator(Of ListViewColumn) Implements IEnumerable(Of ListViewColumn).GetEnumerator
            Return lstColumns.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return lstColumns.GetEnumerator()
        End Function
    End Class

    ''' <summary>A column of the details view.</summary>
    Public Class ListViewColumn
        Friend ReadOnly Header As New ColumnHeader With {.Width = 100}

        Public Property Key As String
        Public Property HeaderText As String
            Get
                Return Header.Text
            End Get
            Set(ByVal value As String)
                Header.Text = value
            End Set
        End Property
        Public Property Width As Integer
            Get
                Return Header.Width
            End Get
            Set(ByVal value As Integer)
                Header.Width = value
            End Set
        End Property
    End Class
End Namespace
