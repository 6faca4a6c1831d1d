Imports MainWrk
Imports FirebirdSql.Data.FirebirdClient

''' <summary>
''' The patient record's account tab (charges and payments entered, opened and deleted, a new
''' receipt) and the answers of the lookups' background queries.
''' </summary>
Partial Public Class frmAsthenis

#Region "Account tab"
    ''' <summary>
    ''' Asks for a transaction's date, amount, notes and, for a payment (ReceiptNo not Nothing), its
    ''' receipt number; the grid's column captions name the fields. False when cancelled.
    ''' </summary>
    Private Function EditTransaction(ByVal Title As String, ByRef TransactionDate As Date, ByRef TheValue As Double, ByRef Notes As String, ByRef ReceiptNo As String) As Boolean
        ' The dialog is built in code. Using disposes the form and every editor once the values
        ' have been read back.
        Using frm As New Form, dtp As New DateTimePicker, num As New NumericUpDown, txtNotes As New TextBox, txtReceipt As New TextBox, btnOK As New Button, btnCancel As New Button
            frm.Text = Title : frm.FormBorderStyle = FormBorderStyle.FixedDialog : frm.StartPosition = FormStartPosition.CenterParent
            frm.MinimizeBox = False : frm.MaximizeBox = False : frm.ClientSize = New Size(360, 170)
            dtp.Value = TransactionDate
            ' NumericUpDown throws when Value is set outside Minimum and Maximum, so an amount
            ' beyond ±10,000,000 fails here. That error reaches the caller's Catch.
            num.DecimalPlaces = 2 : num.Maximum = 10000000 : num.Minimum = -10000000 : num.Value = CDec(TheValue)
            txtNotes.Text = Notes : txtReceipt.Text = If(ReceiptNo, "") : txtReceipt.MaxLength = 20
            Dim y As Integer = 10
            ' Each pair is a caption taken from a grid column and its editor. Rows sit 30 pixels
            ' apart at y = 10, 40, 70 and 100.
            For Each p In {New Object() {colChragesTransactionDate.Caption, dtp}, New Object() {colChragesTheValue.Caption, num}, New Object() {colChragesNotes.Caption, txtNotes}, New Object() {colARITHMOS_APODIKSIS.Caption, txtReceipt}}
                ' The receipt row is last, so for a charge (ReceiptNo Nothing) the loop ends after
                ' three rows and the receipt box is never added.
                If p(1) Is txtReceipt AndAlso ReceiptNo Is Nothing Then Exit For
                frm.Controls.Add(New Label With {.Text = CStr(p(0)), .Location = New Point(10, y + 3), .AutoSize = True})
                Dim c As Control = DirectCast(p(1), Control)
                c.Location = New Point(110, y) : c.Width = 240
                frm.Controls.Add(c)
                y += 30
            Next
            ' The buttons reuse the captions of the form's own Save and Close buttons, so they
            ' follow the form's language.
            btnOK.Text = btnSave.Text : btnOK.DialogResult = DialogResult.OK : btnOK.Location = New Point(190, 135)
            btnCancel.Text = btnClose.Text : btnCancel.DialogResult = DialogResult.Cancel : btnCancel.Location = New Point(275, 135)
            frm.Controls.AddRange({btnOK, btnCancel})
            frm.AcceptButton = btnOK : frm.CancelButton = btnCancel
            ' Any result but OK, including Escape through CancelButton, returns False and leaves
            ' every ByRef argument untouched.
            If frm.ShowDialog(Me) <> DialogResult.OK Then Return False
            TransactionDate = dtp.Value : TheValue = CDbl(num.Value) : Notes = txtNotes.Text
            ' For a charge ReceiptNo stays Nothing; for a payment it takes the typed text, even
            ' when empty.
            If ReceiptNo IsNot Nothing Then ReceiptNo = txtReceipt.Text
            Return True
        End Using
    End Function

    ''' <summary>Adds a charge to the patient's account and reloads the charges and totals.</summary>
    Private Sub SaveCharge(ByVal TransactionDate As Date, ByVal TheValue As Double, ByVal Notes As String)
        ' HOST and HOSTID tie the row to this patient. Val reads the leading number of the ID, so
        ' "12" gives 12 and a non-numeric ID gives 0.
        PubObjDB.ExecuteSQL("INSERT INTO CHARGES (""HOST"", HOSTID, TRANSACTIONDATE, THEVALUE, NOTES) VALUES (@HOST, @HOSTID, @TRANSACTIONDATE, @THEVALUE, @NOTES)",
                            {New FbParameter("@HOST", CInt(modEnums.Hosts.Asthenis)), New FbParameter("@HOSTID", CInt(Val(objAsthenis.ID))),
                             New FbParameter("@TRANSACTIONDATE", TransactionDate), New FbParameter("@THEVALUE", TheValue), New FbParameter("@NOTES", Notes)})
        LoadCharges()
    End Sub

    ''' <summary>
    ''' Adds a payment to the patient's account, or changes the payment PaymentID when given, and
    ''' reloads the payments, the charges and the totals.
    ''' </summary>
    Private Sub SavePayment(ByVal PaymentID As Integer?, ByVal TransactionDate As Date, ByVal TheValue As Double, ByVal Notes As String, ByVal ReceiptNo As String)
        ' These four parameters are shared by both statements. The branch then adds ID for an
        ' update, or HOST and HOSTID for an insert.
        Dim Params As New List(Of IDbDataParameter) From {New FbParameter("@TRANSACTIONDATE", TransactionDate), New FbParameter("@THEVALUE", TheValue),
                                                          New FbParameter("@NOTES", Notes), New FbParameter("@ARITHMOS_APODIKSIS", ReceiptNo)}
        ' An update rewrites only the four edited fields, so the payment keeps its owner.
        If PaymentID.HasValue Then
            Params.Add(New FbParameter("@ID", PaymentID.Value))
            PubObjDB.ExecuteSQL("UPDATE PAYMENTS SET TRANSACTIONDATE = @TRANSACTIONDATE, THEVALUE = @THEVALUE, NOTES = @NOTES, ARITHMOS_APODIKSIS = @ARITHMOS_APODIKSIS WHERE ID = @ID", Params)
        Else
            Params.Add(New FbParameter("@HOST", CInt(modEnums.Hosts.Asthenis))) : Params.Add(New FbParameter("@HOSTID", CInt(Val(objAsthenis.ID))))
            PubObjDB.ExecuteSQL("INSERT INTO PAYMENTS (""HOST"", HOSTID, TRANSACTIONDATE, THEVALUE, NOTES, ARITHMOS_APODIKSIS) VALUES (@HOST, @HOSTID, @TRANSACTIONDATE, @THEVALUE, @NOTES, @ARITHMOS_APODIKSIS)", Params)
        End If
        LoadPayments(True)
    End Sub

    ''' <summary>Deletes the focused row of View from Table after the user confirms; False when not.</summary>
    Private Function DeleteFocusedRow(ByVal View As DevExpress.XtraGrid.Views.Grid.GridView, ByVal Table As String) As Boolean
        ' Without a focused data row the method returns False before asking, and the caller skips
        ' its reload.
        Dim dr As DataRow = View.GetFocusedDataRow
        If dr Is Nothing Then Return False
        If MessageBox.Show(rm.GetString("Q_SURE_DELETE_RECORD"), rm.GetString("DELETE"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Return False
        ' The table name is joined into the SQL; the callers here pass only the fixed names
        ' CHARGES and PAYMENTS.
        PubObjDB.ExecuteSQL("DELETE FROM " & Table & " WHERE ID = @ID", {New FbParameter("@ID", CInt(dr("ID")))})
        Return True
    End Function

    Private Sub btnNewCharge_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNewCharge.Click
        ' A new charge starts at the current time with 0 and empty notes. Passing Nothing as
        ' ReceiptNo hides the receipt field.
        Dim dDate As Date = Now, dValue As Double, sNotes As String = ""
        Try
            If EditTransaction(btnNewCharge.Text, dDate, dValue, sNotes, Nothing) Then SaveCharge(dDate, dValue, sNotes)
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, rm.GetString("CANNOT_SAVE"))
        End Try
    End Sub

    Private Sub btnDeleteCharge_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDeleteCharge.Click
        Try
            ' The charges are reloaded only after a confirmed delete.
            If DeleteFocusedRow(GridChargesView, "CHARGES") Then LoadCharges()
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub

    Private Sub btnNewPayment_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNewPayment.Click
        ' Passing a receipt string rather than Nothing makes EditTransaction show the receipt
        ' field and return the typed number.
        Dim dDate As Date = Now, dValue As Double, sNotes As String = "", sReceipt As String = ""
        Try
            If EditTransaction(btnNewPayment.Text, dDate, dValue, sNotes, sReceipt) Then SavePayment(Nothing, dDate, dValue, sNotes, sReceipt)
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, rm.GetString("CANNOT_SAVE"))
        End Try
    End Sub

    Private Sub btnDeletePayment_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDeletePayment.Click
        Try
            If DeleteFocusedRow(GridPaymentsView, "PAYMENTS") Then LoadPayments(True)
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub

    ''' <summary>Opens the focused payment for change.</summary>
    Private Sub GridPaymentsView_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles GridPaymentsView.DoubleClick
        Dim dr As DataRow = GridPaymentsView.GetFocusedDataRow
        If dr Is Nothing Then Exit Sub
        ' Null date and value fall back to now and 0, and ToString on a null cell gives empty
        ' text, so the dialog always opens with usable values.
        Dim dDate As Date = If(IsDBNull(dr("TransactionDate")), Now, CDate(dr("TransactionDate")))
        Dim dValue As Double = If(IsDBNull(dr("TheValue")), 0, CDbl(dr("TheValue")))
        Dim sNotes As String = dr("Notes").ToString, sReceipt As String = dr("ARITHMOS_APODIKSIS").ToString
        Try
            ' The row's ID makes SavePayment update this payment instead of inserting a new one.
            If EditTransaction(colPaymentsTheValue.Caption, dDate, dValue, sNotes, sReceipt) Then SavePayment(CInt(dr("ID")), dDate, dValue, sNotes, sReceipt)
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, rm.GetString("CANNOT_SAVE"))
        End Try
    End Sub

    ''' <summary>A new receipt for the patient; its charge then shows in the account.</summary>
    Private Sub btnNewInvoice_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNewInvoice.Click
        CreateInvoice(Me, CInt(Val(objAsthenis.ID)))
        ' Payments are reloaded after the receipt is made, and that reload also refreshes the
        ' charges and totals.
        LoadPayments(True)
    End Sub

    Private Sub TabPage4_HandleCreated(ByVal sender As Object, ByVal e As EventArgs) Handles TabPage4.HandleCreated
        ' Grid layouts are loaded once, when the tab's handle is first created, and saved each
        ' time focus leaves the tab.
        LoadGridLayout(GridChargesView)
        LoadGridLayout(GridPaymentsView)
    End Sub

    Private Sub TabPage4_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TabPage4.Leave
        SaveGridLayout(GridChargesView)
        SaveGridLayout(GridPaymentsView)
    End Sub
