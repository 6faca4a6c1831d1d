''' <summary>
''' A provider picker that stores the chosen provider's id in a record column named after the
''' control plus "_INTEGER1". Load fills the combo with providers only once the database object
''' exists. A selection change recomputes Highlighted, which is true when the base check is true or
''' the index is above 0, and then notifies the parent. LoadData selects the stored id, or "-1" when
''' the column is null. GetDataParameters adds "@" plus that column name, holding the integer id, or
''' Nothing when the selected item's id is "-1".
''' </summary>
Public Class ctlDoctorPicker

    Private Sub ctlDoctorPicker_Load(sender As Object, e As EventArgs) Handles Me.Load
        If PubObjDB Is Nothing Then Exit Sub
        LoadProvidersInCombo(Me.cboProvider, False, False)
    End Sub

    Private Sub combo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboProvider.SelectedIndexChanged
        Me.Highlighted = ShouldHighlightControl()
        Me.NotifyParentForDataChanged(Me, e)
    End Sub

    Public Sub SelectLoggedInProvider()
        If PubActiveProvider IsNot Nothing Then
            SelectItemInCombo(PubActiveProvider.ID, Me.cboProvider)
        End If
    End Sub

    Public Overrides Function ShouldHighlightControl() As Boolean
        Return MyBase.ShouldHighlightControl() Or _
            Me.cboProvider.SelectedIndex > 0
    End Function

    Public Overrides Sub LoadData(ByVal record As System.Data.IDataReader)
        MyBase.LoadData(record)

        With Me
            'Note: fields in this control are stored in the Integer1 field
            If Not record.IsDBNull(record.GetOrdinal(.Name & "_INTEGER1")) Then
                SelectItemInCombo(record(.Name & "_INTEGER1"), .cboProvider)
            Else
                SelectItemInCombo("-1", Me.cboProvider)
            End If
        End With
    End Sub

    Public Overrides Function GetDataParameters() As System.Collections.Generic.List(Of System.Data.IDbDataParameter)
        Dim params = MyBase.GetDataParameters()

        'Note: fields in this control are stored in the Integer1 field
        Dim Integer1 As Object = Nothing
        If CType(Me.cboProvider.SelectedItem, GenLib.cGeneralObject).Id <> "-1" Then _
                    Integer1 = CInt(CType(Me.cboProvider.SelectedItem, GenLib.cGeneralObject).Id)

        Dim paramInteger1 = New FirebirdSql.Data.FirebirdClient.FbParameter("@" + Me.Name & _
                                    "_INTEGER1", Integer1)
        params.Add(paramInteger1)

        Return params
    End Function
End Class
