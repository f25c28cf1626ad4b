Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("com.galdalor.pelnevan.synergy.framework.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Cancel48x48() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Cancel48x48", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Bronze.
        '''</summary>
        Friend ReadOnly Property CERT_LEVEL_BRONZE() As String
            Get
                Return ResourceManager.GetString("CERT_LEVEL_BRONZE", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Gold.
        '''</summary>
        Friend ReadOnly Property CERT_LEVEL_GOLD() As String
            Get
                Return ResourceManager.GetString("CERT_LEVEL_GOLD", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to None.
        '''</summary>
        Friend ReadOnly Property CERT_LEVEL_NONE() As String
            Get
                Return ResourceManager.GetString("CERT_LEVEL_NONE", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Silver.
        '''</summary>
        Friend ReadOnly Property CERT_LEVEL_SILVER() As String
            Get
                Return ResourceManager.GetString("CERT_LEVEL_SILVER", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ICO_SOLUTION_16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ICO_SOLUTION_16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property ICO_SOLUTION_32() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ICO_SOLUTION_32", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IMG_CHECK() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IMG_CHECK", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IMG_CLEAR_CHECK() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IMG_CLEAR_CHECK", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IMG_IMPORT_SOLUTION() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IMG_IMPORT_SOLUTION", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IMG_PRINT() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IMG_PRINT", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IMG_PUBLISH() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IMG_PUBLISH", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property IMG_SAVE() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("IMG_SAVE", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Key() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Key", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to {0} could not be added since it failed to load or is invalid..
        '''</summary>
        Friend ReadOnly Property MSG_CANT_LOAD_MY_PORTFOLIO_INVALID() As String
            Get
                Return ResourceManager.GetString("MSG_CANT_LOAD_MY_PORTFOLIO_INVALID", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to {0} was not found and could not be added to the My Portfolio..
        '''</summary>
        Friend ReadOnly Property MSG_CANT_LOAD_MY_PORTFOLIO_MISSING() As String
            Get
                Return ResourceManager.GetString("MSG_CANT_LOAD_MY_PORTFOLIO_MISSING", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The current solution has already been published and cannot be published again..
        '''</summary>
        Friend ReadOnly Property MSG_CANT_PUBLISH_AGAIN() As String
            Get
                Return ResourceManager.GetString("MSG_CANT_PUBLISH_AGAIN", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Locking or unlocking a solution must since the current solution state and preserve publish state..
        '''</summary>
        Friend ReadOnly Property MSG_CHANGED_SOLUTION_STATE() As String
            Get
                Return ResourceManager.GetString("MSG_CHANGED_SOLUTION_STATE", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Importing this file will replace all models in this console that have matching names. Continue?.
        '''</summary>
        Friend ReadOnly Property MSG_CONFIRM_IMPORT() As String
            Get
                Return ResourceManager.GetString("MSG_CONFIRM_IMPORT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Publishing this solution will replace any model already published by this node in the repository. There is no way to reverse this operation. Continue?.
        '''</summary>
        Friend ReadOnly Property MSG_CONFIRM_PUBLISH() As String
            Get
                Return ResourceManager.GetString("MSG_CONFIRM_PUBLISH", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The current file association preference has changed. Restart Synergy to apply the metric changes..
        '''</summary>
        Friend ReadOnly Property MSG_FILE_ASSOCIATIONS_CHANGED() As String
            Get
                Return ResourceManager.GetString("MSG_FILE_ASSOCIATIONS_CHANGED", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to An error occurred trying to import the file &apos;{0}&apos;. {1}.
        '''</summary>
        Friend ReadOnly Property MSG_IMPORT_DATA_CONFLICT() As String
            Get
                Return ResourceManager.GetString("MSG_IMPORT_DATA_CONFLICT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Unable to load the file &apos;{0}&apos;. Are you sure this a valid Synergy solution file?.
        '''</summary>
        Friend ReadOnly Property MSG_IMPORT_INVALID_FILE() As String
            Get
                Return ResourceManager.GetString("MSG_IMPORT_INVALID_FILE", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The solution name &apos;{0}&apos; is already used in this console and it is not associated with the same file. Change the name &apos;{0}&apos; of your solution before importing..
        '''</summary>
        Friend ReadOnly Property MSG_IMPORT_SOLUTION_CONFLICT() As String
            Get
                Return ResourceManager.GetString("MSG_IMPORT_SOLUTION_CONFLICT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Your trial license will expire in approximately {0} days..
        '''</summary>
        Friend ReadOnly Property MSG_LICENSE_EXPIRE_WARNING() As String
            Get
                Return ResourceManager.GetString("MSG_LICENSE_EXPIRE_WARNING", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The current solution is associated with to multiple plugin results. To associate the solution with a new result, remove it from the current one first..
        '''</summary>
        Friend ReadOnly Property MSG_MULTIPLE_PLUGIN_RESULTS() As String
            Get
                Return ResourceManager.GetString("MSG_MULTIPLE_PLUGIN_RESULTS", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The publishing of the current solution has failed. Please check your network connectivity and repository path and try again..
        '''</summary>
        Friend ReadOnly Property MSG_PUBLISH_FAILED() As String
            Get
                Return ResourceManager.GetString("MSG_PUBLISH_FAILED", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The publishing of the current solution has failed, possibly due to a disconnection from the network or server. Please check your network connectivity and repository path and try again..
        '''</summary>
        Friend ReadOnly Property MSG_PUBLISH_FAILED_NET() As String
            Get
                Return ResourceManager.GetString("MSG_PUBLISH_FAILED_NET", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The publishing of the current solution has failed due to an unknown error. It is possible that the repository is no longer accessible for some reason..
        '''</summary>
        Friend ReadOnly Property MSG_PUBLISH_FAILED_UNKNOWN() As String
            Get
                Return ResourceManager.GetString("MSG_PUBLISH_FAILED_UNKNOWN", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to {0} has been modified and will be published. Do you want to save your current portfolio before confirming?.
        '''</summary>
        Friend ReadOnly Property MSG_PUBLISH_SAVE_PORTFOLIO() As String
            Get
                Return ResourceManager.GetString("MSG_PUBLISH_SAVE_PORTFOLIO", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The current solution has been successfully published..
        '''</summary>
        Friend ReadOnly Property MSG_PUBLISH_SUCCEEDED() As String
            Get
                Return ResourceManager.GetString("MSG_PUBLISH_SUCCEEDED", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to The publishing of the current solution failed with the following messages:
        '''        
        '''{0}.
        '''</summary>
        Friend ReadOnly Property MSG_PUBLISH_WARNING() As String
            Get
                Return ResourceManager.GetString("MSG_PUBLISH_WARNING", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Saving &apos;{0}&apos;, please wait....
        '''</summary>
        Friend ReadOnly Property MSG_SAVING_WAIT() As String
            Get
                Return ResourceManager.GetString("MSG_SAVING_WAIT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property OK48x48() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OK48x48", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Error Adding Model.
        '''</summary>
        Friend ReadOnly Property TITLE_CANT_LOAD_MY_PORTFOLIO() As String
            Get
                Return ResourceManager.GetString("TITLE_CANT_LOAD_MY_PORTFOLIO", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Cannot Publish Again.
        '''</summary>
        Friend ReadOnly Property TITLE_CANT_PUBLISH_AGAIN() As String
            Get
                Return ResourceManager.GetString("TITLE_CANT_PUBLISH_AGAIN", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Changed Solution State.
        '''</summary>
        Friend ReadOnly Property TITLE_CHANGED_SOLUTION_STATE() As String
            Get
                Return ResourceManager.GetString("TITLE_CHANGED_SOLUTION_STATE", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Conflicting Model.
        '''</summary>
        Friend ReadOnly Property TITLE_CONFIRM_IMPORT() As String
            Get
                Return ResourceManager.GetString("TITLE_CONFIRM_IMPORT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Re-publish Model?.
        '''</summary>
        Friend ReadOnly Property TITLE_CONFIRM_PUBLISH() As String
            Get
                Return ResourceManager.GetString("TITLE_CONFIRM_PUBLISH", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to File Associations Changed.
        '''</summary>
        Friend ReadOnly Property TITLE_FILE_ASSOCIATIONS_CHANGED() As String
            Get
                Return ResourceManager.GetString("TITLE_FILE_ASSOCIATIONS_CHANGED", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Data Conflict.
        '''</summary>
        Friend ReadOnly Property TITLE_IMPORT_DATA_CONFLICT() As String
            Get
                Return ResourceManager.GetString("TITLE_IMPORT_DATA_CONFLICT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Cannot Open Model.
        '''</summary>
        Friend ReadOnly Property TITLE_IMPORT_INVALID_FILE() As String
            Get
                Return ResourceManager.GetString("TITLE_IMPORT_INVALID_FILE", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Name Conflict.
        '''</summary>
        Friend ReadOnly Property TITLE_IMPORT_SOLUTION_CONFLICT() As String
            Get
                Return ResourceManager.GetString("TITLE_IMPORT_SOLUTION_CONFLICT", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to License Expiration Warning.
        '''</summary>
        Friend ReadOnly Property TITLE_LICENSE_EXPIRE_WARNING() As String
            Get
                Return ResourceManager.GetString("TITLE_LICENSE_EXPIRE_WARNING", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Multiple Plugin Results.
        '''</summary>
        Friend ReadOnly Property TITLE_MULTIPLE_PLUGIN_RESULTS() As String
            Get
                Return ResourceManager.GetString("TITLE_MULTIPLE_PLUGIN_RESULTS", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Publish Failed.
        '''</summary>
        Friend ReadOnly Property TITLE_PUBLISH_FAILED() As String
            Get
                Return ResourceManager.GetString("TITLE_PUBLISH_FAILED", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Publish Model.
        '''</summary>
        Friend ReadOnly Property TITLE_PUBLISH_SAVE_PORTFOLIO() As String
            Get
                Return ResourceManager.GetString("TITLE_PUBLISH_SAVE_PORTFOLIO", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Publish Succeeded.
        '''</summary>
        Friend ReadOnly Property TITLE_PUBLISH_SUCCEEDED() As String
            Get
                Return ResourceManager.GetString("TITLE_PUBLISH_SUCCEEDED", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string similar to Publish Warning.
        '''</summary>
        Friend ReadOnly Property TITLE_PUBLISH_WARNING() As String
            Get
                Return ResourceManager.GetString("TITLE_PUBLISH_WARNING", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
