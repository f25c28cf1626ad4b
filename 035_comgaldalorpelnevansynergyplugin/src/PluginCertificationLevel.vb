''' <summary>
''' The levels are 1000 apart, so a higher certification compares as a greater number.
''' </summary>
Public Enum PluginCertificationLevel
    NONE = 0
    BRONZE = 1000
    SILVER = 2000
    GOLD = 3000
    LEVEL_BRONZE = BRONZE
    LEVEL_SILVER = SILVER
    LEVEL_GOLD = GOLD
End Enum
