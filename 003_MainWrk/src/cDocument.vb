Imports System.IO
Imports System.Resources
Imports DataWrk
Imports FirebirdSql.Data.FirebirdClient

''' <summary>
''' A file or image of a patient (DOCUMENTS): the file's bytes kept in the database with a
''' thumbnail for the lists, its title and extension, notes, the date it was added and the patient
''' it belongs to (RelatedPatient.ID "-1" for none).
''' </summary>
Public Class cDocument
    ''' <summary>The details read besides ID (not the bytes nor the thumbnails), with the FROM they come from.</summary>
    Friend Const Columns As String = "D.PATIENTID, D.PATIENTTREATMENTID, D.DOCUMENTTYPE, D.DATEADDED, D.NOTES, D.FILENAMEWITHOUTEXTENSION, D.FILEEXTENSION, D.ISIMAGE, " &
        "OCTET_LENGTH(D.DOCUMENTBLOB) AS FILESIZE, A.ONOMA, A.EPONIMO FROM DOCUMENTS D LEFT JOIN ASTHENEIS A ON A.ID = D.PATIENTID"
    ''' <summary>The largest side of a thumbnail.</summary>
    Private Const ThumbSize As Integer = 500

    ''' <summary>The document's ID as text, "" while not saved.</summary>
    Public Property ID As String = ""
    Public Property objDB As cData
    Public Property DocumentType As modEnums.Document
    Public Property DateAdded As Date = Now
    Public Property Notes As String = ""
    ''' <summary>The file's bytes; Nothing when only the document's details were loaded.</summary>
    Public Property DocumentBLOB As Byte()
    Public Property FileNameWithoutExtension As String = ""
    ''' <summary>The extension with its dot, e.g. ".pdf".</summary>
    Public Property FileExtension As String = ""
    ''' <summary>The length of the stored bytes.</summary>
    Public Property FileSize As Integer
    ''' <summary>The bytes are a picture (JPEG); otherwise any file, shown by its extension.</summary>
    Public Property isImage As Boolean
    ''' <summary>The thumbnail the lists show, at most 500×500.</summary>
    Public Property ImageStoreLargeThumb As Image
    Public Property ImageStoreSmallThumb As Image
    Public Property RelatedPatient As cAsthenis = New cAsthenis With {.ID = "-1"}
    ''' <summary>The treatment a session image belongs to (DocumentType Synedria).</summary>
    Public Property RelatedPatientTreatment As cPatientTreatment

    ''' <summary>Images are stored as JPEG.</summary>
    Public Shared Function GetDefaultFileExtension() As String
        Return ".jpg"
    End Function

    ''' <summary>The title of an image that comes from no file (a scan): "Image_" and the time.</summary>
    Public Shared Function GetDefaultFileTitle() As String
        Return "Image_" & Now.ToString("yyyyMMdd_HHmmss")
    End Function

    ''' <summary>The file's name without extension, or the default title when there is no file.</summary>
    Public Shared Function GetFileTitle(ByVal File As FileInfo) As String
        Return If(File Is Nothing, GetDefaultFileTitle(), Path.GetFileNameWithoutExtension(File.Name))
    End Function

    ''' <summary>The file's extension, or the default one when there is no file.</summary>
    Public Shared Function GetFileExtension(ByVal File As FileInfo) As String
        Return If(File Is Nothing, GetDefaultFileExtension(), File.Extension)
    End Function

    ''' <summary>Title and extension, e.g. "xray.jpg".</summary>
    Public Shared Function GetFileName(ByVal Doc As cDocument) As String
        Return Doc.FileNameWithoutExtension & Doc.FileExtension
    End Function

    ''' <summary>The patient's ID, "-1" for no patient.</summary>
    Public Shared Function GetRelatedPatientID(ByVal Asthenis As cAsthenis) As String
        Return If(Asthenis Is Nothing, "-1", Asthenis.ID)
    End Function

    ''' <summary>The kind of document in words; a plain file is named by its extension, e.g. "PDF".</summary>
    Public Function GetDocumentTypeString(ByVal rm As ResourceManager) As String
        Select Case DocumentType
            Case modEnums.Document.Eikona : Return rm.GetString("IMAGE")
            Case modEnums.Document.Synedria : Return rm.GetString("EXAM")
            Case modEnums.Document.Treatment : Return rm.GetString("RECOMMENDED_TREATMENT_PLAN")
            Case Else : Return FileExtension.TrimStart("."c).ToUpperInvariant
        End Select
    End Function

    ''' <summary>Loads the document with that ID, its bytes included.</summary>
    Public Sub LoadObjectWithData(ByVal DocumentID As String)
        Dim t As DataTable = objDB.GetDataSet("SELECT D.ID, D.DOCUMENTBLOB, " & Columns & " WHERE D.ID = @ID", {IDParameter(DocumentID)}).Tables(0)
        If t.Rows.Count = 0 Then Exit Sub
        Fill(t.Rows(0))
        DocumentBLOB = If(IsDBNull(t.Rows(0)("DOCUMENTBLOB")), New Byte() {}, CType(t.Rows(0)("DOCUMENTBLOB"), Byte()))
    End Sub

    ''' <summary>Takes the details of a row of Columns.</summary>
    Friend Sub Fill(ByVal r As DataRow)
        ID = CStr(r("ID"))
        DocumentType = CType(CInt(r("DOCUMENTTYPE")), modEnums.Document)
        DateAdded = CDate(r("DATEADDED"))
        Notes = Text(r("NOTES"))
        FileNameWithoutExtension = Text(r("FILENAMEWITHOUTEXTENSION"))
        FileExtension = Text(r("FILEEXTENSION"))
        isImage = Not IsDBNull(r("ISIMAGE")) AndAlso CInt(r("ISIMAGE")) <> 0
        FileSize = If(IsDBNull(r("FILESIZE")), 0, CInt(r("FILESIZE")))
        RelatedPatient = New cAsthenis With {.ID = CStr(r("PATIENTID")), .Onoma = Text(r("ONOMA")), .Eponimo = Text(r("EPONIMO"))}
    End Sub

    ''' <summary>Loads the stored thumbnail into ImageStoreLargeThumb (a blank one when there is none).</summary>
    Friend Sub LoadThumb()
        Dim Value As Object = objDB.ExecuteScalar("SELECT IMAGESTORELARGETHUMB FROM DOCUMENTS WHERE ID = @ID", {IDParameter(ID)})
        If Value Is Nothing OrElse IsDBNull(Value) Then
            ImageStoreLargeThumb = New Bitmap(ThumbSize, ThumbSize)
            Using g As Graphics = Graphics.FromImage(ImageStoreLargeThumb)
                g.Clear(Color.White)
            End Using
        Else
            Using ms As New MemoryStream(CType(Value, Byte())), img As Image = Image.FromStream(ms)
                ImageStoreLargeThumb = New Bitmap(img)
            End Using
        End If
    End Sub

    ''' <summary>Saves a new document with its bytes and thumbnail and takes the ID the database gives.</summary>
    Public Sub Insert()
        Dim p As List(Of IDbDataParameter) = Values()
        p.Add(Binary("@DOCUMENTBLOB", DocumentBLOB))
        p.Add(Binary("@IMAGESTORELARGETHUMB", ThumbBytes()))
        ID = CStr(objDB.ExecuteScalar("INSERT INTO DOCUMENTS (PATIENTID, PATIENTTREATMENTID, DOCUMENTTYPE, DATEADDED, NOTES, FILENAMEWITHOUTEXTENSION, FILEEXTENSION, ISIMAGE, DOCUMENTBLOB, IMAGESTORELARGETHUMB) " &
                                      "VALUES (@PATIENTID, @PATIENTTREATMENTID, @DOCUMENTTYPE, @DATEADDED, @NOTES, @FILENAMEWITHOUTEXTENSION, @FILEEXTENSION, @ISIMAGE, @DOCUMENTBLOB, @IMAGESTORELARGETHUMB) RETURNING ID", p))
    End Sub

    ''' <summary>Saves the details, and the bytes when they are loaded (an image then gets a new thumbnail).</summary>
    Public Sub Update()
        Dim p As List(Of IDbDataParameter) = Values()
        Dim sSQL As String = "UPDATE DOCUMENTS SET PATIENTID = @PATIENTID, PATIENTTREATMENTID = @PATIENTTREATMENTID, DOCUMENTTYPE = @DOCUMENTTYPE, DATEADDED = @DATEADDED, NOTES = @NOTES, " &
            "FILENAMEWITHOUTEXTENSION = @FILENAMEWITHOUTEXTENSION, FILEEXTENSION = @FILEEXTENSION, ISIMAGE = @ISIMAGE"
        If DocumentBLOB IsNot Nothing Then
            sSQL &= ", DOCUMENTBLOB = @DOCUMENTBLOB"
            p.Add(Binary("@DOCUMENTBLOB", DocumentBLOB))
            Dim Thumb As Byte() = ThumbBytes()
            If Thumb IsNot Nothing Then
                sSQL &= ", IMAGESTORELARGETHUMB = @IMAGESTORELARGETHUMB"
                p.Add(Binary("@IMAGESTORELARGETHUMB", Thumb))
            End If
        End If
        p.Add(IDParameter(ID))
        objDB.ExecuteSQL(sSQL & " WHERE ID = @ID", p)
    End Sub

    Public Sub Delete()
        objDB.ExecuteSQL("DELETE FROM DOCUMENTS WHERE ID = @ID", {IDParameter(ID)})
    End Sub

    Private Function Values() As List(Of IDbDataParameter)
        Dim TreatmentID As Object = DBNull.Value
        If RelatedPatientTreatment IsNot Nothing Then TreatmentID = CInt(Val(RelatedPatientTreatment.ID))
        Return New List(Of IDbDataParameter) From {
            New FbParameter("@PATIENTID", CInt(Val(GetRelatedPatientID(RelatedPatient)))), New FbParameter("@PATIENTTREATMENTID", TreatmentID),
            New FbParameter("@DOCUMENTTYPE", CInt(DocumentType)), New FbParameter("@DATEADDED", DateAdded), New FbParameter("@NOTES", Notes),
            New FbParameter("@FILENAMEWITHOUTEXTENSION", FileNameWithoutExtension), New FbParameter("@FILEEXTENSION", FileExtension), New FbParameter("@ISIMAGE", If(isImage, 1, 0))}
    End Function

    ''' <summary>
    ''' The thumbnail as JPEG: ImageStoreLargeThumb when given, else one drawn from an image's
    ''' bytes; Nothing for a plain file without one.
    ''' </summary>
    Private Function ThumbBytes() As Byte()
        Dim Thumb As Image = ImageStoreLargeThumb
        If Thumb Is Nothing Then
            If Not isImage OrElse DocumentBLOB Is Nothing OrElse DocumentBLOB.Length = 0 Then Return Nothing
            Using ms As New MemoryStream(DocumentBLOB), img As Image = Image.FromStream(ms)
                Dim Scale As Double = Math.Min(1, ThumbSize / Math.Max(img.Width, img.Height))
                Thumb = New Bitmap(img, Math.Max(1, CInt(img.Width * Scale)), Math.Max(1, CInt(img.Height * Scale)))
            End Using
        End If
        Using ms As New MemoryStream
            Thumb.Save(ms, Imaging.ImageFormat.Jpeg)
            If Thumb IsNot ImageStoreLargeThumb Then Thumb.Dispose()
            Return ms.ToArray
        End Using
    End Function

    Private Shared Function Binary(ByVal Name As String, ByVal Value As Byte()) As FbParameter
        Return New FbParameter(Name, FbDbType.Binary) With {.Value = If(Value Is Nothing, CObj(DBNull.Value), Value)}
    End Function

    Private Shared Function IDParameter(ByVal DocumentID As String) As FbParameter
        Return New FbParameter("@ID", CInt(Val(DocumentID)))
    End Function

    Private Shared Function Text(ByVal Value As Object) As String
        Return If(IsDBNull(Value), "", CStr(Value))
    End Function
End Class
