' Stand-in for the vendor's DevExpress.XtraPrinting.Preview namespace (the library can't be had here): the
' print preview form the report forms inherit: a control painting a PrintingSystem's pages under a bar of
' print, export, e-mail, zoom and close commands.
Imports System.ComponentModel
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

Namespace DevExpress.XtraPrinting.Preview

    ''' <summary>Shows the pages of its PrintingSystem one under another, at Zoom (1 = actual size).</summary>
    Public Class PrintControl
        Inherits ScrollableControl
        Private Const Gap As Integer = 12
        Private m_ps As PrintingSystem
        Private m_zoom As Single = 1
        Friend Event CommandsChanged As EventHandler

        Public Sub New()
            DoubleBuffered = True
            AutoScroll = True
            BackColor = Color.Gray
            PrintingSystem = New PrintingSystem
        End Sub

        Public Property PrintingSystem As PrintingSystem
            Get
                Return m_ps
            End Get
            Set(value As PrintingSystem)
                If m_ps IsNot Nothing Then
                    RemoveHandler m_ps.DocumentChanged, AddressOf OnDocumentChanged
                    RemoveHandler m_ps.CommandsChanged, AddressOf OnCommandsChanged
                End If
                m_ps = value
                If m_ps IsNot Nothing Then
                    AddHandler m_ps.DocumentChanged, AddressOf OnDocumentChanged
                    AddHandler m_ps.CommandsChanged, AddressOf OnCommandsChanged
                End If
                OnDocumentChanged(Me, EventArgs.Empty)
                OnCommandsChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Zoom As Single
            Get
                Return m_zoom
            End Get
            Set(value As Single)
                m_zoom = Math.Max(0.1F, Math.Min(value, 5))
                OnDocumentChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>Screen pixels (at 96 dpi) a hundredth of an inch.</summary>
        Private ReadOnly Property Scale As Single
            Get
                Return m_zoom * 0.96F
            End Get
        End Property

        Private Sub OnDocumentChanged(sender As Object, e As EventArgs)
            If m_ps IsNot Nothing Then
                Dim n = Math.Max(1, m_ps.Pages.Count)
                AutoScrollMinSize = New Size(CInt(m_ps.PageSize.Width * Scale) + 2 * Gap, n * (CInt(m_ps.PageSize.Height * Scale) + Gap) + Gap)
            End If
            Invalidate()
        End Sub

        Private Sub OnCommandsChanged(sender As Object, e As EventArgs)
            RaiseEvent CommandsChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If m_ps Is Nothing Then Return
            Dim w = CInt(m_ps.PageSize.Width * Scale), h = CInt(m_ps.PageSize.Height * Scale)
            Dim x = Math.Max(Gap, (ClientSize.Width - w) \ 2) + AutoScrollPosition.X
            For i = 0 To Math.Max(1, m_ps.Pages.Count) - 1
                Dim y = Gap + i * (h + Gap) + AutoScrollPosition.Y
                If y > ClientSize.Height OrElse y + h < 0 Then Continue For
                e.Graphics.FillRectangle(Brushes.White, x, y, w, h)
                e.Graphics.DrawRectangle(Pens.Black, x, y, w, h)
                If i >= m_ps.Pages.Count Then Continue For
                Dim st = e.Graphics.Save()
                e.Graphics.SetClip(New Rectangle(x, y, w, h))
                e.Graphics.TranslateTransform(x, y)
                e.Graphics.ScaleTransform(Scale, Scale)
                m_ps.DrawPage(e.Graphics, i)
                e.Graphics.Restore(st)
            Next
        End Sub
    End Class

    ''' <summary>The bars of the print preview.</summary>
    Public Class PrintBarManager
        Inherits BarManager
    End Class

    Public Class PrintPreviewFormExBase
        Inherits XtraForm

        Protected fController As New BarAndDockingController
        Protected fPrintBarManager As New PrintBarManager
        Private ReadOnly m_printControl As New PrintControl With {.Dock = DockStyle.Fill, .Name = "PrintControl"}
        ''' <summary>The bar items that a hidden command hides (the export item follows ExportDefault).</summary>
        Private ReadOnly commandItems As New Dictionary(Of BarItem, Func(Of PrintingSystemCommand))

        Public Sub New()
            Controls.Add(m_printControl)
            With fPrintBarManager
                .BeginInit()
                .Form = Me
                .Controller = fController
                .MainMenu = New Bar(fPrintBarManager, "Main Menu")
                Dim tools As New Bar(fPrintBarManager, "Toolbar") With {.DockRow = 1}
                .Bars.AddRange({fPrintBarManager.MainMenu, tools})
                Dim file As New BarSubItem With {.Caption = "File", .Manager = fPrintBarManager}
                .MainMenu.AddItem(file)
                For Each c In {
                        AddCommand("Print...", Function() PrintingSystemCommand.Print, AddressOf PrintWithDialog),
                        AddCommand("Quick Print", Function() PrintingSystemCommand.PrintDirect, Sub() PrintingSystem.PrintPages()),
                        AddCommand("Export...", Function() PrintingSystem.ExportDefault, AddressOf ExportPages),
                        AddCommand("Send via E-Mail...", Function() PrintingSystemCommand.SendGraphic, AddressOf SendPages)}
                    file.ItemLinks.Add(c)
                    tools.AddItem(c)
                Next
                tools.AddItem(AddCommand("Zoom In", Nothing, Sub() PrintControl.Zoom *= 1.25))
                tools.AddItem(AddCommand("Zoom Out", Nothing, Sub() PrintControl.Zoom /= 1.25))
                Dim closeItem = AddCommand("Close", Nothing, AddressOf Me.Close)
                file.ItemLinks.Add(closeItem, True)
                tools.AddItem(closeItem)
                .EndInit()
            End With
            AddHandler m_printControl.CommandsChanged, AddressOf ShowCommands
            ShowCommands(Me, EventArgs.Empty)
        End Sub

        ''' <summary>The period pickers of the report windows get the date editor's mends of Mono's picker.</summary>
        Protected Overrides Sub OnLoad(e As EventArgs)
            MyBase.OnLoad(e)
            MendPickers(Me)
        End Sub

        Private Shared Sub MendPickers(parent As Control)
            For Each c As Control In parent.Controls
                If TypeOf c Is DateTimePicker AndAlso Not TypeOf c Is DateEdit Then DatePickerMend.Attach(CType(c, DateTimePicker)) Else MendPickers(c)
            Next
        End Sub

        Private Function AddCommand(caption As String, command As Func(Of PrintingSystemCommand), action As Action) As BarButtonItem
            Dim item As New BarButtonItem(fPrintBarManager, caption)
            AddHandler item.ItemClick, Sub()
                                           Try
                                               action()
                                           Catch ex As Exception
                                               MessageBox.Show(Me, ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                           End Try
                                       End Sub
            If command IsNot Nothing Then commandItems(item) = command
            Return item
        End Function

        Private Sub ShowCommands(sender As Object, e As EventArgs)
            Dim ps = PrintingSystem
            For Each kv In commandItems
                kv.Key.Visibility = If(ps Is Nothing OrElse ps.IsCommandVisible(kv.Value.Invoke()), BarItemVisibility.Always, BarItemVisibility.Never)
            Next
        End Sub

        Private Sub PrintWithDialog()
            Using dlg As New PrintDialog With {.Document = PrintingSystem, .UseEXDialog = True}
                If dlg.ShowDialog(Me) = DialogResult.OK Then PrintingSystem.PrintPages()
            End Using
        End Sub

        ''' <summary>Saves the pages as one image (PNG or JPEG).</summary>
        Private Sub ExportPages()
            ' Export saves all pages stacked into a single PNG or JPEG picture, chosen by the
            ' filter index. The vendor's preview can also export to document formats such as PDF.
            Using dlg As New SaveFileDialog With {.Filter = "PNG image (*.png)|*.png|JPEG image (*.jpg)|*.jpg"}
                If dlg.ShowDialog(Me) <> DialogResult.OK Then Return
                Dim options As New ImageExportOptions With {.Format = If(dlg.FilterIndex = 2, System.Drawing.Imaging.ImageFormat.Jpeg, System.Drawing.Imaging.ImageFormat.Png)}
                Using fs As New IO.FileStream(dlg.FileName, IO.FileMode.Create)
                    PrintingSystem.ExportToImage(fs, options)
                End Using
            End Using
        End Sub

        ''' <summary>Sends the pages by e-mail: exported as one PNG image, as Export does, and handed to the
        ''' mail client with the recipient, subject and body of the printing system's ExportOptions.Email.</summary>
        Private Sub SendPages()
            ' E-mail always attaches one PNG of all pages, written to a new random temporary
            ' folder. That folder is removed once SendMail returns. The vendor's preview instead
            ' lets the user pick the format of the attachment.
            Dim dir = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
            Dim file = IO.Path.Combine(IO.Directory.CreateDirectory(dir).FullName, "Document.png")
            Using fs As New IO.FileStream(file, IO.FileMode.Create)
                PrintingSystem.ExportToImage(fs, New ImageExportOptions)
            End Using
            With PrintingSystem.ExportOptions.Email
                Global.Mail.MailClient.SendMail(.RecipientAddress, .RecipientName, .Subject, .Body, file)
            End With
            IO.Directory.Delete(dir, True)
        End Sub

        Public ReadOnly Property PrintControl As PrintControl
            Get
                Return m_printControl
            End Get
        End Property
        ''' <summary>The printing system the preview shows.</summary>
        Public Property PrintingSystem As PrintingSystem
            Get
                Return m_printControl.PrintingSystem
            End Get
            Set(value As PrintingSystem)
                m_printControl.PrintingSystem = value
            End Set
        End Property
        Public ReadOnly Property PrintBarManager As PrintBarManager
            Get
                Return fPrintBarManager
            End Get
        End Property
    End Class

    Public Class PrintPreviewFormEx
        Inherits PrintPreviewFormExBase
    End Class

End Namespace
