' A Namespace, not a Module: files that import both MainWrk and GenLib write modEnums.X for
' MainWrk's module, and a second Module of that name would make it ambiguous.
Namespace modEnums
    ''' <summary>
    ''' Result of a form's ValidateFields. OK, NO_ERROR, Success and Succeeded are one value
    ''' under the names its callers use.
    ''' </summary>
    Public Enum Validation
        OK = 0
        NO_ERROR = 0
        Success = 0
        Succeeded = 0
        Failed = 1
        ''' <summary>Failed, and no control is to get the focus.</summary>
        ERROR_NO_FOCUS_CONTROL = 2
    End Enum
End Namespace
