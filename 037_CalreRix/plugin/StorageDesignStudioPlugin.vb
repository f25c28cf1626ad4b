''' <summary>
''' The Storage Design Studio plug-in: hands itself and its settings to CalreRix (SDS_Globals) when
''' the framework starts it, and opens frmSDSProject for a new project or one from My Portfolio.
''' </summary>
Public Class StorageDesignStudioPlugin
    Inherits SynergyPlugin

    ' Settings the engines read, with the value used until the user's profile holds another.
    Private Shared ReadOnly SettingDefaults As String(,) = {
        {"OptionSortCLIOutput", "False"}, {"DeleteCIFSDefaultHomeShare", "False"},
        {"OptionCabinetStartOffset", "0"}, {"DefaultOutputLanguage", "English"},
        {"OptionSortWordOutput", "False"}, {"WarningAggregateCapacity", "90"},
        {"SparesRatioFC", "28"}, {"SparesRatioSAS", "28"}, {"SparesRatioSATA", "14"},
        {"DefaultSnapReserveAggr", "5"}, {"OptionAutoSaveProjectIntervals", "10"}}

    Public Overrides Function getPluginId() As String
        Return "com.galdalor.ASPEN.StorageDesignStudio"
    End Function

    Public Overrides Function getPluginName() As String
        Return "Storage Design Studio"
    End Function

    Public Overrides Function getCommandLinkCategory() As SynergyPluginCategory
        Return SynergyPluginCategory.DESIGNERS
    End Function

    Public Overrides Function getCommandLinkBitmap() As Bitmap
        SynergyImages.init()
        Return New Bitmap(SynergyImages.myPortfolioImages.Images(SynergyImages.MyPortfolioImage.SDS))
    End Function

    Public Overrides Function getMenuItemBitmap() As Bitmap
        Return getCommandLinkBitmap()
    End Function

    Public Overrides Function getFormType() As Type
        Return GetType(frmSDSProject)
    End Function

    ''' <summary>
    ''' Own projects, and any portable model (an imported ASUP) to start a project from.
    ''' </summary>
    Public Overrides Function canHandleMyPortfolioData(ByVal data As MyPortfolioDataRootNode) As Boolean
        Return MyBase.canHandleMyPortfolioData(data) OrElse
            (data IsNot Nothing AndAlso TypeOf data.Model Is com.galdalor.pelnevan.synergy.ModelPortability.PortableModel)
    End Function

    Public Overrides Sub initPlugin()
        SDS_Globals.myPlugin = Me
        ' The project paths are joined with "\"; under Mono MONO_IOMAP maps them.
        Dim defaultOutput As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Storage Design Studio").Replace("/", "\")
        SDS_Globals.ASPEN_Settings(ASPENKey_OutputPath) = getProfileString(ASPENKey_OutputPath, defaultOutput)
        For i As Integer = 0 To SettingDefaults.GetUpperBound(0)
            SDS_Globals.ASPEN_Settings(SettingDefaults(i, 0)) = getProfileString(SettingDefaults(i, 0), SettingDefaults(i, 1))
        Next
        SDS_Globals.Feature_Advanced = getProfileBoolean("Feature_Advanced", True)
    End Sub
End Class
