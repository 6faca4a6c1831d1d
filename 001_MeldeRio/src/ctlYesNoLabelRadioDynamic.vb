' Extends the labelled radio control with a yes/no pair stored as a nullable boolean under the
' control's name plus "_BOOL1". LoadData fills both boxes from that column, GetDataParameters
' writes it back as a Firebird parameter, and each edit recomputes highlighting and notifies the
' parent.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports FirebirdSql.Data.FirebirdClient
Public Class ctlYesNoLabelRadioDynamic
    Inherits ctlLabelRadioDynamic

    Private Sub chNo_chYes_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chYes.EditValueChanged, chNo.EditValueChanged
        Highlighted = ShouldHighlightControl()
        NotifyParentForDataChanged(Me, e)
    End Sub

    Public Overrides Function ShouldHighlightControl() As Boolean
        ' Highlights when the base rule holds or Yes is ticked; a ticked No alone adds nothing.
        Return (MyBase.ShouldHighlightControl() _
               Or chYes.Checked)
    End Function

    Private Sub chNo_chYes_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chYes.MouseUp, chNo.MouseUp
        ' A right click clears both boxes, leaving the answer unset.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            chNo.Checked = False
            chYes.Checked = False
        End If
    End Sub

    Public Overrides Sub LoadData(record As IDataReader)
        MyBase.LoadData(record)
        Dim boolValue As Boolean? = Nothing
        ' A DBNull column leaves boolValue Nothing, so both boxes end up unchecked.
        If Not record.IsDBNull(record.GetOrdinal(Me.Name & "_BOOL1")) Then
            boolValue = CBool(record.Item(Me.Name & "_BOOL1"))
        End If
        chYes.Checked = boolValue.HasValue AndAlso boolValue.Value
        chNo.Checked = boolValue.HasValue AndAlso Not boolValue.Value
    End Sub

    Public Overrides Function GetDataParameters() As List(Of System.Data.IDbDataParameter)
        Dim retValue As List(Of System.Data.IDbDataParameter) = MyBase.GetDataParameters()
        Dim boolValue As Boolean? = Nothing
        ' If both boxes are checked, Yes wins; if neither is, boolValue stays Nothing.
        If chYes.Checked Then
            boolValue = True
        ElseIf chNo.Checked Then
            boolValue = False
        End If
        Dim param As New FbParameter("@" & Me.Name & "_BOOL1", boolValue)
        retValue.Add(param)
        Return retValue
    End Function

End Class
