' Stand-in for the subscription service SubscriptionsWS (the licence server) of the program's web
' references rennerix_com_Subscriptions and Local_SubscriptionWS: it always refuses.

''' <summary>
''' The subscription (licence) service. No serial is ever valid here.
''' </summary>
Public Class cSubscriptionsWS

    ''' <summary>
    ''' Answers the five fields frmSubscriptionActivate reads (name, start date, end date, result,
    ''' error description) with the result SERIAL_NOT_FOUND, whatever the serial.
    ''' </summary>
    Public Shared Function GetSubscription(ByVal sSerial As String) As String()
        Return New String() {"", "", "", "SERIAL_NOT_FOUND", ""}
    End Function

End Class
