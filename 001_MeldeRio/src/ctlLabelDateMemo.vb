''' <summary>
''' Binds a date editor to the column named after the control plus _DATE1. LoadData reads that
''' column from a reader row after the base fields. GetDataParameters appends a Firebird parameter
''' carrying the editor's value. Each edit refreshes the highlight and notifies the parent.
''' </summary>
Public Class ctlLabelDateMemo
    Private Sub DateEdit1_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateEditMain.EditValueChanged
        Highlighted = ShouldHighlightControl()
        NotifyParentForDataChanged(Me, e)
    End Sub

    Public Overrides Function ShouldHighlightControl() As Boolean
        ' Highlights once a date is set; the guard returns False if the editor is not yet created.
        Return MyBase.ShouldHighlightControl() _
                Or If(DateEditMain Is Nothing OrElse DateEditMain.EditValue Is Nothing, False, True)
    End Function

    Public Overrides Sub LoadData(ByVal record As System.Data.IDataReader)
        MyBase.LoadData(record)
        ' The column is the control name plus a suffix, e.g. a control named Notes reads
        ' Notes_DATE1. A null date clears the editor.
        If Not record.IsDBNull(record.GetOrdinal(Name & "_DATE1")) Then
            DateEditMain.EditValue = CDate(record.Item(Name & "_DATE1"))
        Else
            DateEditMain.EditValue = Nothing
        End If
    End Sub

    Public Overrides Function GetDataParameters() As System.Collections.Generic.List(Of System.Data.IDbDataParameter)
        Dim result As System.Collections.Generic.List(Of System.Data.IDbDataParameter) = MyBase.GetDataParameters

        ' The value is passed as it stands, so an empty editor sends Nothing.
        Dim parDate1 As New FirebirdSql.Data.FirebirdClient.FbParameter("@" & Name & "_DATE1", DateEditMain.EditValue)
        result.Add(parDate1)

        Return result
    End Function
End Class
