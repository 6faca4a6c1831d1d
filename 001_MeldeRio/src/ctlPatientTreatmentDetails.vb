Imports MainWrk

''' <summary>
''' A work done on a tooth, as a session image shows it (frmPatientTreatment2): tooth, date, price,
''' notes and the session's photo. Price and notes can be changed and saved.
''' </summary>
Public Class ctlPatientTreatmentDetails
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public CallerFrmAsthenis As frmAsthenis
    Public CallerControl As ctlImageScanAndBrowse
    Public objPatientTreatment As cPatientTreatment
    Public SelectedTooth As cTooth
    ''' <summary>True while what is shown is what is saved.</summary>
    Public DataSaved As Boolean

    Private ReadOnly lblTooth As New Label With {.Location = New Point(8, 8), .AutoSize = True}
    Private ReadOnly txtPrice As New TextBox With {.Location = New Point(8, 32), .Width = 120}
    Private ReadOnly txtNotes As New TextBox With {.Location = New Point(8, 60), .Size = New Size(300, 60), .Multiline = True}
    Private ReadOnly picPhoto As New PictureBox With {.Location = New Point(320, 8), .Size = New Size(240, 180), .SizeMode = PictureBoxSizeMode.Zoom}
    Private WithEvents btnSave As New Button With {.Location = New Point(8, 130), .Text = "OK"}

    Public Sub New()
        Size = New Size(570, 200)
        Controls.AddRange({lblTooth, txtPrice, txtNotes, picPhoto, btnSave})
        ' Any change to the text, including the one FillFormWithObjPatientTreatmentData makes,
        ' clears DataSaved, so after filling, OK always saves.
        AddHandler txtPrice.TextChanged, Sub() DataSaved = False
        AddHandler txtNotes.TextChanged, Sub() DataSaved = False
    End Sub

    Public Sub FillFormWithObjPatientTreatmentData()
        With objPatientTreatment
            ' The tooth number comes from SelectedTooth when it is set, otherwise from the
            ' treatment; the date uses the short date format.
            lblTooth.Text = String.Format("{0}  {1:d}", If(SelectedTooth IsNot Nothing, SelectedTooth.ToothNumber, CStr(.ToothNumber)), .DateAdded)
            txtPrice.Text = .Price.ToString("0.00")
            txtNotes.Text = .Notes
            picPhoto.Image = .Photo
        End With
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        Try
            If Not DataSaved Then
                ' Val reads the leading number of the text: "12.5 EUR" gives 12.5, and text that
                ' starts with no number gives 0.
                objPatientTreatment.Price = Val(txtPrice.Text)
                objPatientTreatment.Notes = txtNotes.Text
                objPatientTreatment.Update()
                DataSaved = True
            End If
            ' The form closes whether or not anything was saved; a failing save throws before
            ' Close is reached, so the form stays open after the error is shown.
            ParentForm.Close()
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub
End Class
