Imports DevExpress.XtraScheduler
''' <summary>
''' The appointment book's options (Nini section "Randevou"): work days and hours, which
''' appointments are loaded, and the automatic status and deletion of new appointments. Saving
''' applies them to the appointment book that opened it (ofrmAstheneisRandevou).
''' </summary>
Public Class frmAstheniRandevouOptions

    ''' <summary>
    ''' The appointment book to update after a save; when Nothing, saving only writes the settings.
    ''' </summary>
    Public Property ofrmAstheneisRandevou As ctlAppointments

    ''' <summary>
    ''' Starts True, so closing an untouched form asks nothing.
    ''' </summary>
    Private mblnDataSaved As Boolean = True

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

    ''' <summary>Each work-day box with its key and the WeekDays value stored for a work day (0 for a day off).</summary>
    Private Function WorkDayBoxes() As List(Of Tuple(Of DevExpress.XtraEditors.CheckEdit, String, WeekDays))
        ' The list is built on each call. Reading and saving both walk it, so each box, its key
        ' and its value stay paired in one place.
        Return New List(Of Tuple(Of DevExpress.XtraEditors.CheckEdit, String, WeekDays)) From {
            Tuple.Create(chWorkDayMonday, "WorkDayMonday", WeekDays.Monday),
            Tuple.Create(chWorkDayTuesday, "WorkDayTuesday", WeekDays.Tuesday),
            Tuple.Create(chWorkDayWednesday, "WorkDayWednesday", WeekDays.Wednesday),
            Tuple.Create(chWorkDayThursday, "WorkDayThursday", WeekDays.Thursday),
            Tuple.Create(chWorkDayFriday, "WorkDayFriday", WeekDays.Friday),
            Tuple.Create(chWorkDaySaturday, "WorkDaySaturday", WeekDays.Saturday),
            Tuple.Create(chWorkDaySunday, "WorkDaySunday", WeekDays.Sunday)}
    End Function

    ''' <summary>Shows the saved options, with the defaults the appointment book uses.</summary>
    Public Sub FillFormWithObjectData()
        With PubObjNINI.Configs("Randevou")
            For Each t In WorkDayBoxes()
                ' With no saved value, Monday to Friday default to their non-zero WeekDays value
                ' and Saturday and Sunday to 0. A fresh config therefore shows only weekdays
                ' checked.
                Dim iDefault As Integer = If(t.Item3 = WeekDays.Saturday OrElse t.Item3 = WeekDays.Sunday, 0, CInt(t.Item3))
                ' When reading, only zero versus non-zero matters; the stored value itself is not
                ' compared with the day.
                t.Item1.Checked = .GetInt(t.Item2, iDefault) <> 0
            Next
            ' The work hours default to 8 to 21, the same defaults the appointment book uses.
            spinOrarioEnarksi.EditValue = .GetInt("RandevouOrarioEnarksi", 8)
            spinOrarioLiksi.EditValue = .GetInt("RandevouOrarioLiksi", 21)
            chShowAllAppointments.Checked = .GetBoolean("ShowAllAppointments", True)
            spinHmeresEmfanisis.EditValue = .GetInt("RandevouHmeresEmfanisis", 90)
            chAutoKatastasi.Checked = .GetBoolean("RandevouAutoKatastasi", True)
            chAutoDelete.Checked = .GetBoolean("RandevouAutoDelete", False)
        End With
        ' The days-shown spin matters only when not every appointment is loaded. The same rule is
        ' applied again in DataChanged on every change.
        spinHmeresEmfanisis.Enabled = Not chShowAllAppointments.Checked
    End Sub

    Private Sub DataChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chWorkDayMonday.CheckedChanged, chWorkDayTuesday.CheckedChanged, chWorkDayWednesday.CheckedChanged, chWorkDayThursday.CheckedChanged, chWorkDayFriday.CheckedChanged, chWorkDaySaturday.CheckedChanged, chWorkDaySunday.CheckedChanged, spinOrarioEnarksi.EditValueChanged, spinOrarioLiksi.EditValueChanged, chShowAllAppointments.CheckedChanged, spinHmeresEmfanisis.EditValueChanged, chAutoKatastasi.CheckedChanged, chAutoDelete.CheckedChanged
        spinHmeresEmfanisis.Enabled = Not chShowAllAppointments.Checked
        DataSaved = False
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' The end hour must be later than the start: 8 to 8 is refused and 8 to 9 is accepted.
            ' Nothing is written when it is refused.
            If CInt(spinOrarioLiksi.EditValue) <= CInt(spinOrarioEnarksi.EditValue) Then
                MessageBox.Show(rm.GetString("END_BIG_EQUAL_THAN_START_DATE"), PubAppName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            Cursor.Current = Cursors.WaitCursor
            With PubObjNINI.Configs("Randevou")
                For Each t In WorkDayBoxes()
                    ' A checked box stores its day's WeekDays value and an unchecked one stores 0,
                    ' which matches the non-zero test used when reading.
                    .Set(t.Item2, If(t.Item1.Checked, CInt(t.Item3), 0))
                Next
                .Set("RandevouOrarioEnarksi", CInt(spinOrarioEnarksi.EditValue))
                .Set("RandevouOrarioLiksi", CInt(spinOrarioLiksi.EditValue))
                .Set("ShowAllAppointments", chShowAllAppointments.Checked)
                .Set("RandevouHmeresEmfanisis", CInt(spinHmeresEmfanisis.EditValue))
                .Set("RandevouAutoKatastasi", chAutoKatastasi.Checked)
                .Set("RandevouAutoDelete", chAutoDelete.Checked)
            End With
            ' The options reach the config file before the appointment book is told to reload from
            ' them.
            PubObjNINI.Save()
            DataSaved = True
            ' The book reloads its work days, then its work time, then its data, each step reading
            ' the options just saved.
            If ofrmAstheneisRandevou IsNot Nothing Then
                ofrmAstheneisRandevou.LoadWorkDays()
                ofrmAstheneisRandevou.SetWorkTime(True)
                ofrmAstheneisRandevou.ReloadShedulerData(False)
            End If
            ' DataSaved is already True here, so the FormClosing prompt is skipped.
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

    Private Sub frmAstheniRandevouOptions_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The question appears only with unsaved changes, with No as the default button. No
        ' cancels the close; Yes closes without saving.
        If Not DataSaved AndAlso MsgBox(rm.GetString("Q_SAVE_CLOSE_WINDOW"), MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, PubAppName) = MsgBoxResult.No Then e.Cancel = True
    End Sub

    Private Sub frmAstheniRandevouOptions_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Position is saved on close and restored on load, always, with no UIStyle check.
        PubObjFrm.SaveFormPosition(Me)
    End Sub

    Private Sub frmAstheniRandevouOptions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PubObjFrm.LoadFormPosition(Me)
    End Sub
End Class
