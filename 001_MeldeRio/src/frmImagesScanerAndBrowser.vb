' Hosts the image scan-and-browse control in a window that restores its position on load and saves
' it on close. Closing is refused with a beep while the control's file-adding background worker is
' busy.
Imports DevExpress.XtraEditors
Public Class frmImagesScanerAndBrowser
    Inherits DevExpress.XtraEditors.XtraForm
    Private Sub frmImagesScanerAndBrowser_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        PubObjFrm.SaveFormPosition(Me)
        ' Cleared so the shared reference no longer holds this closed form.
        PubFrmImgAndScan = Nothing
    End Sub

    Private Sub frmImagesScanerAndBrowser_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If CtlImageScanAndBrowse1.BackgroundWorkerFileAdd.IsBusy Then
            Beep()
            e.Cancel = True
        End If
    End Sub
    Private Sub frmImagesScanerAndBrowser_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            PubObjFrm.LoadFormPosition(Me)
        Catch oExcept As Exception
            PubObjErr.ShowBadError(oExcept, "")
        End Try
    End Sub
End Class
