''' <summary>
''' Imported by MeldeRio files beside MeldeRio's own modPublicVariables, which holds the program's
''' variables; nothing of MainWrk is reached through it.
''' </summary>
Public Module modPublicVariables
End Module
