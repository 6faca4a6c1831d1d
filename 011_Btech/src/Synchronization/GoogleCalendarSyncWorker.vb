Imports Btech.Async

Namespace Btech.Synchronization

    ''' <summary>
    ''' The AsyncServiceProvider worker that runs the Google calendar sync with the saved settings,
    ''' every ten minutes and whenever RunOnNextTick asks. Synchronized tells the program how the
    ''' run ended (ex is Nothing when it went well); it comes on the worker's thread.
    ''' </summary>
    Public Class GoogleCalendarSyncWorker
        Inherits AsyncWorker

        Public Event Synchronized(ByVal ex As Exception)

        Public Sub New()
            Interval = TimeSpan.FromMinutes(10)
        End Sub

        Public Overrides Sub DoWork()
            Try
                Dim oSync As New MeldeRioGoogleCalendarSynchronizer
                oSync.SetSyncronizationSettings()
                oSync.Authenticate()
                oSync.Synchronize()
            Catch ex As Exception
                RaiseEvent Synchronized(ex)
                Exit Sub
            End Try
            RaiseEvent Synchronized(Nothing)
        End Sub
    End Class

End Namespace
