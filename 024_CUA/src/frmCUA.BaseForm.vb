Option Strict Off
Imports System.Data.SqlClient
Imports com.galdalor.pelnevan.synergy.pluginAPI
Imports com.galdalor.pelnevan.synergy.AsupWrangler

Partial Public Class frmCUA
    Inherits SynergyForm

#Region "Form Designer code."

#End Region

End Class
