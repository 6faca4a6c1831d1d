' Supplies a painter that adds nothing to the base button-edit painter, used when the category
' editor is registered, and a popup form that ignores focus requests while the popup is being
' shown.
Imports DevExpress.XtraEditors.Drawing
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Popup


Public Class CustomButtonEditPainter
    Inherits ButtonEditPainter

End Class

Public Class NonFocusedPopupContainerForm
    Inherits PopupContainerForm

    Private lockFocus As Boolean

    Public Sub New(ownerEdit As PopupContainerEdit)
        MyBase.New(ownerEdit)
        lockFocus = False
    End Sub

    Public Overrides Sub ShowPopupForm()
        ' The flag is set only for the duration of the base show call, so focus requests made
        ' while the popup opens are dropped and later ones pass through.
        lockFocus = True
        MyBase.ShowPopupForm()
        lockFocus = False
    End Sub

    Protected Overrides Sub FocusFormControl(control As Control)
        If Not lockFocus Then
            MyBase.FocusFormControl(control)
        End If
    End Sub

End Class
