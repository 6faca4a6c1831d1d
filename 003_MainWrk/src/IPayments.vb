''' <summary>Marks a window that shows a patient's payments.</summary>
Public Interface IPayments
End Interface
