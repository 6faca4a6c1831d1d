''' <summary>
''' The contract of UpdaterWS.CheckUpdateV2: the index of each field in the String array sent
''' and answered (both are dimensioned ARRAY_LENGTH), and the messages the service answers in
''' SERVICE_MSG.
''' </summary>
Public NotInheritable Class PubVarsUpdater

    Public Const PRODUCT_NAME As Integer = 0
    Public Const PRODUCT_VERSION As Integer = 1
    Public Const BETA_ONLY As Integer = 2
    Public Const SUBSC_SERIAL As Integer = 3
    ''' <summary>Subscription start, as an integer OLE Automation date.</summary>
    Public Const SUBSC_DATE_START As Integer = 4
    ''' <summary>Subscription end, as an integer OLE Automation date.</summary>
    Public Const SUBSC_DATE_END As Integer = 5
    ''' <summary>Address the update is downloaded from; empty when it is not offered.</summary>
    Public Const UPDATE_PATH As Integer = 6
    Public Const UPDATE_FILENAME As Integer = 7
    ''' <summary>Size of the update in KB.</summary>
    Public Const UPDATE_FILESIZE As Integer = 8
    Public Const UPDATE_NOTES As Integer = 9
    Public Const SERVICE_MSG As Integer = 10
    ''' <summary>Upper bound of the array: Dim a(ARRAY_LENGTH) holds every field above.</summary>
    Public Const ARRAY_LENGTH As Integer = 10

    ''' <summary>The serial sent has no subscription: the update is not offered.</summary>
    Public Const MSG_SERIAL_NOT_FOUND As String = "SERIAL_NOT_FOUND"
    ''' <summary>The serial's subscription must be activated first.</summary>
    Public Const MSG_SERIAL_ACTIVATE As String = "SERIAL_ACTIVATE"

End Class
