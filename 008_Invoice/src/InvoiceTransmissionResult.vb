''' <summary>
''' What the e-invoice service answered to a sent or cancelled invoice: its MARK, UID and QR URL,
''' or the cancellation MARK; on failure ErrorCode (the service's error code, or the HTTP status
''' when the service refused the call) and ErrorMessage.
''' </summary>
Public Class InvoiceTransmissionResult
    Public Property InvoiceMark As Long?
    Public Property InvoiceUid As String
    Public Property QrUrl As String
    Public Property InvoiceCancelationMark As Long?
    Public Property ErrorCode As Integer?
    Public Property ErrorMessage As String
End Class
