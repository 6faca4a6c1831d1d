Namespace My

    ''' <summary>
    ''' The one setting the linked rennerix_com_Subscriptions proxy reads in its constructor; the
    ''' tests then point its Url at their own stand-in.
    ''' </summary>
    Friend NotInheritable Class MySettings
        Public Shared ReadOnly [Default] As New MySettings
        Public ReadOnly Property MeldeRio_rennerix_com_Subscriptions_SubscriptionsWS As String = "http://127.0.0.1:8731/SubscriptionsWS.asmx"
    End Class

End Namespace
