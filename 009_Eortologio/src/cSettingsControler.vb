''' <summary>The library's settings, kept as name/value pairs in the XML file DatabaseFile.</summary>
Public Class cSettingsControler
    Private mDatabaseFile As String
    Private mDoc As XDocument

    Public Property DatabaseFile() As String
        Get
            Return mDatabaseFile
        End Get
        Set(ByVal value As String)
            mDatabaseFile = value
            mDoc = XDocument.Load(value)
        End Set
    End Property

    ''' <summary>The value saved under Name, or sDefault when there is none.</summary>
    Public Function GetSetting(ByVal Name As String, ByVal sDefault As String) As String
        Dim e As XElement = mDoc.Root.Elements("Setting").FirstOrDefault(Function(x) CStr(x.@Name) = Name)
        Return If(e Is Nothing, sDefault, e.@Value)
    End Function

    ''' <summary>Saves Value under Name and writes the file.</summary>
    Public Sub SetSetting(ByVal Name As String, ByVal Value As String)
        Dim e As XElement = mDoc.Root.Elements("Setting").FirstOrDefault(Function(x) CStr(x.@Name) = Name)
        If e Is Nothing Then
            e = New XElement("Setting", New XAttribute("Name", Name))
            mDoc.Root.Add(e)
        End If
        e.SetAttributeValue("Value", Value)
        mDoc.Save(mDatabaseFile)
    End Sub
End Class
