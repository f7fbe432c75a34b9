Namespace My.Resources

    '''<summary>
    '''  The program's resources, looked up by name.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("RalviRio._0.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property navi_button_green_hover() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("navi_button_green_hover"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property main_bg() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("main_bg"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
