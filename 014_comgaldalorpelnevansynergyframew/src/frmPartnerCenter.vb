Imports System.Windows.Forms
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Web.HttpUtility
Imports com.galdalor.pelnevan.synergy.Plugins.fileOps
Imports com.galdalor.pelnevan.synergy.pluginAPI
Imports com.galdalor.pelnevan.synergy.common
Imports com.galdalor.pelnevan.synergy.Plugins.fileOps.fileClass
Imports Microsoft.VisualBasic.PowerPacks

''' <summary>
''' Used to authenticate GaldaLor Partner Center XML input
''' </summary>
Public Class frmPartnerCenter
    Inherits SynergyForm

End Class
