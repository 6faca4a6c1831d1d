''' <summary>
''' Scrolls a scrollable container (a tab page) with the mouse wheel wherever the pointer is over
''' it, also over its child controls, which would otherwise take the wheel themselves.
''' </summary>
Public Class ScrollHelper
    Private ReadOnly m_Container As ScrollableControl

    Public Sub New(ByVal Container As ScrollableControl)
        m_Container = Container
    End Sub

    ''' <summary>Hooks the wheel of the container and of every control in it, now and added later.</summary>
    Public Sub EnableScrollOnMouseWheel()
        HookControl(m_Container)
    End Sub

    Private Sub HookControl(ByVal ctl As Control)
        AddHandler ctl.MouseWheel, AddressOf Control_MouseWheel
        AddHandler ctl.ControlAdded, AddressOf Control_ControlAdded
        For Each child As Control In ctl.Controls
            HookControl(child)
        Next
    End Sub

    Private Sub Control_ControlAdded(ByVal sender As Object, ByVal e As ControlEventArgs)
        HookControl(e.Control)
    End Sub

    Private Sub Control_MouseWheel(ByVal sender As Object, ByVal e As MouseEventArgs)
        If sender Is m_Container Then Exit Sub
        ' AutoScrollPosition reads negative and is set positive.
        Dim p As Point = m_Container.AutoScrollPosition
        m_Container.AutoScrollPosition = New Point(-p.X, Math.Max(0, -p.Y - e.Delta))
    End Sub
End Class
