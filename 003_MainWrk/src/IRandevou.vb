''' <summary>A window showing appointments, reloaded when they change elsewhere.</summary>
Public Interface IRandevou
    Sub LoadRandevou(ByVal ReloadAllRecalls As Boolean)
    ''' <summary>True while the window edits appointments, so they are not changed under it.</summary>
    Property RandevouLocked As Boolean
End Interface
