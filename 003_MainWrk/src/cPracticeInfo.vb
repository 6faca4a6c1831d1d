Imports DataWrk
Imports FirebirdSql.Data.FirebirdClient

''' <summary>
''' The practice's record (PRACTICE_INFO, the one row with ID 1): the doctor's details printed on
''' reports, the roles switch, the Google calendar sync and the e-invoice settings.
''' </summary>
Public Class cPracticeInfo
    ''' <summary>
    ''' Every read and write appends this clause, so the class only ever works on the row whose ID
    ''' is 1.
    ''' </summary>
    Private Const WhereID As String = " WHERE ID = 1"
    Private ReadOnly m_DB As cData

    ''' <summary>
    ''' The cData given here is kept for the object's lifetime and used by every load and save.
    ''' </summary>
    Public Sub New(ByVal objDB As cData)
        m_DB = objDB
    End Sub

    Public Property Onoma As String = ""
    Public Property Eponimo As String = ""
    Public Property Eidikotita As String = ""
    ''' <summary>The practice's VAT number, printed on and sent with its invoices.</summary>
    Public Property AFM As String = ""
    Public Property Dieftinsi As String = ""
    Public Property NomosPerioxi As String = ""
    Public Property Poli As String = ""
    Public Property TK As String = ""
    ''' <summary>Other contact details, printed as they are.</summary>
    Public Property Alla As String = ""
    Public Property EMail As String = ""
    Public Property Istoselida As String = ""
    ''' <summary>When True every user logs in and works under his role.</summary>
    Public Property RolesEnabled As Boolean
    ''' <summary>
    ''' Like RolesEnabled and EInvoiceSandbox, this flag is stored as the integer 1 or 0 and read
    ''' back as True for any non-zero value.
    ''' </summary>
    Public Property GoogleCalendarSyncFlag As Boolean
    ''' <summary>The refresh token the Google sign-in handed out.</summary>
    Public Property GooglePassword As String = ""
    Public Property GoogleCalendarGUID As String = ""
    Public Property GoogleCalendarName As String = ""
    ''' <summary>
    ''' A null day count in the database loads as 0.
    ''' </summary>
    Public Property GoogleCalendarDaysBefore As Integer
    Public Property GoogleCalendarDaysAfter As Integer
    Public Property EInvoiceUserName As String = ""
    Public Property EInvoiceApiToken As String = ""
    Public Property EInvoiceSandbox As Boolean
    Public Property InvoiceEmailSubject As String = ""
    Public Property InvoiceEmailBody As String = ""
    ''' <summary>The notes printed on every invoice.</summary>
    Public Property PrintNotes As String = ""

    ''' <summary>Invoices are sent to the tax authority once its user name and key are set.</summary>
    Public ReadOnly Property IsEInvoiceActivated As Boolean
        Get
            ' Both values are trimmed first, so whitespace does not count as set; for example, a
            ' filled user name with a token of "  " gives False.
            Return EInvoiceUserName.Trim <> "" AndAlso EInvoiceApiToken.Trim <> ""
        End Get
    End Property

    ''' <summary>
    ''' Reads the row with SELECT *, so each column named below must exist in PRACTICE_INFO. When
    ''' the row with ID 1 is missing, the method returns early and the properties keep their
    ''' defaults ("", False and 0).
    ''' </summary>
    Public Sub LoadPracticeInfoData()
        Dim t As DataTable = m_DB.GetDataSet("SELECT * FROM PRACTICE_INFO" & WhereID).Tables(0)
        If t.Rows.Count = 0 Then Exit Sub
        Dim r As DataRow = t.Rows(0)
        ' Text turns a null column into "", so no string property is Nothing after a load.
        Onoma = Text(r("ONOMA"))
        Eponimo = Text(r("EPONIMO"))
        Eidikotita = Text(r("EIDIKOTITA"))
        AFM = Text(r("AFM"))
        Dieftinsi = Text(r("DIEFTINSI"))
        NomosPerioxi = Text(r("NOMOSPERIOXI"))
        Poli = Text(r("POLI"))
        TK = Text(r("TK"))
        Alla = Text(r("ALLA"))
        EMail = Text(r("EMAIL"))
        Istoselida = Text(r("ISTOSELIDA"))
        ' Flag reads a null column or 0 as False and any other integer as True.
        RolesEnabled = Flag(r("ROLES_ENABLED"))
        GoogleCalendarSyncFlag = Flag(r("GOOGLE_CALENDAR_SYNC_FLAG"))
        GooglePassword = Text(r("GOOGLE_PASSWORD"))
        GoogleCalendarGUID = Text(r("GOOGLE_CALENDAR_GUID"))
        GoogleCalendarName = Text(r("GOOGLE_CALENDAR_NAME"))
        GoogleCalendarDaysBefore = If(IsDBNull(r("GOOGLE_CALENDAR_DAYS_BEFORE")), 0, CInt(r("GOOGLE_CALENDAR_DAYS_BEFORE")))
        GoogleCalendarDaysAfter = If(IsDBNull(r("GOOGLE_CALENDAR_DAYS_AFTER")), 0, CInt(r("GOOGLE_CALENDAR_DAYS_AFTER")))
        EInvoiceUserName = Text(r("EINVOICE_USER_NAME"))
        EInvoiceApiToken = Text(r("EINVOICE_API_TOKEN"))
        EInvoiceSandbox = Flag(r("EINVOICE_SANDBOX"))
        InvoiceEmailSubject = Text(r("INVOICE_EMAIL_SUBJECT"))
        InvoiceEmailBody = Text(r("INVOICE_EMAIL_BODY"))
        PrintNotes = Text(r("PRINT_NOTES"))
    End Sub

    ''' <summary>Saves every field of the record.</summary>
    Public Sub ApothikefsiStoixeiwn()
        ' Each parameter is named after its column with a leading "@". The SET clause below is
        ' built from those names, so any new field needs a parameter spelled exactly like its
        ' column.
        Dim Values As New List(Of IDbDataParameter) From {
            New FbParameter("@ONOMA", Onoma), New FbParameter("@EPONIMO", Eponimo), New FbParameter("@EIDIKOTITA", Eidikotita), New FbParameter("@AFM", AFM),
            New FbParameter("@DIEFTINSI", Dieftinsi), New FbParameter("@NOMOSPERIOXI", NomosPerioxi), New FbParameter("@POLI", Poli),
            New FbParameter("@TK", TK), New FbParameter("@ALLA", Alla), New FbParameter("@EMAIL", EMail), New FbParameter("@ISTOSELIDA", Istoselida),
            New FbParameter("@ROLES_ENABLED", If(RolesEnabled, 1, 0)), New FbParameter("@GOOGLE_CALENDAR_SYNC_FLAG", If(GoogleCalendarSyncFlag, 1, 0)),
            New FbParameter("@GOOGLE_PASSWORD", GooglePassword), New FbParameter("@GOOGLE_CALENDAR_GUID", GoogleCalendarGUID),
            New FbParameter("@GOOGLE_CALENDAR_NAME", GoogleCalendarName), New FbParameter("@GOOGLE_CALENDAR_DAYS_BEFORE", GoogleCalendarDaysBefore),
            New FbParameter("@GOOGLE_CALENDAR_DAYS_AFTER", GoogleCalendarDaysAfter), New FbParameter("@EINVOICE_USER_NAME", EInvoiceUserName),
            New FbParameter("@EINVOICE_API_TOKEN", EInvoiceApiToken), New FbParameter("@EINVOICE_SANDBOX", If(EInvoiceSandbox, 1, 0)),
            New FbParameter("@INVOICE_EMAIL_SUBJECT", InvoiceEmailSubject), New FbParameter("@INVOICE_EMAIL_BODY", InvoiceEmailBody),
            New FbParameter("@PRINT_NOTES", PrintNotes)}
        ' Substring(1) drops the "@", so for example "@TK" becomes "TK = @TK"; the parts are then
        ' joined with commas.
        Dim Columns As IEnumerable(Of String) = Values.Select(Function(p) p.ParameterName.Substring(1) & " = " & p.ParameterName)
        ' The statement is only an UPDATE, so if the row with ID 1 does not exist, nothing is
        ' saved.
        m_DB.ExecuteSQL("UPDATE PRACTICE_INFO SET " & String.Join(", ", Columns) & WhereID, Values)
    End Sub

    ''' <summary>
    ''' Writes ROLES_ENABLED alone, so unsaved edits to the other properties are neither stored nor
    ''' overwritten.
    ''' </summary>
    Public Sub SaveRolesEnabledFlag()
        m_DB.ExecuteSQL("UPDATE PRACTICE_INFO SET ROLES_ENABLED = @ROLES_ENABLED" & WhereID, {New FbParameter("@ROLES_ENABLED", If(RolesEnabled, 1, 0))})
    End Sub

    Private Shared Function Text(ByVal Value As Object) As String
        Return If(IsDBNull(Value), "", CStr(Value))
    End Function

    ''' <summary>
    ''' AndAlso stops at a null value, so CInt is never applied to DBNull.
    ''' </summary>
    Private Shared Function Flag(ByVal Value As Object) As Boolean
        Return Not IsDBNull(Value) AndAlso CInt(Value) <> 0
    End Function
End Class
