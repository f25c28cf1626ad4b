Public Class SynergyImages
    ''' <summary>
    ''' Shared by every tree view passed to setTreeViewImages; it stays Nothing until init runs.
    ''' </summary>
    Public Shared myPortfolioImages As ImageList = Nothing

    Public Shared Sub init()

        ' The list is built only once; later calls return without touching it, so several callers
        ' can call init.
        If myPortfolioImages Is Nothing Then
            ' Reads the image stream from SynergyForm's resources, the same stream its designer
            ' list loads, so the indices here match that list's indices.
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SynergyForm))

            myPortfolioImages = New ImageList()
            myPortfolioImages.ImageStream = CType(resources.GetObject("MyPortfolioImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
            myPortfolioImages.TransparentColor = System.Drawing.Color.Transparent

            ' fill in key names because that makes dealing with changes easier
            myPortfolioImages.Images.SetKeyName(SynergyImages.MyPortfolioImage.Cog, "Cog 2 16 h p.png")
            myPortfolioImages.Images.SetKeyName(SynergyImages.MyPortfolioImage.Server, "Server 16 h p.png")
            myPortfolioImages.Images.SetKeyName(SynergyImages.MyPortfolioImage.Database, "Database 16 h p.png")
            myPortfolioImages.Images.SetKeyName(SynergyImages.MyPortfolioImage.HardDiskDrive, "Hard Disk Drive 16 h p.png")
            myPortfolioImages.Images.SetKeyName(SynergyImages.MyPortfolioImage.Calculator, "Calculator 16 h p.png")
            ' The member TraditionalCol is given the key "TraditionalVol 16x16.png"; enum names
            ' and key names do not always match, so look images up by enum value, not by the
            ' name's spelling.
            myPortfolioImages.Images.SetKeyName(SynergyImages.MyPortfolioImage.TraditionalCol, "TraditionalVol 16x16.png")
            myPortfolioImages.Images.SetKeyName(SynergyImages.MyPortfolioImage.Aggregate, "Aggregate 16x16.png")
            myPortfolioImages.Images.SetKeyName(SynergyImages.MyPortfolioImage.FlexVol, "FlexVol 16x16.png")
            myPortfolioImages.Images.SetKeyName(SynergyImages.MyPortfolioImage.Lun, "Lun 16x16.png")
            myPortfolioImages.Images.SetKeyName(SynergyImages.MyPortfolioImage.PinBlack, "Pin Black 16 h p.png")
            myPortfolioImages.Images.SetKeyName(SynergyImages.MyPortfolioImage.PinRed, "Pin Red 16 h p.png")
            myPortfolioImages.Images.SetKeyName(SynergyImages.MyPortfolioImage.PinBlue, "Pin Blue 16 h p.png")
            myPortfolioImages.Images.SetKeyName(SynergyImages.MyPortfolioImage.PinGreen, "Pin Green 16 h p.png")
            myPortfolioImages.Images.SetKeyName(SynergyImages.MyPortfolioImage.MetaLun, "MetaLun 16x16.png")
            myPortfolioImages.Images.SetKeyName(SynergyImages.MyPortfolioImage.PieChart, "Pie Chart 3-way Split 16 h p.png")
            myPortfolioImages.Images.SetKeyName(SynergyImages.MyPortfolioImage.LineGraph, "Line Graph 16 h p.png")
            myPortfolioImages.Images.SetKeyName(SynergyImages.MyPortfolioImage.FolderClosed, "Folder Closed Flat 16 n i32.ico")
            myPortfolioImages.Images.SetKeyName(SynergyImages.MyPortfolioImage.FolderOpen, "Folder Open Flat 16 n i32.ico")
            myPortfolioImages.Images.SetKeyName(SynergyImages.MyPortfolioImage.TriangleBlue, "Triangle Blue 16 h p.png")
            myPortfolioImages.Images.SetKeyName(SynergyImages.MyPortfolioImage.PencilDocument, "Pencil and Document 16 h p.png")
            myPortfolioImages.Images.SetKeyName(SynergyImages.MyPortfolioImage.Appointment, "Appointment 16 h p.png")
            myPortfolioImages.Images.SetKeyName(SynergyImages.MyPortfolioImage.FloppyDrive, "Floppy Disk Drive 16 h p.png")
            myPortfolioImages.Images.SetKeyName(SynergyImages.MyPortfolioImage.UserGroup, "User Group 1 16 h p.png")
            myPortfolioImages.Images.SetKeyName(SynergyImages.MyPortfolioImage.Stopwatch, "Stopwatch 16 h p.png")
            myPortfolioImages.Images.SetKeyName(SynergyImages.MyPortfolioImage.ReportPieChart, "Report - Pie Chart 16 h p.png")
            ' No enum member has the value 25, so this index is written as a literal; it gets the
            ' same key as UserGroup at 22, so a lookup by that key cannot single out image 25.
            myPortfolioImages.Images.SetKeyName(25, "User Group 1 16 h p.png")
            myPortfolioImages.Images.SetKeyName(SynergyImages.MyPortfolioImage.WorldWideWeb, "World Wide Web 16 h p.png")
            myPortfolioImages.Images.SetKeyName(SynergyImages.MyPortfolioImage.OfficeBlock, "Office Block 16 h p.png")
            myPortfolioImages.Images.SetKeyName(SynergyImages.MyPortfolioImage.User, "User 3 16 h p.png")
            myPortfolioImages.Images.SetKeyName(SynergyImages.MyPortfolioImage.HardHatMale, "Hard Hat Male 16 h p.png")
            myPortfolioImages.Images.SetKeyName(SynergyImages.MyPortfolioImage.WhiteCoatMale, "White Coat Male 16 h p.png")
            myPortfolioImages.Images.SetKeyName(SynergyImages.MyPortfolioImage.Spy, "Spy with Hat 16 h p.png")
            myPortfolioImages.Images.SetKeyName(SynergyImages.MyPortfolioImage.Note, "Note 16 h p.png")
            myPortfolioImages.Images.SetKeyName(SynergyImages.MyPortfolioImage.GreenCheck, "GreenCheckmark.png")
            myPortfolioImages.Images.SetKeyName(SynergyImages.MyPortfolioImage.Tree, "Tree.png")
            myPortfolioImages.Images.SetKeyName(SynergyImages.MyPortfolioImage.SDS, "SDS16x16.png")
        End If
    End Sub
    ''' <summary>
    ''' init must have run first, or both properties are set to Nothing. The same list serves as
    ''' node images and as state images, so state indices also use MyPortfolioImage values.
    ''' </summary>
    Public Shared Sub setTreeViewImages(ByVal tv As TreeView)
        tv.ImageList = myPortfolioImages
        tv.StateImageList = myPortfolioImages
    End Sub

    ''' <summary>
    ''' The Syncfusion overload puts the shared list in all four image slots of TreeViewAdv, so an
    ''' index in any slot means the same MyPortfolioImage; init must have run first, as for the
    ''' other overload.
    ''' </summary>
    Public Shared Sub setTreeViewImages(ByVal tv As Syncfusion.Windows.Forms.Tools.TreeViewAdv)
        tv.LeftImageList = myPortfolioImages
        tv.RightImageList = myPortfolioImages
        tv.NodeStateImageList = myPortfolioImages
        tv.StateImageList = myPortfolioImages
    End Sub

    ''' <summary>
    ''' Each value is a position in the resource image stream and must follow the order of that
    ''' stream and of the designer's key list. Value 25 is skipped, so from WorldWideWeb on each
    ''' value is one higher than the member's position: WorldWideWeb is the 26th member, at position
    ''' 25, with value 26.
    ''' </summary>
    Public Enum MyPortfolioImage
        Cog = 0
        Server = 1
        Database = 2
        HardDiskDrive = 3
        Calculator = 4
        TraditionalCol = 5
        Aggregate = 6
        FlexVol = 7
        Lun = 8
        PinBlack = 9
        PinRed = 10
        PinBlue = 11
        PinGreen = 12
        MetaLun = 13
        PieChart = 14
        LineGraph = 15
        FolderClosed = 16
        FolderOpen = 17
        TriangleBlue = 18
        PencilDocument = 19
        Appointment = 20
        FloppyDrive = 21
        UserGroup = 22
        Stopwatch = 23
        ReportPieChart = 24
        ''' <summary>
        ''' The value is 26, not 25: image 25 exists in the stream but no member names it.
        ''' </summary>
        WorldWideWeb = 26
        OfficeBlock = 27
        User = 28
        HardHatMale = 29
        WhiteCoatMale = 30
        Spy = 31
        Note = 32
        GreenCheck = 33
        Tree = 34
        SDS = 35
        ' Names the plug-ins use for images above
        SteradianGraph = PieChart
        File = PencilDocument
        SearchQueryString = Database
    End Enum

End Class
