''' <summary>
''' Places a pivot-and-chart control over the top half and a list below it, and keeps the two in
''' step: list data updates reload the pivot, the pivot's refresh reloads the list, and a date
''' selected in the pivot is passed to the list. Users with NoEdit rights see only the list, docked
''' to fill the control.
''' </summary>
Public Class ctlEsodaEksodaDashBoard

    Private Sub ctlEsodaEksodaDashBoard_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' When rm is Nothing, neither child control is initialised.
        If rm Is Nothing Then Return

        CtlListEsodaEksoda1.InitControl()
        If modPublicVariables.PubActiveUserRole.EsodaEksoda = MainWrk.cUserRole.EsodaEksodaRights.NoEdit Then
            CtlEsodaEksodaPivotAndChart1.Visible = False
            CtlListEsodaEksoda1.Dock = DockStyle.Fill
        Else
            CtlEsodaEksodaPivotAndChart1.CtlEsodaEksodaPivot1.InitControl()
            CtlListEsodaEksoda1.btnRefresh.Visible = False
        End If

    End Sub

    Private Sub ctlEsodaEksodaListAndPivotAndChart_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' h is a sixth of the height, so the pivot gets half: at height 600, h is 100 and the
        ' pivot is 300 high.
        Dim h As Integer = Math.Round(Me.Size.Height / 6, 0)
        CtlEsodaEksodaPivotAndChart1.Height = h * 3
        CtlEsodaEksodaPivotAndChart1.Width = Me.Width
        ' A docked list (Fill for NoEdit users) keeps its docked bounds and gets none set here.
        If CtlListEsodaEksoda1.Dock = DockStyle.None Then
            ' The list starts 5 pixels below the pivot and takes the remaining height.
            CtlListEsodaEksoda1.Top = CtlEsodaEksodaPivotAndChart1.Bottom + 5
            CtlListEsodaEksoda1.Height = Me.Height - CtlListEsodaEksoda1.Top
            CtlListEsodaEksoda1.Width = Me.Width
        End If
    End Sub

    Private Sub CtlListEsodaEksoda1_DataUpdated() Handles CtlListEsodaEksoda1.DataUpdated
        CtlEsodaEksodaPivotAndChart1.LoadData()
    End Sub

    Private Sub CtlEsodaEksodaPivotAndChart1_PivotRefreshClicked() Handles CtlEsodaEksodaPivotAndChart1.PivotRefreshClicked
        CtlListEsodaEksoda1.RefreshData()
    End Sub

    Private Sub CtlEsodaEksodaPivotAndChart1_SelectedDateChanged(dtEsodaEksodaTotals As MainWrk.dsEsodaEksoda.ESODA_EKSODA_TOTALSDataTable, selectedDate As Date?) Handles CtlEsodaEksodaPivotAndChart1.SelectedDateChanged
        If selectedDate.HasValue Then
            CtlListEsodaEksoda1.SetSelectedDate(selectedDate)
        End If
    End Sub

End Class
