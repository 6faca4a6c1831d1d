Imports System.IO
Imports System.Text
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Globalization

''' <summary>Helpers shared by the projects: strings, DBNull, CSV files, images.</summary>
Public Module modShared

    ''' <summary>
    ''' Joins the non-empty values with sSeparator; a value with a label is written
    ''' label &amp; sLabelSeparator &amp; value. The two arrays pair by index.
    ''' </summary>
    Public Function MakeSearatedString(ByVal aValues() As String, ByVal aLabels() As String, ByVal sLabelSeparator As String, ByVal sSeparator As String) As String
        Dim lst As New List(Of String)
        For i As Integer = 0 To aValues.Length - 1
            If String.IsNullOrEmpty(aValues(i)) OrElse aValues(i).Trim = "" Then Continue For
            Dim sLabel As String = If(aLabels IsNot Nothing AndAlso i < aLabels.Length, aLabels(i), "")
            lst.Add(If(String.IsNullOrEmpty(sLabel), aValues(i), sLabel & sLabelSeparator & aValues(i)))
        Next
        Return String.Join(sSeparator, lst)
    End Function

    ''' <summary>The value as T, or defaultValue when it is Nothing or DBNull.</summary>
    Public Function ConvertDBNull(Of T)(ByVal value As Object, ByVal defaultValue As T) As T
        If value Is Nothing OrElse IsDBNull(value) Then Return defaultValue
        If TypeOf value Is T Then Return DirectCast(value, T)
        Return CType(Convert.ChangeType(value, GetType(T), CultureInfo.CurrentCulture), T)
    End Function

    ''' <summary>The text with the current date and time appended, e.g. MailMerge_20240131_154502.</summary>
    Public Function AddDateAndTimeToString(ByVal sText As String) As String
        Return sText & "_" & Now.ToString("yyyyMMdd_HHmmss", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Writes the table as a UTF-8 CSV file with a header line; columns named in dicColumns get
    ''' the header given there, the others keep their own name.
    ''' </summary>
    Public Sub CreateCSVFile(ByVal tbl As DataTable, ByVal sFileName As String, ByVal dicColumns As Dictionary(Of String, String))
        Dim headers As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        If dicColumns IsNot Nothing Then
            For Each kv As KeyValuePair(Of String, String) In dicColumns
                headers(kv.Key) = kv.Value
            Next
        End If
        Using sw As New StreamWriter(sFileName, False, New UTF8Encoding(True))
            sw.WriteLine(String.Join(",", tbl.Columns.Cast(Of DataColumn).Select(Function(c) CSVField(If(headers.ContainsKey(c.ColumnName), headers(c.ColumnName), c.ColumnName)))))
            For Each row As DataRow In tbl.Rows
                sw.WriteLine(String.Join(",", row.ItemArray.Select(Function(v) CSVField(If(IsDBNull(v), "", Convert.ToString(v))))))
            Next
        End Using
    End Sub

    Private Function CSVField(ByVal s As String) As String
        If s.IndexOfAny({","c, """"c, ControlChars.Cr, ControlChars.Lf}) < 0 Then Return s
        Return """" & s.Replace("""", """""") & """"
    End Function

    Public Function FileToByteArray(ByVal fi As FileInfo) As Byte()
        Return File.ReadAllBytes(fi.FullName)
    End Function

    Public Function imageToByteArray(ByVal img As Image, ByVal format As ImageFormat) As Byte()
        Using ms As New MemoryStream
            img.Save(ms, format)
            Return ms.ToArray
        End Using
    End Function

    ''' <summary>The image held in the bytes, as a Bitmap that does not depend on them.</summary>
    Public Function byteArrayToImage(ByVal bytes() As Byte) As Bitmap
        Using ms As New MemoryStream(bytes), img As Image = Image.FromStream(ms)
            Return New Bitmap(img)
        End Using
    End Function

    ''' <summary>True when the file can be read as an image; False for Nothing.</summary>
    Public Function IsValidImage(ByVal fi As FileInfo) As Boolean
        If fi Is Nothing OrElse Not fi.Exists Then Return False
        Try
            Using img As Image = Image.FromFile(fi.FullName)
                Return True
            End Using
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' An icon for a file type: a page with the extension written on it, 48x48 when bLarge,
    ''' else 16x16.
    ''' </summary>
    Public Function getBitmapFromExtension(ByVal sExtension As String, ByVal bLarge As Boolean) As Bitmap
        Dim n As Integer = If(bLarge, 48, 16)
        Dim bmp As New Bitmap(n, n)
        Using g As Graphics = Graphics.FromImage(bmp), f As New Font(FontFamily.GenericSansSerif, n / 5.0F, GraphicsUnit.Pixel)
            Dim page As New Rectangle(n \ 8, 0, n * 3 \ 4 - 1, n - 1)
            g.FillRectangle(Brushes.White, page)
            g.DrawRectangle(Pens.Gray, page)
            If bLarge Then
                Dim sf As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
                g.DrawString(If(sExtension, "").TrimStart("."c).ToUpperInvariant, f, Brushes.DimGray, page, sf)
            End If
        End Using
        Return bmp
    End Function

    ''' <summary>The source scaled to fit inside the target, keeping its proportions, at 0,0.</summary>
    Public Function GetScaledRectangle(ByVal rSource As Rectangle, ByVal rTarget As Rectangle) As Rectangle
        If rSource.Width <= 0 OrElse rSource.Height <= 0 Then Return New Rectangle(0, 0, 0, 0)
        Dim dScale As Double = Math.Min(rTarget.Width / rSource.Width, rTarget.Height / rSource.Height)
        Return New Rectangle(0, 0, CInt(rSource.Width * dScale), CInt(rSource.Height * dScale))
    End Function

    ''' <summary>The image scaled to fit inside the size, keeping its proportions.</summary>
    Public Function GetScaledBitmap(ByVal img As Image, ByVal sz As Size) As Bitmap
        Dim r As Rectangle = GetScaledRectangle(New Rectangle(0, 0, img.Width, img.Height), New Rectangle(Point.Empty, sz))
        Dim bmp As New Bitmap(Math.Max(1, r.Width), Math.Max(1, r.Height))
        Using g As Graphics = Graphics.FromImage(bmp)
            g.InterpolationMode = InterpolationMode.HighQualityBicubic
            g.DrawImage(img, New Rectangle(0, 0, bmp.Width, bmp.Height))
        End Using
        Return bmp
    End Function

    ''' <summary>
    ''' A white bitmap the size of rCanvas with the image drawn at the size of rImage in its middle,
    ''' moved by iOffsetX, iOffsetY.
    ''' </summary>
    Public Function GetCenteredImage(ByVal img As Bitmap, ByVal rCanvas As Rectangle, ByVal rImage As Rectangle, ByVal interpolation As InterpolationMode, ByVal unit As GraphicsUnit, ByVal iOffsetX As Integer, ByVal iOffsetY As Integer) As Bitmap
        Dim bmp As New Bitmap(Math.Max(1, rCanvas.Width), Math.Max(1, rCanvas.Height))
        Using g As Graphics = Graphics.FromImage(bmp)
            g.Clear(Color.White)
            g.InterpolationMode = interpolation
            Dim rDest As New Rectangle((rCanvas.Width - rImage.Width) \ 2 + iOffsetX, (rCanvas.Height - rImage.Height) \ 2 + iOffsetY, rImage.Width, rImage.Height)
            g.DrawImage(img, rDest, New Rectangle(0, 0, img.Width, img.Height), unit)
        End Using
        Return bmp
    End Function
End Module
