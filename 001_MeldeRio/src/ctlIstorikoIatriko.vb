''' <summary>
''' The medical-history section of the patient record (table ISTORIKO_IATRIKO). Each field control
''' saves to the columns named after it, e.g. KARDIOPATHEIA_BOOL1 or ALLERGIES_MEMO1.
''' </summary>
Public Class ctlIstorikoIatriko

    Public Overrides Function GetTableName() As String
        Return "ISTORIKO_IATRIKO"
    End Function

    Public Overrides Function GetControllMinSize() As System.Drawing.Size
        Return New System.Drawing.Size(440, 500)
    End Function

End Class
