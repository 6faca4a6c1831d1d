Imports Xunit
Imports System.IO
Imports GenLib

Public Class cINI_XMLTests
    <Fact>
    Public Sub WrittenSettingsAreReadBack()
        Dim sFile As String = Path.Combine(Path.GetTempPath(), "genlib_" & Guid.NewGuid.ToString("N") & ".xms")
        Dim ini As New cINI_XML(sFile)
        ini.WriteSetting("Update", "NewVersion", "Flag", "False")
        ini.WriteSetting("Update", "NewVersion", "EXEFilename", "MeldeRio.exe")
        ' Flag is written twice, and the second value replaces the first.
        ini.WriteSetting("Update", "NewVersion", "Flag", "True")
        ' A second instance reads the file anew, so the earlier writes must already be on disk.
        Dim reader As New cINI_XML(sFile)
        Assert.Equal("True", reader.ReadSetting("Update", "NewVersion", "Flag"))
        Assert.Equal("MeldeRio.exe", reader.ReadSetting("Update", "NewVersion", "EXEFilename"))
        ' A key under a section that does not exist gives back the default that was passed in.
        Assert.Equal("none", reader.ReadSetting("Update", "OldVersion", "Flag", "none"))
    End Sub
End Class
