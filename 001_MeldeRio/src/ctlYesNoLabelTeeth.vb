Imports System.Data.SqlClient
Imports FirebirdSql.Data.FirebirdClient
''' <summary>
''' Adds a teeth selector to the yes/no label. The selection is loaded from, and saved to, a column
''' named after the control plus "_MEMO1", and a non-empty selection highlights the control.
''' </summary>
Public Class ctlYesNoLabelTeeth
    Inherits ctlYesNoLabel

    Public Overrides Function ShouldHighlightControl() As Boolean
        ' Or evaluates both sides, so the base check always runs; a teeth selection on its own is
        ' enough to highlight the control.
        Return (MyBase.ShouldHighlightControl() _
               Or Not String.IsNullOrEmpty(CStr(CtlCboTeethSelectorMain.SelectedTeeth)))
    End Function

    Private Sub CtlCboTeethSelectorMain_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CtlCboTeethSelectorMain.EditValueChanged
        ' Every selection change refreshes the highlight before the parent is notified.
        Highlighted = ShouldHighlightControl()
        NotifyParentForDataChanged(Me, e)
    End Sub

    Public Overrides Sub LoadData(ByVal record As IDataReader)
        MyBase.LoadData(record)
        ' Clear first so a NULL column does not leave the previous record's teeth selected.
        CtlCboTeethSelectorMain.cboTeeth.EditValue = Nothing
        If Not record.IsDBNull(record.GetOrdinal(Me.Name & "_MEMO1")) Then
            CtlCboTeethSelectorMain.SetSelectedTeeth(CStr(record.Item(Me.Name & "_MEMO1")), True)
        End If
    End Sub

    Public Overrides Function GetDataParameters() As List(Of System.Data.IDbDataParameter)
        Dim retValue As List(Of System.Data.IDbDataParameter) = MyBase.GetDataParameters()
        ' Parameter name mirrors the _MEMO1 column read in LoadData.
        Dim p1 As New FbParameter("@" & Me.Name & "_MEMO1", CtlCboTeethSelectorMain.ToString)
        ' The teeth parameter is appended after the base parameters, so those keep their order.
        retValue.Add(p1)
        Return retValue
    End Function
End Class
