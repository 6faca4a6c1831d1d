Imports System.IO

''' <summary>
''' A sectioned settings file in XML (the Updater writes Start.xms with it):
''' &lt;Settings&gt;&lt;Section Name=""&gt;&lt;Key Name=""&gt;&lt;Setting Name="" Value=""/&gt;...
''' Each write saves the file at once.
''' </summary>
Public Class cINI_XML
    Public ReadOnly FileName As String

    Public Sub New(ByVal sFileName As String)
        FileName = sFileName
    End Sub

    Public Sub WriteSetting(ByVal sSection As String, ByVal sKey As String, ByVal sSubKey As String, ByVal sValue As String)
        Dim doc As XDocument = If(File.Exists(FileName), XDocument.Load(FileName), New XDocument(New XElement("Settings")))
        Dim el As XElement = Child(Child(Child(doc.Root, "Section", sSection, True), "Key", sKey, True), "Setting", sSubKey, True)
        el.SetAttributeValue("Value", sValue)
        doc.Save(FileName)
    End Sub

    ''' <summary>The value written under section, key and subkey, or sDefault when there is none.</summary>
    Public Function ReadSetting(ByVal sSection As String, ByVal sKey As String, ByVal sSubKey As String, Optional ByVal sDefault As String = "") As String
        If Not File.Exists(FileName) Then Return sDefault
        Dim el As XElement = Child(Child(Child(XDocument.Load(FileName).Root, "Section", sSection, False), "Key", sKey, False), "Setting", sSubKey, False)
        If el Is Nothing Then Return sDefault
        Return CStr(el.Attribute("Value"))
    End Function

    Private Shared Function Child(ByVal parent As XElement, ByVal sTag As String, ByVal sName As String, ByVal bCreate As Boolean) As XElement
        If parent Is Nothing Then Return Nothing
        Dim el As XElement = parent.Elements(sTag).FirstOrDefault(Function(x) CStr(x.Attribute("Name")) = sName)
        If el Is Nothing AndAlso bCreate Then
            el = New XElement(sTag, New XAttribute("Name", sName))
            parent.Add(el)
        End If
        Return el
    End Function
End Class
