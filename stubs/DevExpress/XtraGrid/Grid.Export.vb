' Stand-in for the vendor's Excel export of grids and pivot grids (the library can't be had here):
' the shown table is written as an HTML table, which Excel opens as a sheet.
Imports System.IO
Imports System.Net

Namespace DevExpress.XtraGrid

    Friend NotInheritable Class cGridExport
        ''' <summary>Writes the table (captions, then one line a row) to filePath.</summary>
        Public Shared Sub WriteXls(table As DataTable, filePath As String)
            Using w As New StreamWriter(filePath, False, New Text.UTF8Encoding(True))
                w.WriteLine("<html><head><meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8""></head><body><table border=""1"">")
                w.Write("<tr>")
                For Each c As DataColumn In table.Columns
                    w.Write("<th>" & WebUtility.HtmlEncode(c.ColumnName) & "</th>")
                Next
                w.WriteLine("</tr>")
                For Each r As DataRow In table.Rows
                    w.Write("<tr>")
                    For Each v In r.ItemArray
                        w.Write("<td>" & WebUtility.HtmlEncode(If(IsDBNull(v), "", CStr(v))) & "</td>")
                    Next
                    w.WriteLine("</tr>")
                Next
                w.WriteLine("</table></body></html>")
            End Using
        End Sub
    End Class

End Namespace
