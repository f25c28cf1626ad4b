''' <summary>
''' Main categories are single bits from &amp;H10000 upward. Subcategories OR a low bit into
''' MODELING: PERF_MODELING is &amp;H40004, and And-ing it with MODELING gives MODELING back.
''' </summary>
Public Enum SynergyPluginCategory As ULong
    NONE = &H0
    PORTFOLIO = &H10000
    REFERENCE = &H20000
    MODELING = &H40000
    DESIGNERS = &H80000
    REPORTS = &H100000
    TOOLS = &H200000
    PLANNING = &H400000

    ' Sub-categories
    CAPACITY_MODELING = MODELING Or &H1
    ENV_MODELING = MODELING Or &H2
    PERF_MODELING = MODELING Or &H4

    ' Names the framework and the plug-ins use for the categories above
    MODELING_CAPACITY = CAPACITY_MODELING
    MODELING_PERFORMANCE = PERF_MODELING
    MODELING_ENVIRONMETAL = ENV_MODELING
    CapacityModeling = CAPACITY_MODELING
    PerformanceModeling = PERF_MODELING
    EnvironmentalModeling = ENV_MODELING
    TOOL = TOOLS
    ToolBar = TOOLS
    GENERAL = TOOLS
    COMMUNITY = TOOLS
    GALDALOR_SOLUTIONS_TOOLS = TOOLS
    CMD_LINK_CAT_CONFIG_MANAGEMENT_INFO = TOOLS
    CAPACITY_PLANNING = PLANNING
    sfdcRoi = ENV_MODELING
End Enum
