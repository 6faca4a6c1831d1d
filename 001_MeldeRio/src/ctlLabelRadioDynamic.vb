''' <summary>
''' Binds a radio group to the integer column named after the control plus _INTEGER1, and exposes
''' the group to the designer so its items are serialized with the form. LoadData sets the stored
''' integer as the group's value. GetDataParameters sends the current value back as a Firebird
''' parameter. Selection changes refresh the highlight and notify the parent, and a right click
''' clears the selection.
''' </summary>
Public Class ctlLabelRadioDynamic
    <ComponentModel.Category("Control")> _
    <ComponentModel.Browsable(True)> _
    <ComponentModel.Localizable(True)> _
    <ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Always)> _
    <ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> Public ReadOnly Property RadioGroupCtrl As DevExpress.XtraEditors.RadioGroup
        Get
            Return RadioGroup
        End Get
    End Property

    Private Sub RadioGroup_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RadioGroup.MouseUp
        ' Index -1 leaves no item chosen, letting the user return the field to empty.
        If e.Button = Windows.Forms.MouseButtons.Right Then RadioGroupCtrl.SelectedIndex = -1
    End Sub

    Private Sub RadioGroup_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioGroup.SelectedIndexChanged
        Highlighted = ShouldHighlightControl()
        NotifyParentForDataChanged(Me, e)
    End Sub

    Public Overrides Function ShouldHighlightControl() As Boolean
        ' Index -1 means nothing is selected, so any chosen item highlights.
        Return MyBase.ShouldHighlightControl() _
            Or (RadioGroupCtrl.SelectedIndex > -1)
    End Function

    Public Overrides Sub LoadData(ByVal record As System.Data.IDataReader)
        MyBase.LoadData(record)
        If Not record.IsDBNull(record.GetOrdinal(Name & "_INTEGER1")) Then
            ' The stored integer becomes the group's value, and null clears the selection.
            RadioGroup.EditValue = CInt(record.Item(Name & "_INTEGER1"))
        Else
            RadioGroup.EditValue = Nothing
        End If
    End Sub

    Public Overrides Function GetDataParameters() As System.Collections.Generic.List(Of System.Data.IDbDataParameter)
        Dim result As System.Collections.Generic.List(Of System.Data.IDbDataParameter) = MyBase.GetDataParameters
        Dim parInteger1 As New FirebirdSql.Data.FirebirdClient.FbParameter("@" & Name & "_INTEGER1", RadioGroup.EditValue)
        result.Add(parInteger1)

        Return result
    End Function
End Class
