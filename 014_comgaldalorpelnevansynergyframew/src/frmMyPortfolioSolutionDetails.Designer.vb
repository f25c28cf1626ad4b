<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMyPortfolioSolutionDetails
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
        Dim TreeNodeAdvStyleInfo1 As Syncfusion.Windows.Forms.Tools.TreeNodeAdvStyleInfo = New Syncfusion.Windows.Forms.Tools.TreeNodeAdvStyleInfo
        Me.tabControl = New System.Windows.Forms.TabControl
        Me.pageSummary = New System.Windows.Forms.TabPage
        Me.layoutSummary = New System.Windows.Forms.TableLayoutPanel
        Me.lblSolutionName = New System.Windows.Forms.Label
        Me.lblCustomerName = New System.Windows.Forms.Label
        Me.lblOpportunityID = New System.Windows.Forms.Label
        Me.lblState = New System.Windows.Forms.Label
        Me.lblPublished = New System.Windows.Forms.Label
        Me.lblSolutionNameValue = New System.Windows.Forms.Label
        Me.lblCustomerNameValue = New System.Windows.Forms.Label
        Me.lblOpportunityIDValue = New System.Windows.Forms.Label
        Me.lblStateValue = New System.Windows.Forms.Label
        Me.lblPublishedValue = New System.Windows.Forms.Label
        Me.pageComponents = New System.Windows.Forms.TabPage
        Me.tvComponents = New Syncfusion.Windows.Forms.Tools.TreeViewAdv
        Me.tabMetaData = New System.Windows.Forms.TabPage
        Me.gridMetaData = New System.Windows.Forms.DataGridView
        Me.tabControl.SuspendLayout()
        Me.pageSummary.SuspendLayout()
        Me.layoutSummary.SuspendLayout()
        Me.pageComponents.SuspendLayout()
        CType(Me.tvComponents, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabMetaData.SuspendLayout()
        CType(Me.gridMetaData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabControl
        '
        Me.tabControl.Controls.Add(Me.pageSummary)
        Me.tabControl.Controls.Add(Me.pageComponents)
        Me.tabControl.Controls.Add(Me.tabMetaData)
        Me.tabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabControl.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabControl.Location = New System.Drawing.Point(0, 0)
        Me.tabControl.Name = "tabControl"
        Me.tabControl.SelectedIndex = 0
        Me.tabControl.Size = New System.Drawing.Size(616, 645)
        Me.tabControl.TabIndex = 0
        '
        'pageSummary
        '
        Me.pageSummary.Controls.Add(Me.layoutSummary)
        Me.pageSummary.Location = New System.Drawing.Point(4, 30)
        Me.pageSummary.Name = "pageSummary"
        Me.pageSummary.Padding = New System.Windows.Forms.Padding(3)
        Me.pageSummary.Size = New System.Drawing.Size(608, 611)
        Me.pageSummary.TabIndex = 0
        Me.pageSummary.Text = "Summary"
        Me.pageSummary.UseVisualStyleBackColor = True
        '
        'layoutSummary
        '
        Me.layoutSummary.ColumnCount = 2
        Me.layoutSummary.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.layoutSummary.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 66.66667!))
        Me.layoutSummary.Controls.Add(Me.lblSolutionName, 0, 1)
        Me.layoutSummary.Controls.Add(Me.lblCustomerName, 0, 3)
        Me.layoutSummary.Controls.Add(Me.lblOpportunityID, 0, 5)
        Me.layoutSummary.Controls.Add(Me.lblState, 0, 7)
        Me.layoutSummary.Controls.Add(Me.lblPublished, 0, 9)
        Me.layoutSummary.Controls.Add(Me.lblSolutionNameValue, 1, 1)
        Me.layoutSummary.Controls.Add(Me.lblCustomerNameValue, 1, 3)
        Me.layoutSummary.Controls.Add(Me.lblOpportunityIDValue, 1, 5)
        Me.layoutSummary.Controls.Add(Me.lblStateValue, 1, 7)
        Me.layoutSummary.Controls.Add(Me.lblPublishedValue, 1, 9)
        Me.layoutSummary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutSummary.Location = New System.Drawing.Point(3, 3)
        Me.layoutSummary.Name = "layoutSummary"
        Me.layoutSummary.RowCount = 11
        Me.layoutSummary.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.layoutSummary.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutSummary.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.layoutSummary.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutSummary.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.layoutSummary.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutSummary.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.layoutSummary.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutSummary.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.layoutSummary.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutSummary.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 90.0!))
        Me.layoutSummary.Size = New System.Drawing.Size(602, 605)
        Me.layoutSummary.TabIndex = 0
        '
        'lblSolutionName
        '
        Me.lblSolutionName.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSolutionName.AutoSize = True
        Me.lblSolutionName.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSolutionName.Location = New System.Drawing.Point(3, 41)
        Me.lblSolutionName.Name = "lblSolutionName"
        Me.lblSolutionName.Size = New System.Drawing.Size(194, 22)
        Me.lblSolutionName.TabIndex = 0
        Me.lblSolutionName.Text = "Solution Name:"
        Me.lblSolutionName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCustomerName
        '
        Me.lblCustomerName.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCustomerName.AutoSize = True
        Me.lblCustomerName.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustomerName.Location = New System.Drawing.Point(3, 83)
        Me.lblCustomerName.Name = "lblCustomerName"
        Me.lblCustomerName.Size = New System.Drawing.Size(194, 22)
        Me.lblCustomerName.TabIndex = 1
        Me.lblCustomerName.Text = "Customer Name:"
        Me.lblCustomerName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOpportunityID
        '
        Me.lblOpportunityID.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOpportunityID.AutoSize = True
        Me.lblOpportunityID.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpportunityID.Location = New System.Drawing.Point(3, 125)
        Me.lblOpportunityID.Name = "lblOpportunityID"
        Me.lblOpportunityID.Size = New System.Drawing.Size(194, 22)
        Me.lblOpportunityID.TabIndex = 2
        Me.lblOpportunityID.Text = "Opportunity ID:"
        Me.lblOpportunityID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblState
        '
        Me.lblState.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblState.AutoSize = True
        Me.lblState.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblState.Location = New System.Drawing.Point(3, 167)
        Me.lblState.Name = "lblState"
        Me.lblState.Size = New System.Drawing.Size(194, 22)
        Me.lblState.TabIndex = 3
        Me.lblState.Text = "State:"
        Me.lblState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPublished
        '
        Me.lblPublished.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPublished.AutoSize = True
        Me.lblPublished.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPublished.Location = New System.Drawing.Point(3, 209)
        Me.lblPublished.Name = "lblPublished"
        Me.lblPublished.Size = New System.Drawing.Size(194, 22)
        Me.lblPublished.TabIndex = 4
        Me.lblPublished.Text = "Published?"
        Me.lblPublished.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSolutionNameValue
        '
        Me.lblSolutionNameValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSolutionNameValue.AutoSize = True
        Me.lblSolutionNameValue.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSolutionNameValue.Location = New System.Drawing.Point(203, 41)
        Me.lblSolutionNameValue.Name = "lblSolutionNameValue"
        Me.lblSolutionNameValue.Size = New System.Drawing.Size(396, 22)
        Me.lblSolutionNameValue.TabIndex = 5
        Me.lblSolutionNameValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCustomerNameValue
        '
        Me.lblCustomerNameValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCustomerNameValue.AutoSize = True
        Me.lblCustomerNameValue.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustomerNameValue.Location = New System.Drawing.Point(203, 83)
        Me.lblCustomerNameValue.Name = "lblCustomerNameValue"
        Me.lblCustomerNameValue.Size = New System.Drawing.Size(396, 22)
        Me.lblCustomerNameValue.TabIndex = 6
        Me.lblCustomerNameValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOpportunityIDValue
        '
        Me.lblOpportunityIDValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOpportunityIDValue.AutoSize = True
        Me.lblOpportunityIDValue.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpportunityIDValue.Location = New System.Drawing.Point(203, 125)
        Me.lblOpportunityIDValue.Name = "lblOpportunityIDValue"
        Me.lblOpportunityIDValue.Size = New System.Drawing.Size(396, 22)
        Me.lblOpportunityIDValue.TabIndex = 7
        Me.lblOpportunityIDValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStateValue
        '
        Me.lblStateValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblStateValue.AutoSize = True
        Me.lblStateValue.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStateValue.Location = New System.Drawing.Point(203, 167)
        Me.lblStateValue.Name = "lblStateValue"
        Me.lblStateValue.Size = New System.Drawing.Size(396, 22)
        Me.lblStateValue.TabIndex = 8
        Me.lblStateValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPublishedValue
        '
        Me.lblPublishedValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPublishedValue.AutoSize = True
        Me.lblPublishedValue.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPublishedValue.Location = New System.Drawing.Point(203, 209)
        Me.lblPublishedValue.Name = "lblPublishedValue"
        Me.lblPublishedValue.Size = New System.Drawing.Size(396, 22)
        Me.lblPublishedValue.TabIndex = 9
        Me.lblPublishedValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pageComponents
        '
        Me.pageComponents.Controls.Add(Me.tvComponents)
        Me.pageComponents.Location = New System.Drawing.Point(4, 30)
        Me.pageComponents.Name = "pageComponents"
        Me.pageComponents.Padding = New System.Windows.Forms.Padding(3)
        Me.pageComponents.Size = New System.Drawing.Size(608, 611)
        Me.pageComponents.TabIndex = 1
        Me.pageComponents.Text = "Components"
        Me.pageComponents.UseVisualStyleBackColor = True
        '
        'tvComponents
        '
        TreeNodeAdvStyleInfo1.EnsureDefaultOptionedChild = True
        Me.tvComponents.BaseStylePairs.AddRange(New Syncfusion.Windows.Forms.Tools.StyleNamePair() {New Syncfusion.Windows.Forms.Tools.StyleNamePair("Standard", TreeNodeAdvStyleInfo1)})
        Me.tvComponents.Dock = System.Windows.Forms.DockStyle.Fill
        '
        '
        '
        Me.tvComponents.HelpTextControl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tvComponents.HelpTextControl.Location = New System.Drawing.Point(0, 0)
        Me.tvComponents.HelpTextControl.Name = "helpText"
        Me.tvComponents.HelpTextControl.Size = New System.Drawing.Size(63, 19)
        Me.tvComponents.HelpTextControl.TabIndex = 0
        Me.tvComponents.HelpTextControl.Text = "help text"
        '
        'tvComponents
        '
        Me.tvComponents.Location = New System.Drawing.Point(3, 3)
        Me.tvComponents.Name = "tvComponents"
        Me.tvComponents.Size = New System.Drawing.Size(602, 605)
        Me.tvComponents.TabIndex = 0
        Me.tvComponents.Text = "TreeViewAdv1"
        '
        '
        '
        Me.tvComponents.ToolTipControl.BackColor = System.Drawing.SystemColors.Info
        Me.tvComponents.ToolTipControl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tvComponents.ToolTipControl.Location = New System.Drawing.Point(0, 0)
        Me.tvComponents.ToolTipControl.Name = "toolTip"
        Me.tvComponents.ToolTipControl.Size = New System.Drawing.Size(53, 19)
        Me.tvComponents.ToolTipControl.TabIndex = 1
        Me.tvComponents.ToolTipControl.Text = "toolTip"
        '
        'tabMetaData
        '
        Me.tabMetaData.Controls.Add(Me.gridMetaData)
        Me.tabMetaData.Location = New System.Drawing.Point(4, 30)
        Me.tabMetaData.Name = "tabMetaData"
        Me.tabMetaData.Padding = New System.Windows.Forms.Padding(3)
        Me.tabMetaData.Size = New System.Drawing.Size(608, 611)
        Me.tabMetaData.TabIndex = 2
        Me.tabMetaData.Text = "Metadata"
        Me.tabMetaData.UseVisualStyleBackColor = True
        '
        'gridMetaData
        '
        Me.gridMetaData.AllowUserToAddRows = False
        Me.gridMetaData.AllowUserToDeleteRows = False
        Me.gridMetaData.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.gridMetaData.BackgroundColor = System.Drawing.SystemColors.Window
        Me.gridMetaData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridMetaData.ColumnHeadersVisible = False
        Me.gridMetaData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridMetaData.Location = New System.Drawing.Point(3, 3)
        Me.gridMetaData.Name = "gridMetaData"
        Me.gridMetaData.ReadOnly = True
        Me.gridMetaData.RowHeadersVisible = False
        Me.gridMetaData.RowTemplate.Height = 24
        Me.gridMetaData.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gridMetaData.Size = New System.Drawing.Size(602, 605)
        Me.gridMetaData.TabIndex = 0
        '
        'frmMyPortfolioSolutionDetails
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(616, 645)
        Me.Controls.Add(Me.tabControl)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmMyPortfolioSolutionDetails"
        Me.Text = "frmMyPortfolioPluginDetails"
        Me.tabControl.ResumeLayout(False)
        Me.pageSummary.ResumeLayout(False)
        Me.layoutSummary.ResumeLayout(False)
        Me.layoutSummary.PerformLayout()
        Me.pageComponents.ResumeLayout(False)
        CType(Me.tvComponents, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabMetaData.ResumeLayout(False)
        CType(Me.gridMetaData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabControl As System.Windows.Forms.TabControl
    Friend WithEvents pageSummary As System.Windows.Forms.TabPage
    Friend WithEvents pageComponents As System.Windows.Forms.TabPage
    Friend WithEvents tabMetaData As System.Windows.Forms.TabPage
    Friend WithEvents tvComponents As Syncfusion.Windows.Forms.Tools.TreeViewAdv
    Friend WithEvents gridMetaData As System.Windows.Forms.DataGridView
    Friend WithEvents layoutSummary As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblSolutionName As System.Windows.Forms.Label
    Friend WithEvents lblCustomerName As System.Windows.Forms.Label
    Friend WithEvents lblOpportunityID As System.Windows.Forms.Label
    Friend WithEvents lblState As System.Windows.Forms.Label
    Friend WithEvents lblPublished As System.Windows.Forms.Label
    Friend WithEvents lblSolutionNameValue As System.Windows.Forms.Label
    Friend WithEvents lblCustomerNameValue As System.Windows.Forms.Label
    Friend WithEvents lblOpportunityIDValue As System.Windows.Forms.Label
    Friend WithEvents lblStateValue As System.Windows.Forms.Label
    Friend WithEvents lblPublishedValue As System.Windows.Forms.Label
End Class
