Imports DataWrk

''' <summary>The data of the proposed treatment plan report.</summary>
Public Class cReportProteinomenoSxedioTherapeias
    Private ReadOnly m_DB As cData

    Public Sub New(ByVal oDB As cData)
        m_DB = oDB
    End Sub

    ''' <summary>
    ''' The patient's works of the category dated Apo to Ews, oldest first (ID, DATEADDED,
    ''' TOOTHNUMBER, DESCRIPTION, PRICE, NOTES, TREATMENTCATEGORY), each with the plan's title
    ''' AltTreatDescription (ALT_TREATMENT_DESCRIPTION).
    ''' </summary>
    Public Function GetPatientTreatments(ByVal PatientID As String, ByVal Category As modEnums.TreatmentCategory, ByVal Apo As Date, ByVal Ews As Date, ByVal AltTreatDescription As String) As DataTable
        Dim t As DataTable = PatientTreatments(m_DB, PatientID, Category, Apo, Ews)
        t.Columns.Add("ALT_TREATMENT_DESCRIPTION", GetType(String)).DefaultValue = If(AltTreatDescription, "")
        For Each r As DataRow In t.Rows
            r("ALT_TREATMENT_DESCRIPTION") = If(AltTreatDescription, "")
        Next
        Return t
    End Function
End Class
