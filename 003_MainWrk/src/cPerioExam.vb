Imports DataWrk
Imports FirebirdSql.Data.FirebirdClient

''' <summary>A perio exam of a patient (PERIO_EXAMS): its date, notes and the examining provider.</summary>
Public Class cPerioExam
    ''' <summary>0 while not saved.</summary>
    Public Property ID As Integer
    Public Property AstheniID As Integer
    Public Property ExamDate As Date = Now
    Public Property Notes As String = ""
    Public Property Provider As New cProvider
    Public Property objDB As cData

    ''' <summary>Saves a new exam and takes the ID the database gives.</summary>
    Public Sub Insert()
        ID = CInt(objDB.ExecuteScalar("INSERT INTO PERIO_EXAMS (ASTHENIID, EXAMDATE, NOTES, PROVIDERID) VALUES (@ASTHENIID, @EXAMDATE, @NOTES, @PROVIDERID) RETURNING ID", Values()))
    End Sub

    Public Sub Update()
        Dim p As List(Of IDbDataParameter) = Values()
        p.Add(New FbParameter("@ID", ID))
        objDB.ExecuteSQL("UPDATE PERIO_EXAMS SET ASTHENIID = @ASTHENIID, EXAMDATE = @EXAMDATE, NOTES = @NOTES, PROVIDERID = @PROVIDERID WHERE ID = @ID", p)
    End Sub

    Private Function Values() As List(Of IDbDataParameter)
        Return New List(Of IDbDataParameter) From {New FbParameter("@ASTHENIID", AstheniID), New FbParameter("@EXAMDATE", ExamDate), New FbParameter("@NOTES", Notes),
                                                   New FbParameter("@PROVIDERID", If(Provider Is Nothing OrElse Provider.ID <= 0, CObj(DBNull.Value), Provider.ID))}
    End Function
End Class

''' <summary>A patient's perio exams, oldest first.</summary>
Public Class cPerioExamsCollection
    Inherits List(Of cPerioExam)

    Public Property oDB As cData

    Public Sub LoadObjectsInCollection(ByVal AstheniID As String)
        Clear()
        Dim t As DataTable = oDB.GetDataSet("SELECT ID, ASTHENIID, EXAMDATE, NOTES, PROVIDERID FROM PERIO_EXAMS WHERE ASTHENIID = @ASTHENIID ORDER BY EXAMDATE, ID",
                                            {New FbParameter("@ASTHENIID", CInt(Val(AstheniID)))}).Tables(0)
        For Each r As DataRow In t.Rows
            Add(New cPerioExam With {.ID = CInt(r("ID")), .AstheniID = CInt(r("ASTHENIID")), .objDB = oDB,
                                     .ExamDate = If(IsDBNull(r("EXAMDATE")), Date.MinValue, CDate(r("EXAMDATE"))),
                                     .Notes = If(IsDBNull(r("NOTES")), "", CStr(r("NOTES"))),
                                     .Provider = New cProvider With {.ID = If(IsDBNull(r("PROVIDERID")), -1, CInt(r("PROVIDERID")))}})
        Next
    End Sub
End Class

''' <summary>The measurements of perio exams (PERIO_METRISEIS, one row per tooth and site).</summary>
Public Class cPerioMetriseisCollection
    Public Property oDB As cData

    ''' <summary>The kinds of measurement, the value columns of PERIO_METRISEIS.</summary>
    Public Shared ReadOnly Eidi As String() = {"PD", "RECESSION", "FURCATION", "DIAGNOSIS", "MOBILITY", "PROGNOSIS", "BLEEDING", "CALCULUS", "PLAQUE", "SUPPURATION", "SKIPPED"}

    ''' <summary>The measurements of an exam: TOOTH, SITE and every kind, one row per tooth and site stored.</summary>
    Public Function LoadMetriseis(ByVal Exam As cPerioExam) As DataTable
        Return oDB.GetDataSet("SELECT TOOTH, SITE, " & String.Join(", ", Eidi) & " FROM PERIO_METRISEIS WHERE PERIO_EXAM_ID = @ID",
                              {New FbParameter("@ID", Exam.ID)}).Tables(0)
    End Function

    ''' <summary>Stores one kind of measurement (Eidos, one of Eidi) of a tooth and site of the exam; Nothing clears it.</summary>
    Public Sub SaveMetrisi(ByVal Exam As cPerioExam, ByVal Tooth As Integer, ByVal Site As Integer, ByVal Eidos As String, ByVal Value As Object)
        If Not Eidi.Contains(Eidos) Then Throw New ArgumentException(Eidos)
        oDB.ExecuteSQL("UPDATE OR INSERT INTO PERIO_METRISEIS (PERIO_EXAM_ID, TOOTH, SITE, " & Eidos & ") VALUES (@EXAM, @TOOTH, @SITE, @VALUE) MATCHING (PERIO_EXAM_ID, TOOTH, SITE)",
                       {New FbParameter("@EXAM", Exam.ID), New FbParameter("@TOOTH", Tooth), New FbParameter("@SITE", Site), New FbParameter("@VALUE", If(Value, DBNull.Value))})
    End Sub

    ''' <summary>
    ''' Copies the chosen kinds of measurement of every tooth and site of the exam Apo to the exam
    ''' Eis, replacing what Eis has there.
    ''' </summary>
    Public Sub CopyMetriseis(ByVal Apo As cPerioExam, ByVal Eis As cPerioExam, ByVal PD As Boolean, ByVal Recession As Boolean, ByVal Furcation As Boolean,
                             ByVal Diagnosis As Boolean, ByVal Mobility As Boolean, ByVal Prognosis As Boolean, ByVal Bleeding As Boolean,
                             ByVal Calculus As Boolean, ByVal Plaque As Boolean, ByVal Suppuration As Boolean, ByVal Skipped As Boolean)
        Dim Flags As Boolean() = {PD, Recession, Furcation, Diagnosis, Mobility, Prognosis, Bleeding, Calculus, Plaque, Suppuration, Skipped}
        Dim Columns As String() = Eidi.Where(Function(c, i) Flags(i)).ToArray
        If Columns.Length = 0 Then Exit Sub
        oDB.ExecuteSQL("MERGE INTO PERIO_METRISEIS T USING (SELECT * FROM PERIO_METRISEIS WHERE PERIO_EXAM_ID = @APO) S " &
                       "ON T.PERIO_EXAM_ID = @EIS AND T.TOOTH = S.TOOTH AND T.SITE = S.SITE " &
                       "WHEN MATCHED THEN UPDATE SET " & String.Join(", ", Columns.Select(Function(c) c & " = S." & c)) & " " &
                       "WHEN NOT MATCHED THEN INSERT (PERIO_EXAM_ID, TOOTH, SITE, " & String.Join(", ", Columns) & ") VALUES (@EIS, S.TOOTH, S.SITE, " & String.Join(", ", Columns.Select(Function(c) "S." & c)) & ")",
                       {New FbParameter("@APO", Apo.ID), New FbParameter("@EIS", Eis.ID)})
    End Sub
End Class
