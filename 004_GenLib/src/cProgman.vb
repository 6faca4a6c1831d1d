Imports System.IO

''' <summary>
''' The licence, kept in Progman.pak in the program folder (plain XML: name, serial, start and end
''' as OLE Automation dates, count, and whether it is unlocked). With no file, a file that is not
''' unlocked, or an unlocked one past its end date, the program runs as a trial.
''' Only CLicense (what the subscription service returned) followed by UnlockLicense unlocks it.
''' </summary>
Public Class cProgman
    Public ReadOnly LicenseFile As String

    Private sName As String = ""
    Private sSerial As String = ""
    Private iStart As Integer
    Private iEnd As Integer
    Private iCount As Integer
    Private bUnlocked As Boolean
    ''' <summary>Set by CLicense, cleared by LoadProgmanData: UnlockLicense works only after it.</summary>
    Private bGiven As Boolean

    ''' <param name="sFolder">Folder of Progman.pak; the program folder when left out.</param>
    Public Sub New(Optional ByVal sFolder As String = Nothing)
        LicenseFile = Path.Combine(If(sFolder, AppDomain.CurrentDomain.BaseDirectory), "Progman.pak")
        LoadProgmanData()
    End Sub

    ''' <summary>True unless an unlocked licence whose end date is still ahead is loaded.</summary>
    Public ReadOnly Property isTrial As Boolean
        Get
            Return Not (bUnlocked AndAlso Date.FromOADate(iEnd) > Date.Now)
        End Get
    End Property

    ''' <summary>The subscription serial; "" without a licence.</summary>
    Public ReadOnly Property ProductID As String
        Get
            Return sSerial
        End Get
    End Property

    ''' <summary>Start of the subscription (for the update check).</summary>
    Public ReadOnly Property StartDate As Date
        Get
            Return Date.FromOADate(iStart)
        End Get
    End Property

    ''' <summary>End of the subscription (for the update check).</summary>
    Public ReadOnly Property EndDate As Date
        Get
            Return Date.FromOADate(iEnd)
        End Get
    End Property

    ''' <summary>Reads Progman.pak; with no file or an unreadable one, nothing is licensed.</summary>
    Public Sub LoadProgmanData()
        sName = "" : sSerial = "" : iStart = 0 : iEnd = 0 : iCount = 0 : bUnlocked = False : bGiven = False
        If Not File.Exists(LicenseFile) Then Return
        Dim x As XElement
        Try
            x = XDocument.Load(LicenseFile).Root
        Catch ex As Xml.XmlException
            Return
        End Try
        sName = If(CStr(x.Element("Name")), "")
        sSerial = If(CStr(x.Element("Serial")), "")
        iStart = CInt(Val(CStr(x.Element("Start"))))
        iEnd = CInt(Val(CStr(x.Element("End"))))
        iCount = CInt(Val(CStr(x.Element("Count"))))
        bUnlocked = CStr(x.Element("Unlocked")) = "True"
    End Sub

    ''' <summary>
    ''' Stores the subscription the service returned (start and end as OLE Automation dates), still
    ''' locked, and saves it.
    ''' </summary>
    Public Sub CLicense(ByVal sLicName As String, ByVal sLicSerial As String, ByVal iLicStart As Integer, ByVal iLicEnd As Integer, ByVal iLicCount As Integer)
        sName = sLicName : sSerial = sLicSerial : iStart = iLicStart : iEnd = iLicEnd : iCount = iLicCount
        bUnlocked = False
        bGiven = True
        Save()
    End Sub

    ''' <summary>
    ''' Makes the licence that CLicense stored in this session a full one and saves it; without
    ''' that call it does nothing.
    ''' </summary>
    Public Sub UnlockLicense()
        If Not bGiven Then Return
        bUnlocked = True
        Save()
    End Sub

    Private Sub Save()
        Dim doc As New XDocument(New XElement("Progman",
                                              New XElement("Name", sName),
                                              New XElement("Serial", sSerial),
                                              New XElement("Start", iStart),
                                              New XElement("End", iEnd),
                                              New XElement("Count", iCount),
                                              New XElement("Unlocked", bUnlocked.ToString)))
        doc.Save(LicenseFile)
    End Sub
End Class
