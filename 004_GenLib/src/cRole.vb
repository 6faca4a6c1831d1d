' Stores one role per instance, chosen from a fixed enumeration.
Option Strict On
Option Explicit On
Public Class cRole

    Public Enum RoleType
        ''' <summary>
        ''' NoRole sits at -1, so the real roles start at zero.
        ''' </summary>
        NoRole = -1
        Doctor = 0
        Secretary = 1
    End Enum
    ''' <summary>
    ''' Defaults to 0 (Doctor), not NoRole, until it is assigned.
    ''' </summary>
    Public Role As RoleType

End Class
