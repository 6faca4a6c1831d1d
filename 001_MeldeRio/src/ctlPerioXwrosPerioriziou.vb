' Keeps three check boxes and two teeth selectors in step with one database record and turns them
' back into Firebird parameters. LoadData reads columns whose names are the control's Name plus a
' fixed suffix, and GetDataParameters emits parameters under the same names with "@" in front, so
' the two suffix lists must stay identical. Any edit recomputes the highlight and then notifies
' the parent.
Imports FirebirdSql.Data.FirebirdClient

Public Class ctlPerioXwrosPerioriziou

    Private Sub CheckEdit_All_EditValueChanged(sender As Object, e As EventArgs) Handles CheckEditFysiologikos.EditValueChanged, CheckEditHanoidis.EditValueChanged, CtlCboTeethSelectorHanoidis.EditValueChanged, CheckEditOliki.EditValueChanged, CtlCboTeethSelectorOliki.EditValueChanged
        Highlighted = ShouldHighlightControl()
        NotifyParentForDataChanged(Me, e)
    End Sub

    Public Overrides Function ShouldHighlightControl() As Boolean
        ' Or does not short-circuit, so every test runs. The control is highlighted if any box is
        ' checked or either selector holds a non-empty string.
        Return MyBase.ShouldHighlightControl Or CheckEditFysiologikos.Checked Or CheckEditHanoidis.Checked Or CheckEditOliki.Checked _
            Or Not String.IsNullOrEmpty(CtlCboTeethSelectorHanoidis.SelectedTeeth) Or Not String.IsNullOrEmpty(CtlCboTeethSelectorOliki.SelectedTeeth)
    End Function

    Public Overloads Overrides Sub LoadData(ByVal record As IDataReader)
        MyBase.LoadData(record)
        ' A NULL column is skipped, so the selector keeps whatever selection it already held.
        If Not record.IsDBNull(record.GetOrdinal(Name & "_HANOID")) Then
            Me.CtlCboTeethSelectorHanoidis.SetSelectedTeeth(record(Name & "_HANOID"), True)
        End If
        If Not record.IsDBNull(record.GetOrdinal(Name & "_OLIKI")) Then
            Me.CtlCboTeethSelectorOliki.SetSelectedTeeth(record(Name & "_OLIKI"), True)
        End If
        ' NULL or False gives 0, which converts to unchecked. Only a non-null True gives 1, which
        ' converts to checked.
        Me.CheckEditFysiologikos.Checked = If(Not record.IsDBNull(record.GetOrdinal(Name & "_FYSBOOL1")) AndAlso record(Name & "_FYSBOOL1"), 1, 0)
        Me.CheckEditHanoidis.Checked = If(Not record.IsDBNull(record.GetOrdinal(Name & "_HANBOOL2")) AndAlso record(Name & "_HANBOOL2"), 1, 0)
        Me.CheckEditOliki.Checked = If(Not record.IsDBNull(record.GetOrdinal(Name & "_OLIBOOL3")) AndAlso record(Name & "_OLIBOOL3"), 1, 0)
    End Sub

    Public Overloads Overrides Function GetDataParameters() As System.Collections.Generic.List(Of System.Data.IDbDataParameter)
        Dim params = MyBase.GetDataParameters()
        ' The selector's ToString result is stored here, not its SelectedTeeth value.
        Dim PARAM1 As New FbParameter("@" & Name & "_HANOID", CtlCboTeethSelectorHanoidis.ToString)
        params.Add(PARAM1)
        Dim PARAM2 As New FbParameter("@" & Name & "_OLIKI", CtlCboTeethSelectorOliki.ToString)
        params.Add(PARAM2)
        ' An unchecked box passes Nothing instead of False. LoadData reads a null value back as
        ' unchecked, so the round trip still works.
        Dim PARAM3 As New FbParameter("@" & Name & "_FYSBOOL1", If(CheckEditFysiologikos.Checked, CheckEditFysiologikos.EditValue, Nothing))
        params.Add(PARAM3)
        Dim PARAM4 As New FbParameter("@" & Name & "_HANBOOL2", If(CheckEditHanoidis.Checked, CheckEditHanoidis.EditValue, Nothing))
        params.Add(PARAM4)
        Dim PARAM5 As New FbParameter("@" & Name & "_OLIBOOL3", If(CheckEditOliki.Checked, CheckEditOliki.EditValue, Nothing))
        params.Add(PARAM5)
        Return params
    End Function


End Class
