Imports System.IO
Imports Xunit
Imports MeldeRio

''' <summary>
''' Check for updates and subscription activation, as the main window calls them, against the web
''' services stand-in (stubs/Services) started on a free port with a packages folder of its own.
''' </summary>
Public Class UpdatesTests
    Implements IDisposable

    Private ReadOnly sPackages As String = Path.Combine(Path.GetTempPath, "UpdatesTests_" & Guid.NewGuid.ToString("N"))
    Private ReadOnly oHost As cServicesHost
    ''' <summary>The texts of the message boxes shown, each answered with the next of lAnswers (OK when none is left).</summary>
    Private ReadOnly lMessages As New List(Of String)
    Private ReadOnly lAnswers As New Queue(Of DialogResult)
    Private WithEvents tmrAnswer As New Timer With {.Interval = 100}
    ''' <summary>The updaters whose events are noted.</summary>
    Private ReadOnly lRecorded As New List(Of Updater.frmUpdater)

    Public Sub New()
        StartProgram("updates")
        Directory.CreateDirectory(sPackages)
        File.Copy(Path.Combine(TestDb.RepoRoot, "stubs", "Services", "bin", "Debug", "Services.exe"), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Services.exe"), True)
        oHost = New cServicesHost(sPackages)
        SetUrl(GetType(frmMain), "MeldeRio_rennerix_com_Subscriptions_SubscriptionsWS", oHost.BaseUrl & "SubscriptionsWS.asmx")
        SetUrl(GetType(Updater.frmUpdater), "Updater_renneRix_com_Updater_UpdaterWS", oHost.BaseUrl & "UpdaterWS.asmx")
        PubFrmMain.Show()
        tmrAnswer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        tmrAnswer.Dispose()
        PubFrmMain.Dispose()
        oHost.Dispose()
        Directory.Delete(sPackages, True)
    End Sub

    ''' <summary>Points a web service URL setting of the assembly's My.Settings at the stand-in.</summary>
    Private Shared Sub SetUrl(ByVal tOfAssembly As Type, ByVal sSetting As String, ByVal sUrl As String)
        Dim tSettings As Type = tOfAssembly.Assembly.GetTypes().First(Function(t) t.Name = "MySettings")
        CType(tSettings.GetProperty("Default").GetValue(Nothing), Configuration.ApplicationSettingsBase)(sSetting) = sUrl
    End Sub

    ''' <summary>Answers the open message box (Mono's modal MessageBoxForm) and notes its text.</summary>
    Private Sub tmrAnswer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrAnswer.Tick
        For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList
            If frm.Modal AndAlso frm.GetType.Name = "MessageBoxForm" Then
                lMessages.Add(CStr(frm.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frm)))
                frm.DialogResult = If(lAnswers.Count > 0, lAnswers.Dequeue, DialogResult.OK)
            End If
        Next
    End Sub

    ''' <summary>Runs the main window's silent check and returns the updater events the program got, once no updater is left.</summary>
    Private Function CheckSilently() As Updater.frmUpdaterEvents()
        Dim lEvents As New List(Of Updater.frmUpdaterEvents)
        CheckForUpdate(True, PubFrmMain, False, False)
        Record(PubFrmUpdater, lEvents)
        Dim dGiveUp As Date = Now.AddSeconds(30)
        Do While PubFrmUpdater IsNot Nothing AndAlso Now < dGiveUp
            Application.DoEvents()
            Threading.Thread.Sleep(20)
            ' The updater window opened on request stays open for its notes: close it once it told.
            If lEvents.Contains(Updater.frmUpdaterEvents.UpdateNotAvail) Then PubFrmUpdater.Close()
        Loop
        Return lEvents.ToArray
    End Function

    ''' <summary>Notes frm's events as the program's callback gets them, and those of an updater the program opens on one.</summary>
    Private Sub Record(ByVal frm As Updater.frmUpdater, ByVal lEvents As List(Of Updater.frmUpdaterEvents))
        lRecorded.Add(frm)
        Dim oProgram As Updater.frmUpdater.frmUpdaterEventsDelegate = frm.frmUpdaterEventsDel
        frm.frmUpdaterEventsDel = Sub(frmUpdater, iEvent)
                                      lEvents.Add(CType(iEvent, Updater.frmUpdaterEvents))
                                      oProgram(frmUpdater, iEvent)
                                      If PubFrmUpdater IsNot Nothing AndAlso Not lRecorded.Contains(PubFrmUpdater) Then Record(PubFrmUpdater, lEvents)
                                  End Sub
    End Sub

    <Fact>
    Public Sub SilentCheckWithNoNewerPackageOnlyClosesTheUpdater()
        Assert.Equal({Updater.frmUpdaterEvents.FormClosed}, CheckSilently())
        Assert.Empty(lMessages)
    End Sub

    <Fact>
    Public Sub SilentCheckWithANewerPackageOffersItAndTheUpdaterSaysItNeedsASubscription()
        Call New XElement("package", New XElement("name", "MeldeRio"), New XElement("version", "99.0.0.0"),
                          New XElement("size", "2048"), New XElement("notes", "Faster")).Save(Path.Combine(sPackages, "99.xml"))
        lAnswers.Enqueue(DialogResult.Yes)
        ' The alert, answered Yes; then the updater window, with the notes and no download.
        Assert.Equal({Updater.frmUpdaterEvents.ShowLblBETA, Updater.frmUpdaterEvents.FormClosed,
                      Updater.frmUpdaterEvents.UpdateNotAvail, Updater.frmUpdaterEvents.FormClosed}, CheckSilently())
        Assert.Equal({rm.GetString("NEW_VERSION_AVAILABLE"), New Resources.ResourceManager("Updater.UpdaterStrings", GetType(Updater.frmUpdater).Assembly).GetString("UPDATE_NOT_IN_TRIAL")}, lMessages)
        Assert.True(PubLicense.isTrial)
    End Sub

    <Fact>
    Public Sub ActivationWithAnySerialIsRefusedAndTheLicenceStaysATrial()
        Using frm As New frmSubscriptionActivate
            frm.Show(PubFrmMain)
            frm.txtSerial.Text = "MR-1234-5678"
            frm.btnActivate.PerformClick()
        End Using
        Assert.Equal({rm.GetString("SERIAL_NOT_FOUND")}, lMessages)
        Assert.True(PubLicense.isTrial)
    End Sub
End Class
