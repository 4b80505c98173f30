Option Strict On
Option Explicit On

Namespace My.Resources

    'Reads the resources that src/My/Resources.resx embeds.
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("MednaFEndPCE.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property MednaFEndLogo() As Global.System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("MednaFEndLogo"), Global.System.Drawing.Icon)
            End Get
        End Property
    End Module
End Namespace
