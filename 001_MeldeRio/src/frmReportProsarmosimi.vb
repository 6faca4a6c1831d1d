' Builds a print preview of a user-composed report by copying the form's title and body text boxes
' and its check box choices into the labels of a single report instance. Init attaches that
' report's printing system to the preview control and does a first load. The create button reloads
' later, overwriting the same labels each time. LoadReport fills the labels, restricts the preview
' commands and then regenerates the pages. The window position is restored on load and saved on
' close.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Preview
Imports System.Resources
Imports MainWrk
Imports GenLib
Public Class frmReportProsarmosimi
    Inherits DevExpress.XtraPrinting.Preview.PrintPreviewFormEx
    Private WithEvents Report As New ReportProsarmosimi

    Public Overloads Sub Init()
        ' Binding must happen before the first LoadReport so the preview shows this report's
        ' pages.
        MyBase.PrintControl.PrintingSystem = Report.PrintingSystem

        LoadReport()
    End Sub

    Public Sub LoadReport()
        ' Any result other than None leaves the report and preview exactly as they were.
        If ValidateFields() <> Validation.None Then Exit Sub

        Dim iatros As New cPracticeInfo(PubObjDB)
        iatros.LoadPracticeInfoData()

        With Report
            ' The signature block reads the practice's doctor name and specialty loaded just
            ' above; unchecking only hides the labels, leaving their old text in place.
            If chYpografi.Checked Then
                .lblO_Iatros_O.Text = rm.GetString("RPT_O-H")
                .lblO_Iatros.Text = rm.GetString("RPT_DOCTOR")
                .lblIatrosSign.Text = iatros.Onoma & " " & iatros.Eponimo
                .lblEidikotitaSign.Text = iatros.Eidikotita

                .lblO_Iatros.Visible = True
                .lblO_Iatros_O.Visible = True
                .lblIatrosSign.Visible = True
                .lblEidikotitaSign.Visible = True
            Else
                .lblO_Iatros.Visible = False
                .lblO_Iatros_O.Visible = False
                .lblIatrosSign.Visible = False
                .lblEidikotitaSign.Visible = False
            End If

            .lblDetail.Text = txtKeimeno.Text
            .lblTitle.Text = txtTitle.Text
        End With

        With Report
            ' Zoom returns to 100% on every reload, discarding any zoom the user chose.
            MyBase.PrintControl.Zoom = 1

            ' Hides the open, save, send/export, new-page and direct-print commands so the report
            ' leaves the preview only through the remaining print commands.
            .PrintingSystem.SetCommandVisibility(PrintingSystemCommand.Open, CommandVisibility.None)
            .PrintingSystem.SetCommandVisibility(PrintingSystemCommand.Save, CommandVisibility.None)
            .PrintingSystem.SetCommandVisibility(PrintingSystemCommand.SendCsv, CommandVisibility.None)
            .PrintingSystem.SetCommandVisibility(PrintingSystemCommand.SendXlsx, CommandVisibility.None)
            .PrintingSystem.SetCommandVisibility(PrintingSystemCommand.SendGraphic, CommandVisibility.None)
            .PrintingSystem.SetCommandVisibility(PrintingSystemCommand.SendPdf, CommandVisibility.None)
            .PrintingSystem.SetCommandVisibility(PrintingSystemCommand.SendRtf, CommandVisibility.None)
            .PrintingSystem.SetCommandVisibility(PrintingSystemCommand.SendMht, CommandVisibility.None)
            .PrintingSystem.SetCommandVisibility(PrintingSystemCommand.SendXls, CommandVisibility.None)
            .PrintingSystem.SetCommandVisibility(PrintingSystemCommand.NewPage, CommandVisibility.None)
            .PrintingSystem.SetCommandVisibility(PrintingSystemCommand.SendHtm, CommandVisibility.None)
            .PrintingSystem.SetCommandVisibility(PrintingSystemCommand.PrintDirect, CommandVisibility.None)
            .PrintingSystem.ShowMarginsWarning = False

            With PrintBarManager
                .AllowCustomization = False
                .AllowMoveBarOnToolbar = False
                .AllowQuickCustomization = False
            End With

            If chDate.Checked = True Then
                ' Uses today's date without the time, in the long format of the current culture.
                .lblDate.Text = Now().Date.ToLongDateString
                .lblDate.Visible = True
            Else
                .lblDate.Visible = False
            End If

            If chSelides.Checked = True Then
                ' The page-number pattern comes from resources rather than being fixed in code.
                .lblPageInfo.Format = rm.GetString("PAGE_NUMBER_OF")
                .lblPageInfo.Visible = True
            Else
                .lblPageInfo.Visible = False
            End If

        End With

        ' Must come last, because the pages are generated from the label values set above.
        Report.CreateDocument()
    End Sub

    Private Function ValidateFields() As Validation
        Dim nResult As Validation = Validation.None

        Return nResult
    End Function

    Private Sub frmReportProsarmosimi_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Hides the preview's main menu, leaving only the toolbars.
        PrintBarManager.MainMenu.Visible = False

        PubObjFrm.LoadFormPosition(Me)
    End Sub

    Private Sub frmReportProsarmosimi_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        PubObjFrm.SaveFormPosition(Me)
    End Sub

    Private Sub btnCreateReport_Click(sender As System.Object, e As System.EventArgs) Handles btnCreateReport.Click
        Try
            ' The Finally block restores the cursor even when report generation throws.
            Cursor.Current = Cursors.WaitCursor
            LoadReport()
        Catch Ex As Exception
            ' Show error message
            PubObjErr.ShowBadError(Ex, "")

        Finally
            ' Restore default cursor
            Cursor.Current = Cursors.Default

        End Try
    End Sub

End Class
