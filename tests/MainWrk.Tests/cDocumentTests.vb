Imports Xunit
Imports DataWrk
Imports MainWrk

''' <summary>A patient's document kept in DOCUMENTS.</summary>
Public Class cDocumentTests
    ''' <summary>
    ''' The test works against the database that TestDb.Create returns for the name "document",
    ''' wrapped in cData. The patient with ID 7 is inserted straight into ASTHENEIS before any
    ''' document refers to him.
    ''' </summary>
    Private ReadOnly db As New cData(TestDb.Create("document"))

    <Fact>
    Public Sub ASavedDocumentLoadsBackWithItsBytesAndPatient()
        db.ExecuteSQL("INSERT INTO ASTHENEIS (ID, ONOMA, EPONIMO) VALUES (7, 'Maria', 'Papa')")
        Dim Bytes As Byte() = {1, 2, 3, 0, 255, 128}
        Dim Doc As New cDocument With {.objDB = db, .DocumentBLOB = Bytes, .FileNameWithoutExtension = "report", .FileExtension = ".pdf", .Notes = "n"}
        ' The patient ID reaches the document through GetRelatedPatientID, called with a cAsthenis
        ' whose ID is the string "7". That is why the check further down compares with "7" as a
        ' string.
        Doc.RelatedPatient.ID = cDocument.GetRelatedPatientID(New cAsthenis With {.ID = "7"})
        Doc.Insert()

        Dim Loaded As New cDocument With {.objDB = db}
        Loaded.LoadObjectWithData(Doc.ID)
        Dim Listed As New cCollDocuments With {.oDB = db}
        ' The collection is loaded with 10 and 7. The asserts expect exactly one document back,
        ' the one just inserted, with its patient's surname joined in.
        Listed.LoadObjectsInCollection(10, 7)

        ' The bytes include 0, 255 and 128, so the round trip shows that zero and high byte values
        ' come back unchanged through the BLOB.
        Assert.Equal(Bytes, Loaded.DocumentBLOB)
        Assert.Equal("7", Loaded.RelatedPatient.ID)
        Assert.Equal("report.pdf", cDocument.GetFileName(Loaded))
        Assert.Equal(Doc.ID, Listed.Single.ID)
        Assert.Equal("Papa", Listed.Single.RelatedPatient.Eponimo)
        ' FileSize of the listed document must equal the six bytes stored.
        Assert.Equal(Bytes.Length, Listed.Single.FileSize)
    End Sub
End Class
