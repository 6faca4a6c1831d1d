Imports MainWrk

''' <summary>
''' The main window's current-patient box, recalls window, silent update check and name-day
''' calendar events.
''' </summary>
Partial Class frmMain

    ''' <summary>The current patient (PubEpilegmenosAsthenis); the patient list in select mode sets it.</summary>
    Public Property EpilegmenosAsthenis(Optional ByVal intCaller As modEnums.Source = modEnums.Source.NotSpecified) As cAsthenis Implements IEpilogiAstheni.EpilegmenosAsthenis
        Get
            Return PubEpilegmenosAsthenis
        End Get
        Set(ByVal value As cAsthenis)
            PubEpilegmenosAsthenis = value
        End Set
    End Property

    ''' <summary>Opens the patient list in select mode; the chosen patient becomes the current one.</summary>
    Private Sub SelectCurrentPatient()
        Dim frm As New frmListAstheneis
        frm.ICaller = Me
        frm.StartPosition = FormStartPosition.CenterScreen
        frm.CtlListAstheneis1.InitControl(modEnums.ListType.ListAstheneisForSelection)
        frm.ShowDialog(Me)
        frm.Dispose()
    End Sub

    ''' <summary>The ellipsis picks the current patient, Delete clears him.</summary>
    Private Sub RepositoryBarSelectedPatient_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryBarSelectedPatient.ButtonPressed
        Try
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
                PubEpilegmenosAsthenis = Nothing
            Else
                SelectCurrentPatient()
            End If
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub

    ''' <summary>A click on the box opens the current patient, or picks one when there is none.</summary>
    Private Sub RepositoryBarSelectedPatient_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RepositoryBarSelectedPatient.MouseUp
        Try
            If e.Button <> MouseButtons.Left Then Exit Sub
            If PubEpilegmenosAsthenis Is Nothing Then
                SelectCurrentPatient()
            Else
                LoadPatient(PubEpilegmenosAsthenis.ID, True, False, Nothing)
            End If
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the recalls window (or reloads it). At start (bStartup) the window closes again when
    ''' there is no recall to show.
    ''' </summary>
    Public Sub EidopoiiseisClick(ByVal bStartup As Boolean)
        If ShowMdiChild(PubFrmRecalls, Me) Then
            PubFrmRecalls.CtlRecalls1.InitControl(bStartup)
        Else
            PubFrmRecalls.UpdateGridData(False)
        End If
    End Sub

    ''' <summary>The silent update check, once after the start.</summary>
    Private Sub tmrCheckForUpdates_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrCheckForUpdates.Tick
        tmrCheckForUpdates.Enabled = False
        Try
            CheckForUpdate(True, Me, False, False)
        Catch ex As Exception
            ' A silent check says nothing when the service can't be reached.
        End Try
    End Sub

    ''' <summary>The name-day calendar's events: on close its window variable is cleared.</summary>
    Private Sub frmEortologioEvents(ByVal sender As Eortologio.frmEortologio, ByVal Gegonos As Eortologio.frmEortologio.Gegonota)
        If Gegonos = Eortologio.frmEortologio.Gegonota.Kleisimo Then PubfrmEortologio = Nothing
    End Sub
End Class
