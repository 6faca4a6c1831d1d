''' <summary>
''' The enums of MainWrk. Where callers use two names for one meaning (Greek and English, or an
''' older name), both are members of the same value.
''' </summary>
Public Module modEnums

    ''' <summary>Who asks for or hands over the selected patient (IEpilogiAstheni.EpilegmenosAsthenis).</summary>
    Public Enum Source
        NotSpecified = 0
        [Nothing]
        Caller
        CallerObject
        Form
        Report
        Other
        FromAsthenis
        ToAsthenis
        FromInvoiceObject
        ctlImageScanAndBrowse
        internal
        InternalSet
    End Enum

    ''' <summary>What a record (recall, charge, payment, expense row) belongs to.</summary>
    Public Enum Hosts
        Unknown = 0
        Asthenis = 1
        PatientPayment = 2
        OdontotechnitisPayment = 3
        ProductSupplierPayment = 4
    End Enum

    ''' <summary>
    ''' How ctlListAstheneis shows the patient list: Add_Delete is the practice's list with add,
    ''' edit and delete; Select lists for picking one patient, handed to the ICaller. Every picker
    ''' that opens the list names its own member, all of them Select.
    ''' </summary>
    Public Enum ListType
        Add_Delete = 0
        [Select] = 1
        SelectPerson = 1
        Selection = 1
        Astheneis = 1
        AstheneisAppointments = 1
        ListAstheneisForSelection = 1
        ForPatientList = 1
        ComboboxSingleSelect = 1
    End Enum

    ''' <summary>Which chart a treatment belongs to (PatientTreatment.TreatmentCategory).</summary>
    Public Enum TreatmentCategory
        ''' <summary>Work found already done.</summary>
        Yparxousa = 0
        Existing = 0
        ''' <summary>The proposed treatment plan.</summary>
        Proteinomeno = 1
        Treatment = 1
        ''' <summary>Work done by another doctor.</summary>
        AllouIatrou = 2
        OtherDoctor = 2
    End Enum

    ''' <summary>An appointment's status (ASTHENWNRANDEVOU.KATASTASI) as the edit dialog offers it.</summary>
    Public Enum KatastasiRandevou
        Pending = 0
        Done = 1
        NoArrive = 2
        Note = 3
        Simeiwsi = 3
        Other = 4
    End Enum

    ''' <summary>
    ''' The same KATASTASI values under the names the appointment book colours them by. Cancelled
    ''' has no counterpart in the dialog.
    ''' </summary>
    Public Enum Katastasi
        ''' <summary>Confirmed, waiting for its time (Pending).</summary>
        Epivevaiomeni = 0
        ''' <summary>Completed (Done).</summary>
        OloklirwmenosRadevou = 1
        ''' <summary>The patient did not come (NoArrive).</summary>
        MiEkremesRandevou = 2
        ''' <summary>A note, not an appointment (Note).</summary>
        AnenergosRandevou = 3
        ''' <summary>Waiting, brought in from elsewhere (Other).</summary>
        AnamoniRandevou = 4
        Akirwmenos = 5
    End Enum

    ''' <summary>
    ''' An invoice's status (INVOICES.STATUS). The invoice screen names the first six; the invoice
    ''' list names the same values ReciptDraft, Active, Finalized, Proforma and Cancelled.
    ''' </summary>
    Public Enum InvoiceStatus
        ''' <summary>Not saved yet.</summary>
        NewDraft = 0
        ExistingDraft = 1
        ReciptDraft = 1
        ''' <summary>Issued, its e-invoice not yet accepted.</summary>
        PendingEInvoice = 2
        Active = 2
        IssuedInvoice = 3
        Finalized = 3
        IssuedEInvoice = 4
        Proforma = 4
        VoidedInvoice = 5
        Cancelled = 5
    End Enum

    ''' <summary>Result of a form's ValidateFields.</summary>
    Public Enum Validation
        NoError = 0
        No_Error = 0
        None = 0
        Error_Custom = 1
    End Enum

    ''' <summary>A document's kind (DOCUMENTS.DOCUMENT_TYPE).</summary>
    Public Enum Document
        Undefined = 0
        Eikona = 1
        Picture = 1
        Synedria = 2
        Treatment = 3
    End Enum

    Public Enum Fylo
        Kanenas = 0
        Thilikon = 1
        Arrenikon = 2
    End Enum

    ''' <summary>Which of a patient's records an account report takes.</summary>
    Public Enum LogariasmoiFilter
        Both = 0
    End Enum

    ''' <summary>How a patient is named in lists (Settings/StoixeiaAstheni).</summary>
    Public Enum PatientInfo
        Onoma_Eponimo = 0
    End Enum

    ''' <summary>
    ''' PROVIDERS.PROVIDERTYPE. Atomo and Ergastirio are booked as an appointment's provider
    ''' (PROVIDERID), Iatros and Odontiatros as its operatory (OPERATORYID).
    ''' </summary>
    Public Enum ProviderType
        Atomo = 0
        Iatros = 1
        Odontiatros = 2
        Ergastirio = 3
    End Enum

    ''' <summary>PROVIDERS.PROVIDERTYPE, as ctlListUsers reads it.</summary>
    Public Enum Provider
        Atomo = ProviderType.Atomo
        Iatros = ProviderType.Iatros
        Odontiatros = ProviderType.Odontiatros
        Ergastirio = ProviderType.Ergastirio
    End Enum

    ''' <summary>What cProvider.SetResourceRelations does with a provider's resource links.</summary>
    Public Enum ResourceRelations
        Add
        Delete
    End Enum

    ''' <summary>A right a role grants on a part of the program.</summary>
    Public Enum Permission
        Update = 1
    End Enum

    ''' <summary>How cTreatmentDesigner lays out the chart.</summary>
    Public Enum TreatmentPlanContainerStyle
        Treatment
        AllArchVisible
    End Enum

    ''' <summary>Which dental works the options show (Settings/ProvoliOdontiatrikwnPraksewn).</summary>
    Public Enum ProvoliOdontiatrikwnPraksewn
        Sxetikes
    End Enum
End Module
