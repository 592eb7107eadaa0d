Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>
    '''  The project's resources (My Project\Resources.resx), read by name.
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("jalrorio.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property PanelClose16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PanelClose16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PanelExpand17() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PanelExpand17", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Revers() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("Revers", resourceCulture), System.Drawing.Icon)
            End Get
        End Property
    End Module
End Namespace
