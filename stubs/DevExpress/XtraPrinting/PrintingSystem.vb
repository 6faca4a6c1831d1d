' Stand-in for the vendor's DevExpress.XtraPrinting namespace (the library can't be had here): a printing
' system that is a System.Drawing.Printing.PrintDocument holding pages drawn in hundredths of an inch,
' a link that prints a grid, pivot grid or scheduler (IPrintable) as a paged table, and the export
' options MeldeRio's files set.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.IO
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils

Namespace DevExpress.XtraPrinting

    ''' <summary>Commands of the print preview. The twelve the report forms hide by number have the numbers
    ''' of the twelve one form hides by name (the same list, in the same order).</summary>
    Public Enum PrintingSystemCommand
        None = 0
        Print
        PrintDirect
        SaveAs
        Save
        Open
        NewPage
        SendCsv
        SendHtm
        SendMht
        SendPdf
        SendRtf
        SendXls
        SendXlsx
        ExportHtm = 24
        SendGraphic = 28
        ExportPdf = 39
        ExportCsv = 40
        ExportXls = 41
        Watermark = 42
        ExportMht = 43
        ExportRtf = 44
        ExportTxt = 46
        ExportImage = 58
        ExportXps = 62
        ChangeOrientation = 63
    End Enum

    Public Enum CommandVisibility
        All = 0
        None
    End Enum

    Public Enum TextExportMode
        Value = 0
        Text
    End Enum

    Public Enum ImageExportMode
        SingleFile = 0
        SingleFilePageByPage
    End Enum

    ''' <summary>Where a report control puts its text.</summary>
    Public Enum TextAlignment
        TopLeft = 0
        TopCenter
        TopRight
        MiddleLeft
        MiddleCenter
        MiddleRight
        BottomLeft
        BottomCenter
        BottomRight
    End Enum

    ''' <summary>What a page info control shows: page number and count, or the date.</summary>
    Public Enum PageInfo
        None = 0
        NumberOfTotal
        DateTime
    End Enum

    ''' <summary>How a picture fills its box: Normal draws one image pixel a hundredth of an inch.</summary>
    Public Enum ImageSizeMode
        Normal = 0
        ZoomImage
    End Enum

    ''' <summary>Draws one page's content (coordinates in hundredths of an inch from the page's corner).</summary>
    Friend Delegate Sub PageDrawer(g As Graphics, pageNumber As Integer, pageCount As Integer)

    Public Delegate Sub PrintDocumentEventHandler(sender As Object, e As PrintDocumentEventArgs)

    Public Class PrintDocumentEventArgs
        Inherits EventArgs
        Public Sub New(document As PrintDocument)
            PrintDocument = document
        End Sub
        ''' <summary>The document about to print; its PrinterSettings (Copies...) may still be changed.</summary>
        Public ReadOnly Property PrintDocument As PrintDocument
    End Class

    Public Class Watermark
        Public Property Text As String = ""
    End Class

    ''' <summary>The options of a grid's or pivot grid's ExportToXls.</summary>
    Public Class XlsExportOptions
        Public Property ShowGridLines As Boolean
        Public Property TextExportMode As TextExportMode
    End Class

    Public Class ImageExportOptions
        Public Property ExportMode As ImageExportMode
        Public Property Format As System.Drawing.Imaging.ImageFormat = System.Drawing.Imaging.ImageFormat.Png
        ''' <summary>Dots per inch of the image.</summary>
        Public Property Resolution As Integer = 96
    End Class

    Public Class EmailOptions
        Public Property RecipientAddress As String = ""
        Public Property RecipientName As String = ""
        Public Property Subject As String = ""
        Public Property Body As String = ""
    End Class

    Public Class ExportOptions
        Public ReadOnly Property Email As New EmailOptions
    End Class

    ''' <summary>A document of pages built by a link or a report; the print preview shows it and prints it.</summary>
    Public Class PrintingSystem
        Inherits PrintDocument
        Implements ISupportInitialize

        Friend ReadOnly Pages As New List(Of List(Of PageDrawer))
        Private ReadOnly hidden As New HashSet(Of PrintingSystemCommand)
        Private m_exportDefault As PrintingSystemCommand = PrintingSystemCommand.ExportImage
        Private printing As Integer
        Private m_pageSize As New Size(827, 1169)

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        ''' <summary>The links of the designer (kept).</summary>
        Public ReadOnly Property Links As New List(Of Object)
        Public ReadOnly Property Watermark As New Watermark
        ''' <summary>Read by the print preview's e-mail command (a report's ExportOptions are these).</summary>
        Public ReadOnly Property ExportOptions As New ExportOptions
        Public Property ShowMarginsWarning As Boolean = True
        ''' <summary>Raised before the pages go to the printer (not for the preview).</summary>
        Public Event StartPrint As PrintDocumentEventHandler
        Friend Event DocumentChanged As EventHandler
        Friend Event CommandsChanged As EventHandler

        ''' <summary>The command of the preview's export button.</summary>
        Public Property ExportDefault As PrintingSystemCommand
            Get
                Return m_exportDefault
            End Get
            Set(value As PrintingSystemCommand)
                m_exportDefault = value
                RaiseEvent CommandsChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>Shows or hides a command in the print preview.</summary>
        Public Sub SetCommandVisibility(command As PrintingSystemCommand, visibility As CommandVisibility)
            If visibility = CommandVisibility.None Then hidden.Add(command) Else hidden.Remove(command)
            RaiseEvent CommandsChanged(Me, EventArgs.Empty)
        End Sub

        Friend Function IsCommandVisible(command As PrintingSystemCommand) As Boolean
            Return Not hidden.Contains(command)
        End Function

        ''' <summary>Starts a new document on A4 paper; returns the area inside the margins.</summary>
        Friend Function BeginDocument(landscape As Boolean, margins As Margins) As RectangleF
            Pages.Clear()
            DefaultPageSettings.PaperSize = New PaperSize("A4", 827, 1169)
            DefaultPageSettings.Landscape = landscape
            DefaultPageSettings.Margins = margins
            m_pageSize = If(landscape, New Size(1169, 827), New Size(827, 1169))
            Return RectangleF.FromLTRB(margins.Left, margins.Top, m_pageSize.Width - margins.Right, m_pageSize.Height - margins.Bottom)
        End Function

        ''' <summary>The page in hundredths of an inch (turned when landscape).</summary>
        Friend ReadOnly Property PageSize As Size
            Get
                Return m_pageSize
            End Get
        End Property

        Friend Sub EndDocument()
            RaiseEvent DocumentChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Prints the pages: StartPrint first, so its handlers can set the copies.</summary>
        Friend Sub PrintPages()
            RaiseEvent StartPrint(Me, New PrintDocumentEventArgs(Me))
            Print()
        End Sub

        Protected Overrides Sub OnBeginPrint(e As PrintEventArgs)
            printing = 0
            MyBase.OnBeginPrint(e)
        End Sub

        Protected Overrides Sub OnPrintPage(e As PrintPageEventArgs)
            MyBase.OnPrintPage(e)
            If printing < Pages.Count Then DrawPage(e.Graphics, printing)
            printing += 1
            e.HasMorePages = printing < Pages.Count
        End Sub

        Friend Sub DrawPage(g As Graphics, index As Integer)
            For Each d In Pages(index)
                d(g, index + 1, Pages.Count)
            Next
        End Sub

        ''' <summary>Writes the pages, one under another, as one image.</summary>
        Friend Sub ExportToImage(stream As Stream, options As ImageExportOptions)
            Dim f = options.Resolution / 100.0F
            Dim w = CInt(m_pageSize.Width * f), h = CInt(m_pageSize.Height * f)
            Using bmp As New Bitmap(w, h * Math.Max(1, Pages.Count))
                ' At 100 dpi a pixel is a hundredth of an inch, as on the pages; the scale gives the resolution.
                bmp.SetResolution(100, 100)
                Using g = Graphics.FromImage(bmp)
                    g.Clear(Color.White)
                    g.ScaleTransform(f, f)
                    For i = 0 To Pages.Count - 1
                        Dim st = g.Save()
                        g.TranslateTransform(0, i * m_pageSize.Height)
                        DrawPage(g, i)
                        g.Restore(st)
                    Next
                End Using
                bmp.SetResolution(options.Resolution, options.Resolution)
                bmp.Save(stream, options.Format)
            End Using
        End Sub

        Private Shared ReadOnly measurer As Graphics = MakeMeasurer()
        Private Shared Function MakeMeasurer() As Graphics
            Dim b As New Bitmap(1, 1)
            b.SetResolution(100, 100)
            Return Graphics.FromImage(b)
        End Function

        ''' <summary>The size of a text in hundredths of an inch (wrapped at width when width &gt; 0).</summary>
        Friend Shared Function MeasureText(text As String, font As Font, width As Single) As SizeF
            SyncLock measurer
                Return If(width > 0, measurer.MeasureString(text, font, CInt(width)), measurer.MeasureString(text, font))
            End SyncLock
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Prints a grid, pivot grid or scheduler: what its IPrintable gives, as a table with a caption
    ''' row on each page and the page numbers below.</summary>
    Public Class PrintableComponentLink
        Inherits Component

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Sub New(printingSystem As PrintingSystem)
            Me.PrintingSystem = printingSystem
        End Sub

        ''' <summary>What is printed: a control implementing IPrintable.</summary>
        Public Property Component As IComponent
        Public Property PrintingSystem As PrintingSystem
        Public Property PrintingSystemBase As PrintingSystem
            Get
                Return PrintingSystem
            End Get
            Set(value As PrintingSystem)
                PrintingSystem = value
            End Set
        End Property
        Public ReadOnly Property ImageCollection As New ImageCollection
        Public Property Landscape As Boolean
        ''' <summary>Accepted; the pages are A4 (the only kind the program asks for).</summary>
        Public Property PaperKind As PaperKind = PaperKind.A4
        ''' <summary>In hundredths of an inch.</summary>
        Public Property Margins As New Margins(100, 100, 100, 100)

        Private Function PrintTable() As DataTable
            Dim p = TryCast(Component, IPrintable)
            Return If(p Is Nothing, New DataTable, p.GetPrintTable())
        End Function

        Public Sub CreateDocument(printingSystem As PrintingSystem)
            Me.PrintingSystem = printingSystem
            CreateDocument()
        End Sub

        ''' <summary>Lays the component's table out on pages of the printing system.</summary>
        Public Sub CreateDocument()
            If PrintingSystem Is Nothing Then PrintingSystem = New PrintingSystem
            Dim ps = PrintingSystem
            Dim area = ps.BeginDocument(Landscape, Margins)
            Dim t = PrintTable()
            Dim captions = t.Columns.Cast(Of DataColumn).Select(Function(c) c.Caption).ToArray()
            Dim rows = t.Rows.Cast(Of DataRow).Select(Function(r) r.ItemArray.Select(Function(v) Convert.ToString(v)).ToArray()).ToList()
            Dim font As New Font(FontFamily.GenericSansSerif, 8)
            Dim bold As New Font(font, FontStyle.Bold)
            ' Each column as wide as its longest text (at most half the page), all shrunk to fit the page.
            Dim widths(captions.Length - 1) As Single
            For i = 0 To captions.Length - 1
                Dim c = i
                widths(i) = Math.Min(area.Width / 2, rows.Select(Function(r) r(c)).Concat({captions(c)}).Where(Function(s) s <> "").
                    Select(Function(s) PrintingSystem.MeasureText(s, bold, 0).Width).DefaultIfEmpty(20).Max() + 8)
            Next
            Dim total = widths.Sum()
            If total > area.Width Then
                For i = 0 To widths.Length - 1
                    widths(i) *= area.Width / total
                Next
            End If
            Dim rowH = font.GetHeight(100) + 6
            Dim perPage = Math.Max(1, CInt(Math.Floor((area.Height - 2 * rowH) / rowH)) - 1)
            Dim start = 0
            Do
                Dim first = start, count = Math.Min(perPage, rows.Count - start)
                ps.Pages.Add(New List(Of PageDrawer) From {
                    Sub(g, page, pages)
                        Dim y = area.Top
                        DrawRow(g, captions, widths, area.Left, y, rowH, bold, True)
                        For r = first To first + count - 1
                            y += rowH
                            DrawRow(g, rows(r), widths, area.Left, y, rowH, font, False)
                        Next
                        Using sf As New StringFormat With {.Alignment = StringAlignment.Center}
                            g.DrawString(page & " / " & pages, font, Brushes.Black, New RectangleF(area.Left, area.Bottom - rowH, area.Width, rowH), sf)
                        End Using
                    End Sub})
                start += count
            Loop While start < rows.Count
            ps.EndDocument()
        End Sub

        Private Shared Sub DrawRow(g As Graphics, cells As String(), widths As Single(), x As Single, y As Single, h As Single, font As Font, header As Boolean)
            Using sf As New StringFormat(StringFormatFlags.NoWrap) With {.LineAlignment = StringAlignment.Center, .Trimming = StringTrimming.EllipsisCharacter}
                For i = 0 To cells.Length - 1
                    Dim r As New RectangleF(x, y, widths(i), h)
                    If header Then g.FillRectangle(Brushes.Gainsboro, r)
                    g.DrawRectangle(Pens.Gray, r.X, r.Y, r.Width, r.Height)
                    g.DrawString(cells(i), font, Brushes.Black, New RectangleF(r.X + 3, r.Y, r.Width - 6, r.Height), sf)
                    x += widths(i)
                Next
            End Using
        End Sub

        Private Sub ShowPreview(modal As Boolean)
            If PrintingSystem Is Nothing OrElse PrintingSystem.Pages.Count = 0 Then CreateDocument()
            Dim f As New Preview.PrintPreviewFormEx With {.Text = "Print Preview", .Size = New Size(1000, 760), .StartPosition = FormStartPosition.CenterScreen}
            f.PrintControl.PrintingSystem = PrintingSystem
            If modal Then
                f.ShowDialog()
                f.Dispose()
            Else
                f.Show()
            End If
        End Sub

        Public Sub ShowPreviewDialog()
            ShowPreview(True)
        End Sub
        Public Sub ShowRibbonPreview(lookAndFeel As UserLookAndFeel)
            ShowPreview(False)
        End Sub
        Public Sub ShowRibbonPreviewDialog(lookAndFeel As UserLookAndFeel)
            ShowPreview(True)
        End Sub
    End Class

End Namespace
