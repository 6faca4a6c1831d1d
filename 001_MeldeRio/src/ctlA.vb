' Keeps a caption string and copies each assignment onto Label1; the attributes expose the
' property in the designer, serialize it and allow localization.
Imports System.ComponentModel

Public Class ctlA

    Private _LabelText As String = "label"

    <Browsable(True), _
    DesignerSerializationVisibility(DesignerSerializationVisibility.Visible), _
    Localizable(True), _
    DefaultValue("label"), _
    EditorBrowsable(EditorBrowsableState.Always)> _
    Public Property LabelText() As String
        Set(ByVal value As String)
            _LabelText = value
            ' The getter returns the field, so text set directly on Label1 is not reported back.
            Label1.Text = value
        End Set
        Get
            Return _LabelText
        End Get
    End Property

End Class
