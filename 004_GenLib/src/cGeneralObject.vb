''' <summary>
''' An item for combos and lists: an id, the text shown and, optionally, the object it stands for.
''' The id is kept as a String; callers pass and compare it as a String or as an Integer.
''' </summary>
Public Class cGeneralObject
    Public Id As String
    Public Description As String
    ''' <summary>The object the item stands for (a provider, a bridge, an exam...).</summary>
    Public Obj As Object

    Public Sub New(ByVal id As Object, ByVal description As String)
        Me.Id = CStr(id)
        Me.Description = description
    End Sub

    Public Function GetIDAsInteger() As Integer
        Return CInt(Id)
    End Function

    ''' <summary>The combo shows the description.</summary>
    Public Overrides Function ToString() As String
        Return Description
    End Function
End Class
