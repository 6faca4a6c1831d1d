Imports System.ComponentModel
Imports DataWrk
Imports FirebirdSql.Data.FirebirdClient

''' <summary>
''' The documents the images list shows, newest first: LoadObjectsInCollection reads their details,
''' LoadAllDocuments their thumbnails, handing each document to the worker's ProgressChanged.
''' </summary>
Public Class cCollDocuments
    Inherits List(Of cDocument)

    Public Property oDB As cData

    ''' <summary>Reads the details of the Count newest documents (all with Count 0 or less) of the patient (all patients with -1).</summary>
    Public Sub LoadObjectsInCollection(ByVal Count As Integer, ByVal PatientID As Integer)
        Dim p As New List(Of IDbDataParameter)
        Dim sSQL As String = "SELECT D.ID, " & cDocument.Columns
        If PatientID <> -1 Then
            sSQL &= " WHERE D.PATIENTID = @PATIENTID"
            p.Add(New FbParameter("@PATIENTID", PatientID))
        End If
        sSQL &= " ORDER BY D.DATEADDED DESC, D.ID DESC"
        If Count > 0 Then
            sSQL &= " ROWS @COUNT"
            p.Add(New FbParameter("@COUNT", Count))
        End If
        Clear()
        For Each r As DataRow In oDB.GetDataSet(sSQL, p).Tables(0).Rows
            Dim Doc As New cDocument With {.objDB = oDB}
            Doc.Fill(r)
            Add(Doc)
        Next
    End Sub

    ''' <summary>
    ''' Loads each document's thumbnail and reports the document (UserState) with the percent done;
    ''' stops, with e.Cancel set, when the worker is asked to cancel.
    ''' </summary>
    Public Sub LoadAllDocuments(ByVal Worker As BackgroundWorker, ByVal e As DoWorkEventArgs)
        For i As Integer = 0 To Count - 1
            If Worker.CancellationPending Then
                e.Cancel = True
                Exit Sub
            End If
            Item(i).LoadThumb()
            Item(i).objDB = Nothing
            Worker.ReportProgress(CInt((i + 1) * 100 / Count), Item(i))
        Next
    End Sub
End Class
