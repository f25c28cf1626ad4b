Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module resComparisonReports

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("com.galdalor.pelnevan.synergy.plugins.comparisonReports.resComparisonReports", GetType(resComparisonReports).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property IMG_CMD_LINK() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("IMG_CMD_LINK", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property IMG_MENU_ITEM() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("IMG_MENU_ITEM", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

    End Module
End Namespace
