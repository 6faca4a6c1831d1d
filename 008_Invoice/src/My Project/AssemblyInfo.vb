' The tests point the service address setting (My.Settings) at their own stand-in.
<Assembly: Runtime.CompilerServices.InternalsVisibleTo("Invoice.Tests")>
<Assembly: Runtime.CompilerServices.InternalsVisibleTo("MeldeRio.Tests")>
