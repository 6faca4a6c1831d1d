''' <summary>
''' What the user at the keyboard may see and do, by his role (PROVIDERS.ROLE). With roles
''' disabled there is no login and the user may do everything.
''' </summary>
Public Class cUserRole

    ''' <summary>The values of PROVIDERS.ROLE.</summary>
    Public Enum Roles
        Doctor = 0
        Secretary = 1
        Administrator = 2
    End Enum

    ''' <summary>What a role may do with income and expenses.</summary>
    Public Enum EsodaEksodaRights
        ''' <summary>Everything, over any period.</summary>
        Full = 0
        ''' <summary>Only the recent entries.</summary>
        LessThanOneMonth = 1
        ''' <summary>The list without the totals.</summary>
        NoEdit = 2
        NoPermission = 3
    End Enum

    Public ReadOnly Property IsAdministrator As Boolean
    Public ReadOnly Property DisplayPracticeInfo As Boolean
    Public ReadOnly Property DisplayMedicalHistory As Boolean
    Public ReadOnly Property DisplayGoogleCalendarSyncSettings As Boolean
    Public ReadOnly Property DisplayInvoiceSettings As Boolean
    Public ReadOnly Property EsodaEksoda As EsodaEksodaRights = EsodaEksodaRights.NoPermission
    ''' <summary>Update lets the role confirm the works done (the works per doctor report).</summary>
    Public ReadOnly Property EpikirwsiErgasiwn As modEnums.Permission

    ''' <summary>The role when roles are disabled: everything is allowed.</summary>
    Public Sub New()
        Me.New(Roles.Administrator)
    End Sub

    ''' <summary>
    ''' The rights of a role. A doctor may do all but administer users and confirm works; a
    ''' secretary sees no medical history, practice or invoice settings, and only recent income
    ''' and expenses; any other value may do nothing.
    ''' </summary>
    Public Sub New(ByVal Role As Integer)
        Select Case Role
            Case Roles.Administrator
                _IsAdministrator = True
                _EpikirwsiErgasiwn = modEnums.Permission.Update
                SetDisplays(True, True, True, True, EsodaEksodaRights.Full)
            Case Roles.Doctor
                SetDisplays(True, True, True, True, EsodaEksodaRights.Full)
            Case Roles.Secretary
                SetDisplays(False, False, True, False, EsodaEksodaRights.LessThanOneMonth)
        End Select
    End Sub

    Private Sub SetDisplays(ByVal PracticeInfo As Boolean, ByVal MedicalHistory As Boolean, ByVal GoogleCalendarSync As Boolean, ByVal InvoiceSettings As Boolean, ByVal EsodaEksodaRight As EsodaEksodaRights)
        _DisplayPracticeInfo = PracticeInfo
        _DisplayMedicalHistory = MedicalHistory
        _DisplayGoogleCalendarSyncSettings = GoogleCalendarSync
        _DisplayInvoiceSettings = InvoiceSettings
        _EsodaEksoda = EsodaEksodaRight
    End Sub
End Class
