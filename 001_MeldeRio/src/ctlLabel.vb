''' <summary>
''' Keeps a localizable caption, copying each assignment onto the title label so stored and shown
''' text match.
''' </summary>
Public Class ctlLabel
    Inherits ctlFieldBase

    Private _LabelText As String = "label"

    <System.ComponentModel.Localizable(True)> _
    Property LabelText As String
        Get
            Return _LabelText
        End Get
        Set(ByVal value As String)
            _LabelText = value
            LabelControlTitle.Text = value
        End Set
    End Property

End Class
