Imports DataWrk
Imports FirebirdSql.Data.FirebirdClient

''' <summary>The patient (ASTHENEIS): loaded by ID, saved new or existing, deleted with what is his.</summary>
Public Class cAsthenis
    Inherits cPerson
    Implements IKlironomos2

    ''' <summary>
    ''' The column list shared by the SELECT, UPDATE and INSERT. Each name also becomes a parameter
    ''' "@" plus the name, so every entry needs a matching FbParameter in ApothikefsiStoixeiwn and a
    ''' read in LipsiStixeiwn. ID is left out because the database assigns it.
    ''' </summary>
    Private Const Columns As String = "ONOMA, EPONIMO, PATRONIMO, MITRONIMO, DIEFTINSI, NOMOSPERIOXI, POLI, TK, FYLO, EPAGELMA, TAFTOTITA, GENISI, " &
        "PERTIL1, PERTIL2, PERTIL3, PERTIL4, TIL1, TIL2, TIL3, TIL4, EMAIL, ISTOSELIDA, SISTISAS, IMEROMINIAKATAXORISIS, SIMIOSEIS, " &
        "REMIND, REMINDDAYS, PAYMENT_REMIND, PAYMENT_REMINDDAYS, AFM, AMKA, ASFALISTIKOTAMEIOID, PROVIDERID, SHOWPERIO, PHOTO"
    ''' <summary>
    ''' Set only by LoadPatientInfoWithAccountBalance; it stays 0 until that runs.
    ''' </summary>
    Private m_AccountBalance As Decimal

    ''' <summary>
    ''' This constructor leaves objDB Nothing, so objDB must be assigned before any database method
    ''' is called.
    ''' </summary>
    Public Sub New()
    End Sub

    Public Sub New(ByVal oDB As cData)
        objDB = oDB
    End Sub

    Public Property objDB As cData
    Public Property Mitronimo As String = ""
    Public Property Fylo As modEnums.Fylo
    Public Property Epagelma As String = ""
    Public Property Taftotita As String = ""
    ''' <summary>The birth date in the short date format, "" when unknown.</summary>
    Public Property Genisi As String = ""
    Public Property Istoselida As String = ""
    ''' <summary>Who referred the patient.</summary>
    Public Property Sistisas As String = ""
    ''' <summary>
    ''' A new patient defaults to the moment the object is created; a loaded patient takes the
    ''' stored date instead.
    ''' </summary>
    Public Property ImerominiaKataxorisis As Date = Now
    Public Property Simioseis As String = ""
    Public Property RemindDays As Integer
    Public Property PaymentRemind As Boolean
    Public Property PaymentRemindDays As Integer
    Public Property AFM As String = ""
    Public Property AMKA As String = ""
    ''' <summary>The insurance fund's ID, 0 for none.</summary>
    Public Property AsfalistikoTameioID As Integer
    ''' <summary>The treating doctor's PROVIDERS.ID, 0 or less for none.</summary>
    Public Property TheraponIatros As Integer Implements IKlironomos2.TheraponIatros
    ''' <summary>The patient's chart has a perio page.</summary>
    Public Property ShowPerio As Boolean
    ''' <summary>The photo on the card (image file bytes); Nothing when there is none.</summary>
    Public Property Photo As Byte()
    ''' <summary>The dentition his chart shows.</summary>
    Public Property EpilegmenosFragmos As cTreatmentDesigner.Fragmos

    ''' <summary>Loads the patient with that ID; False when there is none.</summary>
    Public Function LipsiStixeiwn(ByVal PatientID As String) As Boolean
        ' The ID goes through Val and CInt, so a non-numeric string is looked up as 0.
        Dim t As DataTable = objDB.GetDataSet("SELECT ID, " & Columns & " FROM ASTHENEIS WHERE ID = @ID", {IDParameter(PatientID)}).Tables(0)
        If t.Rows.Count = 0 Then Return False
        Dim r As DataRow = t.Rows(0)
        ID = CStr(r("ID"))
        Onoma = Text(r("ONOMA")) : Eponimo = Text(r("EPONIMO")) : Patronimo = Text(r("PATRONIMO")) : Mitronimo = Text(r("MITRONIMO"))
        Dieftinsi = Text(r("DIEFTINSI")) : NomosPerioxi = Text(r("NOMOSPERIOXI")) : Poli = Text(r("POLI")) : TK = Text(r("TK"))
        ' A null FYLO reads as 0 and is cast to the enum without any range check.
        Fylo = CType(Number(r("FYLO")), modEnums.Fylo)
        Epagelma = Text(r("EPAGELMA")) : Taftotita = Text(r("TAFTOTITA"))
        ' The date is formatted in the current culture's short format, which ApothikefsiStoixeiwn
        ' parses back with CDate under that same culture.
        Genisi = If(IsDBNull(r("GENISI")), "", CDate(r("GENISI")).ToShortDateString)
        PerTil1 = Text(r("PERTIL1")) : PerTil2 = Text(r("PERTIL2")) : PerTil3 = Text(r("PERTIL3")) : PerTil4 = Text(r("PERTIL4"))
        Til1 = Text(r("TIL1")) : Til2 = Text(r("TIL2")) : Til3 = Text(r("TIL3")) : Til4 = Text(r("TIL4"))
        EMail = Text(r("EMAIL")) : Istoselida = Text(r("ISTOSELIDA")) : Sistisas = Text(r("SISTISAS"))
        ' A null date becomes Date.MinValue, which saving turns back into null.
        ImerominiaKataxorisis = If(IsDBNull(r("IMEROMINIAKATAXORISIS")), Date.MinValue, CDate(r("IMEROMINIAKATAXORISIS")))
        Simioseis = Text(r("SIMIOSEIS"))
        Remind = Number(r("REMIND")) <> 0 : RemindDays = Number(r("REMINDDAYS"))
        PaymentRemind = Number(r("PAYMENT_REMIND")) <> 0 : PaymentRemindDays = Number(r("PAYMENT_REMINDDAYS"))
        AFM = Text(r("AFM")) : AMKA = Text(r("AMKA"))
        AsfalistikoTameioID = Number(r("ASFALISTIKOTAMEIOID"))
        ' A null PROVIDERID becomes -1, meaning no doctor; saving stores any value of 0 or less as
        ' null.
        TheraponIatros = If(IsDBNull(r("PROVIDERID")), -1, CInt(r("PROVIDERID")))
        ShowPerio = Number(r("SHOWPERIO")) <> 0
        Photo = If(IsDBNull(r("PHOTO")), Nothing, CType(r("PHOTO"), Byte()))
        Return True
    End Function

    ''' <summary>Loads the patient and his balance (GetAccountBalance).</summary>
    Public Sub LoadPatientInfoWithAccountBalance(ByVal PatientID As Integer)
        ' The result is ignored, so for an unknown ID the properties keep their earlier values
        ' while the balance is still computed for that ID.
        LipsiStixeiwn(CStr(PatientID))
        ' The total is converted to Decimal and kept for GetAccountBalance.
        m_AccountBalance = CDec(New cCharge(objDB).GetChargesPaymentsTotal(modEnums.Hosts.Asthenis, CStr(PatientID)))
    End Sub

    ''' <summary>Charges less payments, as LoadPatientInfoWithAccountBalance found them.</summary>
    Public Function GetAccountBalance() As Decimal
        Return m_AccountBalance
    End Function

    ''' <summary>Loads only the patient's name and surname.</summary>
    Public Sub GetOnomaEponymo(ByVal PatientID As String)
        Dim t As DataTable = objDB.GetDataSet("SELECT ONOMA, EPONIMO FROM ASTHENEIS WHERE ID = @ID", {IDParameter(PatientID)}).Tables(0)
        ' For an unknown ID nothing changes, not even ID.
        If t.Rows.Count = 0 Then Exit Sub
        ID = PatientID
        Onoma = Text(t.Rows(0)("ONOMA"))
        Eponimo = Text(t.Rows(0)("EPONIMO"))
    End Sub

    ''' <summary>Saves the patient; a new one ("" ID) takes the ID the database gives.</summary>
    Public Sub ApothikefsiStoixeiwn()
        ' Each parameter is named "@" plus a column in Columns, as the built SQL expects. Empty
        ' text is saved as an empty string, not null. A blank Genisi becomes null, and any other
        ' value goes through CDate, which throws on text that is not a date.
        Dim Values As New List(Of IDbDataParameter) From {
            New FbParameter("@ONOMA", Onoma), New FbParameter("@EPONIMO", Eponimo), New FbParameter("@PATRONIMO", Patronimo), New FbParameter("@MITRONIMO", Mitronimo),
            New FbParameter("@DIEFTINSI", Dieftinsi), New FbParameter("@NOMOSPERIOXI", NomosPerioxi), New FbParameter("@POLI", Poli), New FbParameter("@TK", TK),
            New FbParameter("@FYLO", CInt(Fylo)), New FbParameter("@EPAGELMA", Epagelma), New FbParameter("@TAFTOTITA", Taftotita),
            New FbParameter("@GENISI", If(Genisi.Trim = "", CObj(DBNull.Value), CDate(Genisi))),
            New FbParameter("@PERTIL1", PerTil1), New FbParameter("@PERTIL2", PerTil2), New FbParameter("@PERTIL3", PerTil3), New FbParameter("@PERTIL4", PerTil4),
            New FbParameter("@TIL1", Til1), New FbParameter("@TIL2", Til2), New FbParameter("@TIL3", Til3), New FbParameter("@TIL4", Til4),
            New FbParameter("@EMAIL", EMail), New FbParameter("@ISTOSELIDA", Istoselida), New FbParameter("@SISTISAS", Sistisas),
            New FbParameter("@IMEROMINIAKATAXORISIS", If(ImerominiaKataxorisis = Date.MinValue, CObj(DBNull.Value), ImerominiaKataxorisis)), New FbParameter("@SIMIOSEIS", Simioseis),
            New FbParameter("@REMIND", If(Remind, 1, 0)), New FbParameter("@REMINDDAYS", RemindDays),
            New FbParameter("@PAYMENT_REMIND", If(PaymentRemind, 1, 0)), New FbParameter("@PAYMENT_REMINDDAYS", PaymentRemindDays),
            New FbParameter("@AFM", AFM), New FbParameter("@AMKA", AMKA),
            New FbParameter("@ASFALISTIKOTAMEIOID", If(AsfalistikoTameioID > 0, CObj(AsfalistikoTameioID), DBNull.Value)),
            New FbParameter("@PROVIDERID", If(TheraponIatros > 0, CObj(TheraponIatros), DBNull.Value)),
            New FbParameter("@SHOWPERIO", If(ShowPerio, 1, 0)), New FbParameter("@PHOTO", If(Photo Is Nothing, CObj(DBNull.Value), Photo))}
        ' A non-empty ID means an existing row that is updated; an empty ID means a new row that
        ' is inserted.
        If ID <> "" Then
            Values.Add(IDParameter(ID))
            ' For example, "ONOMA, EPONIMO" becomes "ONOMA = @ONOMA, EPONIMO = @EPONIMO", with
            ' Trim removing the space after each comma. An ID with no row updates nothing and
            ' raises no error.
            objDB.ExecuteSQL("UPDATE ASTHENEIS SET " & String.Join(", ", Columns.Split(","c).Select(Function(c) c.Trim & " = @" & c.Trim)) & " WHERE ID = @ID", Values)
        Else
            ' RETURNING ID makes the INSERT yield the new key, which ExecuteScalar reads and
            ' stores in ID, so a second save updates instead of inserting again.
            ID = CStr(objDB.ExecuteScalar("INSERT INTO ASTHENEIS (" & Columns & ") VALUES (" & String.Join(", ", Columns.Split(","c).Select(Function(c) "@" & c.Trim)) & ") RETURNING ID", Values))
        End If
    End Sub

    ''' <summary>
    ''' Deletes the patient and what is his: appointments, recalls, charges, payments, treatments,
    ''' images and files, medical history and perio exams, all or none.
    ''' </summary>
    Public Sub DiagrafiAstheniKaiSxetikwnEgrafwn(ByVal PatientID As String)
        ' The perio readings are found through PERIO_EXAMS, so they must be deleted before the
        ' exams, and the patient row goes last.
        Dim Statements As String() = {
            "DELETE FROM ASTHENWNRANDEVOU WHERE IDASTHENI = @ID",
            "DELETE FROM RECALLS WHERE ""HOST"" = @HOST AND HOSTID = @ID",
            "DELETE FROM CHARGES WHERE ""HOST"" = @HOST AND HOSTID = @ID",
            "DELETE FROM PAYMENTS WHERE ""HOST"" = @HOST AND HOSTID = @ID",
            "DELETE FROM PATIENTTREATMENT WHERE PATIENTID = @ID",
            "DELETE FROM DOCUMENTS WHERE PATIENTID = @ID",
            "DELETE FROM ISTORIKO_IATRIKO WHERE ID_ASTHENI = @ID",
            "DELETE FROM PERIO_METRISEIS WHERE PERIO_EXAM_ID IN (SELECT ID FROM PERIO_EXAMS WHERE ASTHENIID = @ID)",
            "DELETE FROM PERIO_EXAMS WHERE ASTHENIID = @ID",
            "DELETE FROM ASTHENEIS WHERE ID = @ID"}
        ' The shared connection is opened if needed and left open afterwards.
        If objDB.Connection.State <> ConnectionState.Open Then objDB.Connection.Open()
        ' If any statement throws, the transaction is disposed without Commit and rolled back, so
        ' nothing is deleted.
        Using Trans As FbTransaction = objDB.Connection.BeginTransaction()
            For Each sSQL As String In Statements
                Using cmd As New FbCommand(sSQL, objDB.Connection, Trans)
                    ' IDParameter makes a new parameter object on each call, so no parameter is
                    ' shared between commands.
                    cmd.Parameters.Add(IDParameter(PatientID))
                    ' Only the RECALLS, CHARGES and PAYMENTS statements take @HOST; there the
                    ' patient is host type Asthenis, and HOSTID holds his ID.
                    If sSQL.Contains("@HOST") Then cmd.Parameters.Add(New FbParameter("@HOST", CInt(modEnums.Hosts.Asthenis)))
                    cmd.ExecuteNonQuery()
                End Using
            Next
            Trans.Commit()
        End Using
    End Sub

    ''' <summary>The date of the patient's latest invoice, Nothing when he has none (then he may be deleted).</summary>
    Public Shared Function HasRelatedInvoice(ByVal PatientID As String, ByVal oDB As cData) As Date?
        ' COUNT and MAX without GROUP BY always return exactly one row, so Rows(0) exists even
        ' when there are no invoices.
        Dim t As DataTable = oDB.GetDataSet("SELECT COUNT(*) AS CNT, MAX(ISSUE_DATE) AS LAST_DATE FROM INVOICES WHERE PATIENT_ID = @ID", {IDParameter(PatientID)}).Tables(0)
        If CInt(t.Rows(0)("CNT")) = 0 Then Return Nothing
        ' When invoices exist but none has an ISSUE_DATE, Date.MinValue still signals that there
        ' is an invoice.
        Return If(IsDBNull(t.Rows(0)("LAST_DATE")), Date.MinValue, CDate(t.Rows(0)("LAST_DATE")))
    End Function

    Private Shared Function IDParameter(ByVal PatientID As String) As FbParameter
        ' Val reads the leading number, so "12abc" becomes 12 and "" becomes 0; CInt throws
        ' OverflowException beyond the Integer range.
        Return New FbParameter("@ID", CInt(Val(PatientID)))
    End Function

    Private Shared Function Text(ByVal Value As Object) As String
        ' Database nulls read as "", so loaded text properties are never Nothing.
        Return If(IsDBNull(Value), "", CStr(Value))
    End Function

    Private Shared Function Number(ByVal Value As Object) As Integer
        ' Nulls read as 0, which the flag fields then treat as False.
        Return If(IsDBNull(Value), 0, CInt(Value))
    End Function
End Class
