' The tests reach the program's modules (Friend) as the program itself does.
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("MeldeRio.Tests")>
' The program's name (PubAppName: window titles, message boxes, the update check) and version (splash, About, the update check).
<Assembly: System.Reflection.AssemblyTitle("MeldeRio")>
<Assembly: System.Reflection.AssemblyVersion("1.0.0.0")>
