<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MyPortfolioOpenDialog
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
        Dim TreeNodeAdvStyleInfo1 As Syncfusion.Windows.Forms.Tools.TreeNodeAdvStyleInfo = New Syncfusion.Windows.Forms.Tools.TreeNodeAdvStyleInfo()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MyPortfolioOpenDialog))
        Me.lytDialog = New System.Windows.Forms.TableLayoutPanel()
        Me.barBottom = New ICreate.Controls.Bars.ButtonBar()
        Me.lblInstructions = New System.Windows.Forms.Label()
        Me.tvPortfolioTree = New Syncfusion.Windows.Forms.Tools.TreeViewAdv()
        Me.bbOpen = New ICreate.Controls.Bars.ButtonBarButton()
        Me.bbCancel = New ICreate.Controls.Bars.ButtonBarButton()
        Me.btnExpandAll = New ICreate.Controls.Bars.ButtonBarButton()
        Me.btnCollapseAll = New ICreate.Controls.Bars.ButtonBarButton()
        Me.bbSep1 = New ICreate.Controls.Bars.ButtonBarSeparator()
        Me.radFilterData = New System.Windows.Forms.RadioButton()
        Me.radShowAllData = New System.Windows.Forms.RadioButton()
        Me.lytDialog.SuspendLayout()
        CType(Me.barBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tvPortfolioTree, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lytDialog
        '
        Me.lytDialog.ColumnCount = 2
        Me.lytDialog.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.lytDialog.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.lytDialog.Controls.Add(Me.barBottom, 0, 3)
        Me.lytDialog.Controls.Add(Me.lblInstructions, 0, 0)
        Me.lytDialog.Controls.Add(Me.tvPortfolioTree, 0, 1)
        Me.lytDialog.Controls.Add(Me.radFilterData, 0, 2)
        Me.lytDialog.Controls.Add(Me.radShowAllData, 1, 2)
        Me.lytDialog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lytDialog.Location = New System.Drawing.Point(0, 0)
        Me.lytDialog.Name = "lytDialog"
        Me.lytDialog.RowCount = 4
        Me.lytDialog.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.lytDialog.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.lytDialog.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.lytDialog.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.lytDialog.Size = New System.Drawing.Size(542, 502)
        Me.lytDialog.TabIndex = 0
        '
        'barBottom
        '
        Me.barBottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.lytDialog.SetColumnSpan(Me.barBottom, 2)
        Me.barBottom.Dock = System.Windows.Forms.DockStyle.None
        Me.barBottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.barBottom.Location = New System.Drawing.Point(3, 460)
        Me.barBottom.Margin = New System.Windows.Forms.Padding(3, 0, 3, 5)
        Me.barBottom.Name = "barBottom"
        Me.barBottom.NumberOfDesignTimeItems = 5
        Me.barBottom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.barBottom.Size = New System.Drawing.Size(536, 37)
        Me.barBottom.TabIndex = 4
        '
        'lblInstructions
        '
        Me.lblInstructions.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.lblInstructions.AutoSize = True
        Me.lytDialog.SetColumnSpan(Me.lblInstructions, 2)
        Me.lblInstructions.Location = New System.Drawing.Point(3, 3)
        Me.lblInstructions.Margin = New System.Windows.Forms.Padding(3, 3, 3, 10)
        Me.lblInstructions.Name = "lblInstructions"
        Me.lblInstructions.Size = New System.Drawing.Size(536, 16)
        Me.lblInstructions.TabIndex = 0
        Me.lblInstructions.Text = "Select the data you wish to open from the tree below."
        '
        'tvPortfolioTree
        '
        Me.tvPortfolioTree.AllowDrop = True
        Me.tvPortfolioTree.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        TreeNodeAdvStyleInfo1.EnsureDefaultOptionedChild = True
        Me.tvPortfolioTree.BaseStylePairs.AddRange(New Syncfusion.Windows.Forms.Tools.StyleNamePair() {New Syncfusion.Windows.Forms.Tools.StyleNamePair("Standard", TreeNodeAdvStyleInfo1)})
        Me.lytDialog.SetColumnSpan(Me.tvPortfolioTree, 2)
        Me.tvPortfolioTree.HelpTextControl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tvPortfolioTree.HelpTextControl.Location = New System.Drawing.Point(0, 0)
        Me.tvPortfolioTree.HelpTextControl.Name = "helpText"
        Me.tvPortfolioTree.HelpTextControl.Size = New System.Drawing.Size(63, 19)
        Me.tvPortfolioTree.HelpTextControl.TabIndex = 0
        Me.tvPortfolioTree.HelpTextControl.Text = "help text"
        Me.tvPortfolioTree.Location = New System.Drawing.Point(3, 32)
        Me.tvPortfolioTree.Name = "tvPortfolioTree"
        Me.tvPortfolioTree.Size = New System.Drawing.Size(536, 399)
        Me.tvPortfolioTree.TabIndex = 1
        Me.tvPortfolioTree.Text = "TreeViewAdv1"
        Me.tvPortfolioTree.ToolTipControl.BackColor = System.Drawing.SystemColors.Info
        Me.tvPortfolioTree.ToolTipControl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tvPortfolioTree.ToolTipControl.Location = New System.Drawing.Point(0, 0)
        Me.tvPortfolioTree.ToolTipControl.Name = "toolTip"
        Me.tvPortfolioTree.ToolTipControl.Size = New System.Drawing.Size(53, 19)
        Me.tvPortfolioTree.ToolTipControl.TabIndex = 1
        Me.tvPortfolioTree.ToolTipControl.Text = "toolTip"
        '
        'bbOpen
        '
        Me.bbOpen.Image = CType(resources.GetObject("bbOpen.Image"), System.Drawing.Image)
        Me.bbOpen.Index = 3
        Me.bbOpen.MenuText = "Open"
        Me.bbOpen.Name = "bbOpen"
        Me.bbOpen.Parent = Me.barBottom
        Me.bbOpen.Tag = Nothing
        Me.bbOpen.Text = "Open"
        '
        'bbCancel
        '
        Me.bbCancel.Image = CType(resources.GetObject("bbCancel.Image"), System.Drawing.Image)
        Me.bbCancel.Index = 4
        Me.bbCancel.MenuText = "Cancel"
        Me.bbCancel.Name = "bbCancel"
        Me.bbCancel.Parent = Me.barBottom
        Me.bbCancel.Tag = Nothing
        Me.bbCancel.Text = "Cancel"
        '
        'btnExpandAll
        '
        Me.btnExpandAll.Image = CType(resources.GetObject("btnExpandAll.Image"), System.Drawing.Image)
        Me.btnExpandAll.Index = 0
        Me.btnExpandAll.MenuText = "Expand All"
        Me.btnExpandAll.Name = "btnExpandAll"
        Me.btnExpandAll.Parent = Me.barBottom
        Me.btnExpandAll.Tag = Nothing
        Me.btnExpandAll.Text = "Expand All"
        Me.btnExpandAll.Tip = "Expand All"
        '
        'btnCollapseAll
        '
        Me.btnCollapseAll.Image = CType(resources.GetObject("btnCollapseAll.Image"), System.Drawing.Image)
        Me.btnCollapseAll.Index = 1
        Me.btnCollapseAll.MenuText = "Collapse All"
        Me.btnCollapseAll.Name = "btnCollapseAll"
        Me.btnCollapseAll.Parent = Me.barBottom
        Me.btnCollapseAll.Tag = Nothing
        Me.btnCollapseAll.Text = "Collapse All"
        Me.btnCollapseAll.Tip = "Collapse All"
        '
        'bbSep1
        '
        Me.bbSep1.Index = 2
        Me.bbSep1.Name = "bbSep1"
        Me.bbSep1.Parent = Me.barBottom
        Me.bbSep1.Tag = Nothing
        '
        'radFilterData
        '
        Me.radFilterData.AutoSize = True
        Me.radFilterData.Checked = True
        Me.radFilterData.Location = New System.Drawing.Point(3, 437)
        Me.radFilterData.Name = "radFilterData"
        Me.radFilterData.Size = New System.Drawing.Size(206, 20)
        Me.radFilterData.TabIndex = 2
        Me.radFilterData.TabStop = True
        Me.radFilterData.Text = "Only show data that I can open"
        Me.radFilterData.UseVisualStyleBackColor = True
        '
        'radShowAllData
        '
        Me.radShowAllData.AutoSize = True
        Me.radShowAllData.Location = New System.Drawing.Point(222, 437)
        Me.radShowAllData.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.radShowAllData.Name = "radShowAllData"
        Me.radShowAllData.Size = New System.Drawing.Size(104, 20)
        Me.radShowAllData.TabIndex = 3
        Me.radShowAllData.Text = "Show all data"
        Me.radShowAllData.UseVisualStyleBackColor = True
        '
        'MyPortfolioOpenDialog
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(542, 502)
        Me.Controls.Add(Me.lytDialog)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MyPortfolioOpenDialog"
        Me.Text = "Open..."
        Me.lytDialog.ResumeLayout(False)
        Me.lytDialog.PerformLayout()
        CType(Me.barBottom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tvPortfolioTree, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lytDialog As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblInstructions As System.Windows.Forms.Label
    Friend WithEvents tvPortfolioTree As Syncfusion.Windows.Forms.Tools.TreeViewAdv
    Friend WithEvents barBottom As ICreate.Controls.Bars.ButtonBar
    Friend WithEvents bbOpen As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbCancel As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents btnExpandAll As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents btnCollapseAll As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbSep1 As ICreate.Controls.Bars.ButtonBarSeparator
    Friend WithEvents radFilterData As System.Windows.Forms.RadioButton
    Friend WithEvents radShowAllData As System.Windows.Forms.RadioButton
End Class
