Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>
    ''' The icon frmMain reads as My.Resources.priroRo_logo_ico, which Resources.Designer.vb lacks.
    ''' It comes from the same embedded resource (MeldeRio.Resources).
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module ResourcesIcons

        ''' <summary>The program's icon.</summary>
        Friend ReadOnly Property priroRo_logo_ico() As System.Drawing.Icon
            Get
                Return CType(Resources.ResourceManager.GetObject("priroRo_logo_ico", Resources.Culture), System.Drawing.Icon)
            End Get
        End Property
    End Module
End Namespace
