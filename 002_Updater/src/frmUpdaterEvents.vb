''' <summary>
''' What frmUpdater tells its host through frmUpdaterEventsDel.
''' </summary>
Public Enum frmUpdaterEvents
    ''' <summary>The form is loading.</summary>
    Load
    ''' <summary>The form closed or was disposed: the host drops it.</summary>
    FormClosed
    ''' <summary>A new version exists (alert-only mode): the host shows its notice.</summary>
    ShowLblBETA
    ''' <summary>A new version exists but is not offered for download.</summary>
    UpdateNotAvail
    ''' <summary>The subscription must be activated: the host opens the activation.</summary>
    SerialActivate
End Enum
