''' <summary>
''' Imported by MeldeRio files; the helpers called through that name take MeldeRio forms and
''' controls, so they live in MeldeRio.
''' </summary>
Public Module modPublicMethods
End Module
