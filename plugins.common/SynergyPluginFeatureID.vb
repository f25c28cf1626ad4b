''' <summary>
''' The licensed features the capacity plug-ins stand for.
''' </summary>
Public Enum SynergyPluginFeatureID As Integer
    DEDUPLICATION_VISUALIZER = 1
    EXCHANGE_PERF_SIZING_TOOL = 2
    DATABASE_PERF_SIZING_TOOL = 3
    CUSTOM_APPS_PERF_SIZING_TOOL = 4
    CAPACITY_COMPARISON_REPORT = 5
    INDUSTRY_COMPARATIVE_CAPACITY_VISUALIZER = 6
    CAPACITY_WIZARD = 7
End Enum
