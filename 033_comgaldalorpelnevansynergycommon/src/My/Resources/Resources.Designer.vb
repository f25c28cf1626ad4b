Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("com.galdalor.pelnevan.synergy.common.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property ASPOSE_TOTAL_LIC() As String
            Get
                Return ResourceManager.GetString("ASPOSE_TOTAL_LIC", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BTN_CANCEL() As String
            Get
                Return ResourceManager.GetString("BTN_CANCEL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BTN_OK() As String

            Get
                Return ResourceManager.GetString("BTN_OK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Cancel48x48() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cancel48x48", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CONTEXT_UNKNOWN() As String
            Get
                Return ResourceManager.GetString("CONTEXT_UNKNOWN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FMT_CONTEXT() As String
            Get
                Return ResourceManager.GetString("FMT_CONTEXT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FMT_USER_TYPE() As String
            Get
                Return ResourceManager.GetString("FMT_USER_TYPE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Key() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Key", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MSG_LOGIN_CANT_CONNECT() As String
            Get
                Return ResourceManager.GetString("MSG_LOGIN_CANT_CONNECT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MSG_LOGIN_INVALID_PASSWORD() As String
            Get
                Return ResourceManager.GetString("MSG_LOGIN_INVALID_PASSWORD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MSG_LOGIN_INVALID_USERNAME() As String
            Get
                Return ResourceManager.GetString("MSG_LOGIN_INVALID_USERNAME", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OK48x48() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OK48x48", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property STATUS_AUTHENTICATED() As String
            Get
                Return ResourceManager.GetString("STATUS_AUTHENTICATED", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STATUS_EXTERNAL() As String
            Get
                Return ResourceManager.GetString("STATUS_EXTERNAL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STATUS_INTERNAL() As String
            Get
                Return ResourceManager.GetString("STATUS_INTERNAL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STATUS_UNAUTHENTICATED() As String
            Get
                Return ResourceManager.GetString("STATUS_UNAUTHENTICATED", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property XSL_RENDER_XML() As String
            Get
                Return ResourceManager.GetString("XSL_RENDER_XML", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
