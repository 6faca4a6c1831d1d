''' <summary>The window of a session image's work (ctlPatientTreatmentDetails).</summary>
Public Class frmPatientTreatment2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Docked to fill, the details control takes the whole client area and follows the window's
    ''' size.
    ''' </summary>
    Public ReadOnly CtlPatientTreatmentDetails1 As New ctlPatientTreatmentDetails With {.Dock = DockStyle.Fill}

    Public Sub New()
        ClientSize = New Size(570, 200)
        Text = rm.GetString("TREATMENT")
        Controls.Add(CtlPatientTreatmentDetails1)
    End Sub
End Class
