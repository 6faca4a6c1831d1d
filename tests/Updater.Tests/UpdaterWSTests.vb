Imports System.IO
Imports Xunit

Public Class UpdaterWSTests

    ''' <summary>
    ''' Calls CheckUpdateV2 through the Updater's proxy, as frmUpdater does, against the stand-in
    ''' serving packages 1.1.0.0 and 1.2.0.0.
    ''' </summary>
    Private Function CheckUpdate(ByVal sVersion As String) As String()
        ' Each call gets its own packages folder. Finally deletes it even when the host or the
        ' call throws.
        Dim sFolder As String = Path.Combine(Path.GetTempPath, "UpdaterTests_" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(sFolder)
        For Each sPackageVersion As String In {"1.1.0.0", "1.2.0.0"}
            Call New XElement("package", New XElement("name", "MeldeRio"), New XElement("version", sPackageVersion),
                              New XElement("size", "2048"), New XElement("notes", "Notes " & sPackageVersion)).Save(Path.Combine(sFolder, sPackageVersion & ".xml"))
        Next
        Try
            Using oHost As New cServicesHost(sFolder)
                Dim oWS As New renneRix_com_Updater.UpdaterWS With {.Url = oHost.BaseUrl & "UpdaterWS.asmx"}
                ' In Visual Basic ARRAY_LENGTH is the upper bound, so the array has ARRAY_LENGTH +
                ' 1 slots, and slots not set stay Nothing.
                Dim sParam(PubVarsUpdater.ARRAY_LENGTH) As String
                sParam(PubVarsUpdater.PRODUCT_NAME) = "MeldeRio"
                sParam(PubVarsUpdater.PRODUCT_VERSION) = sVersion
                sParam(PubVarsUpdater.BETA_ONLY) = False.ToString
                Return oWS.CheckUpdateV2(sParam)
            End Using
        Finally
            Directory.Delete(sFolder, True)
        End Try
    End Function

    <Fact>
    Public Sub CheckUpdateV2_NewestVersion_AnswersNoNewVersion()
        ' When the version sent equals the newest package, an empty product name in the answer
        ' means there is no newer version.
        Assert.Equal("", CheckUpdate("1.2.0.0")(PubVarsUpdater.PRODUCT_NAME))
    End Sub

    <Fact>
    Public Sub CheckUpdateV2_OlderVersion_AnswersNewestPackageWithoutDownload()
        Dim sReturn() As String = CheckUpdate("1.0.0.0")
        Assert.Equal("MeldeRio", sReturn(PubVarsUpdater.PRODUCT_NAME))
        Assert.Equal("1.2.0.0", sReturn(PubVarsUpdater.PRODUCT_VERSION))
        Assert.Equal("Notes 1.2.0.0", sReturn(PubVarsUpdater.UPDATE_NOTES))
        ' The serial-not-found message comes with an empty update path, so the caller gets the
        ' notes but no download.
        Assert.Equal(PubVarsUpdater.MSG_SERIAL_NOT_FOUND, sReturn(PubVarsUpdater.SERVICE_MSG))
        Assert.Equal("", sReturn(PubVarsUpdater.UPDATE_PATH))
    End Sub

End Class
