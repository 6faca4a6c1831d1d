''' <summary>A window showing a patient's charges, reloaded when they change elsewhere.</summary>
Public Interface IChargesAndPatientTreatment
    Sub LoadCharges()
End Interface
