Imports System.IO
Imports DataWrk
Imports FirebirdSql.Data.FirebirdClient
Imports Google.Apis.Auth.OAuth2
Imports Google.Apis.Calendar.v3
Imports Google.Apis.Calendar.v3.Data
Imports MainWrk

Namespace Btech.Synchronization

    ''' <summary>
    ''' Keeps the practice's appointments (ASTHENWNRANDEVOU) and its Google calendar in step, over
    ''' the days before and after today that the practice info sets. An appointment with no event
    ''' gets one. An event changed in Google since the last sync is read back into its appointment
    ''' (start, end, notes); otherwise an appointment that differs from its event is written to it.
    ''' An appointment deleted here deletes its event, and an event deleted in Google is made again.
    ''' dsAppSyncHelper keeps the appointment/event pairs in PairsFile, whose time is that of the
    ''' last sync.
    ''' </summary>
    Public Class MeldeRioGoogleCalendarSynchronizer
        ''' <summary>The practice's database (the program sets it once it has connected).</summary>
        Public Shared Property ConnectionString As String = ""
        Public Shared Property PairsFile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data", "dsAppSyncHelper.xml")

        ''' <summary>The token the Google sign-in handed out (saved as the practice's GooglePassword).</summary>
        Public Property RefreshToken As String = ""
        Public Property CalendarId As String = ""
        Public Property DaysBefore As Integer
        Public Property DaysAfter As Integer

        Private m_Service As CalendarService

        ''' <summary>Takes the token, calendar and days from the practice info.</summary>
        Public Sub SetSyncronizationSettings()
            Dim oDB As New cData(ConnectionString)
            Try
                Dim oPractice As New cPracticeInfo(oDB)
                oPractice.LoadPracticeInfoData()
                RefreshToken = oPractice.GooglePassword
                CalendarId = oPractice.GoogleCalendarGUID
                DaysBefore = oPractice.GoogleCalendarDaysBefore
                DaysAfter = oPractice.GoogleCalendarDaysAfter
            Finally
                oDB.CloseConnection()
            End Try
        End Sub

        Public Sub Authenticate()
            m_Service = New CalendarService(GoogleSignIn.GetAccessToken(RefreshToken))
        End Sub

        Public Function GetCalendarList() As IList(Of CalendarListEntry)
            Return m_Service.CalendarList.List()
        End Function

        Public Sub Synchronize()
            Dim dLastSync As Date = If(File.Exists(PairsFile), File.GetLastWriteTimeUtc(PairsFile), Date.MinValue)
            Dim dsPairs As New dsAppSyncHelper
            If File.Exists(PairsFile) Then dsPairs.ReadXml(PairsFile)
            Dim tPairs As dsAppSyncHelper.AppointmentSyncHelperDataTable = dsPairs.AppointmentSyncHelper
            Dim dFrom As Date = Date.Today.AddDays(-DaysBefore)
            Dim dTo As Date = Date.Today.AddDays(DaysAfter + 1)
            Const sSelect As String = "SELECT R.ID, R.ENARKSI, R.LIKSI, R.SIMIOSEIS, A.EPONIMO, A.ONOMA FROM ASTHENWNRANDEVOU R LEFT JOIN ASTHENEIS A ON A.ID = R.IDASTHENI "

            Dim oDB As New cData(ConnectionString)
            Try
                Dim tApps As DataTable = oDB.GetDataSet(sSelect & "WHERE R.ENARKSI >= @DFROM AND R.ENARKSI < @DTO", {New FbParameter("@DFROM", dFrom), New FbParameter("@DTO", dTo)}).Tables(0)
                ' Events of the window whose appointment moved out of it come along, and those
                ' whose appointment is gone are deleted.
                For Each ev As [Event] In m_Service.Events.List(CalendarId, dFrom, dTo)
                    Dim p As dsAppSyncHelper.AppointmentSyncHelperRow = FindPair(tPairs, Function(x) x.OutlookEntryID = ev.Id)
                    If p Is Nothing OrElse tApps.Select("ID = " & p.AppointmentID).Length > 0 Then Continue For
                    Dim tOne As DataTable = oDB.GetDataSet(sSelect & "WHERE R.ID = @ID", {New FbParameter("@ID", p.AppointmentID)}).Tables(0)
                    If tOne.Rows.Count > 0 Then
                        tApps.ImportRow(tOne.Rows(0))
                    Else
                        m_Service.Events.Delete(CalendarId, ev.Id)
                        p.Delete()
                    End If
                Next

                For Each r As DataRow In tApps.Rows
                    Dim iApp As Integer = CInt(r("ID"))
                    Dim p As dsAppSyncHelper.AppointmentSyncHelperRow = FindPair(tPairs, Function(x) x.AppointmentID = iApp)
                    Dim ev As [Event] = If(p Is Nothing, Nothing, m_Service.Events.Get(CalendarId, p.OutlookEntryID))
                    If ev Is Nothing Then
                        ev = m_Service.Events.Insert(ToEvent(r), CalendarId)
                        If p Is Nothing Then
                            p = tPairs.NewAppointmentSyncHelperRow()
                            p.ID = If(tPairs.Count = 0, 1, CInt(tPairs.Compute("MAX(ID)", "")) + 1)
                            p.UserID = Environment.UserName
                            p.Operation = 0
                            p.AppointmentID = iApp
                            p.CalendarPath = CalendarId
                            p.OutlookEntryID = ev.Id
                            tPairs.AddAppointmentSyncHelperRow(p)
                        Else
                            p.OutlookEntryID = ev.Id
                        End If
                    ElseIf ev.Updated.HasValue AndAlso ev.Updated.Value > dLastSync Then
                        oDB.ExecuteSQL("UPDATE ASTHENWNRANDEVOU SET ENARKSI = @ENARKSI, LIKSI = @LIKSI, SIMIOSEIS = @SIMIOSEIS WHERE ID = @ID",
                                       {New FbParameter("@ENARKSI", ev.Start.DateTime.Value), New FbParameter("@LIKSI", ev.End.DateTime.Value),
                                        New FbParameter("@SIMIOSEIS", If(ev.Description, "")), New FbParameter("@ID", iApp)})
                    Else
                        Dim evApp As [Event] = ToEvent(r)
                        If evApp.Summary <> ev.Summary OrElse If(evApp.Description, "") <> If(ev.Description, "") OrElse
                           evApp.Start.DateTime <> ev.Start.DateTime OrElse evApp.End.DateTime <> ev.End.DateTime Then
                            m_Service.Events.Update(evApp, CalendarId, ev.Id)
                        End If
                    End If
                Next
            Finally
                oDB.CloseConnection()
            End Try
            dsPairs.AcceptChanges()
            Directory.CreateDirectory(Path.GetDirectoryName(PairsFile))
            dsPairs.WriteXml(PairsFile)
        End Sub

        Private Function FindPair(ByVal tPairs As dsAppSyncHelper.AppointmentSyncHelperDataTable, ByVal Match As Func(Of dsAppSyncHelper.AppointmentSyncHelperRow, Boolean)) As dsAppSyncHelper.AppointmentSyncHelperRow
            Return tPairs.Where(Function(x) x.RowState <> DataRowState.Deleted AndAlso x.CalendarPath = CalendarId AndAlso Match(x)).FirstOrDefault()
        End Function

        ''' <summary>The event of an appointment: the patient's name, the notes, start and end.</summary>
        Private Shared Function ToEvent(ByVal r As DataRow) As [Event]
            Dim dStart As Date = CDate(r("ENARKSI"))
            Return New [Event] With {
                .Summary = (r("EPONIMO").ToString & " " & r("ONOMA").ToString).Trim,
                .Description = r("SIMIOSEIS").ToString,
                .Start = New EventDateTime With {.DateTime = dStart},
                .End = New EventDateTime With {.DateTime = If(IsDBNull(r("LIKSI")), dStart, CDate(r("LIKSI")))}}
        End Function
    End Class

End Namespace
