' Shows a yes/no answer as a pair of check boxes backed by one nullable Boolean column, which
' gives three states: yes, no, or neither when the value is null. The default overloads use the
' suffix "_BOOL1", and the other overloads let a caller pass a different suffix. A right-click on
' either box clears both boxes.
Imports FirebirdSql.Data.FirebirdClient

Public Class ctlYesNoLabel

    Public Overloads Overrides Sub LoadData(ByVal record As IDataReader)
        LoadData(record, "_BOOL1")
    End Sub
    ''' <summary>
    ''' The column is the control's Name plus the suffix. For example, Name "ctlA" with "_BOOL1"
    ''' reads column "ctlA_BOOL1".
    ''' </summary>
    Public Overloads Sub LoadData(ByVal record As IDataReader, yesNoFieldName As String)
        MyBase.LoadData(record)
        Dim val As Boolean?
        If Not record.IsDBNull(record.GetOrdinal(Name & yesNoFieldName)) Then
            val = record(Name & yesNoFieldName)
        End If

        ' True checks only chYes, False checks only chNo, and a null value (val stays Nothing)
        ' leaves both boxes unchecked.
        chYes.Checked = If(val IsNot Nothing AndAlso val, 1, 0)
        chNo.Checked = If(val IsNot Nothing AndAlso Not val, 1, 0)
    End Sub
    Private Sub chNo_chYes_EditValueChanged(sender As Object, e As EventArgs) Handles chYes.EditValueChanged, chNo.EditValueChanged
        Highlighted = ShouldHighlightControl()
        NotifyParentForDataChanged(Me, e)
    End Sub
    Public Overrides Function ShouldHighlightControl() As Boolean
        ' Only chYes adds to the highlight, so an answer of No looks the same as no answer.
        Return MyBase.ShouldHighlightControl Or chYes.Checked
    End Function
    Private Sub chNo_chYes_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles chYes.MouseUp, chNo.MouseUp
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            chNo.Checked = False
            chYes.Checked = False
        End If
    End Sub


    Public Overloads Overrides Function GetDataParameters() As System.Collections.Generic.List(Of System.Data.IDbDataParameter)

        Return GetDataStoreParameters("_BOOL1")
    End Function

    Public Overloads Function GetDataStoreParameters(yesNoFieldName As String) As System.Collections.Generic.List(Of System.Data.IDbDataParameter)
        Dim selectedVal As Boolean?
        Dim params = MyBase.GetDataParameters()
        ' If both boxes are checked, Yes wins. If neither is checked, selectedVal stays Nothing
        ' and a null value is stored.
        If chYes.Checked Then
            selectedVal = True
        ElseIf chNo.Checked Then
            selectedVal = False
        End If
        Dim PARAM As New FbParameter("@" & Name & yesNoFieldName, selectedVal)
        params.Add(PARAM)
        Return params
    End Function
End Class
