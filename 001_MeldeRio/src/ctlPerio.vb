Imports MainWrk
Imports FirebirdSql.Data.FirebirdClient

''' <summary>
''' The perio chart of a patient (frmAsthenis' perio tab, which the code removes at load). It keeps
''' the patient's perio exams, which frmPerioExam adds to, changes and deletes through it.
''' </summary>
Public Class ctlPerio
    Public oAsthenis As cAsthenis
    ''' <summary>The patient's exams, oldest first.</summary>
    Public ReadOnly PerioExams As New cPerioExamsCollection
    ''' <summary>The exam shown.</summary>
    Public SelectedExam As cPerioExam

    ''' <summary>Reloads the patient's exams and shows Selected.</summary>
    Public Sub LoadPerioExams(ByVal Selected As cPerioExam)
        PerioExams.oDB = PubObjDB
        PerioExams.LoadObjectsInCollection(CStr(oAsthenis.ID))
        SelectedExam = PerioExams.FirstOrDefault(Function(x) Selected IsNot Nothing AndAlso x.ID = Selected.ID)
    End Sub

    Public Sub PerioExamAddedCall(ByVal Exam As cPerioExam)
        SelectedExam = PerioExams.FirstOrDefault(Function(x) x.ID = Exam.ID)
    End Sub

    Public Sub PerioExamModifiedCall(ByVal Exam As cPerioExam)
        SelectedExam = PerioExams.FirstOrDefault(Function(x) x.ID = Exam.ID)
    End Sub

    ''' <summary>Asks, then deletes the exam with its measurements. Returns the answer.</summary>
    Public Function DeletePerioExam(ByVal Exam As cPerioExam) As DialogResult
        Dim res As DialogResult = MessageBox.Show(rm.GetString("Q_DELETE"), rm.GetString("DELETE"), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If res = DialogResult.Yes Then
            PubObjDB.ExecuteSQL("DELETE FROM PERIO_METRISEIS WHERE PERIO_EXAM_ID = @ID", {New FbParameter("@ID", Exam.ID)})
            PubObjDB.ExecuteSQL("DELETE FROM PERIO_EXAMS WHERE ID = @ID", {New FbParameter("@ID", Exam.ID)})
            LoadPerioExams(Nothing)
        End If
        Return res
    End Function
End Class
