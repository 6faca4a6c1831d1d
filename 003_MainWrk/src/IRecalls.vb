''' <summary>A window showing recalls, reloaded when they change elsewhere.</summary>
Public Interface IRecalls
    Sub LoadRecalls(ByVal ReloadAllRecalls As Boolean)
End Interface