#End Region

    ''' <summary>The treatment plan's chart is drawn again at its new size.</summary>
    Private Sub TabPage6_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles TabPage6.Resize
        ' The chart is redrawn only while tabPlano is set.
        If tabPlano Then TreatmentInit(False, True)
    End Sub

#Region "Lookups' background queries"
    ''' <summary>The lookup named by the returned table gets its rows, its text kept.</summary>
    Private Sub AsyncDataReciever_onDatasetReturn(ByVal oDataset As DataSet) Handles AsyncDataReciever.onDatasetReturn
        For Each dt As DataTable In oDataset.Tables
            ' Controls.Find searches nested controls for one named like the returned table. Tables
            ' that name no lookup are skipped.
            Dim LookUp As DevExpress.XtraEditors.LookUpEdit = TryCast(Controls.Find(dt.TableName, True).FirstOrDefault, DevExpress.XtraEditors.LookUpEdit)
            If LookUp Is Nothing Then Continue For
            ' Filling is raised during the swap and then restored to its earlier value rather than
            ' to False, so a reply arriving during another fill does not end that fill early.
            Dim WasFilling As Boolean = Filling
            Filling = True
            ' EditValue is read before the new rows are bound and written back after, so the
            ' lookup keeps the same key if the new rows still contain it.
            Dim Value As Object = LookUp.EditValue
            DirectCast(LookUp.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource = dt
            LookUp.EditValue = Value
            Filling = WasFilling
        Next
    End Sub

    Private Sub AsyncDataReciever_onDatabaseException(ByVal ex As Exception) Handles AsyncDataReciever.onDatabaseException
        PubObjErr.ShowBadError(ex, "")
    End Sub
#End Region
End Class
