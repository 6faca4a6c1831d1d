' Stand-in for the update service UpdaterWS (CheckUpdateV2) of the Updater's web reference
' renneRix_com_Updater: it answers from a folder of package descriptions and never offers the
' download, since no subscription serial is valid here.
Imports System.IO

''' <summary>
''' The update service. A package description is an XML file of the packages folder:
''' &lt;package&gt;&lt;name/&gt;&lt;version/&gt;&lt;size/&gt; (KB) &lt;notes/&gt;&lt;/package&gt;.
''' </summary>
Public Class cUpdaterWS

    ''' <summary>
    ''' Answers the PubVarsUpdater array: an empty product name when no package is newer than the
    ''' version asked; otherwise the newest package's name, version, size and notes, with
    ''' SERVICE_MSG = MSG_SERIAL_NOT_FOUND and an empty UPDATE_PATH (no download offered).
    ''' </summary>
    Public Shared Function CheckUpdateV2(ByVal sParam() As String, ByVal sPackagesFolder As String) As String()
        Dim sReturn() As String = Enumerable.Repeat("", PubVarsUpdater.ARRAY_LENGTH + 1).ToArray()
        Dim oNewestVersion As New Version(sParam(PubVarsUpdater.PRODUCT_VERSION))
        Dim xNewest As XElement = Nothing
        For Each sFile As String In Directory.GetFiles(sPackagesFolder, "*.xml")
            Dim xPackage As XElement = XElement.Load(sFile)
            Dim oVersion As New Version(xPackage.Element("version").Value)
            If oVersion > oNewestVersion Then
                oNewestVersion = oVersion
                xNewest = xPackage
            End If
        Next
        If xNewest IsNot Nothing Then
            sReturn(PubVarsUpdater.PRODUCT_NAME) = xNewest.Element("name").Value
            sReturn(PubVarsUpdater.PRODUCT_VERSION) = oNewestVersion.ToString
            sReturn(PubVarsUpdater.UPDATE_FILESIZE) = xNewest.Element("size").Value
            sReturn(PubVarsUpdater.UPDATE_NOTES) = xNewest.Element("notes").Value
            sReturn(PubVarsUpdater.SERVICE_MSG) = PubVarsUpdater.MSG_SERIAL_NOT_FOUND
        End If
        Return sReturn
    End Function

End Class
