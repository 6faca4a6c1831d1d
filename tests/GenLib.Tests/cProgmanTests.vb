Imports Xunit
Imports System.IO
Imports GenLib

''' <summary>The licence rule: a trial unless CLicense is followed by UnlockLicense.</summary>
Public Class cProgmanTests
    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets an empty folder of its own.
    ''' </summary>
    Private ReadOnly sFolder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "genlib_" & Guid.NewGuid.ToString("N"))).FullName
    ''' <summary>
    ''' A date one year ahead, given as a whole OLE Automation day number, the form CLicense takes
    ''' for its dates.
    ''' </summary>
    Private ReadOnly iFuture As Integer = CInt(Date.Today.AddYears(1).ToOADate)

    <Fact>
    Public Sub NoProgmanPakIsTrial()
        Dim lic As New cProgman(sFolder)
        Assert.True(lic.isTrial)
        Assert.Equal("", lic.ProductID)
    End Sub

    <Fact>
    Public Sub CLicenseAloneDoesNotUnlock()
        Dim lic As New cProgman(sFolder)
        lic.CLicense("Practice", "SER-1", CInt(Date.Today.ToOADate), iFuture, 10)
        Assert.True(lic.isTrial)
        ' A fresh instance reads the serial back as ProductID, but UnlockLicense on that new
        ' instance still leaves it in trial.
        Dim reloaded As New cProgman(sFolder)
        reloaded.UnlockLicense()
        Assert.True(reloaded.isTrial)
        Assert.Equal("SER-1", reloaded.ProductID)
    End Sub

    <Fact>
    Public Sub CLicenseThenUnlockLicenseUnlocksAndSurvivesLoad()
        Dim lic As New cProgman(sFolder)
        lic.CLicense("Practice", "SER-2", CInt(Date.Today.ToOADate), iFuture, 10)
        ' Unlocking follows CLicense on the same instance, and a new instance then also sees the
        ' licence as full.
        lic.UnlockLicense()
        lic.LoadProgmanData()
        Assert.False(lic.isTrial)
        Dim reloaded As New cProgman(sFolder)
        Assert.False(reloaded.isTrial)
        Assert.Equal("SER-2", reloaded.ProductID)
    End Sub

    <Fact>
    Public Sub UnlockedLicencePastItsEndIsTrial()
        Dim lic As New cProgman(sFolder)
        ' The dates run from two years ago to yesterday, so even an unlocked licence counts as
        ' trial.
        lic.CLicense("Practice", "SER-3", CInt(Date.Today.AddYears(-2).ToOADate), CInt(Date.Today.AddDays(-1).ToOADate), 10)
        lic.UnlockLicense()
        Assert.True(New cProgman(sFolder).isTrial)
    End Sub
End Class
