' A user control that lists tooth numbers in a checked combo editor, checks teeth named in a
' comma-separated string and reads the checked ones back as a comma-separated string. Load fills
' the items once from PubToothCollection, and SetSelectedTeeth and ToString both walk that same
' item list by item value. Changes in the editor are re-raised as this control's own
' EditValueChanged event. The resize handler stretches the editor across the row beside the label.
Imports MainWrk

Public Class ctlCboTeethSelector

    Private Sub ctlCboTeethSelector_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' In the designer, or before the tooth collection exists, no items are added and the list
        ' stays empty.
        If DesignMode OrElse PubToothCollection Is Nothing Then Exit Sub

        For Each oTooth As cTooth In PubToothCollection
            If Not String.IsNullOrEmpty(oTooth.ToothID) Then
                Me.cboTeeth.Properties.Items.Add(oTooth.ToothNumber)
            End If
        Next

    End Sub

    Private Sub cboTeeth_EditValueChanged(sender As Object, e As EventArgs) Handles cboTeeth.EditValueChanged
        RaiseEvent EditValueChanged(sender, e)
    End Sub

    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden), _
        System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property SelectedTeeth As Object
        Get
            Return Me.cboTeeth.EditValue
        End Get
    End Property

    Private _LabelText As String = "Label"
    <System.ComponentModel.Localizable(True)> _
    Public Property LabelText As String
        Get
            Return _LabelText
        End Get
        Set(value As String)
            _LabelText = value
            Me.LabelTitle.Text = value
        End Set
    End Property

    Private Sub FlowLayoutPanelMain_Resize(sender As Object, e As EventArgs) Handles FlowLayoutPanelMain.Resize
        ' Width left on the row after the label and both controls' horizontal margins, e.g. client
        ' 400, label 100, four margins of 3 gives 288.
        Dim posibleWidth As Integer = Me.FlowLayoutPanelMain.ClientSize.Width - _
                                    Me.LabelTitle.Width - _
                                    Me.LabelTitle.Margin.Left - _
                                    Me.LabelTitle.Margin.Right - _
                                    Me.cboTeeth.Margin.Left - _
                                    Me.cboTeeth.Margin.Right

        ' The editor takes the rest of the row only when that space is wider than its minimum.
        ' Otherwise it falls back to its minimum.
        If posibleWidth > Me.cboTeeth.MinimumSize.Width Then
            Me.cboTeeth.Width = posibleWidth
        Else
            Me.cboTeeth.Width = Me.cboTeeth.MinimumSize.Width
        End If
    End Sub

    Public Sub SetSelectedTeeth(strTeeth As String, clearSelected As Boolean)

        If clearSelected Then Me.cboTeeth.EditValue = Nothing
        ' Clearing runs before this check, so an empty string with clearSelected True only clears,
        ' and with False earlier checks are kept and new ones are added.
        If String.IsNullOrEmpty(strTeeth) Then Exit Sub

        ' Pieces are not trimmed, so in "11, 12" the second piece is " 12" and matches only an
        ' item whose value equals it exactly.
        Dim arrTeeth = strTeeth.Split(",")
        Dim dicSelectedTeeth As Dictionary(Of String, Short) = New Dictionary(Of String, Short)

        For Each strToothNo In arrTeeth
            For Each itmTeeth As DevExpress.XtraEditors.Controls.CheckedListBoxItem In Me.cboTeeth.Properties.Items
                If itmTeeth.Value.Equals(strToothNo) Then
                    itmTeeth.CheckState = CheckState.Checked
                End If
            Next
        Next
    End Sub

    Public Overrides Function ToString() As String
        Dim lstSelectedItems As New List(Of String)

        For Each itmTeeth As DevExpress.XtraEditors.Controls.CheckedListBoxItem In Me.cboTeeth.Properties.Items
            ' Order follows the item list, not the order teeth were set, e.g. items 11, 12, 13
            ' with 13 and 11 checked gives "11,13".
            If itmTeeth.CheckState = CheckState.Checked Then lstSelectedItems.Add(itmTeeth.Value)
        Next

        Dim result As String = Nothing
        If lstSelectedItems.Count > 0 Then
            result = String.Join(",", lstSelectedItems.ToArray())
        End If

        ' Nothing, not an empty string, when no item is checked.
        Return result
    End Function

    Public Event EditValueChanged(sender As Object, e As EventArgs)
End Class
