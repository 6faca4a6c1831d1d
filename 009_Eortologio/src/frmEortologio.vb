''' <summary>
''' A month view of the calendar: each day's cell lists its name days, holidays, movable feasts and
''' the user's note; the note of the active date is edited below the grid and saved to the file.
''' Needs modPub.PubEortes (and PubSettings for the window state) set up by the host.
''' </summary>
Public Class frmEortologio
    ''' <summary>What the form tells its host.</summary>
    Public Enum Gegonota
        ''' <summary>The form closed: the host drops its reference.</summary>
        Kleisimo
        ''' <summary>A note was saved: the host refreshes what it shows of the calendar.</summary>
        Apothikefsi
    End Enum
    Public Delegate Sub frmEortologioEventsDelegate(ByVal sender As frmEortologio, ByVal Gegonos As Gegonota)

    Public frmEortologioEventsDel As frmEortologioEventsDelegate
    ''' <summary>True: the host keeps the window state, the form neither loads nor saves it.</summary>
    Public OverrideSaveLoad As Boolean
    ''' <summary>Whether Load restores the window bounds kept in PubSettings.</summary>
    Public bLoadWindowState As Boolean = True

    Private mActiveDate As Date = Date.Today
    Private mMinas As Date = New Date(Date.Today.Year, Date.Today.Month, 1)
    Private ReadOnly mKelia(41) As Label

    Public Sub New()
        InitializeComponent()
        lblProgrammerInfo.Text = "Eortologio " & GetType(frmEortologio).Assembly.GetName.Version.ToString
        For i As Integer = 0 To 6
            tlpMinas.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100 / 7))
            tlpMinas.Controls.Add(New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter,
                .Text = Globalization.CultureInfo.CurrentCulture.DateTimeFormat.AbbreviatedDayNames((i + 1) Mod 7)}, i, 0)
        Next
        tlpMinas.RowStyles.Add(New RowStyle(SizeType.Absolute, 22))
        For i As Integer = 0 To 41
            If i Mod 7 = 0 Then tlpMinas.RowStyles.Add(New RowStyle(SizeType.Percent, 100 / 6))
            mKelia(i) = New Label With {.Dock = DockStyle.Fill, .AutoEllipsis = True, .Margin = New Padding(0)}
            AddHandler mKelia(i).Click, AddressOf Keli_Click
            tlpMinas.Controls.Add(mKelia(i), i Mod 7, i \ 7 + 1)
        Next
    End Sub

    Public Sub btnSaveEnabled(ByVal bEnabled As Boolean)
        btnSave.Enabled = bEnabled
    End Sub

    ''' <summary>Shows or hides the library's name and version.</summary>
    Public Sub ProgrammerInfo(ByVal bVisible As Boolean)
        lblProgrammerInfo.Visible = bVisible
    End Sub

    ''' <summary>Shows or hides the link to the folder of the calendar files.</summary>
    Public Sub MoreLink(ByVal bVisible As Boolean)
        lnkMore.Visible = bVisible
    End Sub

    ''' <summary>Fills the grid with the six weeks (Monday first) around the shown month.</summary>
    Public Sub PaintMonthDays()
        lblMinas.Text = mMinas.ToString("MMMM yyyy")
        Dim proti As Date = mMinas.AddDays(-((CInt(mMinas.DayOfWeek) + 6) Mod 7))
        For i As Integer = 0 To 41
            Dim d As Date = proti.AddDays(i)
            Dim keimeno As String = String.Join(vbCrLf, Stoixeia(d, True))
            With mKelia(i)
                .Tag = d
                .Text = d.Day & vbCrLf & keimeno
                .ForeColor = If(d.Month <> mMinas.Month, Color.Gray, If(d.DayOfWeek = DayOfWeek.Sunday, Color.Red, SystemColors.ControlText))
                .BackColor = If(d = mActiveDate, SystemColors.Info, SystemColors.Window)
            End With
            ToolTip1.SetToolTip(mKelia(i), keimeno)
        Next
    End Sub

    ''' <summary>Makes the date active: shows its month, its entries and its note.</summary>
    Public Sub SetActiveDate(ByVal d As Date)
        If btnSave.Enabled Then ApothikefsiSimeiwsis()
        mActiveDate = d.Date
        mMinas = New Date(d.Year, d.Month, 1)
        PaintMonthDays()
        lblImera.Text = mActiveDate.ToLongDateString & ": " & String.Join(", ", Stoixeia(mActiveDate, False))
        txtSimeiwsi.Text = String.Join(vbCrLf, PubEortes.Simeiwsi.LipsiStoixeiwn(mActiveDate))
        btnSaveEnabled(False)
    End Sub

    ''' <summary>The date's name days, holidays and movable feasts, and its note when bMeSimeiwsi.</summary>
    Private Function Stoixeia(ByVal d As Date, ByVal bMeSimeiwsi As Boolean) As List(Of String)
        Dim lista As New List(Of String)
        With PubEortes
            lista.AddRange(.Onomastiki.LipsiStoixeiwn(d))
            lista.AddRange(.Thriskeftiki.LipsiStoixeiwn(d))
            lista.AddRange(.Ethniki.LipsiStoixeiwn(d))
            lista.AddRange(.Pagosmia.LipsiStoixeiwn(d))
            lista.AddRange(.Kiniti.LipsiStoixeiwn(d).Select(Function(k) k.Name))
            If bMeSimeiwsi Then lista.AddRange(.Simeiwsi.LipsiStoixeiwn(d))
        End With
        Return lista
    End Function

    Private Sub ApothikefsiSimeiwsis()
        PubEortes.SetSimeiwsi(mActiveDate, txtSimeiwsi.Text)
        btnSaveEnabled(False)
        PaintMonthDays()
        If frmEortologioEventsDel IsNot Nothing Then frmEortologioEventsDel(Me, Gegonota.Apothikefsi)
    End Sub

    Private Sub Keli_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            SetActiveDate(CDate(CType(sender, Label).Tag))
        Catch ex As Exception
            PubErr.ShowBadError(ex, "")
        End Try
    End Sub

    Private Sub btnProigoumenos_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnProigoumenos.Click, btnEpomenos.Click
        Try
            SetActiveDate(mActiveDate.AddMonths(If(sender Is btnEpomenos, 1, -1)))
        Catch ex As Exception
            PubErr.ShowBadError(ex, "")
        End Try
    End Sub

    Private Sub txtSimeiwsi_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtSimeiwsi.TextChanged
        btnSaveEnabled(True)
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        Try
            ApothikefsiSimeiwsis()
        Catch ex As Exception
            PubErr.ShowBadError(ex, "")
        End Try
    End Sub

    Private Sub lnkMore_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles lnkMore.LinkClicked
        Try
            Process.Start(PubAppPath)
        Catch ex As Exception
            PubErr.ShowBadError(ex, "")
        End Try
    End Sub

    Private Sub frmEortologio_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            If bLoadWindowState AndAlso Not OverrideSaveLoad AndAlso PubSettings IsNot Nothing Then
                Dim s() As String = PubSettings.GetSetting("frmEortologioBounds", "").Split(","c)
                If s.Length = 4 Then Me.Bounds = New Rectangle(CInt(s(0)), CInt(s(1)), CInt(s(2)), CInt(s(3)))
            End If
        Catch ex As Exception
            PubErr.ShowBadError(ex, "")
        End Try
    End Sub

    Private Sub frmEortologio_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If btnSave.Enabled Then ApothikefsiSimeiwsis()
            If Not OverrideSaveLoad AndAlso PubSettings IsNot Nothing AndAlso WindowState = FormWindowState.Normal Then
                PubSettings.SetSetting("frmEortologioBounds", String.Join(",", Left, Top, Width, Height))
            End If
        Catch ex As Exception
            PubErr.ShowBadError(ex, "")
        End Try
    End Sub

    Private Sub frmEortologio_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        If frmEortologioEventsDel IsNot Nothing Then frmEortologioEventsDel(Me, Gegonota.Kleisimo)
    End Sub
End Class
