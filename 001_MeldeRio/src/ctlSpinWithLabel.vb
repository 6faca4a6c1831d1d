' Pairs a label with a DevExpress spin editor. Each property setter stores its value in a field
' and pushes it into the matching child control, and the spin editor's value-change event is
' re-raised from this control.
Imports DevExpress.XtraEditors

Public Class ctlSpinWithLabel

    ''' <summary>
    ''' Raised with the spin editor as sender, not this control.
    ''' </summary>
    Public Event EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    Private _LabelText As String = "label"
    <System.ComponentModel.Localizable(True)> Public Property LabelText As String
        Set(ByVal value As String)
            _LabelText = value
            ' The field and the label text are set together, so the getter matches what is shown.
            Me.LabelControl.Text = value
        End Set
        Get
            Return _LabelText
        End Get
    End Property
    Public Property LabelValue As Decimal = 0
    Private _SpinEditValue As Decimal = 0
    ''' <summary>
    ''' The getter returns the last value assigned through this property. SpinEdit_EditValueChanged
    ''' does not update _SpinEditValue.
    ''' </summary>
    Public Property SpinEditValue As Decimal
        Set(ByVal value As Decimal)
            _SpinEditValue = value
            Me.SpinEdit.Value = value
        End Set
        Get
            Return _SpinEditValue
        End Get
    End Property

    Private _SpinEditWidth As Integer = 30
    <System.ComponentModel.Localizable(True)> Public Property SpinEditWidth As Integer
        Set(ByVal value As Integer)
            _SpinEditWidth = value
            ' The width is applied straight to the spin editor in pixels. The default is 30.
            Me.SpinEdit.Width = value
        End Set
        Get
            Return _SpinEditWidth
        End Get
    End Property

    Private Sub SpinEdit_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpinEdit.EditValueChanged
        RaiseEvent EditValueChanged(sender, e)
    End Sub

End Class
