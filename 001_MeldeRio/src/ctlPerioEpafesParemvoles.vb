Imports MainWrk

''' <summary>
''' One box of ctlProoresEpafesx4: the teeth that touch in one jaw movement (protrusion, centric,
''' left or right). CtlPerioEpafes1 holds the teeth checked; DataChanged follows each change.
''' </summary>
Public Class ctlPerioEpafesParemvoles

    Public Event DataChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    Private Sub CtlPerioEpafes1_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles CtlPerioEpafes1.ItemCheck
        ' ItemCheck comes before the check changes, so listeners hear of it once it has.
        If CtlPerioEpafes1.Filling OrElse Not IsHandleCreated Then Exit Sub
        BeginInvoke(New MethodInvoker(Sub() RaiseEvent DataChanged(Me, EventArgs.Empty)))
    End Sub

    ''' <summary>A checked list of the teeth (PubToothCollection); its text is the teeth checked, e.g. "11,12,21".</summary>
    Public Class cPerioEpafes
        Inherits CheckedListBox

        ''' <summary>True while the code, not the user, sets the checks.</summary>
        Friend Property Filling As Boolean

        Public Sub New()
            CheckOnClick = True
            IntegralHeight = False
            MultiColumn = True
            ColumnWidth = 40
        End Sub

        Private Sub FillTeeth()
            If Items.Count > 0 OrElse PubToothCollection Is Nothing Then Exit Sub
            For Each oTooth As cTooth In PubToothCollection
                If Not String.IsNullOrEmpty(oTooth.ToothID) Then Items.Add(oTooth.ToothNumber)
            Next
        End Sub

        Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
            MyBase.OnHandleCreated(e)
            FillTeeth()
        End Sub

        ''' <summary>The teeth checked.</summary>
        Public ReadOnly Property SelectedContacts As List(Of String)
            Get
                Return CheckedItems.Cast(Of Object).Select(Function(o) CStr(o)).ToList
            End Get
        End Property

        ''' <summary>Checks the teeth of strContacts (comma separated), after unchecking all when clearSelected.</summary>
        Public Sub SetSelectedContacts(ByVal strContacts As String, ByVal clearSelected As Boolean)
            FillTeeth()
            Filling = True
            Try
                If clearSelected Then
                    For i As Integer = 0 To Items.Count - 1
                        SetItemChecked(i, False)
                    Next
                End If
                If String.IsNullOrEmpty(strContacts) Then Exit Sub
                For Each sTooth As String In strContacts.Split(","c)
                    Dim i As Integer = Items.IndexOf(sTooth.Trim)
                    If i >= 0 Then SetItemChecked(i, True)
                Next
            Finally
                Filling = False
            End Try
        End Sub

        ''' <summary>The teeth checked joined by commas; empty when none.</summary>
        Public Overrides Function ToString() As String
            Return String.Join(",", SelectedContacts)
        End Function
    End Class

End Class
