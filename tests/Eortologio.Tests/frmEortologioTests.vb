Imports Xunit
Imports Eortologio

<Collection("modPub")>
Public Class frmEortologioTests
    Private Shared Function Eleghos(ByVal frm As Form, ByVal onoma As String) As Control
        ' Searches all nested controls by name and takes the first match; indexing the empty
        ' result throws when no control matches.
        Return frm.Controls.Find(onoma, True)(0)
    End Function

    <Fact>
    Public Sub MonthViewShowsTheDaysEntriesAndSavesTheNote()
        modPub.PubAppPath = Path.Combine(Path.GetTempPath(), "eortologio-" & Guid.NewGuid.ToString("N"))
        modPub.CreateEortologioFileByISOLang("el")
        modPub.PubEortes = New cEortesControler With {.DatabaseFile = modPub.pubEortologioFile}
        Dim gegonota As New List(Of frmEortologio.Gegonota)
        Using frm As New frmEortologio
            frm.OverrideSaveLoad = True
            ' Every event the form raises is recorded so that their order can be checked after the
            ' form closes.
            frm.frmEortologioEventsDel = Sub(sender, g) gegonota.Add(g)
            frm.btnSaveEnabled(False)
            frm.PaintMonthDays()
            frm.Show()
            frm.SetActiveDate(New Date(2026, 4, 12))
            ' The day cells are the Labels in tlpMinas whose Tag holds a Date.
            Dim kelia = Eleghos(frm, "tlpMinas").Controls.OfType(Of Label).Where(Function(l) TypeOf l.Tag Is Date)
            Dim pascha As Label = kelia.Single(Function(l) CDate(l.Tag) = New Date(2026, 4, 12))
            Assert.Contains("Πάσχα", pascha.Text)
            ' 23 April 2026 comes after Easter on 12 April, so that name day stays on its own
            ' date.
            Assert.Contains("Γεώργιος", kelia.Single(Function(l) CDate(l.Tag) = New Date(2026, 4, 23)).Text)

            Eleghos(frm, "txtSimeiwsi").Text = "Ρεπό"
            ' Save was disabled above, and typing a note enables it again.
            Assert.True(Eleghos(frm, "btnSave").Enabled)
            CType(Eleghos(frm, "btnSave"), Button).PerformClick()
            ' Saving refreshes the cell text and also writes the note through PubEortes.
            Assert.Contains("Ρεπό", pascha.Text)
            Assert.Equal({"Ρεπό"}, modPub.PubEortes.Simeiwsi.LipsiStoixeiwn(New Date(2026, 4, 12)))
            frm.Close()
        End Using
        ' Exactly two events are expected: the save first, then the close.
        Assert.Equal({frmEortologio.Gegonota.Apothikefsi, frmEortologio.Gegonota.Kleisimo}, gegonota.ToArray)
    End Sub
End Class
