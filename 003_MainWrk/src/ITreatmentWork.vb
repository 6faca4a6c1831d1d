''' <summary>Marks a window that shows a patient's treatment works.</summary>
Public Interface ITreatmentWork
End Interface
