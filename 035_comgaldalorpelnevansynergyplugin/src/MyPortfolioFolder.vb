''' <summary>
''' A project folder. Whether it is one of the portfolio's own folders (My Projects, Templates,
''' Modeling) is kept in a hidden data child, which the factory updates in place on loading.
''' </summary>
Public Class MyPortfolioFolder
    Inherits MyPortfolioDataContainer

    Friend Const XML_TAG_NAME As String = "Folder"
    Friend Const strTypeSystemFolder As String = "folder.systemFolder"

    Public Sub New(ByVal nodeParent As MyPortfolioNode, ByVal bSystemFolder As Boolean)
        MyBase.New(nodeParent, XML_TAG_NAME, SynergyImages.MyPortfolioImage.FolderClosed)
        SelectedImageIndex = SynergyImages.MyPortfolioImage.FolderOpen
        createDataNode(strTypeSystemFolder, SynergyImages.MyPortfolioImage.FolderClosed, "System Folder", bSystemFolder.ToString()).HideNode = True
    End Sub

    Public Property SystemFolder() As Boolean
        Get
            Return Boolean.Parse(CStr(GetChildNodeData(strTypeSystemFolder)))
        End Get
        Set(ByVal value As Boolean)
            SetChildNodeData(strTypeSystemFolder, value.ToString(), "System Folder", value.ToString())
        End Set
    End Property

    ' Where a paste or drop may put it: folders, notes, appointments and plug-in results go where the menus add them (root, folder, solution).
    Public Overrides ReadOnly Property isValidParent(ByVal parentNode As MyPortfolioNode) As Boolean
        Get
            Return TypeOf parentNode Is MyPortfolioRoot OrElse TypeOf parentNode Is MyPortfolioFolder OrElse TypeOf parentNode Is MyPortfolioSolution
        End Get
    End Property

End Class
