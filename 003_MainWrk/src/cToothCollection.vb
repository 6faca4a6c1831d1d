''' <summary>A tooth in FDI numbering, e.g. "11" for the upper right central incisor.</summary>
Public Class cTooth
    ''' <summary>The tooth's key; an empty one is never offered in the tooth selectors.</summary>
    Public Property ToothID As String = ""
    ''' <summary>The FDI number as text, the value the tooth selectors list and match.</summary>
    Public Property ToothNumber As String = ""
    ''' <summary>A primary (milk) tooth, numbers 51 to 85.</summary>
    Public ReadOnly Property Nehgilo As Boolean
        Get
            Return CInt(ToothNumber) > 50
        End Get
    End Property
End Class

''' <summary>
''' The teeth of the chart (PubToothCollection): the 32 permanent teeth (11-18, 21-28, 31-38,
''' 41-48) and the 20 primary ones (51-55, 61-65, 71-75, 81-85), in that order, found by number.
''' </summary>
Public Class cToothCollection
    Implements IEnumerable(Of cTooth)

    Private ReadOnly m_Teeth As New List(Of cTooth)

    Public Sub New()
        For Each Quadrant As Integer In {1, 2, 3, 4, 5, 6, 7, 8}
            For Position As Integer = 1 To If(Quadrant <= 4, 8, 5)
                Dim Number As String = CStr(Quadrant * 10 + Position)
                m_Teeth.Add(New cTooth With {.ToothID = Number, .ToothNumber = Number})
            Next
        Next
    End Sub

    ''' <summary>The tooth with that FDI number, or Nothing.</summary>
    Default Public ReadOnly Property Item(ByVal ToothNumber As Integer) As cTooth
        Get
            Return m_Teeth.Find(Function(t) t.ToothNumber = CStr(ToothNumber))
        End Get
    End Property

    Public Function GetEnumerator() As IEnumerator(Of cTooth) Implements IEnumerable(Of cTooth).GetEnumerator
        Return m_Teeth.GetEnumerator
    End Function

    Private Function GetEnumeratorNonGeneric() As IEnumerator Implements IEnumerable.GetEnumerator
        Return GetEnumerator()
    End Function
End Class
