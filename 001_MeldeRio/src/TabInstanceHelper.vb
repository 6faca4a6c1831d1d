''' <summary>
''' What ctlIstorikoAstheni keeps for a tab page: the section type to create in it, whether it was
''' created, and the helper that scrolls the page with the mouse wheel.
''' </summary>
Public Class TabInstanceHelper
    Public Property ControlType As Type
    Public Property ControlLoaded As Boolean
    Public Property ControllScrollHelper As ScrollHelper
End Class
