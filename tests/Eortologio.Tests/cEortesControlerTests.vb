Imports Xunit
Imports Eortologio

''' <summary>modPub is shared state: the classes that set it run one after the other.</summary>
<Collection("modPub")>
Public Class cEortesControlerTests
    ''' <summary>A calendar file made the way the host makes it, in a fresh folder.</summary>
    Private Shared Function NeoEortologio() As cEortesControler
        ' A new folder per call gives each test its own calendar file, because PubAppPath is
        ' shared.
        modPub.PubAppPath = Path.Combine(Path.GetTempPath(), "eortologio-" & Guid.NewGuid.ToString("N"))
        modPub.CreateEortologioFileByISOLang("el")
        Return New cEortesControler With {.DatabaseFile = modPub.pubEortologioFile}
    End Function

    Private Shared Function Kinites(ByVal eortes As cEortesControler, ByVal d As Date) As String
        ' Joins the names of all movable entries on the date with ", ", so a day with no entries
        ' gives an empty string.
        Return String.Join(", ", eortes.Kiniti.LipsiStoixeiwn(d).Select(Function(k) k.Name))
    End Function

    <Theory>
    <InlineData(2025, 4, 20)>
    <InlineData(2026, 4, 12)>
    Public Sub MovableFeastsFollowOrthodoxEaster(ByVal etos As Integer, ByVal minas As Integer, ByVal mera As Integer)
        Dim eortes As cEortesControler = NeoEortologio()
        ' Both dates are Orthodox Easter Sundays, and the other checks are fixed offsets from
        ' them: for 2026-04-12, minus 48 days is Monday 23 February, minus 2 is the Friday, plus 1
        ' is the Monday and plus 50 is Monday 1 June.
        Dim pascha As New Date(etos, minas, mera)
        Assert.Equal("Πάσχα", Kinites(eortes, pascha))
        Assert.Equal("Καθαρά Δευτέρα", Kinites(eortes, pascha.AddDays(-48)))
        Assert.Equal("Μεγάλη Παρασκευή", Kinites(eortes, pascha.AddDays(-2)))
        Assert.Equal("Δευτέρα του Πάσχα", Kinites(eortes, pascha.AddDays(1)))
        Assert.Equal("Αγίου Πνεύματος", Kinites(eortes, pascha.AddDays(50)))
        ' The Tuesday after Easter has no movable entry, so the list is empty.
        Assert.Empty(eortes.Kiniti.LipsiStoixeiwn(pascha.AddDays(2)))
    End Sub

    <Fact>
    Public Sub FixedNameDayIsFoundForItsDate()
        Dim eortes As cEortesControler = NeoEortologio()
        ' The lookup returns one string holding both names and also leaves that string in Name.
        Assert.Equal({"Κωνσταντίνος, Ελένη"}, eortes.Onomastiki.LipsiStoixeiwn(New Date(2026, 5, 21)))
        Assert.Equal("Κωνσταντίνος, Ελένη", eortes.Onomastiki.Name)
        ' Looking up a date with no name day resets Name to an empty string, so Name reflects only
        ' the last lookup.
        eortes.Onomastiki.LipsiStoixeiwn(New Date(2026, 5, 22))
        Assert.Equal("", eortes.Onomastiki.Name)
    End Sub

    <Fact>
    Public Sub GeorgiosBeforeEasterMovesToEasterMonday()
        ' Orthodox Easter 2024 was 5 May, so 23 April fell in Lent.
        Dim eortes As cEortesControler = NeoEortologio()
        ' The entry is absent on 23 April 2024 and appears on 6 May, the day after Easter. In 2025
        ' Easter fell on 20 April, so the entry stays on 23 April itself.
        Assert.Empty(eortes.Onomastiki.LipsiStoixeiwn(New Date(2024, 4, 23)))
        Assert.Equal("Γεώργιος, Γεωργία", String.Join("", eortes.Onomastiki.LipsiStoixeiwn(New Date(2024, 5, 6))))
        Assert.Equal("Γεώργιος, Γεωργία", String.Join("", eortes.Onomastiki.LipsiStoixeiwn(New Date(2025, 4, 23))))
    End Sub

    <Fact>
    Public Sub NoteIsKeptInTheFile()
        Dim eortes As cEortesControler = NeoEortologio()
        eortes.SetSimeiwsi(New Date(2026, 3, 2), "Κλειστό το ιατρείο")
        ' Creating the file again in the same folder must keep the note that was written through
        ' the first controller.
        modPub.CreateEortologioFileByISOLang("el")
        Dim ksana As New cEortesControler With {.DatabaseFile = modPub.pubEortologioFile}
        Assert.Equal({"Κλειστό το ιατρείο"}, ksana.Simeiwsi.LipsiStoixeiwn(New Date(2026, 3, 2)))
        ' The same day and month in another year has no note, so notes are tied to the full date.
        Assert.Empty(ksana.Simeiwsi.LipsiStoixeiwn(New Date(2027, 3, 2)))
    End Sub
End Class
