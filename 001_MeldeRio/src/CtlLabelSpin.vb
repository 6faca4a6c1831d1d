''' <summary>
''' Binds a spin editor to the integer column named after the control plus _INTEGER1. LoadData fills
''' the editor from a reader row after the base fields, and GetDataParameters appends a matching
''' Firebird parameter to the base list. Each edit recomputes the highlight and notifies the parent.
''' </summary>
Public Class ctlLabelSpin
    Private Sub SpinEditEntopismeni_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpinEdit.EditValueChanged
        Highlighted = ShouldHighlightControl()
        NotifyParentForDataChanged(Me, e)
    End Sub

    Public Overrides Function ShouldHighlightControl() As Boolean
        ' Or, unlike OrElse, evaluates both sides, so the base check always runs; a value of 5
        ' highlights, while 0 leaves the base result.
        Return MyBase.ShouldHighlightControl _
            Or Not (SpinEdit.Value = 0)

    End Function

    Public Overrides Sub LoadData(ByVal record As System.Data.IDataReader)
        MyBase.LoadData(record)
        ' The raw reader value is assigned unconverted; null empties the editor.
        SpinEdit.EditValue = If(record.IsDBNull(record.GetOrdinal(Name & "_INTEGER1")), Nothing, record.Item(Name & "_INTEGER1"))
    End Sub

    Public Overrides Function GetDataParameters() As System.Collections.Generic.List(Of System.Data.IDbDataParameter)
        Dim result As System.Collections.Generic.List(Of System.Data.IDbDataParameter) = MyBase.GetDataParameters

        ' Zero is sent as Nothing, so a spinner left at 0 saves like an empty one; a control named
        ' Qty yields @Qty_INTEGER1.
        Dim parInteger1 As New FirebirdSql.Data.FirebirdClient.FbParameter("@" & Name & "_INTEGER1", If(SpinEdit.Value = 0, Nothing, SpinEdit.EditValue))
        result.Add(parInteger1)

        Return result
    End Function
End Class
