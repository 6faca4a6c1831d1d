''' <summary>Imported by MeldeRio files; nothing of MainWrk is reached through it.</summary>
Public Module modApp
End Module
