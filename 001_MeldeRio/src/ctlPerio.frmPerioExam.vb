' Edits one exam record held in obj: its date, notes and provider. Save copies the controls into
' obj, inserts or updates it, and can copy measurement data from an earlier exam chosen in
' cboExams. It then reports the change to CallerControl. Two flags drive the form: m_blnNewRecord
' picks insert or update, and m_blnDataSaved drives the Save and Delete buttons and the close
' prompt. CallerControl must be assigned before NewRecord is set to True, and
' FillFormWithObjectData loads an existing record into the controls.
Imports MainWrk
Imports GenLib
Imports GenLib.modEnums

Public Class frmPerioExam


    Dim m_blnNewRecord As Boolean
    Dim m_blnDataSaved As Boolean = True
    Dim m_CallerControl As ctlPerio

    Public obj As New cPerioExam


    ''' <summary>
    ''' Setting True retitles the form, disables Delete, marks the data saved and fills cboExams
    ''' from CallerControl.oAsthenis. The copy group is shown only when that patient already has at
    ''' least one exam.
    ''' </summary>
    Public Property NewRecord() As Boolean
        Get
            Return m_blnNewRecord
        End Get
        Set(ByVal Value As Boolean)
            m_blnNewRecord = Value

            If Value = True Then
                Me.Text = rm.GetString("NEW_EXAM")
                btnDelete.Enabled = False
                m_blnDataSaved = True
                If LoadExamsInCombo(CallerControl.oAsthenis.ID) > 0 Then LayoutGrpAntigrafiMetr.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Else
                Me.Text = rm.GetString("EXAM")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Setting True also clears NewRecord, so any later save runs Update rather than Insert.
    ''' Setting False only enables Save.
    ''' </summary>
    Public Property DataSaved() As Boolean
        Get
            Return m_blnDataSaved
        End Get
        Set(ByVal Value As Boolean)
            m_blnDataSaved = Value
            If Value = True Then
                btnSave.Enabled = False
                btnDelete.Enabled = True
                NewRecord = False
            Else
                btnSave.Enabled = True
            End If
        End Set
    End Property

    Public Property CallerControl() As ctlPerio
        Get
            Return m_CallerControl
        End Get
        Set(ByVal value As ctlPerio)
            m_CallerControl = value
        End Set
    End Property

#Region "Form Controls Events"
    ''' <summary>
    ''' Any edit to the date, notes or provider marks the form unsaved, which enables Save and makes
    ''' closing ask first.
    ''' </summary>
    Private Sub _DataChanged_(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles dtExamDate.DateTimeChanged, txtNotes.TextChanged, cboProvider.SelectedIndexChanged
        DataSaved = False
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Save()
    End Sub

    ''' <summary>
    ''' If any step throws, the error is shown through PubObjErr and the form stays open with its
    ''' unsaved state unchanged.
    ''' </summary>
    Public Sub Save()
        Try
            Cursor.Current = Cursors.WaitCursor

            Dim Validation As Validation = ValidateFields()
            If Validation <> Validation.Success Then Exit Try
            FillObjectWithData()

            If NewRecord Then
                obj.Insert()
            Else
                obj.Update()
            End If

            Dim metriseis As New cPerioMetriseisCollection
            metriseis.oDB = PubObjDB
            Dim exam As cGeneralObject = CType(cboExams.SelectedItem, cGeneralObject)
            ' The placeholder item with Id "-1" means no source exam. Each checkbox chooses one
            ' kind of data copied from the selected exam into obj.
            If exam Is Nothing = False AndAlso exam.Id <> "-1" Then _
            metriseis.CopyMetriseis(CType(exam.Obj, cPerioExam), obj, chPD.Checked, chRecession.Checked, chFurcation.Checked, _
                                    chDiagnosis.Checked, chMobility.Checked, chPrognosis.Checked, _
                                    chBleeding.Checked, chCalculus.Checked, chPlaque.Checked, chSuppuration.Checked, chSkipped.Checked)

            CallerControl.LoadPerioExams(obj)
            ' NewRecord still holds its original value here, because DataSaved = True, which
            ' resets it, runs only afterwards.
            If NewRecord Then
                CallerControl.PerioExamAddedCall(obj)
            Else
                CallerControl.PerioExamModifiedCall(obj)
            End If
            ' This must run before Close so that the Closing handler sees the data as saved and
            ' does not prompt.
            DataSaved = True
            Me.Close()
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            Cursor.Current = Cursors.WaitCursor
            ' The form closes only when the caller reports Yes; any other answer leaves it open.
            Dim res = CallerControl.DeletePerioExam(obj)
            If res = System.Windows.Forms.DialogResult.Yes Then
                DataSaved = True
                Me.Close()
            End If
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Function ValidateFields() As Validation
        Dim retVal As Validation = Validation.Success


        Return retVal
    End Function

    Public Sub FillObjectWithData()
        With obj
            .objDB = PubObjDB
            .ExamDate = dtExamDate.DateTime
            .Notes = txtNotes.Text
            ' Reads the provider from the wrapped Obj of the selected combo item, cast to
            ' cProvider.
            .Provider = CType(CType(cboProvider.SelectedItem, cGeneralObject).Obj, cProvider)
            .AstheniID = CInt(CallerControl.oAsthenis.ID)
        End With
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub


    Public Sub FillFormWithObjectData()
        With obj
            dtExamDate.DateTime = .ExamDate
            txtNotes.Text = .Notes
            ' The provider is found in the combo by its ID converted to a string.
            SelectItemInCombo(CStr(.Provider.ID), cboProvider)
        End With
    End Sub

    Private Sub frmPerioExam_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Dim retVal As MsgBoxResult
        Dim Buttons As MsgBoxStyle = MsgBoxStyle.YesNo Or _
        MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2

        ' The prompt appears only while changes are unsaved. Answering No cancels the close; Yes
        ' closes without saving.
        If Not DataSaved Then
            retVal = MsgBox(rm.GetString("Q_SAVE_CLOSE_WINDOW"), Buttons, PubAppName)
            Select Case retVal
                Case MsgBoxResult.No
                    e.Cancel = True
                Case MsgBoxResult.Yes
                    e.Cancel = False
            End Select
        End If

    End Sub

    Private Sub frmPerioExam_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        txtNotes.Select()
    End Sub
#End Region

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If LoadProvidersInCombo(cboProvider, False, False) <= 1 Then
            LayoutProvider.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Clears the combo, then adds and selects a placeholder with ID -1. Each loaded exam follows,
    ''' labelled by its long date plus " - notes" when notes are not empty. The count excludes the
    ''' placeholder: two exams give three items and a return of 2.
    ''' </summary>
    Public Function LoadExamsInCombo(ByVal AstheniID As String) As Integer

        Dim collExams As New cPerioExamsCollection
        cboExams.Properties.Items.Clear()

        collExams.oDB = PubObjDB
        collExams.LoadObjectsInCollection(AstheniID)


        Dim FullText As String
        ' This local variable shadows the form's obj field inside this function.
        Dim obj As cPerioExam

        Dim objNull As New cPerioExam
        objNull.ID = -1
        objNull.Notes = rm.GetString("WITHOUT_SELECTION")

        Dim oGen As New cGeneralObject(CStr(objNull.ID), objNull.Notes)
        oGen.Obj = objNull
        cboExams.SelectedIndex = cboExams.Properties.Items.Add(oGen)

        For Each obj In collExams
            FullText = String.Format("{0}{1}", obj.ExamDate.ToLongDateString, IIf(obj.Notes <> "", " - " & obj.Notes, ""))
            Dim o As New cGeneralObject(CStr(obj.ID), FullText)
            o.Obj = obj
            Dim index As Integer = cboExams.Properties.Items.Add(o)
        Next

        Return collExams.Count
    End Function

    Private Sub cboExams_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboExams.SelectedIndexChanged
        ' The measurement options appear only when a real exam is chosen, not the placeholder.
        If CType(cboExams.SelectedItem, cGeneralObject).Id = "-1" Then
            LayoutGrpMetriseis.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Else
            LayoutGrpMetriseis.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If

    End Sub
End Class
