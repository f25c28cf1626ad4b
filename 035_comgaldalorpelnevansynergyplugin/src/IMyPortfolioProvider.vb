Imports com.galdalor.pelnevan.synergy.saf
Imports System.Windows.Forms
''' 
''' Synergy MyPortfolio
'''
Public Interface IMyPortfolioProvider
    Function GetMyPortfolioRootNode() As MyPortfolioRoot

    ''' <summary>
    ''' AddSolution and AddFolder each take the node to add under and an IWin32Window, and
    ''' return the new node as a solution or a folder.
    ''' </summary>
    Function AddSolution(ByVal parentNode As MyPortfolioNode, ByVal parentWnd As IWin32Window) As MyPortfolioSolution
    Function AddFolder(ByVal parentNode As MyPortfolioNode, ByVal parentWnd As IWin32Window) As MyPortfolioFolder
    Sub saveMyPortfolio()
    Sub saveMyPortfolio(ByVal tv As Syncfusion.Windows.Forms.Tools.TreeViewAdv, ByVal filename As String)

End Interface
