''' <summary>
''' Icons in imgListMyPortfolio are looked up by their key names, such as "Cog" or "Server".
''' </summary>
Public Class frmSynergyCommon

End Class
