' Edits one medicine record held in objFarmako and reports back to the list form in CallerForm.
' FillFormWithObjectData copies the object into three text boxes, and any edit in them clears
' DataSaved, which enables Save. Save copies the boxes back, inserts or modifies depending on
' NewRecord, then marks the data saved, refreshes the caller's grid and closes. NewRecord and
' DataSaved together drive the caption and the Save and Delete buttons, so the order in which they
' are set matters.
Partial Public Class frmFarmako
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private mblnNewRecord As Boolean
    Private mblnDataSaved As Boolean = True 'Elegxos an exoun kanei kapoia allagh sta stoixeia 
    'gia na dwsei tin dynatotita na ginei klisimo xwris roti

    Private mfrmListFarmaka As frmListFarmaka
    Public Property NewRecord() As Boolean
        Get
            Return mblnNewRecord
        End Get
        Set(ByVal Value As Boolean)
            mblnNewRecord = Value
            ' A new record has nothing stored to delete, so Delete stays disabled until DataSaved
            ' becomes True.
            If Value = True Then
                Me.Text = rm.GetString("NEW_MEDICINE")
                Me.btnDelete.Enabled = False
            Else
                Me.Text = rm.GetString("MEDICINE")
            End If
        End Set
    End Property
    Public Property DataSaved() As Boolean
        Get
            Return mblnDataSaved
        End Get
        Set(ByVal Value As Boolean)
            mblnDataSaved = Value

            ' Marking the data saved also clears NewRecord, so after a first Insert any later save
            ' goes through Modify; setting DataSaved True after NewRecord True therefore undoes
            ' the new state.
            If Value Then   'An einai saved
                Me.btnSave.Enabled = False
                Me.btnDelete.Enabled = True
                Me.NewRecord = False
            Else            'An den einai saved
                Me.btnSave.Enabled = True
            End If
        End Set
    End Property
    Public Property CallerForm() As frmListFarmaka
        Get
            Return mfrmListFarmaka
        End Get
        Set(ByVal Value As frmListFarmaka)
            mfrmListFarmaka = Value
        End Set
    End Property
    Private mobjFarmako As MainWrk.cFarmako
    Public Property objFarmako() As MainWrk.cFarmako
        Get
            Return mobjFarmako
        End Get
        Set(ByVal Value As MainWrk.cFarmako)
            mobjFarmako = Value
        End Set
    End Property

    ''' <summary>
    ''' Runs whenever one of these boxes actually changes its text, including the assignments made
    ''' in FillFormWithObjectData.
    ''' </summary>
    Private Sub _DataChanged_(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSxolia.TextChanged, txtDosologia.TextChanged, _
txtDescription.TextChanged
        Me.DataSaved = False
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            Cursor.Current = Cursors.WaitCursor
            FillObjectWithData()
            ' Insert for a record not yet stored, Modify otherwise.
            If Me.NewRecord Then
                Me.objFarmako.Insert()
            Else
                Me.objFarmako.Modify()
            End If

            ' Set before Close so the Closing handler does not prompt; if Insert or Modify throws,
            ' this is skipped and the form stays open with Save enabled.
            Me.DataSaved = True
            ' CallerForm is used without a check, so it must be set before the user saves or
            ' deletes.
            Me.CallerForm.UpdateGridData()
            Me.Close()
        Catch oExcept As System.Exception
            PubObjErr.ShowBadError(oExcept, "")
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
    Private Sub FillObjectWithData()
        With Me.objFarmako
            .Description = Me.txtDescription.Text
            .Sxolia = Me.txtSxolia.Text
            .Dosologia = Me.txtDosologia.Text
        End With
    End Sub
    Public Sub FillFormWithObjectData()
        With Me.objFarmako
            Me.txtDescription.Text = .Description
            Me.txtSxolia.Text = .Sxolia
            Me.txtDosologia.Text = .Dosologia
        End With
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Runs on every close, including those after Save and Delete; with unsaved data, No, the
    ''' default button, cancels the close and Yes closes without saving.
    ''' </summary>
    Private Sub frmAsfalistikoTameio_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Dim Style As MsgBoxStyle = MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2
        If Not Me.DataSaved Then
            Select Case MsgBox(rm.GetString("Q_SAVE_CLOSE_WINDOW"), Style, PubAppName)
                Case MsgBoxResult.No
                    e.Cancel = True
                Case MsgBoxResult.Yes
                    e.Cancel = False
            End Select
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If MessageBox.Show(rm.GetString("Q_DELETE_MEDICINE"), rm.GetString("DELETE_MEDICINE"), _
            MessageBoxButtons.YesNo, MessageBoxIcon.Warning, _
            MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
            Return
        End If
        Try
            Cursor.Current = Cursors.WaitCursor
            objFarmako.Delete(objFarmako.ID)
            CallerForm.UpdateGridData()
            ' Set before Close for the same reason as in Save; if Delete throws, this is skipped
            ' and the form stays open.
            Me.DataSaved = True
            Me.Close()
        Catch oExcept As Exception
            PubObjErr.ShowBadError(oExcept, "")
            Cursor.Current = Cursors.Default
        End Try

    End Sub
End Class
