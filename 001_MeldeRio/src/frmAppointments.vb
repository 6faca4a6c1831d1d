Imports MainWrk
''' <summary>The appointment book window (PubFrmAsthenisRandevou), hosting ctlAppointments.</summary>
Public Class frmAppointments
    Implements IRandevou

    ''' <summary>
    ''' Backing field for RandevouLocked; the window starts unlocked.
    ''' </summary>
    Private m_RandevouLocked As Boolean = False

    ''' <summary>Reloads the appointments shown, and the recalls list when asked.</summary>
    Public Sub LoadRandevou(ByVal ReloadAllRecalls As Boolean) Implements IRandevou.LoadRandevou
        CtlAppointments1.LoadSchedulerData(ctlAppointments.enumSchedulerData.Appointments, False, False)
        ' The recalls list is updated only when asked and only while the recalls window is open.
        If ReloadAllRecalls AndAlso PubFrmRecalls IsNot Nothing Then PubFrmRecalls.UpdateGridData(False)
    End Sub

    ''' <summary>While True the appointment timer leaves the appointments alone.</summary>
    Public Property RandevouLocked() As Boolean Implements IRandevou.RandevouLocked
        Get
            Return m_RandevouLocked
        End Get
        Set(ByVal Value As Boolean)
            m_RandevouLocked = Value
        End Set
    End Property

    Private Sub frmAppointments_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Not binds tighter than Or, so the position is saved unless the form is an MDI child
        ' while UIStyle is 0.
        If Not PubObjNINI.Configs("Settings").GetInt("UIStyle", 0) = 0 Or Not Me.IsMdiChild Then PubObjFrm.SaveFormPosition(Me)
        ' The global reference is cleared only if it still points at this instance, so a newer
        ' window opened since is kept.
        If PubFrmAsthenisRandevou Is Me Then PubFrmAsthenisRandevou = Nothing
    End Sub

    Private Sub frmAppointments_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The scheduler layout is saved while closing, before the control is disposed.
        CtlAppointments1.SaveSchedulerLayout()
    End Sub

    Private Sub frmAppointments_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PubObjFrm.LoadFormPosition(Me)
    End Sub
End Class
