Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>The program's images, read from the embedded SurfaceAnalysis.Resources.</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("SurfaceAnalysis.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Down_Arrow_2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Down_Arrow_2"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Up_Arrow2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Up_Arrow2"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
