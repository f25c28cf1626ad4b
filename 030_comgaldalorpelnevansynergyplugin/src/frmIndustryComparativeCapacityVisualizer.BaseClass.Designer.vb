Partial Class frmIndustryComparativeCapacityVisualizer
    Inherits com.galdalor.pelnevan.synergy.pluginAPI.SynergyForm

End Class
