Imports MainWrk
''' <summary>
''' The patients' charges and payments, month by month, for the year chosen, as cStatistikaLogariasmwn returns them.
''' </summary>
Public Class frmStatistikaLogariasmwn

    Private oStatistika As cStatistikaLogariasmwn
    Private mblnLoading As Boolean

    ''' <summary>Lists the years from the first one with data to this year, this year chosen.</summary>
    Public Sub InitCombos()
        mblnLoading = True
        oStatistika = New cStatistikaLogariasmwn(PubObjDB)
        cboYear.Properties.Items.Clear()
        Dim iFirstYear As Integer = CInt(oStatistika.GetYearOfFirstLogariasmo)
        For iYear As Integer = Math.Max(Date.Today.Year, iFirstYear) To iFirstYear Step -1
            cboYear.Properties.Items.Add(iYear)
        Next
        cboYear.SelectedIndex = 0
        mblnLoading = False
    End Sub

    ''' <summary>Shows the statistics of the year chosen.</summary>
    Public Sub LoadStatistics()
        GridStatistics.DataSource = oStatistika.GetStatistika(CInt(cboYear.SelectedItem))
    End Sub

    ''' <summary>The columns, made once the grid is bound (on show when loaded before), are headed from rm, the amounts as currency.</summary>
    Private Sub GridStatistics_DataBindingComplete(ByVal sender As Object, ByVal e As DataGridViewBindingCompleteEventArgs) Handles GridStatistics.DataBindingComplete
        SetGridColumns(GridStatistics)
        For Each sColumn As String In {"XREWSEIS", "PLIRWMES", "YPOLOIPO"}
            GridStatistics.Columns(sColumn).DefaultCellStyle.Format = "C"
        Next
    End Sub

    Private Sub cboYear_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboYear.SelectedIndexChanged
        If mblnLoading OrElse cboYear.SelectedIndex < 0 Then Exit Sub
        Try
            Cursor.Current = Cursors.WaitCursor
            LoadStatistics()
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub frmStatistikaLogariasmwn_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If Not PubObjNINI.Configs("Settings").GetInt("UIStyle", 0) = 0 Or Not Me.IsMdiChild Then PubObjFrm.SaveFormPosition(Me)
    End Sub

    Private Sub frmStatistikaLogariasmwn_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PubObjFrm.LoadFormPosition(Me)
    End Sub
End Class
