Imports MainWrk
''' <summary>
''' Edits one recall of a patient (objRecall): its date, notes and whether the patient was
''' recalled. Saving inserts or modifies it and reloads the recalls of the patient form that
''' opened it (CallerForm).
''' </summary>
Public Class frmRecall

    Public Property objRecall As cRecall
    Public Property CallerForm As frmAsthenis

    Private mblnNewRecord As Boolean
    Private mblnDataSaved As Boolean = True

    ''' <summary>True for a recall not yet stored: Save inserts it.</summary>
    Public Property NewRecord() As Boolean
        Get
            Return mblnNewRecord
        End Get
        Set(ByVal Value As Boolean)
            mblnNewRecord = Value
            If Value Then
                dtRecallDate.DateTime = Date.Today
                txtRecallNotes.Text = ""
                chRecalled.Checked = False
                ' A new recall is unsaved from the start.
                DataSaved = False
            End If
        End Set
    End Property

    ''' <summary>False while there are unsaved changes (Save enabled, closing asks first).</summary>
    Public Property DataSaved() As Boolean
        Get
            Return mblnDataSaved
        End Get
        Set(ByVal Value As Boolean)
            mblnDataSaved = Value
            btnSave.Enabled = Not Value
        End Set
    End Property

    ''' <summary>Shows objRecall in the form.</summary>
    Public Sub FillFormWithObjectData()
        With objRecall
            dtRecallDate.DateTime = .RecallDate
            txtRecallNotes.Text = .RecallNotes
            chRecalled.Checked = .Recalled
        End With
    End Sub

    Private Sub FillObjectWithData()
        With objRecall
            .RecallDate = dtRecallDate.DateTime
            .RecallNotes = txtRecallNotes.Text
            .Recalled = chRecalled.Checked
        End With
    End Sub

    Private Sub DataChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtRecallDate.EditValueChanged, txtRecallNotes.TextChanged, chRecalled.CheckedChanged
        DataSaved = False
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            Cursor.Current = Cursors.WaitCursor
            FillObjectWithData()
            If NewRecord Then
                objRecall.Insert()
                mblnNewRecord = False
            Else
                objRecall.Modify()
            End If
            DataSaved = True
            If CallerForm IsNot Nothing Then CallerForm.LoadRecalls(True)
            Me.Close()
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmRecall_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' No, the default, keeps the window open; Yes closes without saving.
        If Not DataSaved AndAlso MsgBox(rm.GetString("Q_SAVE_CLOSE_WINDOW"), MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, PubAppName) = MsgBoxResult.No Then e.Cancel = True
    End Sub

    Private Sub frmRecall_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        PubObjFrm.SaveFormPosition(Me)
    End Sub

    Private Sub frmRecall_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PubObjFrm.LoadFormPosition(Me)
        Me.Text = rm.GetString("RECALLS")
    End Sub
End Class
