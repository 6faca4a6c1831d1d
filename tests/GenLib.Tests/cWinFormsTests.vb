Imports Xunit
Imports System.IO
Imports GenLib

Public Class cWinFormsTests
    <Fact>
    Public Sub FormPositionSurvivesSaveAndLoad()
        Dim sFolder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "genlib_" & Guid.NewGuid.ToString("N"))).FullName
        Dim r As New Rectangle(33, 44, 321, 234)
        ' With a manual start position the form keeps the bounds it is given.
        Using frm As New Form With {.Name = "frmTest", .StartPosition = FormStartPosition.Manual, .Bounds = r}
            Call New cWinForms(Nothing, sFolder).SaveFormPosition(frm)
        End Using
        ' The second form shares only its Name with the first, so the saved bounds have to be
        ' found under that name in sFolder.
        Using frm As New Form With {.Name = "frmTest"}
            Call New cWinForms(Nothing, sFolder).LoadFormPosition(frm)
            Assert.Equal(r, frm.Bounds)
        End Using
    End Sub
End Class
