' Stand-in for the vendor's DevExpress.XtraReports.UI report (the library can't be had here): a report of
' bands holding controls, laid out a detail band a data row onto the pages of its PrintingSystem, which
' the print preview shows and prints; ExportToImage writes those pages as an image.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.IO
Imports DevExpress.XtraPrinting

Namespace DevExpress.XtraReports.UI

    ''' <summary>A horizontal strip of a report holding controls.</summary>
    Public Class Band
        Inherits XRControl
    End Class

    ''' <summary>Printed once for each data row.</summary>
    Public Class DetailBand
        Inherits Band
    End Class
    ''' <summary>Printed once, before the data.</summary>
    Public Class ReportHeaderBand
        Inherits Band
    End Class
    ''' <summary>Printed once, after the data.</summary>
    Public Class ReportFooterBand
        Inherits Band
    End Class
    ''' <summary>Printed at the top of each page (on the first, below the report header).</summary>
    Public Class PageHeaderBand
        Inherits Band
    End Class
    ''' <summary>Printed at the foot of each page's area inside the margins.</summary>
    Public Class PageFooterBand
        Inherits Band
    End Class

    Public Class GroupField
        Public Sub New()
        End Sub
        Public Sub New(fieldName As String)
            Me.FieldName = fieldName
        End Sub
        Public Property FieldName As String = ""
    End Class

    Public Class GroupFieldCollection
        Inherits System.Collections.ObjectModel.Collection(Of GroupField)
        Public Sub AddRange(fields As GroupField())
            For Each f In fields
                Add(f)
            Next
        End Sub
    End Class

    ''' <summary>Printed before each run of rows with the same values of GroupFields (and of the outer groups'
    ''' fields); with no fields, once before the data. Level 0 is next to the detail band, higher levels
    ''' enclose it. Rows are taken in the data's order.</summary>
    Public Class GroupHeaderBand
        Inherits Band
        Public ReadOnly Property GroupFields As New GroupFieldCollection
        Public Property Level As Integer
    End Class

    ''' <summary>Printed after the last row of the group of the same Level.</summary>
    Public Class GroupFooterBand
        Inherits Band
        Public Property Level As Integer
    End Class

    Public Class BandCollection
        Inherits System.Collections.ObjectModel.Collection(Of Band)
        Public Sub AddRange(bands As Band())
            For Each b In bands
                Add(b)
            Next
        End Sub
    End Class

    ''' <summary>A report: its bands laid out with the rows of DataSource (DataMember names the table of a
    ''' DataSet; any list will do) onto the pages of PrintingSystem. Units are hundredths of an inch.
    ''' With no DataSource the detail band prints once.</summary>
    Public Class XtraReport
        Inherits Component

        Friend Shared ReadOnly DefaultFont As New Font(FontFamily.GenericSansSerif, 9.75F)
        Private m_ps As PrintingSystem
        Private currentRow As Object
        ' Layout state while CreateDocument runs.
        Private page As List(Of PageDrawer)
        Private y, areaBottom As Single
        Private area As RectangleF
        Private pageHasBody As Boolean

        Public ReadOnly Property Bands As New BandCollection
        Public Property DataSource As Object
        Public Property DataMember As String = ""
        ''' <summary>In hundredths of an inch, on A4 paper.</summary>
        Public Property Margins As New Margins(100, 100, 100, 100)
        Public ReadOnly Property ExportOptions As ExportOptions
            Get
                Return PrintingSystem.ExportOptions
            End Get
        End Property

        ''' <summary>Holds the report's pages once CreateDocument has run.</summary>
        Public ReadOnly Property PrintingSystem As PrintingSystem
            Get
                If m_ps Is Nothing Then m_ps = New PrintingSystem
                Return m_ps
            End Get
        End Property

        Public Sub CreateDocument()
            CreateDocument(False)
        End Sub

        ''' <summary>Lays the report out on pages (at once, whatever the argument).</summary>
        Public Sub CreateDocument(buildPagesInBackground As Boolean)
            Dim ps = PrintingSystem
            area = ps.BeginDocument(False, Margins)
            Dim footer = BandOf(Of PageFooterBand)()
            areaBottom = area.Bottom - If(footer IsNot Nothing AndAlso footer.Visible, footer.HeightF, 0)
            Dim rows = If(DataSource Is Nothing, New Object() {Nothing}, GetList(DataSource, DataMember))
            Dim levels = Bands.OfType(Of GroupHeaderBand).Select(Function(b) b.Level).Concat(Bands.OfType(Of GroupFooterBand).Select(Function(b) b.Level)).Distinct().OrderByDescending(Function(l) l).ToList()

            currentRow = If(rows.Count > 0, rows(0), Nothing)
            NewPage(True)
            Place(BandOf(Of ReportHeaderBand)())
            Place(BandOf(Of PageHeaderBand)())
            For i = 0 To rows.Count - 1
                currentRow = rows(i)
                For Each lv In levels
                    If i = 0 OrElse GroupChanged(rows(i - 1), rows(i), lv) Then PlaceAll(Bands.OfType(Of GroupHeaderBand).Where(Function(b) b.Level = lv))
                Next
                Place(BandOf(Of DetailBand)())
                For Each lv In Enumerable.Reverse(levels)
                    If i = rows.Count - 1 OrElse GroupChanged(rows(i), rows(i + 1), lv) Then PlaceAll(Bands.OfType(Of GroupFooterBand).Where(Function(b) b.Level = lv))
                Next
            Next
            Place(BandOf(Of ReportFooterBand)())
            EndPage()
            ps.EndDocument()
        End Sub

        ''' <summary>Writes the pages (built first if need be), one under another, as one image.</summary>
        Public Sub ExportToImage(stream As Stream, options As ImageExportOptions)
            If PrintingSystem.Pages.Count = 0 Then CreateDocument()
            PrintingSystem.ExportToImage(stream, options)
        End Sub

        Private Function BandOf(Of T As Band)() As T
            Return Bands.OfType(Of T).FirstOrDefault()
        End Function

        ''' <summary>Whether a group field of this level or an outer one differs between two rows.</summary>
        Private Function GroupChanged(a As Object, b As Object, level As Integer) As Boolean
            For Each h In Bands.OfType(Of GroupHeaderBand).Where(Function(x) x.Level >= level)
                For Each f In h.GroupFields
                    If Not Object.Equals(FieldValue(a, f.FieldName), FieldValue(b, f.FieldName)) Then Return True
                Next
            Next
            Return False
        End Function

        Private Sub NewPage(first As Boolean)
            page = New List(Of PageDrawer)
            PrintingSystem.Pages.Add(page)
            y = area.Top
            pageHasBody = False
            If Not first Then Place(BandOf(Of PageHeaderBand)())
        End Sub

        Private Sub EndPage()
            Dim footer = BandOf(Of PageFooterBand)()
            If footer IsNot Nothing Then Draw(footer, areaBottom)
        End Sub

        ''' <summary>Puts a band below the last one, on a new page when it does not fit.</summary>
        Private Sub Place(band As Band)
            Dim h As Single
            Dim parts = Arrange(band, h)
            If parts Is Nothing Then Return
            If y + h > areaBottom AndAlso pageHasBody Then
                EndPage()
                NewPage(False)
            End If
            Put(parts, y)
            y += h
            If Not TypeOf band Is PageHeaderBand Then pageHasBody = True
        End Sub

        Private Sub PlaceAll(bands As IEnumerable(Of Band))
            For Each b In bands.ToList()
                Place(b)
            Next
        End Sub

        ''' <summary>Puts a band at a fixed place of the page.</summary>
        Private Sub Draw(band As Band, top As Single)
            Dim h As Single
            Dim parts = Arrange(band, h)
            If parts IsNot Nothing Then Put(parts, top)
        End Sub

        Private Sub Put(parts As List(Of PageDrawer), top As Single)
            page.Add(Sub(g, p, n)
                         Dim st = g.Save()
                         g.TranslateTransform(0, top)
                         parts.ForEach(Sub(d) d(g, p, n))
                         g.Restore(st)
                     End Sub)
        End Sub

        ''' <summary>Binds the band's controls to the current row and places them from the band's top; a
        ''' control that grows pushes down those below it. Nothing when the band is missing, hidden or
        ''' cancelled; else the drawers, with the band's height in height.</summary>
        Private Function Arrange(band As Band, ByRef height As Single) As List(Of PageDrawer)
            If band Is Nothing OrElse Not band.Visible Then Return Nothing
            Dim parts As New List(Of PageDrawer)
            height = band.HeightF
            Dim grown As New List(Of Tuple(Of Single, Single))
            For Each c In band.Controls.Where(Function(x) x.Visible).OrderBy(Function(x) x.LocationF.Y).ToList()
                c.ApplyBindings(Me)
                Dim ct = c.LocationF.Y
                Dim shift = grown.Where(Function(gr) gr.Item1 <= ct + 0.5F).Sum(Function(gr) gr.Item2)
                Dim h = c.PrintHeight()
                grown.Add(Tuple.Create(ct + c.HeightF, h - c.HeightF))
                parts.Add(c.MakeDrawer(New RectangleF(area.Left + c.LocationF.X, ct + shift, c.SizeF.Width, h)))
                height = Math.Max(height, ct + shift + h)
            Next
            Return parts
        End Function

        ''' <summary>The value a binding reads: from the current row, or the first row of another table.</summary>
        Friend Function BindingValue(b As XRBinding) As Object
            Dim member = If(b.DataMember, "")
            Dim dot = member.LastIndexOf("."c)
            Dim table = If(dot < 0, "", member.Substring(0, dot)), field = member.Substring(dot + 1)
            Dim src = If(b.DataSource, DataSource)
            If src Is DataSource AndAlso (table = "" OrElse Not TypeOf src Is DataSet OrElse String.Equals(table, TableName(), StringComparison.OrdinalIgnoreCase)) Then
                Return FieldValue(currentRow, field)
            End If
            Dim l = GetList(src, table)
            Return If(l.Count > 0, FieldValue(l(0), field), Nothing)
        End Function

        ''' <summary>The table of a DataSet the rows come from: DataMember, or the first table.</summary>
        Private Function TableName() As String
            Dim ds = CType(DataSource, DataSet)
            Return If(DataMember = "" AndAlso ds.Tables.Count > 0, ds.Tables(0).TableName, DataMember)
        End Function

        Friend Shared Function GetList(source As Object, member As String) As IList
            Dim ds = TryCast(source, DataSet)
            If ds IsNot Nothing Then
                Dim t = If(String.IsNullOrEmpty(member), If(ds.Tables.Count > 0, ds.Tables(0), Nothing), ds.Tables(member))
                Return If(t Is Nothing, New Object() {}, CType(t.DefaultView, IList))
            End If
            If TypeOf source Is IListSource Then Return CType(source, IListSource).GetList()
            If TypeOf source Is IList Then Return CType(source, IList)
            If TypeOf source Is IEnumerable Then Return CType(source, IEnumerable).Cast(Of Object).ToList()
            Return If(source Is Nothing, New Object() {}, New Object() {source})
        End Function

        Friend Shared Function FieldValue(row As Object, field As String) As Object
            If row Is Nothing Then Return Nothing
            Dim p = TypeDescriptor.GetProperties(row).Find(field, True)
            Return If(p Is Nothing, Nothing, p.GetValue(row))
        End Function
    End Class

End Namespace
