''' <summary>
''' The patient window's helper for its title (frmAsthenis.ofrmTitle). The window makes one and
''' calls none of its members.
''' </summary>
Public Class cfrmWorks
End Class
