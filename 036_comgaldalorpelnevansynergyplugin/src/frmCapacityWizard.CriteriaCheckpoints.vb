Partial Public Class frmCapacityWizard
    Inherits com.galdalor.pelnevan.synergy.pluginAPI.SynergyForm


#Region "Designer Generated Code"

#Region "Step 1 Criteria Checkpoints"

#End Region


#Region "Step 2 Criteria Checkpoints"

#End Region


#Region "Step 3 Criteria Checkpoints"

#End Region


#Region "Step 4 Criteria Checkpoints"
#End Region


#Region "Step 5 Criteria Checkpoints"

#End Region


#Region "Step 6 Criteria Checkpoints"

#End Region

#End Region


End Class
