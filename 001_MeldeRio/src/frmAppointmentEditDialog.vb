' Provides the modal editor for one scheduler appointment, working through a
' MyAppointmentFormController that holds the edited values until btnOK calls ApplyChanges. The
' constructor fills the combos, copies the controller's values into the editors under a suspend
' counter so the date and time handlers stay quiet, then sets the title, the defaults and the
' saved flag. Date and time edits flow straight back to the controller, with invalid end values
' reverted. Any edit clears DataSaved, which enables OK and makes closing ask first. Saving or
' deleting also refreshes any open frmAsthenis showing the same EpilegmenosAsthenis.
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.UI
Imports DevExpress.XtraEditors.Controls
Imports MainWrk
Imports MainWrk.modEnums

Public Class frmAppointmentEditDialog
    Implements MainWrk.IEpilogiAstheni

#Region "Variables"
    Private control As SchedulerControl
    Private apt As Appointment
    Private openRecurrenceForm As Boolean = False

    ''' <summary>
    ''' Nesting depth of SuspendUpdate calls; while it is above zero, the date, time and interval
    ''' handlers return early.
    ''' </summary>
    Private suspendUpdateCount As Integer
    ''' <summary>
    ''' Label dataset from the caller; it feeds the label combo and the FindByID lookups when
    ''' saving.
    ''' </summary>
    Private AppointmentLabels As MainWrk.dsAppointmentLabels

    Private m_EpilegmenosAsthenis As MainWrk.cAsthenis
    ''' <summary>
    ''' Holds the appointment's values while editing; nothing reaches the appointment until
    ''' ApplyChanges or DeleteAppointment.
    ''' </summary>
    Private controller As MyAppointmentFormController
    ''' <summary>
    ''' Read by FormClosing to decide whether to ask before closing; set through DataSaved so btnOK
    ''' stays in step.
    ''' </summary>
    Private m_blnDataSaved As Boolean
