''' <summary>A person with a treating doctor.</summary>
Public Interface IKlironomos2
    ''' <summary>The treating doctor's PROVIDERS.ID, 0 or less for none.</summary>
    ReadOnly Property TheraponIatros As Integer
End Interface
