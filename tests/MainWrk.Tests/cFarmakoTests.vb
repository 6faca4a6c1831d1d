Imports Xunit
Imports DataWrk
Imports MainWrk

''' <summary>A medicine of FARMAKA.</summary>
Public Class cFarmakoTests
    Private ReadOnly db As New cData(TestDb.Create("farmako"))

    Private Function Row(ByVal ID As String) As DataRow
        ' SingleOrDefault returns Nothing when no FARMAKA row has the ID, which the final assert
        ' after Delete relies on. CInt keeps the ID numeric before it is joined into the SQL text.
        Return db.GetDataSet("SELECT DESCRIPTION, DOSOLOGIA, SXOLIA FROM FARMAKA WHERE ID = " & CInt(ID)).Tables(0).AsEnumerable.SingleOrDefault
    End Function

    <Fact>
    Public Sub AMedicineIsSavedChangedAndDeleted()
        Dim Farmako As New cFarmako(db) With {.Description = "Amoxil", .Dosologia = "500mg x3", .Sxolia = "after meals"}
        Farmako.Insert()
        Assert.Equal("500mg x3", Row(Farmako.ID)("DOSOLOGIA"))

        Farmako.Dosologia = "1g x2"
        Farmako.Modify()
        ' ItemArray holds the three selected columns in query order. The array is compared after
        ' Modify changed only the dosage, so the description and notes must be left as inserted.
        Assert.Equal({"Amoxil", "1g x2", "after meals"}, Row(Farmako.ID).ItemArray)

        Farmako.Delete(Farmako.ID)
        Assert.Null(Row(Farmako.ID))
    End Sub
End Class
