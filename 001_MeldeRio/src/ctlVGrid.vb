''' <summary>
''' The vertical grid of the perio chart (ctlPerio's VPerioGrid). The perio chart tab is removed at
''' run time, so the grid adds nothing to its base.
''' </summary>
Public Class ctlVGrid

End Class
