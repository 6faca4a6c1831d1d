Imports DataWrk
Imports FirebirdSql.Data.FirebirdClient

''' <summary>
''' A work done on a patient's tooth (PATIENTTREATMENT), as a session image's document reaches it:
''' its tooth, description, price, notes and photo.
''' </summary>
Public Class cPatientTreatment
    ''' <summary>
    ''' The oDB property must be set before LipsiStixeiwn, Update or Delete are called, because each
    ''' of them runs its SQL through it.
    ''' </summary>
    Public Property ID As Integer
    Public Property PatientID As Integer
    Public Property ToothNumber As Integer
    Public Property TreatmentWork As Integer
    Public Property Price As Double
    Public Property DateAdded As Date
    Public Property Notes As String = ""
    Public Property Photo As Image
    Public Property oDB As cData

    ''' <summary>Loads the work with that ID.</summary>
    Public Sub LipsiStixeiwn(ByVal TreatmentID As Integer)
        Dim t As DataTable = oDB.GetDataSet("SELECT ID, PATIENTID, TOOTHNUMBER, TREATMENTWORK, PRICE, DATEADDED, NOTES, PHOTO FROM PATIENTTREATMENT WHERE ID = @ID",
                                            {New FbParameter("@ID", TreatmentID)}).Tables(0)
        ' When no row has that ID, the method returns early and the object keeps whatever values
        ' it already had, ID included.
        If t.Rows.Count = 0 Then Exit Sub
        Dim r As DataRow = t.Rows(0)
        ID = CInt(r("ID"))
        PatientID = CInt(r("PATIENTID"))
        ' Null tooth, work and price columns load as 0, and a null DATEADDED loads as
        ' Date.MinValue.
        ToothNumber = If(IsDBNull(r("TOOTHNUMBER")), 0, CInt(r("TOOTHNUMBER")))
        TreatmentWork = If(IsDBNull(r("TREATMENTWORK")), 0, CInt(r("TREATMENTWORK")))
        Price = If(IsDBNull(r("PRICE")), 0, CDbl(r("PRICE")))
        DateAdded = If(IsDBNull(r("DATEADDED")), Date.MinValue, CDate(r("DATEADDED")))
        Notes = If(IsDBNull(r("NOTES")), "", CStr(r("NOTES")))
        ' A null PHOTO gives a blank 1-by-1 bitmap rather than Nothing, so Photo is set after any
        ' successful load; otherwise the stored bytes are read back as an image.
        Photo = If(IsDBNull(r("PHOTO")), New Bitmap(1, 1), Image.FromStream(New IO.MemoryStream(CType(r("PHOTO"), Byte()))))
    End Sub

    ''' <summary>Saves notes and price.</summary>
    Public Sub Update()
        ' Only PRICE and NOTES are written, so changes to the tooth, work, date or photo on this
        ' object are not saved.
        oDB.ExecuteSQL("UPDATE PATIENTTREATMENT SET PRICE = @PRICE, NOTES = @NOTES WHERE ID = @ID",
                       {New FbParameter("@PRICE", Price), New FbParameter("@NOTES", Notes), New FbParameter("@ID", ID)})
    End Sub

    ''' <summary>Deletes the work with its session images.</summary>
    Public Sub Delete()
        ' The DOCUMENTS rows that point to this work are removed first, so no session image is
        ' left referring to a work that no longer exists.
        oDB.ExecuteSQL("DELETE FROM DOCUMENTS WHERE PATIENTTREATMENTID = @ID", {New FbParameter("@ID", ID)})
        oDB.ExecuteSQL("DELETE FROM PATIENTTREATMENT WHERE ID = @ID", {New FbParameter("@ID", ID)})
    End Sub
End Class
