' Shows the checked state of a radio-style control by colour and weight: checked gives a light
' green background and bold text, unchecked gives a transparent background and regular text. A
' right-click on a checked control clears it.
Imports System
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Drawing

Partial Public Class ctlRadioImage
    Private _ControlDefaultBackColor As System.Drawing.Color = SystemColors.Control

    ''' <summary>
    ''' The property is hidden from the property grid and is not serialized by the designer, so it
    ''' starts as SystemColors.Control unless code sets it.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Property ControlDefaultBackColor() As Color
        Get
            Return _ControlDefaultBackColor
        End Get
        Set(ByVal Value As Color)
            _ControlDefaultBackColor = Value
        End Set
    End Property

    Public Sub New()
        MyBase.New()

        'This call is required by the Component Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)

        MyBase.OnPaint(e)

    End Sub

    Private Sub ctlRadioImage_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.CheckedChanged
        If Me.Checked Then
            Me.BackColor = Color.LightGreen
            ' New Font(Me.Font, style) keeps the current family and size and changes only the
            ' style.
            Me.Font = New Font(Me.Font, FontStyle.Bold)
        Else
            Me.BackColor = Color.Transparent
            Me.Font = New Font(Me.Font, FontStyle.Regular)
        End If
    End Sub

    Private Sub ctlRadioImage_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        ' Setting Checked to False raises CheckedChanged again, which resets the background and
        ' font through the handler above.
        If e.Button = Windows.Forms.MouseButtons.Right AndAlso Me.Checked Then
            Me.Checked = False
        End If
    End Sub
End Class
