''' <summary>A form or control that a list hands the record picked in it (e.g. a treatment work).</summary>
Public Interface IEpilogiApoLista(Of T)
    Property EpilegmeniEgrafi As T
End Interface
