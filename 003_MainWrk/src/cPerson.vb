''' <summary>A person of the practice's lists: name, address and phones.</summary>
Public Class cPerson
    ''' <summary>The record's ID as text, "" while not saved.</summary>
    Public Property ID As String = ""
    Public Property Onoma As String = ""
    Public Property Eponimo As String = ""
    Public Property Patronimo As String = ""
    Public Property Dieftinsi As String = ""
    Public Property NomosPerioxi As String = ""
    Public Property Poli As String = ""
    Public Property TK As String = ""
    Public Property EMail As String = ""
    Public Property PerTil1 As String = ""
    Public Property PerTil2 As String = ""
    Public Property PerTil3 As String = ""
    Public Property PerTil4 As String = ""
    Public Property Til1 As String = ""
    Public Property Til2 As String = ""
    Public Property Til3 As String = ""
    Public Property Til4 As String = ""
    ''' <summary>The person is to be recalled for check-ups.</summary>
    Public Property Remind As Boolean

    ''' <summary>Surname and name.</summary>
    Public Function GetFullName() As String
        Return (Eponimo & " " & Onoma).Trim
    End Function

    ''' <summary>Street, city and postcode, the empty ones left out.</summary>
    Public Function GetFullAddress() As String
        Return String.Join(", ", New String() {Dieftinsi, (Poli & " " & TK).Trim}.Where(Function(s) s.Trim <> ""))
    End Function

    ''' <summary>The first phone number filled in.</summary>
    Public Function GetMainPhoneNumber() As String
        Return If(New String() {Til1, Til2, Til3, Til4}.FirstOrDefault(Function(s) s.Trim <> ""), "")
    End Function
End Class
