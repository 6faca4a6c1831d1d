''' <summary>
''' Binds a memo editor to the column named after the control plus _MEMO1. It loads that column from
''' a reader row, adds it as a Firebird parameter for saving, and on each edit refreshes the
''' highlight and notifies the parent.
''' </summary>
Public Class ctlLabelMemo
    Private Sub MemoEdit_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MemoEdit.EditValueChanged
        Highlighted = ShouldHighlightControl()
        NotifyParentForDataChanged(Me, e)
    End Sub

    Public Overrides Function ShouldHighlightControl() As Boolean
        ' The test reads Text rather than EditValue, so any non-empty text highlights.
        Return MyBase.ShouldHighlightControl() Or Not String.IsNullOrEmpty(MemoEdit.Text)
    End Function

    Public Overrides Sub LoadData(ByVal record As System.Data.IDataReader)
        MyBase.LoadData(record)
        ' A null column clears whatever the editor already held.
        If Not record.IsDBNull(record.GetOrdinal(Name & "_MEMO1")) Then
            MemoEdit.EditValue = CStr(record.Item(Name & "_MEMO1"))
        Else
            MemoEdit.EditValue = Nothing
        End If
    End Sub

    Public Overrides Function GetDataParameters() As System.Collections.Generic.List(Of System.Data.IDbDataParameter)
        Dim result As System.Collections.Generic.List(Of System.Data.IDbDataParameter) = MyBase.GetDataParameters

        ' Null or empty text is sent as DBNull.Value, so a cleared memo stores a database null
        ' instead of an empty string.
        Dim parMopbile1 As New FirebirdSql.Data.FirebirdClient.FbParameter("@" & Name & "_MEMO1", If(String.IsNullOrEmpty(MemoEdit.Text), DBNull.Value, MemoEdit.EditValue))
        result.Add(parMopbile1)

        Return result
    End Function


End Class
