Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>
    ''' Program resources, embedded from My/Resources/Resources.resx as Analyzer_62_0.Resources.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Analyzer_62_0.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        ' The About picture (frmAbout)
        Friend ReadOnly Property BRIDAVEX() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BRIDAVEX"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
