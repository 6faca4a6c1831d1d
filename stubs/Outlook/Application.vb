' Stand-in for Microsoft Outlook, reached as CreateObject("Outlook.Application") by frmExport's export
' of contacts and appointments. Mono has no COM: the class carries the ProgId Outlook.Application,
' and CreateObject makes it. Items made by CreateItem and saved are kept in a local folder
' (DataFolder, by default the folder Outlook beside the program), one XML file an item, in the
' subfolders Contacts and Calendar.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Xml.Serialization

Public Enum OlItemType
    olAppointmentItem = 1
    olContactItem = 2
End Enum

''' <summary>The Outlook application: makes the items the export fills and saves.</summary>
<ProgId("Outlook.Application"), ComVisible(True)>
Public Class Application
    ''' <summary>The folder the saved items go to.</summary>
    Public Shared Property DataFolder As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Outlook")

    ''' <summary>A new, unsaved item: 1 (olAppointmentItem) an AppointmentItem, 2 (olContactItem) a ContactItem.</summary>
    Public Function CreateItem(ByVal iType As Integer) As Object
        Select Case iType
            Case OlItemType.olAppointmentItem : Return New AppointmentItem
            Case OlItemType.olContactItem : Return New ContactItem
        End Select
        Throw New ArgumentException("Item type not supported: " & iType)
    End Function

    Public Sub Quit()
    End Sub

    ''' <summary>Writes an item to DataFolder\sFolder\EntryID.xml, giving it an EntryID first.</summary>
    Friend Shared Function SaveItem(ByVal oItem As Object, ByVal sEntryID As String, ByVal sFolder As String) As String
        If String.IsNullOrEmpty(sEntryID) Then sEntryID = Guid.NewGuid().ToString("N").ToUpperInvariant
        Dim sDir As String = Path.Combine(DataFolder, sFolder)
        Directory.CreateDirectory(sDir)
        Using st As New FileStream(Path.Combine(sDir, sEntryID & ".xml"), FileMode.Create)
            Call New XmlSerializer(oItem.GetType()).Serialize(st, oItem)
        End Using
        Return sEntryID
    End Function
End Class

''' <summary>A contact.</summary>
Public Class ContactItem
    Public Property EntryID As String
    Public Property FirstName As String
    Public Property LastName As String
    Public Property FullName As String
    Public Property Email1Address As String
    Public Property HomeTelephoneNumber As String
    Public Property MobileTelephoneNumber As String
    Public Property BusinessTelephoneNumber As String
    Public Property HomeAddressStreet As String
    Public Property HomeAddressCity As String
    Public Property HomeAddressPostalCode As String
    Public Property Birthday As Date
    Public Property Body As String
    Public Property Categories As String

    Public Sub Save()
        EntryID = Application.SaveItem(Me, EntryID, "Contacts")
    End Sub
End Class

''' <summary>An appointment of the calendar.</summary>
Public Class AppointmentItem
    Public Property EntryID As String
    Public Property Subject As String
    Public Property Start As Date
    Public Property [End] As Date
    Public Property Location As String
    Public Property Body As String
    Public Property Categories As String

    Public Sub Save()
        EntryID = Application.SaveItem(Me, EntryID, "Calendar")
    End Sub
End Class
