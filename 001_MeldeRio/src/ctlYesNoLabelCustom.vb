' Holds a title font and a border style in backing fields. Each setter also applies the new value
' to the title label or to the base control.
Imports System.ComponentModel

Public Class ctlYesNoLabelCustom
    Private _LabelTextFont As New Font("Tahoma", 8.25F, FontStyle.Bold)
    <Localizable(True)> _
    Public Property LabelTextFont() As Font
        Get
            Return _LabelTextFont
        End Get
        Set(ByVal value As Font)
            _LabelTextFont = value
            Me.LabelControlTitle.Font = value
        End Set
    End Property


    Dim _MyBorderStyle As BorderStyle = BorderStyle.None
    ''' <summary>
    ''' Gets or sets the border style for the control.
    ''' </summary>
    Public Shadows Property MyBorderStyle() As BorderStyle
        Get
            Return _MyBorderStyle
        End Get
        Set(ByVal value As BorderStyle)
            _MyBorderStyle = value
            ' Shadows hides the inherited member, so the value is written to the base BorderStyle
            ' explicitly.
            MyBase.BorderStyle = value
        End Set
    End Property

End Class
