''' <summary>A form or control that a patient can be picked for (the patient list hands it the choice).</summary>
Public Interface IEpilogiAstheni
    ''' <param name="intCaller">Who reads or sets the patient; some callers name none.</param>
    Property EpilegmenosAsthenis(Optional ByVal intCaller As modEnums.Source = modEnums.Source.NotSpecified) As cAsthenis
End Interface
