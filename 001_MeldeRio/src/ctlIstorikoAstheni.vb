' Hosts the history tab pages for one patient and creates each page's content control lazily, the
' first time that page is the selected one when a page's visibility changes. Each page registered
' in TabsHelperDic maps to a control type implementing ITabHelper. Once created, that control gets
' the shared Asthenis, scroll support, and a DataChanged hook that is relayed outward. Save walks
' every page and asks each loaded ctlIstorikoBase to save if it is dirty.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab
Imports MainWrk

Public Class ctlIstorikoAstheni
    Inherits XtraUserControl

    Public Event DataChanged(ByVal sender As Object, ByVal e As EventArgs)

    Public Property Asthenis As cAsthenis
    ''' <summary>
    ''' Maps each lazily loaded page to its control type and a loaded flag, so that each control is
    ''' created at most once.
    ''' </summary>
    Private TabsHelperDic As New Dictionary(Of XtraTabPage, TabInstanceHelper)


    Private Sub ctlIstorikoAstheni_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only this page is registered, so only it gets lazy content; the four pages below are
        ' hidden.
        TabsHelperDic.Add(XtraTabPageIatrikoIstoriko, New TabInstanceHelper With {.ControlLoaded = False, .ControlType = GetType(ctlIstorikoIatriko)})

        XtraTabPageOdontiatrikoIstoriko.PageVisible = False
        XtraTabPagePerioIstoriko.PageVisible = False
        XtraTabPagePerioIstorikoRisk.PageVisible = False
        XtraTabPagePeriemfytevmatikoIstoriko.PageVisible = False

        For Each tp As XtraTabPage In XtraTabControlIstoriko.TabPages
            AddHandler tp.VisibleChanged, AddressOf AllTabPages_VisibleChanged
        Next
    End Sub

    Public Function Save() As Boolean
        Dim sc As Boolean = False
        For Each tp As XtraTabPage In XtraTabControlIstoriko.TabPages
            ' Pages whose control was never created have no children and are skipped.
            If tp.Controls.Count > 0 AndAlso TypeOf tp.Controls(0) Is ctlIstorikoBase Then
                Dim ctlBase As ctlIstorikoBase = tp.Controls(0)
                ' Every page is visited even after one saves, and the result is True if at least
                ' one of them saved.
                If ctlBase.SaveIfDirty Then sc = True
            End If
        Next
        Return sc
    End Function

    Private Sub AllTabPages_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If DesignMode Then Exit Sub
        Try
            Cursor = Cursors.WaitCursor
            ' Runs for any page's visibility change, but acts only on the currently selected page,
            ' and only if that page is registered.
            If TabsHelperDic.ContainsKey(XtraTabControlIstoriko.SelectedTabPage) Then
                Dim tih As TabInstanceHelper = TabsHelperDic(XtraTabControlIstoriko.SelectedTabPage)
                If tih.ControlLoaded = False Then
                    Dim newCTL As ITabHelper = CType(Activator.CreateInstance(tih.ControlType), ITabHelper)
                    newCTL.SetDockStyle(DockStyle.Fill)
                    CType(XtraTabControlIstoriko.SelectedTabPage, XtraScrollableControl).AutoScrollMinSize = newCTL.GetControllMinSize()
                    ' The patient is assigned before CreateControl and before the control is added
                    ' to the page, since the base control's Load reads its row by Asthenis.ID.
                    newCTL.Asthenis = Asthenis
                    CType(newCTL, System.Windows.Forms.Control).CreateControl()
                    AddHandler newCTL.DataChanged, AddressOf IstorikoDataChanged
                    tih.ControllScrollHelper = New ScrollHelper(XtraTabControlIstoriko.SelectedTabPage)
                    tih.ControllScrollHelper.EnableScrollOnMouseWheel()
                    XtraTabControlIstoriko.SelectedTabPage.Controls.Add(CType(newCTL, XtraUserControl))

                    tih.ControlLoaded = True
                End If
            End If
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub IstorikoDataChanged(ByVal sender As Object, ByVal e As EventArgs)
        RaiseEvent DataChanged(sender, e)
    End Sub
End Class
