Imports com.galdalor.pelnevan.synergy.common
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SynergyForm
    Inherits WeifenLuo.WinFormsUI.Docking.DockContent

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SynergyForm))
        Me.mnuTabContext = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuCloseTab = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCloseAllButThis = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCloseAllTabs = New System.Windows.Forms.ToolStripMenuItem
        Me.MyPortfolioImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.mnuTabContext.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuTabContext
        '
        Me.mnuTabContext.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCloseTab, Me.mnuCloseAllButThis, Me.mnuCloseAllTabs})
        Me.mnuTabContext.Name = "contextMenuTabPage"
        Me.mnuTabContext.Size = New System.Drawing.Size(189, 70)
        '
        'mnuCloseTab
        '
        Me.mnuCloseTab.Name = "mnuCloseTab"
        Me.mnuCloseTab.Size = New System.Drawing.Size(188, 22)
        Me.mnuCloseTab.Text = "&Close"
        '
        'mnuCloseAllButThis
        '
        Me.mnuCloseAllButThis.Name = "mnuCloseAllButThis"
        Me.mnuCloseAllButThis.Size = New System.Drawing.Size(188, 22)
        Me.mnuCloseAllButThis.Text = "Close All &But This"
        '
        'mnuCloseAllTabs
        '
        Me.mnuCloseAllTabs.Name = "mnuCloseAllTabs"
        Me.mnuCloseAllTabs.Size = New System.Drawing.Size(188, 22)
        Me.mnuCloseAllTabs.Text = "Close &All Tabs"
        '
        'MyPortfolioImageList
        '
        Me.MyPortfolioImageList.ImageStream = CType(resources.GetObject("MyPortfolioImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.MyPortfolioImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.MyPortfolioImageList.Images.SetKeyName(0, "Cog 2 16 h p.png")
        Me.MyPortfolioImageList.Images.SetKeyName(1, "Server 16 h p.png")
        Me.MyPortfolioImageList.Images.SetKeyName(2, "Database 16 h p.png")
        Me.MyPortfolioImageList.Images.SetKeyName(3, "Hard Disk Drive 16 h p.png")
        Me.MyPortfolioImageList.Images.SetKeyName(4, "Calculator 16 h p.png")
        Me.MyPortfolioImageList.Images.SetKeyName(5, "TraditionalVol 16x16.png")
        Me.MyPortfolioImageList.Images.SetKeyName(6, "Aggregate 16x16.png")
        Me.MyPortfolioImageList.Images.SetKeyName(7, "FlexVol 16x16.png")
        Me.MyPortfolioImageList.Images.SetKeyName(8, "Lun 16x16.png")
        Me.MyPortfolioImageList.Images.SetKeyName(9, "Pin Black 16 h p.png")
        Me.MyPortfolioImageList.Images.SetKeyName(10, "Pin Red 16 h p.png")
        Me.MyPortfolioImageList.Images.SetKeyName(11, "Pin Blue 16 h p.png")
        Me.MyPortfolioImageList.Images.SetKeyName(12, "Pin Green 16 h p.png")
        Me.MyPortfolioImageList.Images.SetKeyName(13, "MetaLun 16x16.png")
        Me.MyPortfolioImageList.Images.SetKeyName(14, "Pie Chart 3-way Split 16 h p.png")
        Me.MyPortfolioImageList.Images.SetKeyName(15, "Line Graph 16 h p.png")
        Me.MyPortfolioImageList.Images.SetKeyName(16, "Folder Closed Flat 16 n i32.ico")
        Me.MyPortfolioImageList.Images.SetKeyName(17, "Folder Open Flat 16 n i32.ico")
        Me.MyPortfolioImageList.Images.SetKeyName(18, "Triangle Blue 16 h p.png")
        Me.MyPortfolioImageList.Images.SetKeyName(19, "Pencil and Document 16 h p.png")
        Me.MyPortfolioImageList.Images.SetKeyName(20, "Appointment 16 h p.png")
        Me.MyPortfolioImageList.Images.SetKeyName(21, "Floppy Disk Drive 16 h p.png")
        Me.MyPortfolioImageList.Images.SetKeyName(22, "User Group 1 16 h p.png")
        Me.MyPortfolioImageList.Images.SetKeyName(23, "Stopwatch 16 h p.png")
        Me.MyPortfolioImageList.Images.SetKeyName(24, "Report - Pie Chart 16 h p.png")
        Me.MyPortfolioImageList.Images.SetKeyName(25, "User Group 1 16 h p.png")
        Me.MyPortfolioImageList.Images.SetKeyName(26, "World Wide Web 16 h p.png")
        Me.MyPortfolioImageList.Images.SetKeyName(27, "Office Block 16 h p.png")
        Me.MyPortfolioImageList.Images.SetKeyName(28, "User 3 16 h p.png")
        Me.MyPortfolioImageList.Images.SetKeyName(29, "Hard Hat Male 16 h p.png")
        Me.MyPortfolioImageList.Images.SetKeyName(30, "White Coat Male 16 h p.png")
        Me.MyPortfolioImageList.Images.SetKeyName(31, "Spy with Hat 16 h p.png")
        Me.MyPortfolioImageList.Images.SetKeyName(32, "Note 16 h p.png")
        Me.MyPortfolioImageList.Images.SetKeyName(33, "GreenCheckmark.png")
        Me.MyPortfolioImageList.Images.SetKeyName(34, "Tree.png")
        Me.MyPortfolioImageList.Images.SetKeyName(35, "SDS16x16.png")
        '
        'SynergyForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(247, 257)
        Me.DockAreas = CType((WeifenLuo.WinFormsUI.Docking.DockAreas.Float Or WeifenLuo.WinFormsUI.Docking.DockAreas.Document), WeifenLuo.WinFormsUI.Docking.DockAreas)
        Me.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "SynergyForm"
        Me.ShowHint = WeifenLuo.WinFormsUI.Docking.DockState.Document
        Me.TabPageContextMenuStrip = Me.mnuTabContext
        Me.TabText = "SynergyForm"
        Me.Text = "SynergyForm"
        Me.mnuTabContext.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Dim WithEvents mnuTabContext As System.Windows.Forms.ContextMenuStrip
    Dim WithEvents mnuCloseTab As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuCloseAllButThis As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuCloseAllTabs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MyPortfolioImageList As System.Windows.Forms.ImageList
End Class
