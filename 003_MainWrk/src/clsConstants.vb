''' <summary>Constants of the data entry screens; the patient form imports its Diagnosis group.</summary>
Public Class clsConstants
    Public Class DataEntryParameters
        Public Class Diagnosis
        End Class
    End Class
End Class
