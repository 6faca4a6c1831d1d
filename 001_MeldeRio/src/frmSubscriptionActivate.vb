''' <summary>
''' Checks a subscription serial against a web service and, on success, records and applies the
''' returned licence. Clicking Activate prefills nothing new; it sends the trimmed serial, receives
''' a string array indexed by the constants, and branches on its result code. While the call blocks,
''' the button is hidden, which through its VisibleChanged handler shows the connecting label in its
''' place.
''' </summary>
Public Class frmSubscriptionActivate
#Region " Constants "
    ''' <summary>
    ''' Positions in the array returned by GetSubscription; the result code sits at index 3.
    ''' </summary>
    Private C_NAME As Integer = 0
    Private C_START_DATE As Integer = 1
    Private C_END_DATE As Integer = 2
    Private C_RESULT As Integer = 3
    Private C_ERROR_DESCRIPTION As Integer = 4
    Private C_RESULT_SUCCES As String = "SUCCESS"
    Private C_RESULT_ERROR As String = "ERROR"
    Private C_RESULT_SERIAL_NOT_FOUND As String = "SERIAL_NOT_FOUND"
#End Region
#Region " Members "
    Private WithEvents SubsWS As New rennerix_com_Subscriptions.SubscriptionsWS
#End Region

    Private Sub frmSubscriptionActivate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Prefills the serial from the current licence so the user can activate with one click.
        If PubLicense.ProductID <> "" Then
            txtSerial.Text = PubLicense.ProductID
            btnActivate.Focus()
        End If
    End Sub

    Private Sub btnActivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActivate.Click
        Activate_MeldeRio_License()
    End Sub

    Private Sub Activate_MeldeRio_License()
        Try
            Cursor.Current = Cursors.WaitCursor
            btnActivate.Visible = False
            ' Timeout is in milliseconds, so the call gives up after ten seconds and the exception
            ' reaches the Catch.
            SubsWS.Timeout = 10000
            SubsWS.Credentials = System.Net.CredentialCache.DefaultCredentials
            Dim aSubscriptionValues() As String = SubsWS.GetSubscription(txtSerial.Text.Trim)
            Application.DoEvents()
            If aSubscriptionValues(C_RESULT) = C_RESULT_SUCCES Then
                ' Start and end arrive as text and go through CInt, so non-numeric values throw
                ' and are reported by the Catch.
                PubLicense.CLicense(aSubscriptionValues(C_NAME), txtSerial.Text, CInt(aSubscriptionValues(C_START_DATE)), CInt(aSubscriptionValues(C_END_DATE)), 10)
                ' The end value is an OLE Automation day number, so the licence is unlocked only
                ' while that day is still ahead of now.
                If Date.FromOADate(CInt(aSubscriptionValues(C_END_DATE))) > Date.Now Then
                    'ΕΝΕΡΓΟΠΟΙΗΣΗ SUBSCRIPTION
                    PubLicense.UnlockLicense()
                End If
                PubLicense.LoadProgmanData()
                btnActivate.Enabled = False
                'ΜΗΝΥΜΑ ΕΠΙΤΥΧΙΑΣ ΕΓΚΑΤΑΣΤΑΣΗΣ SUBSCRIPTION
                MessageBox.Show(rm.GetString("SUBSCRIPTION_ACTIVATED"), PubAppName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Clears the alert-suppression setting and saves it so the change persists.
                PubObjNINI.Configs("Settings").Set("DoNotShowSubsrcriptionAlert", False)
                PubObjNINI.Save()
                ShowFrmAboutDialog()
                Me.Close()
            ElseIf aSubscriptionValues(C_RESULT) = C_RESULT_SERIAL_NOT_FOUND Then
                'ΜΗΝΥΜΑ ΠΟΥ ΔΕΝ ΥΠΑΡΧΕΙ SUBSCRIPTION ΜΕ ΑΥΤΟ ΤΟ SERIAL NUMBER
                MessageBox.Show(rm.GetString("SERIAL_NOT_FOUND"), PubAppName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ElseIf aSubscriptionValues(C_RESULT) = C_RESULT_ERROR Then
                MessageBox.Show(String.Format("{0}{1}{2}", rm.GetString("ERROR"), vbCrLf, aSubscriptionValues(C_ERROR_DESCRIPTION)), PubAppName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
            btnActivate.Enabled = True
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            ' Runs on every path, restoring the button and thereby hiding the connecting label
            ' again.
            btnActivate.Visible = True
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub btnActivate_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActivate.VisibleChanged
        ' DoEvents repaints the label before the blocking web call begins.
        lblConnecting.Visible = Not btnActivate.Visible
        Application.DoEvents()
    End Sub
End Class
