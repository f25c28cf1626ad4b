<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MyPortfolioSaveAsDialog
    Inherits System.Windows.Forms.Form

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
        Dim TreeNodeAdvStyleInfo19 As Syncfusion.Windows.Forms.Tools.TreeNodeAdvStyleInfo = New Syncfusion.Windows.Forms.Tools.TreeNodeAdvStyleInfo()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MyPortfolioSaveAsDialog))
        Me.lytDialog = New System.Windows.Forms.TableLayoutPanel()
        Me.barBottom = New ICreate.Controls.Bars.ButtonBar()
        Me.lblInstructions = New System.Windows.Forms.Label()
        Me.tvPortfolioTree = New Syncfusion.Windows.Forms.Tools.TreeViewAdv()
        Me.lblData = New System.Windows.Forms.Label()
        Me.txtLabel = New System.Windows.Forms.TextBox()
        Me.bbSave = New ICreate.Controls.Bars.ButtonBarButton()
        Me.bbCancel = New ICreate.Controls.Bars.ButtonBarButton()
        Me.barRight = New ICreate.Controls.Bars.ButtonBar()
        Me.btnAddFolder = New ICreate.Controls.Bars.ButtonBarButton()
        Me.btnAddSolution = New ICreate.Controls.Bars.ButtonBarButton()
        Me.ButtonBarSeparator1 = New ICreate.Controls.Bars.ButtonBarSeparator()
        Me.btnExpandAll = New ICreate.Controls.Bars.ButtonBarButton()
        Me.btnCollapseAll = New ICreate.Controls.Bars.ButtonBarButton()
        Me.lytDialog.SuspendLayout()
        CType(Me.barBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tvPortfolioTree, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barRight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lytDialog
        '
        Me.lytDialog.ColumnCount = 3
        Me.lytDialog.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.lytDialog.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.lytDialog.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.lytDialog.Controls.Add(Me.barBottom, 0, 3)
        Me.lytDialog.Controls.Add(Me.lblInstructions, 0, 0)
        Me.lytDialog.Controls.Add(Me.tvPortfolioTree, 0, 1)
        Me.lytDialog.Controls.Add(Me.lblData, 0, 2)
        Me.lytDialog.Controls.Add(Me.txtLabel, 1, 2)
        Me.lytDialog.Controls.Add(Me.barRight, 2, 1)
        Me.lytDialog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lytDialog.Location = New System.Drawing.Point(0, 0)
        Me.lytDialog.Name = "lytDialog"
        Me.lytDialog.RowCount = 4
        Me.lytDialog.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.lytDialog.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.lytDialog.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.lytDialog.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.lytDialog.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.lytDialog.Size = New System.Drawing.Size(542, 502)
        Me.lytDialog.TabIndex = 0
        '
        'barBottom
        '
        Me.barBottom.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lytDialog.SetColumnSpan(Me.barBottom, 3)
        Me.barBottom.Dock = System.Windows.Forms.DockStyle.None
        Me.barBottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.barBottom.Location = New System.Drawing.Point(3, 460)
        Me.barBottom.Margin = New System.Windows.Forms.Padding(3, 0, 3, 5)
        Me.barBottom.Name = "barBottom"
        Me.barBottom.NumberOfDesignTimeItems = 2
        Me.barBottom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.barBottom.Size = New System.Drawing.Size(536, 37)
        Me.barBottom.TabIndex = 5
        '
        'lblInstructions
        '
        Me.lblInstructions.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblInstructions.AutoSize = True
        Me.lytDialog.SetColumnSpan(Me.lblInstructions, 3)
        Me.lblInstructions.Location = New System.Drawing.Point(3, 3)
        Me.lblInstructions.Margin = New System.Windows.Forms.Padding(3, 3, 3, 10)
        Me.lblInstructions.Name = "lblInstructions"
        Me.lblInstructions.Size = New System.Drawing.Size(536, 16)
        Me.lblInstructions.TabIndex = 0
        Me.lblInstructions.Text = "Select the folder or solution in which you would like to save your data.  "
        '
        'tvPortfolioTree
        '
        Me.tvPortfolioTree.AllowDrop = True
        Me.tvPortfolioTree.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        TreeNodeAdvStyleInfo19.EnsureDefaultOptionedChild = True
        Me.tvPortfolioTree.BaseStylePairs.AddRange(New Syncfusion.Windows.Forms.Tools.StyleNamePair() {New Syncfusion.Windows.Forms.Tools.StyleNamePair("Standard", TreeNodeAdvStyleInfo19)})
        Me.lytDialog.SetColumnSpan(Me.tvPortfolioTree, 2)
        '
        '
        '
        Me.tvPortfolioTree.HelpTextControl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tvPortfolioTree.HelpTextControl.Location = New System.Drawing.Point(0, 0)
        Me.tvPortfolioTree.HelpTextControl.Name = "helpText"
        Me.tvPortfolioTree.HelpTextControl.Size = New System.Drawing.Size(63, 19)
        Me.tvPortfolioTree.HelpTextControl.TabIndex = 0
        Me.tvPortfolioTree.HelpTextControl.Text = "help text"
        Me.tvPortfolioTree.Location = New System.Drawing.Point(3, 32)
        Me.tvPortfolioTree.Name = "tvPortfolioTree"
        Me.tvPortfolioTree.Size = New System.Drawing.Size(415, 383)
        Me.tvPortfolioTree.TabIndex = 1
        Me.tvPortfolioTree.Text = "TreeViewAdv1"
        '
        '
        '
        Me.tvPortfolioTree.ToolTipControl.BackColor = System.Drawing.SystemColors.Info
        Me.tvPortfolioTree.ToolTipControl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tvPortfolioTree.ToolTipControl.Location = New System.Drawing.Point(0, 0)
        Me.tvPortfolioTree.ToolTipControl.Name = "toolTip"
        Me.tvPortfolioTree.ToolTipControl.Size = New System.Drawing.Size(53, 19)
        Me.tvPortfolioTree.ToolTipControl.TabIndex = 1
        Me.tvPortfolioTree.ToolTipControl.Text = "toolTip"
        '
        'lblData
        '
        Me.lblData.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblData.AutoSize = True
        Me.lblData.Location = New System.Drawing.Point(3, 428)
        Me.lblData.Margin = New System.Windows.Forms.Padding(3, 10, 3, 10)
        Me.lblData.Name = "lblData"
        Me.lblData.Size = New System.Drawing.Size(74, 22)
        Me.lblData.TabIndex = 3
        Me.lblData.Text = "Data Label:"
        Me.lblData.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLabel
        '
        Me.txtLabel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLabel.Location = New System.Drawing.Point(83, 428)
        Me.txtLabel.Margin = New System.Windows.Forms.Padding(3, 10, 3, 10)
        Me.txtLabel.Name = "txtLabel"
        Me.txtLabel.Size = New System.Drawing.Size(335, 22)
        Me.txtLabel.TabIndex = 4
        '
        'bbSave
        '
        Me.bbSave.Image = CType(resources.GetObject("bbSave.Image"), System.Drawing.Image)
        Me.bbSave.Index = 0
        Me.bbSave.MenuText = "Save"
        Me.bbSave.Name = "bbSave"
        Me.bbSave.Parent = Me.barBottom
        Me.bbSave.Tag = Nothing
        Me.bbSave.Text = "Save"
        '
        'bbCancel
        '
        Me.bbCancel.Image = CType(resources.GetObject("bbCancel.Image"), System.Drawing.Image)
        Me.bbCancel.Index = 1
        Me.bbCancel.MenuText = "Cancel"
        Me.bbCancel.Name = "bbCancel"
        Me.bbCancel.Parent = Me.barBottom
        Me.bbCancel.Tag = Nothing
        Me.bbCancel.Text = "Cancel"
        '
        'barRight
        '
        Me.barRight.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.barRight.ButtonBarPosition = ICreate.Controls.Bars.ButtonBarPosition.Right
        Me.barRight.Dock = System.Windows.Forms.DockStyle.None
        Me.barRight.ForeColor = System.Drawing.SystemColors.ControlText
        Me.barRight.Location = New System.Drawing.Point(424, 34)
        Me.barRight.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.barRight.MenuPosition = ICreate.Controls.Bars.Position.Right
        Me.barRight.Name = "barRight"
        Me.barRight.NumberOfDesignTimeItems = 5
        Me.barRight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lytDialog.SetRowSpan(Me.barRight, 2)
        Me.barRight.Size = New System.Drawing.Size(115, 426)
        Me.barRight.TabIndex = 2
        '
        'btnAddFolder
        '
        Me.btnAddFolder.Image = CType(resources.GetObject("btnAddFolder.Image"), System.Drawing.Image)
        Me.btnAddFolder.Index = 0
        Me.btnAddFolder.MenuText = "ButtonBarButton1"
        Me.btnAddFolder.Name = "btnAddFolder"
        Me.btnAddFolder.Parent = Me.barRight
        Me.btnAddFolder.Tag = Nothing
        Me.btnAddFolder.Text = "Add Folder"
        '
        'btnAddSolution
        '
        Me.btnAddSolution.Image = CType(resources.GetObject("btnAddSolution.Image"), System.Drawing.Image)
        Me.btnAddSolution.Index = 1
        Me.btnAddSolution.MenuText = "ButtonBarButton2"
        Me.btnAddSolution.Name = "btnAddSolution"
        Me.btnAddSolution.Parent = Me.barRight
        Me.btnAddSolution.Tag = Nothing
        Me.btnAddSolution.Text = "Add Solution"
        '
        'ButtonBarSeparator1
        '
        Me.ButtonBarSeparator1.Index = 2
        Me.ButtonBarSeparator1.Name = "ButtonBarSeparator1"
        Me.ButtonBarSeparator1.Parent = Me.barRight
        Me.ButtonBarSeparator1.Tag = Nothing
        '
        'btnExpandAll
        '
        Me.btnExpandAll.Image = CType(resources.GetObject("btnExpandAll.Image"), System.Drawing.Image)
        Me.btnExpandAll.Index = 3
        Me.btnExpandAll.MenuText = "Expand All"
        Me.btnExpandAll.Name = "btnExpandAll"
        Me.btnExpandAll.Parent = Me.barRight
        Me.btnExpandAll.Tag = Nothing
        Me.btnExpandAll.Text = "Expand All"
        Me.btnExpandAll.Tip = "Expand All"
        '
        'btnCollapseAll
        '
        Me.btnCollapseAll.Image = CType(resources.GetObject("btnCollapseAll.Image"), System.Drawing.Image)
        Me.btnCollapseAll.Index = 4
        Me.btnCollapseAll.MenuText = "Collapse All"
        Me.btnCollapseAll.Name = "btnCollapseAll"
        Me.btnCollapseAll.Parent = Me.barRight
        Me.btnCollapseAll.Tag = Nothing
        Me.btnCollapseAll.Text = "Collapse All"
        Me.btnCollapseAll.Tip = "Collapse All"
        '
        'MyPortfolioSaveAsDialog
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(542, 502)
        Me.Controls.Add(Me.lytDialog)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MyPortfolioSaveAsDialog"
        Me.Text = "Save As..."
        Me.lytDialog.ResumeLayout(False)
        Me.lytDialog.PerformLayout()
        CType(Me.barBottom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tvPortfolioTree, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barRight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lytDialog As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblInstructions As System.Windows.Forms.Label
    Friend WithEvents tvPortfolioTree As Syncfusion.Windows.Forms.Tools.TreeViewAdv
    Friend WithEvents lblData As System.Windows.Forms.Label
    Friend WithEvents txtLabel As System.Windows.Forms.TextBox
    Friend WithEvents barBottom As ICreate.Controls.Bars.ButtonBar
    Friend WithEvents bbSave As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbCancel As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents barRight As ICreate.Controls.Bars.ButtonBar
    Friend WithEvents btnAddFolder As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents btnAddSolution As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents ButtonBarSeparator1 As ICreate.Controls.Bars.ButtonBarSeparator
    Friend WithEvents btnExpandAll As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents btnCollapseAll As ICreate.Controls.Bars.ButtonBarButton
End Class
