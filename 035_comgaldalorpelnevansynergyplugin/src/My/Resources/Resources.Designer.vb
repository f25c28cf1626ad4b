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

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("com.galdalor.pelnevan.synergy.pluginAPI.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Application Version.
        '''</summary>
        Friend ReadOnly Property LBL_APP_VERSION() As String
            Get
                Return ResourceManager.GetString("LBL_APP_VERSION", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Authoritative Result.
        '''</summary>
        Friend ReadOnly Property LBL_AUTHORITATIVE_RESULT() As String
            Get
                Return ResourceManager.GetString("LBL_AUTHORITATIVE_RESULT", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Can Publish.
        '''</summary>
        Friend ReadOnly Property LBL_CAN_PUBLISH() As String
            Get
                Return ResourceManager.GetString("LBL_CAN_PUBLISH", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Created.
        '''</summary>
        Friend ReadOnly Property LBL_CREATED() As String
            Get
                Return ResourceManager.GetString("LBL_CREATED", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Data ID.
        '''</summary>
        Friend ReadOnly Property LBL_DATA_ID() As String
            Get
                Return ResourceManager.GetString("LBL_DATA_ID", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Specifications.
        '''</summary>
        Friend ReadOnly Property LBL_DATA_SPECS() As String
            Get
                Return ResourceManager.GetString("LBL_DATA_SPECS", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Database Source.
        '''</summary>
        Friend ReadOnly Property LBL_DATABASE_SOURCE() As String
            Get
                Return ResourceManager.GetString("LBL_DATABASE_SOURCE", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Database Version.
        '''</summary>
        Friend ReadOnly Property LBL_DATABASE_VERSION() As String
            Get
                Return ResourceManager.GetString("LBL_DATABASE_VERSION", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Deny Authoritative.
        '''</summary>
        Friend ReadOnly Property LBL_DENY_AUTHORITATIVE() As String
            Get
                Return ResourceManager.GetString("LBL_DENY_AUTHORITATIVE", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Deny Solution As Built.
        '''</summary>
        Friend ReadOnly Property LBL_DENY_SOLUTION_AS_BUILT() As String
            Get
                Return ResourceManager.GetString("LBL_DENY_SOLUTION_AS_BUILT", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Deny Solution As Sold.
        '''</summary>
        Friend ReadOnly Property LBL_DENY_SOLUTION_AS_SOLD() As String
            Get
                Return ResourceManager.GetString("LBL_DENY_SOLUTION_AS_SOLD", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Last Modified.
        '''</summary>
        Friend ReadOnly Property LBL_LAST_MODIFIED() As String
            Get
                Return ResourceManager.GetString("LBL_LAST_MODIFIED", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Locale.
        '''</summary>
        Friend ReadOnly Property LBL_LOCALE() As String
            Get
                Return ResourceManager.GetString("LBL_LOCALE", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to All Projects.
        '''</summary>
        Friend ReadOnly Property LBL_MY_PORTFOLIO_ROOT() As String
            Get
                Return ResourceManager.GetString("LBL_MY_PORTFOLIO_ROOT", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Plug-in ID.
        '''</summary>
        Friend ReadOnly Property LBL_PLUGIN_ID() As String
            Get
                Return ResourceManager.GetString("LBL_PLUGIN_ID", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Plug-in Version.
        '''</summary>
        Friend ReadOnly Property LBL_PLUGIN_VERSION() As String
            Get
                Return ResourceManager.GetString("LBL_PLUGIN_VERSION", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to This plug-in requires a valid license key, and none was found. Would you like to request a license now?.
        '''</summary>
        Friend ReadOnly Property MSG_INVALID_LICENSE() As String
            Get
                Return ResourceManager.GetString("MSG_INVALID_LICENSE", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to {0} is already open. Only one {0} window can be open at a time..
        '''</summary>
        Friend ReadOnly Property MSG_SINGLE_INSTANCE() As String
            Get
                Return ResourceManager.GetString("MSG_SINGLE_INSTANCE", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to License Required.
        '''</summary>
        Friend ReadOnly Property TITLE_INVALID_LICENSE() As String
            Get
                Return ResourceManager.GetString("TITLE_INVALID_LICENSE", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to {0}.
        '''</summary>
        Friend ReadOnly Property TITLE_SINGLE_INSTANCE() As String
            Get
                Return ResourceManager.GetString("TITLE_SINGLE_INSTANCE", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
