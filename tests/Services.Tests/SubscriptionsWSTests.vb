Imports System.IO
Imports Xunit

Public Class SubscriptionsWSTests

    <Fact>
    Public Sub GetSubscription_AnySerial_AnswersSerialNotFound()
        Using oHost As New cServicesHost(Path.GetTempPath)
            Dim oWS As New rennerix_com_Subscriptions.SubscriptionsWS With {.Url = oHost.BaseUrl & "SubscriptionsWS.asmx"}
            Dim aValues() As String = oWS.GetSubscription("MR-0001-TEST")
            Assert.Equal(5, aValues.Length)
            Assert.Equal("SERIAL_NOT_FOUND", aValues(3))
        End Using
    End Sub

End Class
