' The tests reach the program's modules (Friend) as the program itself does.
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("MeldeRio.Tests")>
