Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module resPerformanceSizingTools

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("com.galdalor.pelnevan.synergy.plugins.performanceSizingTools.resPerformanceSizingTools", GetType(resPerformanceSizingTools).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property IMG_CMD_LINK_EXCHANGE() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("IMG_CMD_LINK_EXCHANGE", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property IMG_CMD_LINK_DATABASE() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("IMG_CMD_LINK_DATABASE", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property IMG_CMD_LINK_CIFS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("IMG_CMD_LINK_CIFS", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property IMG_CMD_LINK_CUSTOM_APPS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("IMG_CMD_LINK_CUSTOM_APPS", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property IMG_MENU_ITEM_EXCHANGE() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("IMG_MENU_ITEM_EXCHANGE", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property IMG_MENU_ITEM_DATABASE() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("IMG_MENU_ITEM_DATABASE", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property IMG_MENU_ITEM_CIFS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("IMG_MENU_ITEM_CIFS", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property IMG_MENU_ITEM_CUSTOM_APPS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("IMG_MENU_ITEM_CUSTOM_APPS", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

    End Module
End Namespace
