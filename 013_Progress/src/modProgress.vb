''' <summary>
''' Progress.exe: the small window with a moving bar that MeldeRio shows, as a process of its own,
''' while a long job runs, and kills when the job ends. Arguments: /lang culture (the captions'
''' language), /timeout milliseconds (it closes itself after them), /showmarquee (the bar moves).
''' </summary>
Module modProgress
    Public Sub Main(ByVal args As String())
        Dim iTimeout As Integer = 0
        Dim bMarquee As Boolean = False
        For i As Integer = 0 To args.Length - 1
            Select Case args(i).ToLowerInvariant
                Case "/lang"
                    If i + 1 < args.Length Then
                        Try
                            Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo(args(i + 1))
                        Catch ex As Globalization.CultureNotFoundException
                        End Try
                    End If
                Case "/timeout"
                    If i + 1 < args.Length Then Integer.TryParse(args(i + 1), iTimeout)
                Case "/showmarquee"
                    bMarquee = True
            End Select
        Next
        Application.EnableVisualStyles()
        Dim frm As New Form With {.FormBorderStyle = FormBorderStyle.FixedToolWindow, .StartPosition = FormStartPosition.CenterScreen,
                                  .ClientSize = New Size(300, 40), .TopMost = True, .ShowInTaskbar = False, .ControlBox = False,
                                  .Text = If(Threading.Thread.CurrentThread.CurrentUICulture.TwoLetterISOLanguageName = "el", "Παρακαλώ περιμένετε...", "Please wait...")}
        Dim bar As New ProgressBar With {.Dock = DockStyle.Fill, .Style = If(bMarquee, ProgressBarStyle.Marquee, ProgressBarStyle.Blocks), .MarqueeAnimationSpeed = 30}
        frm.Controls.Add(bar)
        If iTimeout > 0 Then
            Dim tmr As New Timer With {.Interval = iTimeout}
            AddHandler tmr.Tick, Sub() frm.Close()
            tmr.Start()
        End If
        Application.Run(frm)
    End Sub
End Module