#End Region

    ''' <summary>
    ''' The intCaller argument is not read by either accessor, so every Source value gets and sets
    ''' the same field.
    ''' </summary>
    Public Property EpilegmenosAsthenis(Optional ByVal intCaller As MainWrk.modEnums.Source = MainWrk.modEnums.Source.NotSpecified) As MainWrk.cAsthenis Implements MainWrk.IEpilogiAstheni.EpilegmenosAsthenis
        Get
            EpilegmenosAsthenis = m_EpilegmenosAsthenis
        End Get
        Set(ByVal Value As MainWrk.cAsthenis)
            m_EpilegmenosAsthenis = Value
            Try
                If Value IsNot Nothing Then
                    ' Writing the text box raises TextChanged, so any assignment marks the dialog
                    ' unsaved through _DataChanged_.
                    txtOnomateponimo.Text = m_EpilegmenosAsthenis.Eponimo & " " & m_EpilegmenosAsthenis.Onoma
                    ' The cast needs the assigned object to implement IKlironomos2; a failed cast
                    ' lands in the Catch and is reported.
                    If CType(EpilegmenosAsthenis(Source.FromAsthenis), IKlironomos2).TheraponIatros > 0 Then
                        ' Fills the provider only while the placeholder (Id -1) is selected, so a
                        ' provider already chosen is kept. The combo must already be loaded, since
                        ' a Nothing SelectedItem would throw here.
                        If CType(cboProvider.SelectedItem, GenLib.cGeneralObject).Id = -1 Then SelectItemInCombo(CType(EpilegmenosAsthenis(Source.FromAsthenis), IKlironomos2).TheraponIatros, cboProvider)
                    End If
                Else
                    txtOnomateponimo.Text = rm.GetString("CLICK_HERE_SELECT_PATIENT")
                End If
            Catch ex As Exception
                PubObjErr.ShowBadError(ex)
            End Try
        End Set
    End Property

    Private Sub txtOnomateponimo_ButtonPressed(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtOnomateponimo.ButtonPressed
        ' The Delete-kind button clears the value, which puts the CLICK_HERE_SELECT_PATIENT prompt
        ' back in the text box.
        If (e.Button.Kind = ButtonPredefines.Delete) Then EpilegmenosAsthenis(Source.Nothing) = Nothing
    End Sub
    Private Sub txtOnomateponimo_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtOnomateponimo.MouseClick
        Try
            Dim btnEdit As DevExpress.XtraEditors.ButtonEdit = TryCast(sender, DevExpress.XtraEditors.ButtonEdit)
            Dim vinfo As DevExpress.XtraEditors.ViewInfo.ButtonEditViewInfo = TryCast(btnEdit.GetViewInfo, DevExpress.XtraEditors.ViewInfo.ButtonEditViewInfo)
            ' Hit-testing the click point limits the list form to clicks that land on one of the
            ' editor's buttons, not on the text area.
            Dim hi As DevExpress.XtraEditors.ViewInfo.EditHitInfo = vinfo.CalcHitInfo(New Point(e.X, e.Y))
            If hi.HitTest = DevExpress.XtraEditors.ViewInfo.EditHitTest.Button Then
                System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                Dim frm As New frmListAstheneis
                ' Hands this dialog to the list form as ICaller; this form implements
                ' IEpilogiAstheni, whose setter updates the text box.
                frm.ICaller = Me
                frm.StartPosition = FormStartPosition.CenterScreen
                frm.CtlListAstheneis1.InitControl(MainWrk.modEnums.ListType.AstheneisAppointments)
                frm.ShowDialog()
                frm.Dispose()
            End If
        Catch ex As Exception
            PubObjErr.ShowBadError(ex)
        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Sub

#Region "Properties"
    Protected ReadOnly Property Appointments() As AppointmentStorage
        Get
            Return control.Storage.Appointments
        End Get
    End Property


    ''' <summary>
    ''' True while any SuspendUpdate call is unmatched, so nested suspensions are handled.
    ''' </summary>
    Protected ReadOnly Property IsUpdateSuspended() As Boolean
        Get
            Return suspendUpdateCount > 0
        End Get
    End Property
#End Region
    Public Sub New(ByVal control As SchedulerControl, ByVal apt As Appointment, ByVal openRecurrenceForm As Boolean, ByRef dsAppointmentLabels As MainWrk.dsAppointmentLabels)

        Me.openRecurrenceForm = openRecurrenceForm
        Me.controller = New MyAppointmentFormController(control, apt)
        Me.apt = apt
        Me.control = control
        AppointmentLabels = dsAppointmentLabels
        ' Suspends while the designer code runs so values it assigns don't reach the date and time
        ' handlers.
        SuspendUpdate()
        InitializeComponent()
        ResumeUpdate()
        ' Must run before UpdateForm: SelectComboKatastasi, SelectComboLabel and the
        ' EpilegmenosAsthenis setter all read the combo items loaded here.
        InitForm()
        UpdateForm()
        If controller.IsNewAppointment Then
            Me.Text = rm.GetString("NEW_APT")
            ' Index 0 is Pending, the first status added by LoadKatastaseisRandevouStoCombo.
            If cboKatastasi.SelectedIndex < 0 Then cboKatastasi.SelectedIndex = 0
            btnDelete.Enabled = False
            ChkAutoDelete.Checked = PubObjNINI.Configs("Randevou").GetBoolean("RandevouAutoDelete", False)
            ChkAutoKatastasi.Checked = PubObjNINI.Configs("Randevou").GetBoolean("RandevouAutoKatastasi", True)
            ' The owning form must be a frmAppointments; its CtlAppointments1 selection becomes
            ' the default for a new appointment.
            EpilegmenosAsthenis(Source.ToAsthenis) = CType(control.FindForm, frmAppointments).CtlAppointments1.EpilegmenosAsthenis(Source.FromAsthenis)
            ' UpdateForm and the line above raised change events that cleared the flag, so it is
            ' reset. Writing the field directly, not DataSaved, leaves btnOK enabled while closing
            ' unedited asks nothing.
            m_blnDataSaved = True
        Else
            Me.Text = rm.GetString("APT")
            ' Goes through the property so btnOK starts disabled until the first edit.
            DataSaved = True
        End If
    End Sub
    Private Sub InitForm()
        LoadKatastaseisRandevouStoCombo()
        txtOnomateponimo.Properties.Buttons(0).ToolTip = rm.GetString("REMOVE_DEFAULT")
        txtOnomateponimo.ToolTip = rm.GetString("CLICK_HERE_SELECT_PATIENT_2")
        LoadOperatoriesInCombo()
        LoadProvidersInCombo()
        LoadLabelsInImageCombo()
    End Sub

    Private Sub LoadLabelsInImageCombo()
        Dim SmallImages As New DevExpress.Utils.ImageCollection()
        cboLabel.Properties.SmallImages = SmallImages

        'Add entry for no label
        Dim item As New ImageComboBoxItem(rm.GetString("WITHOUT_SELECTION"))
        ' A Nothing value marks "no label"; btnOK then stores DBNull for the label color and name.
        item.Value = Nothing
        cboLabel.SelectedIndex = cboLabel.Properties.Items.Add(item)

        'Add all labels
        For Each row As dsAppointmentLabels.APPOINTMENT_LABELSRow In AppointmentLabels.APPOINTMENT_LABELS
            item = New ImageComboBoxItem(row.NAME)
            item.Value = row.ID

            'Create image for the label
            Dim height As Single = 14.0F
            Dim width As Single = 16.0F
            ' Each label gets a 16x14 swatch: a 1-pixel dark gray border drawn at 0,0 to 15,13,
            ' and the label's ARGB COLOR filling the inner 14x12 from 1,1.
            Dim bmp As New System.Drawing.Bitmap(CInt(width), CInt(height))
            Dim g As System.Drawing.Graphics = Graphics.FromImage(bmp)

            g.DrawRectangle(System.Drawing.Pens.DarkGray, 0.0F, 0.0F, width - 1, height - 1)
            Using brush As New System.Drawing.SolidBrush(System.Drawing.Color.FromArgb(row.COLOR))
                g.FillRectangle(brush, 1.0F, 1.0F, width - 2, height - 2)
            End Using
            g.Dispose()
            SmallImages.AddImage(bmp)
            ' Pairs the item with the image just added; the placeholder item has no image.
            item.ImageIndex = SmallImages.Images.Count - 1

            cboLabel.Properties.Items.Add(item)
        Next
    End Sub

    Private Sub SelectComboLabel(ByVal LabelID As Object)
        For Each item As ImageComboBoxItem In cboLabel.Properties.Items
            ' Object.Equals compares boxed ids by value and also matches Nothing to the
            ' placeholder. The loop does not stop, so the last match wins.
            If Object.Equals(item.Value, LabelID) Then cboLabel.SelectedItem = item
        Next
    End Sub

    ''' <summary>
    ''' Picks the first item whose Timi equals the given value; with no match the selection is left
    ''' as it was.
    ''' </summary>
    Private Sub SelectComboKatastasi(ByVal Katastasi As KatastasiRandevou)
        For i As Integer = 0 To cboKatastasi.Properties.Items.Count - 1
            If CType(cboKatastasi.Properties.Items(i), cKatastasiRandevou).Timi = Katastasi Then
                cboKatastasi.SelectedIndex = i
                Exit For
            End If
        Next
    End Sub

    Private Sub LoadOperatoriesInCombo()
        Dim gcItem As GenLib.cGeneralObject
        Dim [Operator] As New MainWrk.cProvider
        [Operator].ID = -1
        [Operator].Name = rm.GetString("WITHOUT_SELECTION")
        gcItem = New GenLib.cGeneralObject([Operator].ID, [Operator].Name)
        gcItem.Obj = [Operator]
        ' The placeholder with Id -1 is selected first, so it stays selected when no resource
        ' matches the appointment.
        cboOperatory.SelectedIndex = cboOperatory.Properties.Items.Add(gcItem)

        For Each resource As Resource In control.Storage.Resources.Items
            ' Only resources whose PROVIDERTYPE is 1 or 2 go in this combo. CInt turns a Nothing
            ' field into 0, which would place that resource in the provider combo instead.
            If CInt(resource.CustomFields("PROVIDERTYPE")) = 1 OrElse CInt(resource.CustomFields("PROVIDERTYPE")) = 2 Then
                gcItem = New GenLib.cGeneralObject(resource.Id, resource.Caption)
                gcItem.Obj = resource
                Dim n As Integer = cboOperatory.Properties.Items.Add(gcItem)
                Dim id As Object
                For Each id In controller.ResourceIds
                    If (resource.Id).Equals(id) Then
                        ' Selects a resource the appointment already uses; if several match, the
                        ' last one added wins.
                        cboOperatory.SelectedIndex = n
                        Exit For
                    End If
                Next id
            End If
        Next resource

        ' A count of 1 means only the placeholder was added, so the layout item is hidden.
        If cboOperatory.Properties.Items.Count = 1 Then
            LayoutControlItemOperatory.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Else
            LayoutControlItemOperatory.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If
    End Sub

    Private Sub LoadProvidersInCombo()
        Dim gcItem As GenLib.cGeneralObject
        Dim Provider As New MainWrk.cProvider
        Provider.ID = -1
        Provider.Name = rm.GetString("WITHOUT_SELECTION")
        gcItem = New GenLib.cGeneralObject(Provider.ID, Provider.Name)
        gcItem.Obj = Provider
        cboProvider.SelectedIndex = cboProvider.Properties.Items.Add(gcItem)

        For Each resource As Resource In control.Storage.Resources.Items
            ' Complements the operatory filter: PROVIDERTYPE 0 or 3 goes here, with the same
            ' placeholder, preselection and hiding rules.
            If CInt(resource.CustomFields("PROVIDERTYPE")) = 0 OrElse CInt(resource.CustomFields("PROVIDERTYPE")) = 3 Then
                gcItem = New GenLib.cGeneralObject(resource.Id, resource.Caption)
                gcItem.Obj = resource
                Dim n As Integer = cboProvider.Properties.Items.Add(gcItem)
                Dim id As Object
                For Each id In controller.ResourceIds
                    If (resource.Id).Equals(id) Then
                        cboProvider.SelectedIndex = n
                        Exit For
                    End If
                Next id
            End If
        Next resource

        If cboProvider.Properties.Items.Count = 1 Then
            LayoutControlItemProvider.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Else
            LayoutControlItemProvider.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If
    End Sub

    Private Sub LoadKatastaseisRandevouStoCombo()
        Dim Katastasi As New cKatastasiRandevou
        Dim Katastasi2 As New cKatastasiRandevou
        Dim Katastasi3 As New cKatastasiRandevou
        Dim Katastasi4 As New cKatastasiRandevou
        Dim Katastasi5 As New cKatastasiRandevou

        ' The add order sets the indexes: Pending 0, Done 1, NoArrive 2, Note 3, Other 4.
        Katastasi.Perigrafi = rm.GetString("PENDING")
        Katastasi.Timi = KatastasiRandevou.Pending
        cboKatastasi.Properties.Items.Add(Katastasi)

        Katastasi2.Perigrafi = rm.GetString("COMPLETED")
        Katastasi2.Timi = KatastasiRandevou.Done
        cboKatastasi.Properties.Items.Add(Katastasi2)

        Katastasi3.Perigrafi = rm.GetString("NO_ARRIVE")
        Katastasi3.Timi = KatastasiRandevou.NoArrive
        cboKatastasi.Properties.Items.Add(Katastasi3)

        Katastasi4.Perigrafi = rm.GetString("NOTE")
        Katastasi4.Timi = KatastasiRandevou.Note
        cboKatastasi.Properties.Items.Add(Katastasi4)

        Katastasi5.Perigrafi = rm.GetString("APO_OUTLOOK")
        Katastasi5.Timi = KatastasiRandevou.Other
        cboKatastasi.Properties.Items.Add(Katastasi5)

    End Sub

    ''' <summary>
    ''' Colors each list entry by status; keep this mapping in step with
    ''' cboKatastasi_SelectedIndexChanged, which colors the closed editor.
    ''' </summary>
    Private Sub cboKatastasi_DrawItem(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.ListBoxDrawItemEventArgs) Handles cboKatastasi.DrawItem
        Dim row As cKatastasiRandevou = CType(e.Item, cKatastasiRandevou)
        Select Case row.Timi
            Case KatastasiRandevou.Other
                e.Appearance.ForeColor = System.Drawing.Color.CornflowerBlue
            Case KatastasiRandevou.NoArrive
                e.Appearance.ForeColor = System.Drawing.Color.Orange
            Case KatastasiRandevou.Pending
                e.Appearance.ForeColor = System.Drawing.Color.Red
            Case KatastasiRandevou.Done
                e.Appearance.ForeColor = System.Drawing.Color.Green
            Case KatastasiRandevou.Note
                e.Appearance.ForeColor = System.Drawing.Color.Gray
        End Select
    End Sub

    Private Sub cboKatastasi_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboKatastasi.SelectedIndexChanged
        Dim ctrColor As System.Drawing.Color

        ' Requires a selected item; with SelectedIndex at -1 the cast yields Nothing and row.Timi
        ' would throw.
        Dim row As cKatastasiRandevou = CType(cboKatastasi.SelectedItem, cKatastasiRandevou)
        Select Case row.Timi
            Case KatastasiRandevou.Other
                ctrColor = System.Drawing.Color.CornflowerBlue
            Case KatastasiRandevou.NoArrive
                ctrColor = System.Drawing.Color.Orange
            Case KatastasiRandevou.Pending
                ctrColor = System.Drawing.Color.Red
            Case KatastasiRandevou.Done
                ctrColor = System.Drawing.Color.Green
            Case KatastasiRandevou.Note
                ctrColor = System.Drawing.Color.Gray
        End Select

        cboKatastasi.ForeColor = ctrColor
    End Sub

    Private Sub dtStart_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtStart.EditValueChanged
        If IsUpdateSuspended Then Return
        ' Date part from the date editor plus time of day from the time editor; for example 3
        ' March and 10:30 give 3 March 10:30.
        controller.DisplayStart = dtStart.DateTime.Date + timeStart.Time.TimeOfDay
        ' Rewrites all four date and time editors from the controller, so any change the
        ' controller made to the end shows at once.
        UpdateIntervalControls()
    End Sub

    Private Sub timeStart_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timeStart.EditValueChanged
        If IsUpdateSuspended Then Return
        controller.DisplayStart = dtStart.DateTime.Date + timeStart.Time.TimeOfDay
        UpdateIntervalControls()
    End Sub

    Private Sub timeEnd_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timeEnd.EditValueChanged
        If IsUpdateSuspended Then Return
        ' For example, with start 10:00 and end typed as 09:30 on the same day the check fails and
        ' the editor goes back to the controller's end time.
        If IsIntervalValid() Then
            controller.DisplayEnd = dtEnd.DateTime.Date + timeEnd.Time.TimeOfDay
        Else
            ' Reverting raises this handler again; the restored value passes the check and writes
            ' the same end back.
            timeEnd.EditValue = New DateTime(controller.DisplayEnd.TimeOfDay.Ticks)
        End If
    End Sub

    Private Sub dtEnd_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtEnd.EditValueChanged
        If IsUpdateSuspended Then Return
        If IsIntervalValid() Then
            controller.DisplayEnd = dtEnd.DateTime.Date + timeEnd.Time.TimeOfDay
        Else
            dtEnd.EditValue = controller.DisplayEnd.Date
        End If
    End Sub

    Private Function IsIntervalValid() As Boolean
        ' Unlike the other handlers, this adds the time of day to the full DateTime without taking
        ' .Date.
        Dim startDate As DateTime = dtStart.DateTime + timeStart.Time.TimeOfDay
        Dim endDate As DateTime = dtEnd.DateTime + timeEnd.Time.TimeOfDay
        Dim isValid As Boolean = (endDate >= startDate)
        Return isValid
    End Function

    Private Sub checkAllDay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkAllDay.CheckedChanged
        ' Updated even while suspended, so the controller follows the checkbox while UpdateForm
        ' loads it; UpdateIntervalControls then hides and disables the time editors for all-day
        ' appointments.
        controller.AllDay = checkAllDay.Checked
        If Not IsUpdateSuspended Then
            UpdateAppointmentStatus()
        End If
        UpdateIntervalControls()
    End Sub

    Protected Sub SuspendUpdate()
        suspendUpdateCount += 1
    End Sub
    Protected Sub ResumeUpdate()
        ' Never goes below zero, so an extra ResumeUpdate can't leave updates suspended.
        If suspendUpdateCount > 0 Then suspendUpdateCount -= 1
    End Sub

    Private Sub UpdateForm()
        SuspendUpdate()
        Try
            ' The inner Try reports a load failure and carries on; the outer Finally makes sure
            ' the suspension is always released.
            Try
                txtSimioseis.EditValue = controller.Subject
                dtStart.DateTime = controller.DisplayStart.Date
                dtEnd.DateTime = controller.DisplayEnd.Date
                timeStart.Time = New DateTime(controller.DisplayStart.TimeOfDay.Ticks)
                timeEnd.Time = New DateTime(controller.DisplayEnd.TimeOfDay.Ticks)
                checkAllDay.Checked = controller.AllDay
                txtArVivliouAsthenwn.Text = controller.CustomArVivliouAsthenwn
                ' Runs after InitForm has filled cboProvider, which the setter reads to fill in a
                ' default provider.
                EpilegmenosAsthenis(Source.ToAsthenis) = controller.CustomAsthenis
                SelectComboKatastasi(controller.CustomKatastasi)
                SelectComboLabel(controller.CustomLabelID)
                ChkAutoDelete.Checked = controller.CustomAutoDelete
                ChkAutoKatastasi.Checked = controller.CustomAutoKatastasi
            Catch ex As Exception
                PubObjErr.ShowBadError(ex)
            End Try
        Finally
            ResumeUpdate()
        End Try

        ' Called after ResumeUpdate because it does nothing while suspended; it also sets the time
        ' editors' visibility for AllDay.
        UpdateIntervalControls()
    End Sub

    Protected Overridable Sub UpdateIntervalControls()
        ' Skips re-entry: the editor writes below raise EditValueChanged, which would call back
        ' into this method.
        If IsUpdateSuspended Then Return
        SuspendUpdate()
        Try
            dtStart.EditValue = controller.DisplayStart.Date
            dtEnd.EditValue = controller.DisplayEnd.Date
            timeStart.EditValue = New DateTime(controller.DisplayStart.TimeOfDay.Ticks)
            timeEnd.EditValue = New DateTime(controller.DisplayEnd.TimeOfDay.Ticks)
            timeStart.Visible = Not controller.AllDay
            timeEnd.Visible = Not controller.AllDay
            timeStart.Enabled = Not controller.AllDay
            timeEnd.Enabled = Not controller.AllDay
        Finally
            ResumeUpdate()
        End Try
    End Sub

    Private Sub UpdateAppointmentStatus()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            ' When the controller reports an unresolved conflict, nothing is saved and the dialog
            ' stays open.
            If Not controller.IsConflictResolved() Then Exit Sub

            controller.Subject = TryCast(txtSimioseis.EditValue, String)
            controller.AllDay = checkAllDay.Checked
            controller.DisplayStart = dtStart.DateTime.Date + timeStart.Time.TimeOfDay
            controller.DisplayEnd = dtEnd.DateTime.Date + timeEnd.Time.TimeOfDay

            controller.CustomSimeioseis = txtSimioseis.Text
            controller.CustomArVivliouAsthenwn = txtArVivliouAsthenwn.Text
            controller.CustomKatastasi = CType(cboKatastasi.SelectedItem, cKatastasiRandevou).Timi
            ' Nothing when the placeholder is selected; otherwise the label id, used below to copy
            ' the color and name.
            controller.CustomLabelID = cboLabel.EditValue
            If Not cboLabel.EditValue Is Nothing Then
                controller.CustomLabelColor = AppointmentLabels.APPOINTMENT_LABELS.FindByID(cboLabel.EditValue).COLOR()
                controller.CustomLabelName = AppointmentLabels.APPOINTMENT_LABELS.FindByID(cboLabel.EditValue).NAME()
            Else
                controller.CustomLabelColor = DBNull.Value
                controller.CustomLabelName = DBNull.Value
            End If

            controller.CustomAsthenis = EpilegmenosAsthenis(Source.FromAsthenis)
            ' Placeholder entries have Id -1, so the checks below only pass real resources.
            Dim lProvider As Integer = CType(cboProvider.SelectedItem, GenLib.cGeneralObject).Id
            Dim lOperator As Integer = CType(cboOperatory.SelectedItem, GenLib.cGeneralObject).Id

            ' Batches the clear and adds into one change on the resource id list.
            controller.ResourceIds.BeginUpdate()
            controller.ResourceIds.Clear()
            ' For example, provider 7 with the operatory placeholder leaves ResourceIds holding
            ' only 7.
            If lProvider > 0 Then
                controller.ResourceIds.Add(lProvider)
            End If
            If lOperator > 0 Then
                controller.ResourceIds.Add(lOperator)
            End If
            controller.ResourceIds.EndUpdate()
            controller.CustomAutoDelete = ChkAutoDelete.Checked
            controller.CustomAutoKatastasi = ChkAutoKatastasi.Checked
            ' Pushes all values above into the appointment; the steps before only fill the
            ' controller.
            controller.ApplyChanges()
            UpdateFrmAsthenis()
            ' Only the AutoKatastasi choice is stored as the next default; the AutoDelete default
            ' is only read, in the constructor.
            PubObjNINI.Configs("Randevou").Set("RandevouAutoKatastasi", ChkAutoKatastasi.Checked)
            DataSaved = True
            Me.Close()
        Catch ex As Exception
            PubObjErr.ShowBadError(ex)
        End Try
    End Sub

    Public Property DataSaved() As Boolean
        Get
            Return m_blnDataSaved
        End Get
        Set(ByVal value As Boolean)
            ' btnOK is enabled only while there are unsaved edits.
            m_blnDataSaved = value
            btnOK.Enabled = Not value
        End Set
    End Property

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim ans As Integer
        Try
            ' Button2 makes No the default answer.
            ans = MessageBox.Show(rm.GetString("Q_DEL_APPOINT_SURE"), rm.GetString("DEL_APPOINT"), MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
            If ans = Windows.Forms.DialogResult.Yes Then
                controller.DeleteAppointment()
                UpdateFrmAsthenis()
                DataSaved = True
                Me.Close()
            End If
        Catch ex As Exception
            PubObjErr.ShowBadError(ex)
        End Try

    End Sub
    Private Sub UpdateFrmAsthenis()
        ' Refreshes each open frmAsthenis whose objAsthenis has the same ID so its
        ' LoadRandevou(True) call reloads the list after a save or delete.
        If EpilegmenosAsthenis(Source.Nothing) IsNot Nothing Then
            Dim frmX As Form
            For Each frmX In PubFormsCollection
                If TypeOf frmX Is frmAsthenis Then
                    If CType(frmX, frmAsthenis).objAsthenis.ID = EpilegmenosAsthenis(Source.Nothing).ID Then
                        CType(frmX, frmAsthenis).LoadRandevou(True)
                    End If
                End If
            Next
        End If

    End Sub


    ''' <summary>
    ''' Any edit clears DataSaved, including the ones made while UpdateForm loads values, because
    ''' this handler ignores the suspend counter.
    ''' </summary>
    Private Sub _DataChanged_(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles dtEnd.EditValueChanged, _
            dtStart.EditValueChanged, _
            timeEnd.EditValueChanged, _
            timeStart.EditValueChanged, _
            txtSimioseis.TextChanged, _
            txtOnomateponimo.TextChanged, _
            cboOperatory.EditValueChanged, _
            cboProvider.EditValueChanged, _
            cboKatastasi.EditValueChanged, _
            ChkAutoKatastasi.CheckedChanged, _
            ChkAutoDelete.CheckedChanged, _
            cboLabel.EditValueChanged, _
            txtArVivliouAsthenwn.TextChanged

        DataSaved = False
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmAppointmentEditDialog_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim msgbx As MsgBoxStyle = MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2
        Dim ans As MsgBoxResult
        ' Asks only when there are unsaved edits. Yes lets the form close; No sets Cancel so the
        ' dialog stays open and the user can press OK.
        If Not DataSaved Then
            ans = MsgBox(rm.GetString("Q_SAVE_CLOSE_WINDOW"), msgbx, PubAppName)
            Select Case ans
                Case MsgBoxResult.Yes
                    e.Cancel = False
                Case MsgBoxResult.No
                    e.Cancel = True
            End Select
        End If
    End Sub

End Class
