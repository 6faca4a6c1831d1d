Imports System.Resources
Imports DataWrk

''' <summary>The data of the patient's treatment report: his works in a time.</summary>
Public Class cReportAsthenisLogTreat
    Private ReadOnly m_DB As cData

    Public Sub New(ByVal oDB As cData)
        m_DB = oDB
    End Sub

    ''' <summary>
    ''' The patient's works dated Apo to Ews, of every category, oldest first: ID, DATEADDED,
    ''' TOOTHNUMBER, DESCRIPTION (the service), PRICE, NOTES, TREATMENTCATEGORY, and TOOTH, the
    ''' tooth's number as the chart's teeth name it ("" for a work on no tooth of Teeth).
    ''' </summary>
    Public Function GetAsthenisLogTreat(ByVal PatientID As String, ByVal Apo As Date, ByVal Ews As Date, ByVal Teeth As cToothCollection, ByVal rm As ResourceManager) As DataTable
        Dim t As DataTable = PatientTreatments(m_DB, PatientID, Nothing, Apo, Ews)
        t.Columns.Add("TOOTH", GetType(String))
        For Each r As DataRow In t.Rows
            Dim oTooth As cTooth = If(IsDBNull(r("TOOTHNUMBER")) OrElse Teeth Is Nothing, Nothing, Teeth(CInt(r("TOOTHNUMBER"))))
            r("TOOTH") = If(oTooth Is Nothing, "", oTooth.ToothNumber)
        Next
        Return t
    End Function
End Class
