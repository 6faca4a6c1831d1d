' Stand-in for the Google Calendar API client (Google.Apis.Calendar.v3, .Data) and its OAuth sign-in
' (Google.Apis.Auth.OAuth2), which no registry here serves. No network: calendars and events are kept
' in a local folder, one XML file a calendar (CalendarService.DataFolder, by default the folder
' GoogleCalendar beside the program).
'
' Surface, for a calendar synchroniser:
'   Dim sRefresh = GoogleSignIn.GetRefreshToken()              ' the sign-in: hands back a refresh token
'   Dim sAccess = GoogleSignIn.GetAccessToken(sRefresh)        ' throws GoogleApiException for an unknown token
'   Dim oService As New CalendarService(sAccess)               ' throws GoogleApiException for an unknown token
'   oService.CalendarList.List() As IList(Of CalendarListEntry) {Id, Summary, AccessRole}
'   oService.Events.List(calendarId[, timeMin, timeMax]) As IList(Of [Event])   ' by Start
'   oService.Events.Get(calendarId, eventId) As [Event]                          ' Nothing when missing
'   oService.Events.Insert(body, calendarId) As [Event]        ' gives Id (when empty) and Updated
'   oService.Events.Update(body, calendarId, eventId) As [Event]                 ' sets Updated
'   oService.Events.Delete(calendarId, eventId)
'   [Event] {Id, Summary, Description, Start, [End] As EventDateTime {DateTime As Date?}, Updated As Date?}
' An unknown calendar or event raises GoogleApiException. A folder with no calendar gets the user's
' own calendar, Id "primary", AccessRole "owner".
Imports System.IO
Imports System.Xml.Serialization

Namespace Google
    ''' <summary>An error the calendar service or the sign-in answers with.</summary>
    Public Class GoogleApiException
        Inherits Exception
        Public Sub New(ByVal sMessage As String)
            MyBase.New(sMessage)
        End Sub
    End Class
End Namespace

Namespace Google.Apis.Calendar.v3.Data
    ''' <summary>A calendar of the user's calendar list.</summary>
    Public Class CalendarListEntry
        Public Property Id As String
        Public Property Summary As String
        ''' <summary>owner, writer or reader.</summary>
        Public Property AccessRole As String
    End Class

    ''' <summary>The time an event starts or ends.</summary>
    Public Class EventDateTime
        Public Property DateTime As Nullable(Of Date)
    End Class

    ''' <summary>An event of a calendar.</summary>
    Public Class [Event]
        Public Property Id As String
        Public Property Summary As String
        Public Property Description As String
        Public Property Start As EventDateTime
        Public Property [End] As EventDateTime
        ''' <summary>When the service last stored the event.</summary>
        Public Property Updated As Nullable(Of Date)
    End Class

    ''' <summary>One calendar file of the data folder.</summary>
    Public Class CalendarFile
        Public Property Entry As CalendarListEntry
        Public Property Items As New List(Of [Event])
    End Class
End Namespace

Namespace Google.Apis.Auth.OAuth2
    ''' <summary>The sign-in: hands out refresh tokens and trades them for access tokens.</summary>
    Public Class GoogleSignIn
        Private Shared ReadOnly AccessTokens As New HashSet(Of String)

        Private Shared ReadOnly Property TokensFile As String
            Get
                Return Path.Combine(Calendar.v3.CalendarService.DataFolder, "tokens.txt")
            End Get
        End Property

        ''' <summary>Signs the user in and hands back a new refresh token.</summary>
        Public Shared Function GetRefreshToken() As String
            Dim sToken As String = "1//" & Guid.NewGuid().ToString("N")
            Directory.CreateDirectory(Calendar.v3.CalendarService.DataFolder)
            File.AppendAllText(TokensFile, sToken & Environment.NewLine)
            Return sToken
        End Function

        ''' <summary>Trades a refresh token this sign-in handed out for an access token.</summary>
        Public Shared Function GetAccessToken(ByVal sRefreshToken As String) As String
            If sRefreshToken Is Nothing OrElse sRefreshToken.Trim = "" OrElse Not File.Exists(TokensFile) _
               OrElse Not File.ReadAllLines(TokensFile).Contains(sRefreshToken.Trim) Then
                Throw New GoogleApiException("invalid_grant: Token has been expired or revoked.")
            End If
            Dim sAccess As String = "ya29." & Guid.NewGuid().ToString("N")
            SyncLock AccessTokens
                AccessTokens.Add(sAccess)
            End SyncLock
            Return sAccess
        End Function

        Friend Shared Function IsAccessToken(ByVal sToken As String) As Boolean
            SyncLock AccessTokens
                Return sToken IsNot Nothing AndAlso AccessTokens.Contains(sToken)
            End SyncLock
        End Function
    End Class
End Namespace

