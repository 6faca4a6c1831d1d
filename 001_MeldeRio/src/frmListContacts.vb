''' <summary>
''' Hosts the contact list control: it restores the saved window position on load, refuses to close
''' until the control is ready, and saves the grid layout and then the window position before
''' clearing the shared form reference.
''' </summary>
Public Class frmListContacts

    Private Sub frmListContacts_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        With PubObjFrm
            ' save the form position unless the UI style is 0 and this form is an MDI child
            If Not (PubObjNINI.Configs("Settings").GetInt("UIStyle", 0) = 0) Or Not Me.IsMdiChild Then
                Call .SaveFormPosition(Me)
            End If
        End With
        PubfrmListContacts = Nothing
    End Sub

    Private Sub frmListContacts_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not CtlListContacts.CtlReady Then
            ' Cancelling keeps the form open, so the layout is never saved from a control that is
            ' not ready.
            e.Cancel = True
            Return
        End If
        Call CtlListContacts.SaveControlLayout()
    End Sub

    Private Sub frmListAppointmentLabels_Leave(sender As Object, e As System.EventArgs) Handles MyBase.Leave
        ' When focus leaves, a row edit with column errors is discarded.
        If CtlListContacts.GridViewListContacts.HasColumnErrors Then CtlListContacts.GridViewListContacts.CancelUpdateCurrentRow()
    End Sub

    Private Sub frmListContacts_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        PubObjFrm.LoadFormPosition(Me)
    End Sub
End Class
