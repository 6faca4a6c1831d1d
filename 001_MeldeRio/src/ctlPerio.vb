Imports MainWrk
Imports FirebirdSql.Data.FirebirdClient
Imports DevExpress.XtraVerticalGrid.Rows
Imports DevExpress.XtraVerticalGrid.Events
Imports DevExpress.XtraEditors.Controls

''' <summary>
''' The perio chart of a patient (frmAsthenis' perio tab, which the code removes at load). It keeps
''' the patient's perio exams, which frmPerioExam adds to, changes and deletes through it, and shows
''' the selected exam's measurements in VPerioGrid: one record a pair of teeth (upper and lower jaw,
''' left to right as the chart is read), the rows named KIND_JAW[_SIDE] (ANW upper, KATW lower jaw;
''' PAR buccal, GLWS lingual). Each value entered is stored at once in PERIO_METRISEIS.
''' </summary>
Public Class ctlPerio
    Public oAsthenis As cAsthenis
    ''' <summary>The patient's exams, oldest first.</summary>
    Public ReadOnly PerioExams As New cPerioExamsCollection
    ''' <summary>The exam shown.</summary>
    Public SelectedExam As cPerioExam

    ''' <summary>The teeth of the records, left to right, of each jaw.</summary>
    Private Shared ReadOnly Dontia As New Dictionary(Of String, Integer()) From {
        {"ANW", {18, 17, 16, 15, 14, 13, 12, 11, 21, 22, 23, 24, 25, 26, 27, 28}},
        {"KATW", {48, 47, 46, 45, 44, 43, 42, 41, 31, 32, 33, 34, 35, 36, 37, 38}}}
    ''' <summary>The PERIO_METRISEIS column each kind of row stores (AUTOCAL and TEETH store none).</summary>
    Private Shared ReadOnly Sthles As New Dictionary(Of String, String) From {
        {"PD", "PD"}, {"RECESSION", "RECESSION"}, {"FURC", "FURCATION"}, {"MOBILITY", "MOBILITY"}, {"DIAGNWSI", "DIAGNOSIS"}, {"PROGNWSI", "PROGNOSIS"}}
    Private ReadOnly Metriseis As New cPerioMetriseisCollection
    ''' <summary>The grid's records: a field per row cell, and SKIPPED_ANW/KATW.</summary>
    Private m_Pinakas As DataTable
    ''' <summary>The entry order (cboSeiraKataxwrisis): 0 site by site along the jaw, 1 row by row down the tooth.</summary>
    Private m_Seira As Integer

    Public Sub New()
        InitializeComponent()
        ' Each multi-editor row holds the tooth's three sites, bound to "<row name><site>" (the designer
        ' gives the first three rows theirs); every row is captioned by its kind and side, or jaw.
        For Each r As BaseRow In VPerioGrid.Rows
            Dim Meri As String() = r.Name.Split("_"c)
            Dim m As MultiEditorRow = TryCast(r, MultiEditorRow)
            If m Is Nothing Then
                CType(r, EditorRow).Properties.Caption = rm.GetString("PERIO_" & Meri(0)) & ", " & rm.GetString("PERIO_" & Meri(1))
                Continue For
            End If
            For Site As Integer = m.PropertiesCollection.Count To 2
                m.PropertiesCollection.Add(New MultiEditorRowProperties With {.FieldName = r.Name & Site, .ReadOnly = (Meri(0) = "AUTOCAL"),
                    .RowEdit = If(Meri(0) = "FURC", {RepMetrisi0_0Ews4, RepMetrisi1_0Ews4, RepMetrisi2_0Ews4}(Site), {RepMetrisi0, RepMetrisi1, RepMetrisi2}(Site))})
            Next
            For Each p As MultiEditorRowProperties In m.PropertiesCollection
                p.Caption = rm.GetString("PERIO_" & Meri(0)) & ", " & rm.GetString("PERIO_" & Meri(2))
            Next
        Next
        ShowMetriseis()
    End Sub

    ''' <summary>Reloads the patient's exams; Selected, when still there, else the latest, becomes SelectedExam.</summary>
    Public Sub LoadPerioExams(ByVal Selected As cPerioExam)
        PerioExams.oDB = PubObjDB
        PerioExams.LoadObjectsInCollection(CStr(oAsthenis.ID))
        SelectedExam = If(PerioExams.FirstOrDefault(Function(x) Selected IsNot Nothing AndAlso x.ID = Selected.ID), PerioExams.LastOrDefault)
    End Sub

    Public Sub PerioExamAddedCall(ByVal Exam As cPerioExam)
        SelectedExam = PerioExams.FirstOrDefault(Function(x) x.ID = Exam.ID)
        ShowMetriseis()
    End Sub

    Public Sub PerioExamModifiedCall(ByVal Exam As cPerioExam)
        SelectedExam = PerioExams.FirstOrDefault(Function(x) x.ID = Exam.ID)
        ShowMetriseis()
    End Sub

    ''' <summary>Asks, then deletes the exam with its measurements. Returns the answer.</summary>
    Public Function DeletePerioExam(ByVal Exam As cPerioExam) As DialogResult
        Dim res As DialogResult = MessageBox.Show(rm.GetString("Q_DELETE"), rm.GetString("DELETE"), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If res = DialogResult.Yes Then
            PubObjDB.ExecuteSQL("DELETE FROM PERIO_METRISEIS WHERE PERIO_EXAM_ID = @ID", {New FbParameter("@ID", Exam.ID)})
            PubObjDB.ExecuteSQL("DELETE FROM PERIO_EXAMS WHERE ID = @ID", {New FbParameter("@ID", Exam.ID)})
            LoadPerioExams(Nothing)
            ShowMetriseis()
        End If
        Return res
    End Function

    ''' <summary>
    ''' The chart field of a kind of row, jaw and PERIO_METRISEIS site: site 0 holds the tooth's own
    ''' values (mobility, diagnosis, prognosis, skipped), 1-3 the buccal and 4-6 the lingual sites left to right.
    ''' </summary>
    Private Shared Function Pedio(ByVal Eidos As String, ByVal Jaw As String, ByVal Site As Integer) As String
        If Site = 0 Then Return String.Format("{0}_{1}_PAR", Eidos, Jaw)
        Return String.Format("{0}_{1}_{2}{3}", Eidos, Jaw, If(Site <= 3, "PAR", "GLWS"), (Site - 1) Mod 3)
    End Function

    ''' <summary>Shows the selected exam's measurements (an empty chart, closed to entry, when there is none).</summary>
    Private Sub ShowMetriseis()
        Dim t As New DataTable
        For Each r As BaseRow In VPerioGrid.Rows
            Dim Cells As IEnumerable(Of RowProperties) = If(TypeOf r Is EditorRow, {CType(r, EditorRow).Properties}, CType(r, MultiEditorRow).PropertiesCollection.Cast(Of RowProperties))
            For Each p As RowProperties In Cells
                t.Columns.Add(p.FieldName, If(r.Name.StartsWith("TEETH"), GetType(String), GetType(Short)))
            Next
        Next
        For Each Jaw As String In Dontia.Keys
            t.Columns.Add("SKIPPED_" & Jaw, GetType(Boolean)).DefaultValue = False
        Next
        For i As Integer = 0 To Dontia("ANW").Length - 1
            t.Rows.Add(t.NewRow)
        Next
        If SelectedExam IsNot Nothing Then
            Metriseis.oDB = PubObjDB
            For Each m As DataRow In Metriseis.LoadMetriseis(SelectedExam).Rows
                For Each Jaw As String In Dontia.Keys
                    Dim rec As Integer = Array.IndexOf(Dontia(Jaw), CInt(m("TOOTH")))
                    If rec < 0 Then Continue For
                    For Each k As KeyValuePair(Of String, String) In Sthles
                        Dim f As String = Pedio(k.Key, Jaw, CInt(m("SITE")))
                        If t.Columns.Contains(f) Then t.Rows(rec)(f) = m(k.Value)
                    Next
                    If CInt(m("SITE")) = 0 Then t.Rows(rec)("SKIPPED_" & Jaw) = Not IsDBNull(m("SKIPPED")) AndAlso CInt(m("SKIPPED")) <> 0
                Next
            Next
        End If
        For i As Integer = 0 To Dontia("ANW").Length - 1
            For Each Jaw As String In Dontia.Keys
                t.Rows(i)("TEETH_" & Jaw) = ToothText(t.Rows(i), Jaw, i)
                Ypologise(t.Rows(i), Jaw, "PAR")
                Ypologise(t.Rows(i), Jaw, "GLWS")
            Next
        Next
        m_Pinakas = t
        VPerioGrid.DataSource = t
        VPerioGrid.Enabled = SelectedExam IsNot Nothing
    End Sub

    ''' <summary>The tooth's number, marked when it is skipped.</summary>
    Private Shared Function ToothText(ByVal r As DataRow, ByVal Jaw As String, ByVal Record As Integer) As String
        If CBool(r("SKIPPED_" & Jaw)) Then Return String.Format(rm.GetString("PERIO_SKIPPED_TOOTH"), Dontia(Jaw)(Record))
        Return CStr(Dontia(Jaw)(Record))
    End Function

    ''' <summary>Works out the attachment levels of a record's jaw and side: probing depth + recession, none without a depth.</summary>
    Private Shared Sub Ypologise(ByVal r As DataRow, ByVal Jaw As String, ByVal Side As String)
        For Site As Integer = 0 To 2
            Dim PD As Object = r(String.Format("PD_{0}_{1}{2}", Jaw, Side, Site))
            Dim Rec As Object = r(String.Format("RECESSION_{0}_{1}{2}", Jaw, Side, Site))
            r(String.Format("AUTOCAL_{0}_{1}{2}", Jaw, Side, Site)) = If(IsDBNull(PD), DBNull.Value, CObj(CInt(PD) + If(IsDBNull(Rec), 0, CInt(Rec))))
        Next
    End Sub

    ''' <summary>Moves the cursor on from a cell just entered, as the entry order says.</summary>
    Private Sub MoveOn(ByVal Row As BaseRow, ByVal Record As Integer, ByVal Cell As Integer)
        If Row Is Nothing OrElse Record < 0 Then Exit Sub
        Dim Jaw As String = Row.Name.Split("_"c)(1)
        If m_Seira = 0 Then
            ' The tooth's next site, then the next tooth's first.
            Cell += 1
            If Cell >= If(TypeOf Row Is MultiEditorRow, 3, 1) Then
                Cell = 0
                Record += 1
            End If
            If Record >= Dontia(Jaw).Length Then Exit Sub
        Else
            ' The same site in the next row of the jaw that takes values.
            Dim i As Integer = VPerioGrid.Rows.IndexOf(Row) + 1
            Do While i < VPerioGrid.Rows.Count AndAlso Not Sthles.ContainsKey(VPerioGrid.Rows(i).Name.Split("_"c)(0))
                i += 1
            Loop
            If i >= VPerioGrid.Rows.Count OrElse VPerioGrid.Rows(i).Name.Split("_"c)(1) <> Jaw Then Exit Sub
            Row = VPerioGrid.Rows(i)
        End If
        BeginInvoke(New MethodInvoker(Sub()
                                          VPerioGrid.FocusedRow = Row
                                          VPerioGrid.FocusedRecord = Record
                                          VPerioGrid.FocusedRecordCellIndex = Cell
                                      End Sub))
    End Sub

#Region "Controls' events"
    ''' <summary>Shown for a patient: the exams are loaded and the selected (else the latest) shown; with none, a new one is asked for.</summary>
    Private Sub ctlPerio_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Visible OrElse oAsthenis Is Nothing Then Exit Sub
        Try
            LoadPerioExams(SelectedExam)
            ShowMetriseis()
            If PerioExams.Count = 0 Then tmrFrmPerioExamShowDialog.Start()
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub

    Private Sub tmrFrmPerioExamShowDialog_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrFrmPerioExamShowDialog.Tick
        tmrFrmPerioExamShowDialog.Stop()
        Try
            Using frm As New frmPerioExam
                frm.CallerControl = Me
                frm.NewRecord = True
                frm.ShowDialog(Me)
            End Using
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub

    ''' <summary>Stores the value entered for the tooth and site, works out the attachment levels again and moves on.</summary>
    Private Sub VPerioGrid_CellValueChanged(ByVal sender As Object, ByVal e As CellValueChangedEventArgs) Handles VPerioGrid.CellValueChanged
        Dim Meri As String() = e.Row.Name.Split("_"c)
        If SelectedExam Is Nothing OrElse Not Sthles.ContainsKey(Meri(0)) Then Exit Sub
        Try
            Dim r As DataRow = m_Pinakas.Rows(e.RecordIndex)
            Dim Site As Integer = If(TypeOf e.Row Is MultiEditorRow, e.CellIndex + If(Meri(2) = "PAR", 1, 4), 0)
            Dim Field As String = Pedio(Meri(0), Meri(1), Site)
            ' With "10+" down, the depth entered (a single key) counts ten more.
            If btnKey10.Checked AndAlso (Meri(0) = "PD" OrElse Meri(0) = "RECESSION") AndAlso Not IsDBNull(r(Field)) Then
                btnKey10.Checked = False
                r(Field) = CInt(r(Field)) + 10
            End If
            Metriseis.oDB = PubObjDB
            Metriseis.SaveMetrisi(SelectedExam, Dontia(Meri(1))(e.RecordIndex), Site, Sthles(Meri(0)), r(Field))
            If Site > 0 Then Ypologise(r, Meri(1), Meri(2))
            ' A diagnosis or prognosis moves on by its key (its choice is posted as it changes).
            If Meri(0) <> "DIAGNWSI" AndAlso Meri(0) <> "PROGNWSI" Then MoveOn(e.Row, e.RecordIndex, e.CellIndex)
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub

    Private Sub VPerioGrid_InvalidValueException(ByVal sender As Object, ByVal e As InvalidValueExceptionEventArgs) Handles VPerioGrid.InvalidValueException
        e.ErrorText = rm.GetString("PERIO_INVALID_VALUE")
        e.ExceptionMode = ExceptionMode.DisplayError
    End Sub

    Private Sub VPerioGrid_FocusedRowChanged(ByVal sender As Object, ByVal e As FocusedRowChangedEventArgs) Handles VPerioGrid.FocusedRowChanged
        If e.Row Is Nothing Then Exit Sub
        Dim Meri As String() = e.Row.Name.Split("_"c)
        LabelControl9.Text = rm.GetString("PERIO_" & Meri(0)) & ", " & rm.GetString("PERIO_" & Meri(1)) & If(TypeOf e.Row Is MultiEditorRow, ", " & rm.GetString("PERIO_" & Meri(2)), "")
    End Sub

    Private Sub RepImageCombo_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepImageComboDiagnwsi.EditValueChanged, RepositoryItemImageComboBox1.EditValueChanged
        VPerioGrid.PostEditor()
    End Sub

    Private Sub RepImageCombo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RepImageComboDiagnwsi.KeyDown, RepositoryItemImageComboBox1.KeyDown
        If e.KeyCode <> Keys.Enter Then Exit Sub
        e.Handled = True
        MoveOn(VPerioGrid.FocusedRow, VPerioGrid.FocusedRecord, VPerioGrid.FocusedRecordCellIndex)
    End Sub

    ''' <summary>Marks the focused tooth skipped in the exam, or not skipped again.</summary>
    Private Sub btnParalipsiDontiou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParalipsiDontiou.Click
        If SelectedExam Is Nothing OrElse VPerioGrid.FocusedRow Is Nothing OrElse VPerioGrid.FocusedRecord < 0 Then Exit Sub
        Try
            Dim Jaw As String = VPerioGrid.FocusedRow.Name.Split("_"c)(1)
            Dim r As DataRow = m_Pinakas.Rows(VPerioGrid.FocusedRecord)
            Dim Skipped As Boolean = Not CBool(r("SKIPPED_" & Jaw))
            Metriseis.oDB = PubObjDB
            Metriseis.SaveMetrisi(SelectedExam, Dontia(Jaw)(VPerioGrid.FocusedRecord), 0, "SKIPPED", If(Skipped, 1, 0))
            r("SKIPPED_" & Jaw) = Skipped
            r("TEETH_" & Jaw) = ToothText(r, Jaw, VPerioGrid.FocusedRecord)
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub

    Private Sub cboSeiraKataxwrisis_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSeiraKataxwrisis.SelectedIndexChanged
        m_Seira = cboSeiraKataxwrisis.SelectedIndex
    End Sub

    Private Sub chEmfanisiPerigrafis_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chEmfanisiPerigrafis.CheckedChanged
        LabelControl9.Visible = chEmfanisiPerigrafis.Checked
        LayoutToothDescription.Visibility = If(chEmfanisiPerigrafis.Checked, DevExpress.XtraLayout.Utils.LayoutVisibility.Always, DevExpress.XtraLayout.Utils.LayoutVisibility.Never)
    End Sub
#End Region
End Class
