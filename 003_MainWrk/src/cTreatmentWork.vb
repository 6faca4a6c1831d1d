Imports DataWrk
Imports FirebirdSql.Data.FirebirdClient

''' <summary>A dental service of the price list (TREATMENTWORKS): description and price.</summary>
Public Class cTreatmentWork
    Private ReadOnly m_DB As cData

    Public Sub New(ByVal oDB As cData)
        m_DB = oDB
    End Sub

    ''' <summary>0 while not saved.</summary>
    Public Property ID As Integer
    Public Property Description As String = ""
    Public Property Price As Decimal

    ''' <summary>
    ''' The service a new invoice starts with (PRACTICE_INFO.INVOICE_DEFAULT_TREATMENT_ID), or
    ''' Nothing when none is set or it no longer exists.
    ''' </summary>
    Public Shared Function GetDefaultInvoiceTreatment(ByVal oDB As cData) As cTreatmentWork
        Dim t As DataTable = oDB.GetDataSet("SELECT W.ID, W.DESCRIPTION, W.PRICE FROM PRACTICE_INFO P JOIN TREATMENTWORKS W ON W.ID = P.INVOICE_DEFAULT_TREATMENT_ID WHERE P.ID = @ID",
                                            {New FbParameter("@ID", 1)}).Tables(0)
        If t.Rows.Count = 0 Then Return Nothing
        Dim r As DataRow = t.Rows(0)
        Return New cTreatmentWork(oDB) With {.ID = CInt(r("ID")), .Description = If(IsDBNull(r("DESCRIPTION")), "", CStr(r("DESCRIPTION"))),
                                            .Price = If(IsDBNull(r("PRICE")), 0D, CDec(r("PRICE")))}
    End Function
End Class
