' Stand-in for Nini.Config (the Nini configuration library, not served by a registry here): the
' XmlConfigSource the program keeps its settings in (AppConfig.nini.xml), read and written for real
' in Nini's XML form <Nini><Section Name=".."><Key Name=".." Value=".."/></Section></Nini>.
' A section asked for that the file lacks is made empty, so its keys give their defaults.
Imports System.Globalization
Imports System.IO
Imports System.Xml

Namespace Nini.Config
    ''' <summary>A configuration file of named sections of keys.</summary>
    Public Class XmlConfigSource
        Private ReadOnly oConfigs As New ConfigCollection

        ''' <summary>The file Save writes.</summary>
        Public Property SavePath As String

        Public Sub New()
        End Sub

        ''' <summary>Loads the file at sPath; a missing file gives no sections, and Save creates it.</summary>
        Public Sub New(ByVal sPath As String)
            SavePath = sPath
            If Not File.Exists(sPath) Then Return
            Dim doc As New XmlDocument
            doc.Load(sPath)
            For Each xSection As XmlElement In doc.SelectNodes("/Nini/Section")
                Dim oConfig As ConfigBase = oConfigs(xSection.GetAttribute("Name"))
                For Each xKey As XmlElement In xSection.SelectNodes("Key")
                    oConfig.Set(xKey.GetAttribute("Name"), xKey.GetAttribute("Value"))
                Next
            Next
        End Sub

        Public ReadOnly Property Configs As ConfigCollection
            Get
                Return oConfigs
            End Get
        End Property

        ''' <summary>Writes all sections to SavePath.</summary>
        Public Sub Save()
            Save(SavePath)
        End Sub

        ''' <summary>Writes all sections to sPath; SavePath stays as it is.</summary>
        Public Sub Save(ByVal sPath As String)
            Dim settings As New XmlWriterSettings With {.Indent = True}
            Using w As XmlWriter = XmlWriter.Create(sPath, settings)
                w.WriteStartElement("Nini")
                For Each oConfig As ConfigBase In oConfigs
                    w.WriteStartElement("Section")
                    w.WriteAttributeString("Name", oConfig.Name)
                    For Each sKey As String In oConfig.GetKeys()
                        w.WriteStartElement("Key")
                        w.WriteAttributeString("Name", sKey)
                        w.WriteAttributeString("Value", oConfig.Get(sKey))
                        w.WriteEndElement()
                    Next
                    w.WriteEndElement()
                Next
                w.WriteEndElement()
            End Using
        End Sub
    End Class

    ''' <summary>The sections of a source by name, in file order.</summary>
    Public Class ConfigCollection
        Implements IEnumerable(Of ConfigBase)

        Private ReadOnly lstConfigs As New List(Of ConfigBase)

        ''' <summary>The section sName, made empty when missing.</summary>
        Default Public ReadOnly Property Item(ByVal sName As String) As ConfigBase
            Get
                SyncLock lstConfigs
                    Dim oConfig As ConfigBase = lstConfigs.FirstOrDefault(Function(c) c.Name = sName)
                    If oConfig Is Nothing Then
                        oConfig = New ConfigBase(sName)
                        lstConfigs.Add(oConfig)
                    End If
                    Return oConfig
                End SyncLock
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator(Of ConfigBase) Implements IEnumerable(Of ConfigBase).GetEnumerator
            SyncLock lstConfigs
                Return lstConfigs.ToList().GetEnumerator()
            End SyncLock
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    ''' <summary>One section: keys and their text values. Numbers are kept in the invariant culture.</summary>
    Public Class ConfigBase
        Private ReadOnly dicKeys As New Dictionary(Of String, String)
        Private ReadOnly lstOrder As New List(Of String)

        Public ReadOnly Property Name As String

        Public Sub New(ByVal sName As String)
            Name = sName
        End Sub

        Public Function GetKeys() As String()
            SyncLock dicKeys
                Return lstOrder.ToArray()
            End SyncLock
        End Function

        Public Function [Get](ByVal sKey As String, Optional ByVal sDefault As String = Nothing) As String
            SyncLock dicKeys
                Dim sValue As String = Nothing
                Return If(dicKeys.TryGetValue(sKey, sValue), sValue, sDefault)
            End SyncLock
        End Function

        Public Function GetString(ByVal sKey As String, Optional ByVal sDefault As String = Nothing) As String
            Return [Get](sKey, sDefault)
        End Function

        Public Function GetInt(ByVal sKey As String, Optional ByVal iDefault As Integer = 0) As Integer
            Dim sValue As String = [Get](sKey)
            Return If(sValue Is Nothing, iDefault, Integer.Parse(sValue, CultureInfo.InvariantCulture))
        End Function

        Public Function GetLong(ByVal sKey As String, Optional ByVal lDefault As Long = 0) As Long
            Dim sValue As String = [Get](sKey)
            Return If(sValue Is Nothing, lDefault, Long.Parse(sValue, CultureInfo.InvariantCulture))
        End Function

        ''' <summary>true/false, yes/no, on/off or 1/0, in any case.</summary>
        Public Function GetBoolean(ByVal sKey As String, Optional ByVal bDefault As Boolean = False) As Boolean
            Dim sValue As String = [Get](sKey)
            If sValue Is Nothing Then Return bDefault
            Select Case sValue.Trim.ToLowerInvariant
                Case "true", "yes", "on", "1" : Return True
                Case "false", "no", "off", "0" : Return False
            End Select
            Throw New ArgumentException("Value is not a boolean: " & sKey & " = " & sValue)
        End Function

        ''' <summary>Sets the key to the value's text (in the invariant culture).</summary>
        Public Sub [Set](ByVal sKey As String, ByVal oValue As Object)
            Dim sValue As String = If(TypeOf oValue Is IFormattable, CType(oValue, IFormattable).ToString(Nothing, CultureInfo.InvariantCulture), If(oValue Is Nothing, "", oValue.ToString()))
            SyncLock dicKeys
                If Not dicKeys.ContainsKey(sKey) Then lstOrder.Add(sKey)
                dicKeys(sKey) = sValue
            End SyncLock
        End Sub
    End Class
End Namespace
