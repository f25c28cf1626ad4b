Imports System.IO
Imports com.galdalor.pelnevan.synergy.bootstrap
Public Module modCommon

    '-------------------------------------------------------------------------------
    ' Update History
    '
    ' 02/05/09: Initial release. 
    '-------------------------------------------------------------------------------

#Region "Plugin Identifiers"

    '-------------------------------------------------------------------------------
    ' Plugin IDs
    '-------------------------------------------------------------------------------
    Private Const ID_PELNEVAN_PLUGIN_PREFIX As String = "com.galdalor.pelnevan.synergy."

    ''' <summary>
    ''' Each ID is the shared namespace prefix followed by a plugin name, so ID_SYNERGY_APP
    ''' evaluates to the prefix plus "SynergyApp"; because these are Const, the concatenation is
    ''' fixed when compiled and every ID is a plain string that can be compared directly.
    ''' </summary>
    Public Const ID_SYNERGY_APP As String = ID_PELNEVAN_PLUGIN_PREFIX & "SynergyApp"
    Public Const ID_HARDWARE_DATABASE_XML As String = ID_PELNEVAN_PLUGIN_PREFIX & "HardwareDatabaseXmlPlugin"
    Public Const ID_HARDWARE_DATABASE_INTERNAL As String = ID_PELNEVAN_PLUGIN_PREFIX & "HardwareDatabaseInternalPlugin"
    Public Const ID_SOFTWARE_DATABASE_XML As String = ID_PELNEVAN_PLUGIN_PREFIX & "SoftwareDatabaseXmlPlugin"
    Public Const ID_SERVICES_DATABASE_XML As String = ID_PELNEVAN_PLUGIN_PREFIX & "ServicesDatabaseXmlPlugin"
    Public Const ID_CAPACITY_WIZARD As String = ID_PELNEVAN_PLUGIN_PREFIX & "CapacityWizardPlugin"
    Public Const ID_ADHOC_CAPACITY_VISUALIZER As String = ID_PELNEVAN_PLUGIN_PREFIX & "AdHocCapacityVisualizerPlugin"
    Public Const ID_REVERSE_ADHOC_CAPACITY_VISUALIZER As String = ID_PELNEVAN_PLUGIN_PREFIX & "ReverseAdHocCapacityVisualizerPlugin"
    Public Const ID_ADVANCED_CAPACITY_VISUALIZER As String = ID_PELNEVAN_PLUGIN_PREFIX & "AdvancedCapacityVisualizerPlugin"
    Public Const ID_INDUSTRY_COMPARATIVE_CAPACITY_VISUALIZER As String = ID_PELNEVAN_PLUGIN_PREFIX & "IndustryComparativeCapacityVisualizerPlugin"
    Public Const ID_DEDUPLICATION_VISUALIZER As String = ID_PELNEVAN_PLUGIN_PREFIX & "DeduplicationVisualizerPlugin"
    Public Const ID_GREEN_VISUALIZER As String = ID_PELNEVAN_PLUGIN_PREFIX & "GreenVisualizerPlugin"
    Public Const ID_CIFS_SIZING As String = ID_PELNEVAN_PLUGIN_PREFIX & "CIFSPerformanceSizingPlugin"
    Public Const ID_CUSTOM_APPLICATIONS_SIZING As String = ID_PELNEVAN_PLUGIN_PREFIX & "CustomApplicationsPerformanceSizingPlugin"
    Public Const ID_DATABASE_SIZING As String = ID_PELNEVAN_PLUGIN_PREFIX & "DatabasePerformanceSizingPlugin"
    Public Const ID_EXCHANGE_SIZING As String = ID_PELNEVAN_PLUGIN_PREFIX & "ExchangePerformanceSizingPlugin"
    Public Const ID_ORG_CHART_BUILDER As String = ID_PELNEVAN_PLUGIN_PREFIX & "OrgChartBuilderPlugin"
    Public Const ID_SOLUTION_COMPARISON_REPORT As String = ID_PELNEVAN_PLUGIN_PREFIX & "SolutionComparisonReportPlugin"
    Public Const ID_CAPACITY_COMPARISON_REPORT As String = ID_PELNEVAN_PLUGIN_PREFIX & "CapacityComparisonReportPlugin"

    '-------------------------------------------------------------------------------
    ' Plugin load order
    '-------------------------------------------------------------------------------
    Public Const ORDER_HARDWARE_DATABASE_XML As Integer = Integer.MinValue
    ''' <summary>
    ''' Load-order values form separate runs, each counting up by one from Integer.MinValue. The
    ''' database plugins here take MinValue to MinValue + 3. Starting at the bottom of the Integer
    ''' range means adding these small offsets can never overflow. The same number does occur in
    ''' different runs: ORDER_CAPACITY_WIZARD and ORDER_HARDWARE_DATABASE_INTERNAL are both
    ''' Integer.MinValue + 1.
    ''' </summary>
    Public Const ORDER_HARDWARE_DATABASE_INTERNAL As Integer = Integer.MinValue + 1
    Public Const ORDER_SOFTWARE_DATABASE_XML As Integer = Integer.MinValue + 2
    Public Const ORDER_SERVICES_DATABASE_XML As Integer = Integer.MinValue + 3

    ''' <summary>
    ''' The capacity run begins at MinValue + 1 and climbs to MinValue + 6 for the deduplication
    ''' visualizer.
    ''' </summary>
    Public Const ORDER_CAPACITY_WIZARD As Integer = Integer.MinValue + 1
    Public Const ORDER_ADHOC_CAPACITY_VISUALIZER As Integer = Integer.MinValue + 2
    Public Const ORDER_REVERSE_ADHOC_CAPACITY_VISUALIZER As Integer = Integer.MinValue + 3
    Public Const ORDER_ADVANCED_CAPACITY_VISUALIZER As Integer = Integer.MinValue + 4
    Public Const ORDER_INDUSTRY_COMPARATIVE_CAPACITY_VISUALIZER As Integer = Integer.MinValue + 5
    Public Const ORDER_DEDUPLICATION_VISUALIZER As Integer = Integer.MinValue + 6

    ''' <summary>
    ''' The green visualizer is alone in its run, so it takes the base value Integer.MinValue.
    ''' </summary>
    Public Const ORDER_GREEN_VISUALIZER As Integer = Integer.MinValue

    ''' <summary>
    ''' Sizing plugins run CIFS, custom applications, database, Exchange, from MinValue to MinValue
    ''' + 3.
    ''' </summary>
    Public Const ORDER_CIFS_SIZING As Integer = Integer.MinValue
    Public Const ORDER_CUSTOM_APPLICATIONS_SIZING As Integer = Integer.MinValue + 1
    Public Const ORDER_DATABASE_SIZING As Integer = Integer.MinValue + 2
    Public Const ORDER_EXCHANGE_SIZING As Integer = Integer.MinValue + 3

    Public Const ORDER_ORG_CHART_BUILDER As Integer = Integer.MinValue

    ''' <summary>
    ''' Reports run solution comparison then capacity comparison, MinValue then MinValue + 1. The
    ''' org chart builder above is alone at MinValue.
    ''' </summary>
    Public Const ORDER_SOLUTION_COMPARISON_REPORT As Integer = Integer.MinValue
    Public Const ORDER_CAPACITY_COMPARISON_REPORT As Integer = Integer.MinValue + 1

#End Region

#Region "Public Declarations"

    '-------------------------------------------------------------------------------
    ' Variables
    '-------------------------------------------------------------------------------

    'Internal Version Checking Variables

    Public DEVELOPER_VERSION As String = "2.0.0.5"

    ''' <summary>
    ''' Holds the value most recently computed by ApplicationDriveLetter; each call overwrites it
    ''' before returning.
    ''' </summary>
    Private gstrDriveLetter As String

#End Region

#Region "Private Constants"
    '-------------------------------------------------------------------------------
    ' Constants
    '-------------------------------------------------------------------------------
    Public PublicProjectHandle As Integer

#End Region


    '-------------------------------------------------------------------------------
    ' Functions
    '-------------------------------------------------------------------------------
    ' Returns the Drive Letter the Application (assembly) started in.
    '
    Public Function ApplicationDriveLetter() As String
        ' Left(..., 1) keeps only the first character of the application directory, so
        ' C:\Apps\Suite yields "C" with no colon. A UNC directory such as \\server\share would
        ' yield a backslash instead of a letter.
        Dim strDriveLetter As String

        gstrDriveLetter = Left(AssemblyUtil.Instance.getApplicationDirectory(), 1)

        strDriveLetter = gstrDriveLetter

        Return strDriveLetter

    End Function


#Region "Public Enumeration"

    '-------------------------------------------------------------------------------
    '  Enumerates
    '-------------------------------------------------------------------------------
    '
    ' Below you will see the Developer Defaults stored in the INI File for Developers
    '
    Public PublicDefaultDrivesPerRAID_DP_RAIDGroup As Integer = 16                          ' Developer Default for INI File
    ''' <summary>
    ''' Drives-per-RAID-group defaults: DP and 6 use 16; 4, 3 and 5 use 8; 0, 1 and 10 are left at
    ''' 0.
    ''' </summary>
    Public PublicDefaultDrivesPerRAID_4_RAIDGroup As Integer = 8                            ' Developer Default for INI File
    Public PublicDefaultDrivesPerRAID_0_RAIDGroup As Integer = 0                            ' Developer Default for INI File
    Public PublicDefaultDrivesPerRAID_1_RAIDGroup As Integer = 0                            ' Developer Default for INI File
    Public PublicDefaultDrivesPerRAID_10_RAIDGroup As Integer = 0                           ' Developer Default for INI File
    Public PublicDefaultDrivesPerRAID_3_RAIDGroup As Integer = 8                            ' Developer Default for INI File
    Public PublicDefaultDrivesPerRAID_5_RAIDGroup As Integer = 8                            ' Developer Default for INI File
    Public PublicDefaultDrivesPerRAID_6_RAIDGroup As Integer = 16                           ' Developer Default for INI File
    ''' <summary>
    ''' A whole-number percentage, so 20 here means 20 percent. The values above are drive counts,
    ''' not percentages.
    ''' </summary>
    Public PublicDefaultPctSnapShotReserve As Integer = 20 ' Default SnapShot Reserve

    ' Dualed Counters used to Check Private
    Public CounterPartnerCenter As Integer
    ''' <summary>
    ''' Module fields have one shared copy for the whole process, and each counter starts at 0
    ''' because it has no initializer.
    ''' </summary>
    Public CounterIndustryComparativeCapacityCalculator As Integer
    Public CounterReverseAdHocCapacityCalculator As Integer
    Public CounterAdvancedCapacityCalculator As Integer
    Public CounterDeduplicationVisualizer As Integer
    Public CounterOrgChart As Integer
    Public CounterProject As Integer
    Public CounterCheckforUpdates As Integer

#End Region

#Region "Public Enumeration Variables"


    '-------------------------------------------------------------------------------
    ' Booleans
    '-------------------------------------------------------------------------------

    Public bDeveloperFlag As Boolean = False                                                            ' Developer Default for INI File

    Public bUseDevProxyPath As Boolean = False
    ''' <summary>
    ''' Read by LoginUtil: when True, LoginHost and LoginFormCookieValue both switch from the
    ''' production hosts to the stage hosts, so the login POST and the form cookie point at the same
    ''' environment.
    ''' </summary>
    Public bUseDevProxyHost As Boolean = False
    ''' <summary>
    ''' Read by LoginUtil.detectContext: when True the intranet probe is skipped and only the
    ''' external check can set the context, so a user on the corporate network is treated as
    ''' EXTERNAL if that check answers.
    ''' </summary>
    Public bForceExternalContext As Boolean = False

    'Easter Egg
    Public EasterEggUnlocked As Boolean = False

#End Region

#Region "Overloaded Mathematical Functions"

    ''-------------------------------------------------------------------------------
    '' Returns x rounded away from zero to the nearest integer ( 1.1 -> 2;   -1.1 -> -2 )
    ''-------------------------------------------------------------------------------
    Public Function RoundUp(ByVal Value As Double) As Double
        ' Floor for negatives and Ceiling otherwise moves every fraction away from zero: 0.5 gives
        ' 1 and -0.5 gives -1. Whole numbers such as 3.0 or -3.0, and zero, come back unchanged.
        If Value < 0 Then
            Return System.Math.Floor(Value)
        Else
            Return System.Math.Ceiling(Value)
        End If
    End Function


    ''' <summary>
    ''' Same rule for Decimal, kept as a separate overload so decimal values round without passing
    ''' through Double; 2.01D gives 3D and -2.01D gives -3D.
    ''' </summary>
    Public Function RoundUp(ByVal Value As Decimal) As Decimal
        If Value < 0 Then
            Return System.Math.Floor(Value)
        Else
            Return System.Math.Ceiling(Value)
        End If
    End Function

#End Region


End Module