Namespace Google.Apis.Calendar.v3
    ''' <summary>The calendar service of one signed-in user.</summary>
    Public Class CalendarService
        ''' <summary>The folder that holds the calendars.</summary>
        Public Shared Property DataFolder As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "GoogleCalendar")

        Public ReadOnly Property CalendarList As CalendarListResource
        Public ReadOnly Property Events As EventsResource

        Public Sub New(ByVal sAccessToken As String)
            If Not Auth.OAuth2.GoogleSignIn.IsAccessToken(sAccessToken) Then Throw New GoogleApiException("401 Unauthorized: invalid credentials.")
            CalendarList = New CalendarListResource
            Events = New EventsResource
        End Sub

        Private Shared ReadOnly Serializer As New XmlSerializer(GetType(Data.CalendarFile))
        Friend Shared ReadOnly Lock As New Object

        Friend Shared Function LoadAll() As List(Of Data.CalendarFile)
            Directory.CreateDirectory(DataFolder)
            Dim lst As New List(Of Data.CalendarFile)
            For Each sFile As String In Directory.GetFiles(DataFolder, "*.xml")
                Using st As New FileStream(sFile, FileMode.Open, FileAccess.Read)
                    lst.Add(CType(Serializer.Deserialize(st), Data.CalendarFile))
                End Using
            Next
            If lst.Count = 0 Then
                Dim oPrimary As New Data.CalendarFile With {.Entry = New Data.CalendarListEntry With {.Id = "primary", .Summary = "Calendar", .AccessRole = "owner"}}
                Save(oPrimary)
                lst.Add(oPrimary)
            End If
            Return lst
        End Function

        Friend Shared Function LoadCalendar(ByVal sCalendarId As String) As Data.CalendarFile
            Dim oCal = LoadAll().FirstOrDefault(Function(c) c.Entry.Id = sCalendarId)
            If oCal Is Nothing Then Throw New GoogleApiException("404 Not Found: calendar " & sCalendarId)
            Return oCal
        End Function

        Friend Shared Sub Save(ByVal oCal As Data.CalendarFile)
            Dim sName As String = String.Join("_", oCal.Entry.Id.Split(Path.GetInvalidFileNameChars()))
            Using st As New FileStream(Path.Combine(DataFolder, sName & ".xml"), FileMode.Create)
                Serializer.Serialize(st, oCal)
            End Using
        End Sub
    End Class

    ''' <summary>The user's calendar list.</summary>
    Public Class CalendarListResource
        Public Function List() As IList(Of Data.CalendarListEntry)
            SyncLock CalendarService.Lock
                Return CalendarService.LoadAll().Select(Function(c) c.Entry).ToList()
            End SyncLock
        End Function
    End Class

    ''' <summary>The events of the calendars.</summary>
    Public Class EventsResource
        ''' <summary>The events of a calendar that end after timeMin and start before timeMax, by start.</summary>
        Public Function List(ByVal sCalendarId As String, Optional ByVal timeMin As Nullable(Of Date) = Nothing, Optional ByVal timeMax As Nullable(Of Date) = Nothing) As IList(Of Data.Event)
            SyncLock CalendarService.Lock
                Return CalendarService.LoadCalendar(sCalendarId).Items.Where(Function(ev) _
                    (Not timeMin.HasValue OrElse ev.End Is Nothing OrElse Not ev.End.DateTime.HasValue OrElse ev.End.DateTime.Value > timeMin.Value) AndAlso
                    (Not timeMax.HasValue OrElse ev.Start Is Nothing OrElse Not ev.Start.DateTime.HasValue OrElse ev.Start.DateTime.Value < timeMax.Value)) _
                    .OrderBy(Function(ev) If(ev.Start Is Nothing, Nothing, ev.Start.DateTime)).ToList()
            End SyncLock
        End Function

        Public Function [Get](ByVal sCalendarId As String, ByVal sEventId As String) As Data.Event
            SyncLock CalendarService.Lock
                Return CalendarService.LoadCalendar(sCalendarId).Items.FirstOrDefault(Function(ev) ev.Id = sEventId)
            End SyncLock
        End Function

        Public Function Insert(ByVal body As Data.Event, ByVal sCalendarId As String) As Data.Event
            SyncLock CalendarService.Lock
                Dim oCal = CalendarService.LoadCalendar(sCalendarId)
                If String.IsNullOrEmpty(body.Id) Then body.Id = Guid.NewGuid().ToString("N")
                If oCal.Items.Any(Function(ev) ev.Id = body.Id) Then Throw New GoogleApiException("409 Conflict: event " & body.Id & " exists")
                body.Updated = Date.UtcNow
                oCal.Items.Add(body)
                CalendarService.Save(oCal)
                Return body
            End SyncLock
        End Function

        Public Function Update(ByVal body As Data.Event, ByVal sCalendarId As String, ByVal sEventId As String) As Data.Event
            SyncLock CalendarService.Lock
                Dim oCal = CalendarService.LoadCalendar(sCalendarId)
                Dim i As Integer = oCal.Items.FindIndex(Function(ev) ev.Id = sEventId)
                If i < 0 Then Throw New GoogleApiException("404 Not Found: event " & sEventId)
                body.Id = sEventId
                body.Updated = Date.UtcNow
                oCal.Items(i) = body
                CalendarService.Save(oCal)
                Return body
            End SyncLock
        End Function

        Public Sub Delete(ByVal sCalendarId As String, ByVal sEventId As String)
            SyncLock CalendarService.Lock
                Dim oCal = CalendarService.LoadCalendar(sCalendarId)
                If oCal.Items.RemoveAll(Function(ev) ev.Id = sEventId) = 0 Then Throw New GoogleApiException("404 Not Found: event " & sEventId)
                CalendarService.Save(oCal)
            End SyncLock
        End Sub
    End Class
End Namespace
