Imports MainWrk
''' <summary>
''' A section of the patient history that ctlIstorikoAstheni creates on demand in its own tab page
''' (ctlIstorikoBase and its subclasses).
''' </summary>
Public Interface ITabHelper
    Property Asthenis As cAsthenis
    Event DataChanged(ByVal sender As Object, ByVal e As EventArgs)
    Function Save() As Boolean
    Function GetControllMinSize() As System.Drawing.Size
    Sub SetDockStyle(ByVal dockStyle As System.Windows.Forms.DockStyle)
    Function GetLoadDataSQL() As String
End Interface
