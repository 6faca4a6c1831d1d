' Stand-in for the vendor's report controls of DevExpress.XtraReports.UI (the library can't be had here):
' labels, tables, lines, pictures and page info placed on a report's bands in hundredths of an inch,
' their texts bound to the report's data, each drawn onto the printing system's pages.
Imports System.ComponentModel
Imports DevExpress.XtraPrinting

Namespace DevExpress.XtraReports.UI

    ''' <summary>Binds the Text of a control to a field of the data: dataMember is "Field" or "Table.Field";
    ''' formatString is a composite format such as "{0:N2}".</summary>
    Public Class XRBinding
        Public Sub New(propertyName As String, dataSource As Object, dataMember As String, formatString As String)
            Me.PropertyName = propertyName
            Me.DataSource = dataSource
            Me.DataMember = dataMember
            Me.FormatString = formatString
        End Sub
        Public Property PropertyName As String
        Public Property DataSource As Object
        Public Property DataMember As String
        Public Property FormatString As String
    End Class

    Public Class XRBindingCollection
        Inherits System.Collections.ObjectModel.Collection(Of XRBinding)
        Public Overloads Function Add(propertyName As String, dataSource As Object, dataMember As String, Optional formatString As String = "") As XRBinding
            Dim b As New XRBinding(propertyName, dataSource, dataMember, formatString)
            Add(b)
            Return b
        End Function
    End Class

    ''' <summary>Child controls; each learns its parent, whose font it takes where it sets none.</summary>
    Public Class XRCollection(Of T As XRControl)
        Inherits System.Collections.ObjectModel.Collection(Of T)
        Private ReadOnly owner As XRControl
        Friend Sub New(owner As XRControl)
            Me.owner = owner
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As T)
            item.Parent = owner
            MyBase.InsertItem(index, item)
        End Sub
        Public Sub AddRange(items As T())
            For Each i In items
                Add(i)
            Next
        End Sub
    End Class

    ''' <summary>A control of a report band (or a band itself).</summary>
    Public Class XRControl
        Inherits Component

        Private m_font As Font
        Friend Parent As XRControl

        Public Sub New()
            Controls = New XRCollection(Of XRControl)(Me)
        End Sub

        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property Visible As Boolean = True
        Public Property TextAlignment As TextAlignment
        Public Property LocationF As PointF
        Public Property SizeF As SizeF
        Public ReadOnly Property Controls As XRCollection(Of XRControl)
        Public ReadOnly Property DataBindings As New XRBindingCollection

        Public Property LocationFloat As DevExpress.Utils.PointFloat
            Get
                Return LocationF
            End Get
            Set(value As DevExpress.Utils.PointFloat)
                LocationF = value
            End Set
        End Property
        Public Property HeightF As Single
            Get
                Return SizeF.Height
            End Get
            Set(value As Single)
                SizeF = New SizeF(SizeF.Width, value)
            End Set
        End Property
        Public ReadOnly Property Width As Integer
            Get
                Return CInt(SizeF.Width)
            End Get
        End Property
        Public ReadOnly Property Height As Integer
            Get
                Return CInt(SizeF.Height)
            End Get
        End Property

        ''' <summary>Its own font, else its parent's (table, row, band), else the report's default.</summary>
        Public Property Font As Font
            Get
                If m_font IsNot Nothing Then Return m_font
                Return If(Parent IsNot Nothing, Parent.Font, XtraReport.DefaultFont)
            End Get
            Set(value As Font)
                m_font = value
            End Set
        End Property

        ''' <summary>Takes the bound texts of the report's current row.</summary>
        Friend Overridable Sub ApplyBindings(rep As XtraReport)
            For Each b In DataBindings.Where(Function(x) x.PropertyName = "Text")
                Dim v = rep.BindingValue(b)
                Text = If(String.IsNullOrEmpty(b.FormatString), Convert.ToString(v), String.Format(b.FormatString, v))
            Next
        End Sub

        ''' <summary>The height the control takes on the page (more than HeightF where its text grows).</summary>
        Friend Overridable Function PrintHeight() As Single
            Return HeightF
        End Function

        ''' <summary>Draws the control, with the values it has now, into r on each page it is put on.</summary>
        Friend Overridable Function MakeDrawer(r As RectangleF) As PageDrawer
            Return Sub(g, p, n)
                   End Sub
        End Function
    End Class

    ''' <summary>A text, wrapped; it grows down to hold its text, pushing down what lies below it.</summary>
    Public Class XRLabel
        Inherits XRControl

        Friend Overrides Function PrintHeight() As Single
            Return Math.Max(HeightF, TextHeight(SizeF.Width))
        End Function

        ''' <summary>The height the text needs at this width.</summary>
        Friend Function TextHeight(width As Single) As Single
            Return If(String.IsNullOrEmpty(Text), 0, PrintingSystem.MeasureText(Text, Font, width - 4).Height + 4)
        End Function

        Friend Overrides Function MakeDrawer(r As RectangleF) As PageDrawer
            Dim f = Font, text = Me.Text, info = TryCast(Me, XRPageInfo)
            Dim a = CInt(TextAlignment)
            Dim sf As New StringFormat With {.Trimming = StringTrimming.Word, .Alignment = CType(a Mod 3, StringAlignment), .LineAlignment = CType(a \ 3, StringAlignment)}
            Return Sub(g, p, n) g.DrawString(If(info IsNot Nothing, info.PageText(p, n), text), f, Brushes.Black, RectangleF.Inflate(r, -2, -2), sf)
        End Function
    End Class

    ''' <summary>The page number ("Page {0} of {1}" as Format for NumberOfTotal) or the date, on each page.</summary>
    Public Class XRPageInfo
        Inherits XRLabel
        Public Property PageInfo As PageInfo = PageInfo.NumberOfTotal
        Public Property Format As String = ""

        ''' <summary>The text shown on page p of n.</summary>
        Friend Function PageText(p As Integer, n As Integer) As String
            Select Case PageInfo
                Case PageInfo.NumberOfTotal : Return String.Format(If(Format = "", "{0} / {1}", Format), p, n)
                Case PageInfo.DateTime : Return String.Format(If(Format = "", "{0:d}", Format), Date.Now)
                Case Else : Return Format
            End Select
        End Function
    End Class

    ''' <summary>A horizontal line across the middle of its box.</summary>
    Public Class XRLine
        Inherits XRControl
        Friend Overrides Function MakeDrawer(r As RectangleF) As PageDrawer
            Dim y = r.Top + r.Height / 2
            Return Sub(g, p, n) g.DrawLine(Pens.Black, r.Left, y, r.Right, y)
        End Function
    End Class

    Public Class XRPictureBox
        Inherits XRControl
        Public Property Image As Image
        Public Property Sizing As ImageSizeMode

        Friend Overrides Function MakeDrawer(r As RectangleF) As PageDrawer
            Dim img = Image, mode = Sizing
            Return Sub(g, p, n)
                       If img Is Nothing Then Return
                       If mode = ImageSizeMode.ZoomImage Then
                           Dim k = Math.Min(r.Width / img.Width, r.Height / img.Height)
                           Dim w = img.Width * k, h = img.Height * k
                           g.DrawImage(img, r.Left + (r.Width - w) / 2, r.Top + (r.Height - h) / 2, w, h)
                       Else
                           Dim st = g.Save()
                           g.IntersectClip(r)
                           g.DrawImage(img, r.Left, r.Top, img.Width, img.Height)
                           g.Restore(st)
                       End If
                   End Sub
        End Function
    End Class

    ''' <summary>A cell of a table row; its width is the row's width shared by the cells' Weight.</summary>
    Public Class XRTableCell
        Inherits XRLabel
        Public Property Weight As Double = 1
    End Class

    ''' <summary>A row of a table; its height is the table's height shared by the rows' Weight, grown to
    ''' hold its cells' texts.</summary>
    Public Class XRTableRow
        Inherits XRControl
        Public Sub New()
            Cells = New XRCollection(Of XRTableCell)(Me)
        End Sub
        Public ReadOnly Property Cells As XRCollection(Of XRTableCell)
        Public Property Weight As Double = 1
    End Class

    Public Class XRTable
        Inherits XRControl
        Public Sub New()
            Rows = New XRCollection(Of XRTableRow)(Me)
        End Sub
        Public ReadOnly Property Rows As XRCollection(Of XRTableRow)

        Friend Overrides Sub ApplyBindings(rep As XtraReport)
            For Each c In Rows.SelectMany(Function(row) row.Cells)
                c.ApplyBindings(rep)
            Next
        End Sub

        Private Shared Function Cells(row As XRTableRow) As List(Of XRTableCell)
            Return row.Cells.Where(Function(c) c.Visible).ToList()
        End Function

        Private Shared Function CellWidth(cells As List(Of XRTableCell), c As XRTableCell, width As Single) As Single
            Return CSng(width * c.Weight / cells.Sum(Function(k) k.Weight))
        End Function

        Private Function ShownRows() As List(Of XRTableRow)
            Return Rows.Where(Function(row) row.Visible).ToList()
        End Function

        ''' <summary>The height of each shown row at this width.</summary>
        Private Function RowHeights(rows As List(Of XRTableRow), width As Single) As List(Of Single)
            Return rows.Select(Function(row) Math.Max(CSng(HeightF * row.Weight / rows.Sum(Function(k) k.Weight)),
                Cells(row).Select(Function(c) c.TextHeight(CellWidth(Cells(row), c, width))).DefaultIfEmpty(0).Max())).ToList()
        End Function

        Friend Overrides Function PrintHeight() As Single
            Return RowHeights(ShownRows(), SizeF.Width).Sum()
        End Function

        Friend Overrides Function MakeDrawer(r As RectangleF) As PageDrawer
            Dim parts As New List(Of PageDrawer)
            Dim rows = ShownRows()
            Dim heights = RowHeights(rows, r.Width)
            Dim y = r.Top
            For i = 0 To rows.Count - 1
                Dim cs = Cells(rows(i))
                Dim x = r.Left
                For Each c In cs
                    Dim w = CellWidth(cs, c, r.Width)
                    parts.Add(c.MakeDrawer(New RectangleF(x, y, w, heights(i))))
                    x += w
                Next
                y += heights(i)
            Next
            Return Sub(g, p, n) parts.ForEach(Sub(d) d(g, p, n))
        End Function
    End Class

End Namespace

Namespace DevExpress.Utils

    ''' <summary>A point in report units (hundredths of an inch), as report controls are placed.</summary>
    Public Structure PointFloat
        Public Sub New(x As Single, y As Single)
            Me.X = x
            Me.Y = y
        End Sub
        Public Property X As Single
        Public Property Y As Single
        Public Shared Widening Operator CType(p As PointFloat) As PointF
            Return New PointF(p.X, p.Y)
        End Operator
        Public Shared Widening Operator CType(p As PointF) As PointFloat
            Return New PointFloat(p.X, p.Y)
        End Operator
    End Structure

End Namespace
