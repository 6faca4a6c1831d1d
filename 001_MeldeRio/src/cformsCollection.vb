''' <summary>The patient forms (frmAsthenis) open now, in the order they were opened (PubFormsCollection).</summary>
Public Class cformsCollection
    Implements IEnumerable(Of frmAsthenis)

    Private ReadOnly m_Forms As New List(Of frmAsthenis)

    Public Sub Add(ByVal frm As frmAsthenis)
        If Not m_Forms.Contains(frm) Then m_Forms.Add(frm)
    End Sub

    Public Sub Remove(ByVal frm As frmAsthenis)
        m_Forms.Remove(frm)
    End Sub

    Public ReadOnly Property Count As Integer
        Get
            Return m_Forms.Count
        End Get
    End Property

    ''' <summary>A copy is enumerated, so a form may close while the callers walk the collection.</summary>
    Public Function GetEnumerator() As IEnumerator(Of frmAsthenis) Implements IEnumerable(Of frmAsthenis).GetEnumerator
        Return New List(Of frmAsthenis)(m_Forms).GetEnumerator()
    End Function

    Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
        Return GetEnumerator()
    End Function
End Class
