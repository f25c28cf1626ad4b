Option Strict On
Option Explicit On


Namespace My.Resources
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '<summary>
        '  Returns the cached ResourceManager instance used by this class.
        '</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("com.galdalor.pelnevan.synergy.metrics.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '<summary>
        '  Overrides the current thread's CurrentUICulture property for all
        '  resource lookups using this strongly typed resource class.
        '</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property
        
        Friend ReadOnly Property MSG_ACTIVATION_REVOKED() As String
            Get
                Return ResourceManager.GetString("MSG_ACTIVATION_REVOKED", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MSG_HARSH_WARNING() As String
            Get
                Return ResourceManager.GetString("MSG_HARSH_WARNING", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MSG_MILD_WARNING() As String
            Get
                Return ResourceManager.GetString("MSG_MILD_WARNING", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MSG_RESPONSE_INVALID() As String
            Get
                Return ResourceManager.GetString("MSG_RESPONSE_INVALID", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MSG_SYNERGY_DISABLED() As String
            Get
                Return ResourceManager.GetString("MSG_SYNERGY_DISABLED", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MSG_TIME_INCORRECT() As String
            Get
                Return ResourceManager.GetString("MSG_TIME_INCORRECT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property TITLE_ACTIVATION_REVOKED() As String
            Get
                Return ResourceManager.GetString("TITLE_ACTIVATION_REVOKED", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property TITLE_RESPONSE_INVALID() As String
            Get
                Return ResourceManager.GetString("TITLE_RESPONSE_INVALID", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property TITLE_SYNERGY_DISABLED() As String
            Get
                Return ResourceManager.GetString("TITLE_SYNERGY_DISABLED", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property TITLE_TIME_INCORRECT() As String
            Get
                Return ResourceManager.GetString("TITLE_TIME_INCORRECT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property TITLE_WARNING() As String
            Get
                Return ResourceManager.GetString("TITLE_WARNING", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
