Imports MainWrk
''' <summary>The practice's (doctor's) details (PubFrmPractice), stored through cPracticeInfo.</summary>
Public Class frmPracticeInfo

    ''' <summary>
    ''' Made by InitControlValues and reused by btnSave_Click, so InitControlValues must run before
    ''' the details can be saved.
    ''' </summary>
    Private PracticeInfo As cPracticeInfo
    ''' <summary>
    ''' True only while InitControlValues copies values into the text boxes, so the TextChanged
    ''' events this raises don't count as edits.
    ''' </summary>
    Private mblnLoading As Boolean

    ''' <summary>Reads the practice's details from the database into the form.</summary>
    Public Sub InitControlValues()
        mblnLoading = True
        PracticeInfo = New cPracticeInfo(PubObjDB)
        PracticeInfo.LoadPracticeInfoData()
        With PracticeInfo
            txtOnoma.Text = .Onoma
            txtEponimo.Text = .Eponimo
            txtEidikotita.Text = .Eidikotita
            txtDieftinsi.Text = .Dieftinsi
            txtNomosPerioxi.Text = .NomosPerioxi
            txtPoli.Text = .Poli
            txtTK.Text = .TK
            txtEMail.Text = .EMail
            txtIstoselida.Text = .Istoselida
            txtAFM.Text = .AFM
            txtAlla.Text = .Alla
        End With
        mblnLoading = False
        ' Save starts disabled after loading; its Enabled state serves as the form's
        ' unsaved-changes flag.
        btnSave.Enabled = False
    End Sub

    Private Sub DataChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOnoma.TextChanged, txtEponimo.TextChanged, txtEidikotita.TextChanged, txtDieftinsi.TextChanged, txtNomosPerioxi.TextChanged, txtPoli.TextChanged, txtTK.TextChanged, txtEMail.TextChanged, txtIstoselida.TextChanged, txtAFM.TextChanged, txtAlla.TextChanged
        ' Any edit made outside loading enables Save, which also makes closing ask first.
        If Not mblnLoading Then btnSave.Enabled = True
    End Sub

    ''' <summary>Stores the details; the program's copy (PubPracticeInfo) is read again.</summary>
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            Cursor.Current = Cursors.WaitCursor
            With PracticeInfo
                .Onoma = txtOnoma.Text
                .Eponimo = txtEponimo.Text
                .Eidikotita = txtEidikotita.Text
                .Dieftinsi = txtDieftinsi.Text
                .NomosPerioxi = txtNomosPerioxi.Text
                .Poli = txtPoli.Text
                .TK = txtTK.Text
                .EMail = txtEMail.Text
                .Istoselida = txtIstoselida.Text
                .AFM = txtAFM.Text
                .Alla = txtAlla.Text
                .ApothikefsiStoixeiwn()
            End With
            ' The program-wide copy is reloaded from the database so it shows the stored details;
            ' this is skipped when that copy doesn't exist.
            If PubPracticeInfo IsNot Nothing Then PubPracticeInfo.LoadPracticeInfoData()
            ' Disabling Save here marks the details as saved, so closing no longer asks.
            btnSave.Enabled = False
        Catch ex As Exception
            ' On failure Save stays enabled, so the edits remain pending and closing still asks.
            PubObjErr.ShowBadError(ex, rm.GetString("CANNOT_SAVE"))
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmPracticeInfo_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only with pending edits: No, the default button, cancels the close, while Yes closes and
        ' drops the edits.
        If btnSave.Enabled AndAlso MsgBox(rm.GetString("Q_SAVE_CLOSE_WINDOW"), MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, PubAppName) = MsgBoxResult.No Then e.Cancel = True
    End Sub

    Private Sub frmPracticeInfo_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Not binds looser than =, so the position is skipped only for an MDI child while the
        ' UIStyle setting is 0.
        If Not PubObjNINI.Configs("Settings").GetInt("UIStyle", 0) = 0 Or Not Me.IsMdiChild Then PubObjFrm.SaveFormPosition(Me)
        ' Clears the program-wide reference to this window once it has closed.
        PubFrmPractice = Nothing
    End Sub

    Private Sub frmPracticeInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PubObjFrm.LoadFormPosition(Me)
    End Sub
End Class
