''' <summary>
''' Copies the practice's contacts, its patients (as contacts) and its appointments from today
''' on to Outlook (PubFrmExport), through Outlook's automation object.
''' </summary>
Public Class frmExport

    ''' <summary>
    ''' Outlook's item-type values for CreateItem: 1 makes an appointment, 2 a contact.
    ''' </summary>
    Private Const olAppointmentItem As Integer = 1
    Private Const olContactItem As Integer = 2

    ''' <summary>
    ''' Late-bound Outlook application, so each member used on it and on its items is resolved at
    ''' run time; InitControls must set it before an export.
    ''' </summary>
    Private oOutlook As Object

    ''' <summary>Connects to Outlook; throws when Outlook is not there.</summary>
    Public Sub InitControls()
        oOutlook = CreateObject("Outlook.Application")
        chContacts.Checked = True
        chPatients.Checked = True
        chAppointments.Checked = True
    End Sub

    ''' <summary>
    ''' Turns a NULL column into an empty string so Outlook fields never receive DBNull; a filled
    ''' column is returned as text.
    ''' </summary>
    Private Shared Function Value(ByVal r As DataRow, ByVal sColumn As String) As String
        Return If(IsDBNull(r(sColumn)), "", CStr(r(sColumn)))
    End Function

    ''' <summary>
    ''' Builds and saves one Outlook contact; the birthday comes as the raw column value so a NULL
    ''' can be told apart and left unset.
    ''' </summary>
    Private Sub ExportContact(ByVal sFirstName As String, ByVal sLastName As String, ByVal sEmail As String, ByVal sHomePhone As String, ByVal sMobilePhone As String, ByVal sWorkPhone As String, ByVal sStreet As String, ByVal sCity As String, ByVal sPostalCode As String, ByVal oBirthday As Object, ByVal sNotes As String)
        Dim oContact As Object = oOutlook.CreateItem(olContactItem)
        oContact.FirstName = sFirstName
        oContact.LastName = sLastName
        ' Trim drops the joining space when a part is empty: first name "" and last name "X" give
        ' " X", saved as "X".
        oContact.FullName = (sFirstName & " " & sLastName).Trim
        oContact.Email1Address = sEmail
        oContact.HomeTelephoneNumber = sHomePhone
        oContact.MobileTelephoneNumber = sMobilePhone
        oContact.BusinessTelephoneNumber = sWorkPhone
        oContact.HomeAddressStreet = sStreet
        oContact.HomeAddressCity = sCity
        oContact.HomeAddressPostalCode = sPostalCode
        If Not IsDBNull(oBirthday) Then oContact.Birthday = CDate(oBirthday)
        oContact.Body = sNotes
        oContact.Categories = PubAppName
        ' Each item is saved on its own, so a later failure leaves the items already saved in
        ' Outlook.
        oContact.Save()
    End Sub

    Private Sub btnExport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExport.Click
        ' Runs the ticked parts in order, contacts, patients, appointments; the first exception
        ' ends the export, skipping later parts and the completion message.
        Try
            Cursor.Current = Cursors.WaitCursor
            ' Disabled so a second click cannot start another run meanwhile; Finally enables it
            ' again even after an error.
            btnExport.Enabled = False
            If chContacts.Checked Then
                For Each r As DataRow In PubObjDB.GetDataSet("SELECT * FROM CONTACTS").Tables(0).Rows
                    ExportContact(Value(r, "FIRSTNAME"), Value(r, "LASTNAME"), Value(r, "EMAIL"), Value(r, "HOMEPHONE"), Value(r, "MOBILEPHONE"), Value(r, "WORKPHONE"), Value(r, "ADDRESS"), Value(r, "CITY"), Value(r, "POSTALCODE"), r("BIRTHDATE"), Value(r, "NOTES"))
                Next
            End If
            If chPatients.Checked Then
                For Each r As DataRow In PubObjDB.GetDataSet("SELECT * FROM ASTHENEIS").Tables(0).Rows
                    ' Patients use their own columns: TIL1, TIL2 and TIL3 become the home, mobile
                    ' and business phones, DIEFTINSI the street, GENISI the birthday.
                    ExportContact(Value(r, "ONOMA"), Value(r, "EPONIMO"), Value(r, "EMAIL"), Value(r, "TIL1"), Value(r, "TIL2"), Value(r, "TIL3"), Value(r, "DIEFTINSI"), Value(r, "POLI"), Value(r, "TK"), r("GENISI"), Value(r, "SIMIOSEIS"))
                Next
            End If
            If chAppointments.Checked Then
                ' The LEFT JOIN keeps appointments with no matching patient, whose names come back
                ' NULL; rows with a NULL ENARKSI fail the comparison and are left out.
                Dim sSQL As String = "SELECT AR.ENARKSI, AR.LIKSI, AR.SIMIOSEIS, A.EPONIMO, A.ONOMA FROM ASTHENWNRANDEVOU AR LEFT JOIN ASTHENEIS A ON A.ID = AR.IDASTHENI WHERE AR.ENARKSI >= @FROMDATE ORDER BY AR.ENARKSI"
                ' Date.Today is midnight, so an appointment at 09:00 today is still exported by a
                ' run at 15:00.
                For Each r As DataRow In PubObjDB.GetDataSet(sSQL, {New FirebirdSql.Data.FirebirdClient.FbParameter("@FROMDATE", Date.Today)}).Tables(0).Rows
                    Dim oAppointment As Object = oOutlook.CreateItem(olAppointmentItem)
                    oAppointment.Subject = (Value(r, "EPONIMO") & " " & Value(r, "ONOMA")).Trim
                    ' Both names empty, as for an appointment without a patient, gives the
                    ' localized NOTE text as subject.
                    If oAppointment.Subject = "" Then oAppointment.Subject = rm.GetString("NOTE")
                    oAppointment.Start = CDate(r("ENARKSI"))
                    ' Without LIKSI the end equals the start, giving a zero-length appointment.
                    oAppointment.End = If(IsDBNull(r("LIKSI")), CDate(r("ENARKSI")), CDate(r("LIKSI")))
                    oAppointment.Body = Value(r, "SIMIOSEIS")
                    oAppointment.Categories = PubAppName
                    oAppointment.Save()
                Next
            End If
            MessageBox.Show(rm.GetString("EXPORT_COMPLETED"), PubAppName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            btnExport.Enabled = True
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmExport_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        PubObjFrm.SaveFormPosition(Me)
        PubFrmExport = Nothing
    End Sub

    Private Sub frmExport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PubObjFrm.LoadFormPosition(Me)
    End Sub
End Class
