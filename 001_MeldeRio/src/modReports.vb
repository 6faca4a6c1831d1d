Imports DevExpress.XtraPrinting

''' <summary>What the list and totals report forms share: the preview's set-up and the period.</summary>
Friend Module modReports

    ''' <summary>
    ''' Sets up the preview as the report forms do (the same commands hidden, no margins warning,
    ''' today's date, the page numbering, the bars locked) and builds the report's pages.
    ''' </summary>
    Friend Sub ShowReport(ByVal frm As DevExpress.XtraPrinting.Preview.PrintPreviewFormEx, ByVal Report As DevExpress.XtraReports.UI.XtraReport, ByVal lblDate As DevExpress.XtraReports.UI.XRLabel, ByVal lblPageInfo As DevExpress.XtraReports.UI.XRPageInfo)
        frm.PrintControl.Zoom = 1
        For Each nCommand As Integer In {42, 28, 39, 43, 40, 46, 41, 44, 58, 24, 62, 63}
            Report.PrintingSystem.SetCommandVisibility(CType(nCommand, PrintingSystemCommand), CommandVisibility.None)
        Next
        Report.PrintingSystem.ShowMarginsWarning = False
        lblDate.Text = Now.Date.ToLongDateString
        lblPageInfo.Format = rm.GetString("PAGE_NUMBER_OF")
        With frm.PrintBarManager
            .AllowCustomization = False
            .AllowMoveBarOnToolbar = False
            .AllowQuickCustomization = False
        End With
        Report.CreateDocument(True)
    End Sub

    ''' <summary>The last moment of the day Ews is on, so that the whole day counts.</summary>
    Friend Function PeriodEnd(ByVal Ews As Date) As Date
        Return Ews.Date.AddDays(1).AddMilliseconds(-1)
    End Function

    ''' <summary>The report's line for a period: from Apo until Ews.</summary>
    Friend Function PeriodText(ByVal Apo As Date, ByVal Ews As Date) As String
        Return rm.GetString("RPT_PERIOD_FROM") & Apo.ToLongDateString & rm.GetString("RPT_PERIOD_UNTIL") & Ews.ToLongDateString
    End Function

    ''' <summary>True when the end date is before the start date; the user is told so.</summary>
    Friend Function BadPeriod(ByVal dateApo As DateTimePicker, ByVal dateEws As DateTimePicker) As Boolean
        If dateEws.Value.Date < dateApo.Value.Date Then
            MsgBox(rm.GetString("END_BIG_EQUAL_THAN_START_DATE"), MsgBoxStyle.Exclamation, PubAppName)
            Return True
        End If
        Return False
    End Function
End Module
