Namespace My.Resources

    'NOTA: este archivo se genera a partir de Resources.resx (pestaña Recursos del proyecto).
    ''' <summary>
    '''   Clase de recurso fuertemente tipado para buscar imágenes del programa.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("CeleSpeech.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property icon() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("icon", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property madeline_normal_standby() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("madeline_normal_standby", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
