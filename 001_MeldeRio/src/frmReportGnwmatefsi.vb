Imports MainWrk

''' <summary>
''' A medical opinion (R12): the patient, the doctor's opinion, the date and the doctor who signs,
''' on the free-text report.
''' </summary>
Public Class frmReportGnwmatefsi

    Private WithEvents Report As New ReportProsarmosimi

    ''' <summary>Binds the preview to the report; the report is built with the Report button.</summary>
    Public Sub Init()
        Me.PrintControl.PrintingSystem = Me.Report.PrintingSystem
    End Sub

    ''' <summary>Builds the report from the fields; a blank patient field stops it with a message.</summary>
    Public Sub LoadReport()
        If txtStoixeia.Text.Trim = "" Then
            MsgBox(rm.GetString("RPT_PLEASE_FILL_PATIENT"), MsgBoxStyle.Exclamation, PubAppName)
            txtStoixeia.Focus()
            Exit Sub
        End If
        Dim practinfo As New cPracticeInfo(PubObjDB)
        practinfo.LoadPracticeInfoData()
        With Report
            .lblTitle.Text = Me.Text.ToUpper
            .lblDetail.Text = txtStoixeia.Text & vbNewLine & vbNewLine & txtKeimeno.Text
            .lblO_Iatros_O.Text = rm.GetString("RPT_O-H")
            .lblO_Iatros.Text = rm.GetString("RPT_DOCTOR")
            .lblIatrosSign.Text = practinfo.Onoma & " " & practinfo.Eponimo
            .lblEidikotitaSign.Text = practinfo.Eidikotita
        End With
        ShowReport(Me, Report, Report.lblDate, Report.lblPageInfo)
    End Sub

    Private Sub frmReportGnwmatefsi_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.PrintBarManager.MainMenu.Visible = False
        PubObjFrm.LoadFormPosition(Me)
    End Sub

    Private Sub frmReportGnwmatefsi_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        PubObjFrm.SaveFormPosition(Me)
    End Sub

    Private Sub btnCreateReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreateReport.Click
        Try
            Cursor.Current = Cursors.WaitCursor
            LoadReport()
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
End Class
