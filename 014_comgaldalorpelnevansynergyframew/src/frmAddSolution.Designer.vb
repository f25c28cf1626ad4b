<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddSolution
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddSolution))
        Me.tbSolutionName = New System.Windows.Forms.TextBox
        Me.ButtonBar1 = New ICreate.Controls.Bars.ButtonBar
        Me.bbSave = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbCancel = New ICreate.Controls.Bars.ButtonBarButton
        Me.grpSolutionName = New System.Windows.Forms.GroupBox
        Me.grpOpportunityID = New System.Windows.Forms.GroupBox
        Me.tbOpportunityID = New System.Windows.Forms.TextBox
        Me.grpCustomerName = New System.Windows.Forms.GroupBox
        Me.tbCustomerName = New System.Windows.Forms.TextBox
        Me.grpSolutionState = New System.Windows.Forms.GroupBox
        Me.radAsBuilt = New System.Windows.Forms.RadioButton
        Me.radAsSold = New System.Windows.Forms.RadioButton
        Me.radWorking = New System.Windows.Forms.RadioButton
        CType(Me.ButtonBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSolutionName.SuspendLayout()
        Me.grpOpportunityID.SuspendLayout()
        Me.grpCustomerName.SuspendLayout()
        Me.grpSolutionState.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbSolutionName
        '
        Me.tbSolutionName.Location = New System.Drawing.Point(7, 26)
        Me.tbSolutionName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tbSolutionName.MaxLength = 100
        Me.tbSolutionName.Name = "tbSolutionName"
        Me.tbSolutionName.Size = New System.Drawing.Size(382, 26)
        Me.tbSolutionName.TabIndex = 0
        '
        'ButtonBar1
        '
        Me.ButtonBar1.ButtonBarPosition = ICreate.Controls.Bars.ButtonBarPosition.Bottom
        Me.ButtonBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ButtonBar1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonBar1.Location = New System.Drawing.Point(0, 377)
        Me.ButtonBar1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonBar1.MenuPosition = ICreate.Controls.Bars.Position.Right
        Me.ButtonBar1.Name = "ButtonBar1"
        Me.ButtonBar1.NumberOfDesignTimeItems = 2
        Me.ButtonBar1.Size = New System.Drawing.Size(422, 37)
        Me.ButtonBar1.TabIndex = 4
        Me.ButtonBar1.Text = "ButtonBar1"
        '
        'bbSave
        '
        Me.bbSave.Image = CType(resources.GetObject("bbSave.Image"), System.Drawing.Image)
        Me.bbSave.Index = 0
        Me.bbSave.MenuText = "Save Solution"
        Me.bbSave.Name = "bbSave"
        Me.bbSave.Parent = Me.ButtonBar1
        Me.bbSave.Tag = Nothing
        Me.bbSave.Text = "Save Solution"
        '
        'bbCancel
        '
        Me.bbCancel.Image = CType(resources.GetObject("bbCancel.Image"), System.Drawing.Image)
        Me.bbCancel.Index = 1
        Me.bbCancel.MenuText = "Cancel"
        Me.bbCancel.Name = "bbCancel"
        Me.bbCancel.Parent = Me.ButtonBar1
        Me.bbCancel.Tag = Nothing
        Me.bbCancel.Text = "Cancel"
        '
        'grpSolutionName
        '
        Me.grpSolutionName.Controls.Add(Me.tbSolutionName)
        Me.grpSolutionName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grpSolutionName.Location = New System.Drawing.Point(14, 15)
        Me.grpSolutionName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpSolutionName.Name = "grpSolutionName"
        Me.grpSolutionName.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpSolutionName.Size = New System.Drawing.Size(397, 70)
        Me.grpSolutionName.TabIndex = 0
        Me.grpSolutionName.TabStop = False
        Me.grpSolutionName.Text = "Solution Name"
        '
        'grpOpportunityID
        '
        Me.grpOpportunityID.Controls.Add(Me.tbOpportunityID)
        Me.grpOpportunityID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grpOpportunityID.Location = New System.Drawing.Point(14, 171)
        Me.grpOpportunityID.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpOpportunityID.Name = "grpOpportunityID"
        Me.grpOpportunityID.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpOpportunityID.Size = New System.Drawing.Size(397, 70)
        Me.grpOpportunityID.TabIndex = 2
        Me.grpOpportunityID.TabStop = False
        Me.grpOpportunityID.Text = "Opportunity ID"
        '
        'tbOpportunityID
        '
        Me.tbOpportunityID.Location = New System.Drawing.Point(7, 26)
        Me.tbOpportunityID.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tbOpportunityID.MaxLength = 10
        Me.tbOpportunityID.Name = "tbOpportunityID"
        Me.tbOpportunityID.Size = New System.Drawing.Size(382, 26)
        Me.tbOpportunityID.TabIndex = 0
        '
        'grpCustomerName
        '
        Me.grpCustomerName.Controls.Add(Me.tbCustomerName)
        Me.grpCustomerName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grpCustomerName.Location = New System.Drawing.Point(14, 93)
        Me.grpCustomerName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpCustomerName.Name = "grpCustomerName"
        Me.grpCustomerName.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpCustomerName.Size = New System.Drawing.Size(397, 70)
        Me.grpCustomerName.TabIndex = 1
        Me.grpCustomerName.TabStop = False
        Me.grpCustomerName.Text = "Customer Name"
        '
        'tbCustomerName
        '
        Me.tbCustomerName.Location = New System.Drawing.Point(7, 26)
        Me.tbCustomerName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tbCustomerName.MaxLength = 100
        Me.tbCustomerName.Name = "tbCustomerName"
        Me.tbCustomerName.Size = New System.Drawing.Size(382, 26)
        Me.tbCustomerName.TabIndex = 0
        '
        'grpSolutionState
        '
        Me.grpSolutionState.Controls.Add(Me.radAsBuilt)
        Me.grpSolutionState.Controls.Add(Me.radAsSold)
        Me.grpSolutionState.Controls.Add(Me.radWorking)
        Me.grpSolutionState.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grpSolutionState.Location = New System.Drawing.Point(14, 249)
        Me.grpSolutionState.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpSolutionState.Name = "grpSolutionState"
        Me.grpSolutionState.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grpSolutionState.Size = New System.Drawing.Size(397, 116)
        Me.grpSolutionState.TabIndex = 3
        Me.grpSolutionState.TabStop = False
        Me.grpSolutionState.Text = "Solution State"
        '
        'radAsBuilt
        '
        Me.radAsBuilt.AutoSize = True
        Me.radAsBuilt.Enabled = False
        Me.radAsBuilt.Location = New System.Drawing.Point(10, 86)
        Me.radAsBuilt.Name = "radAsBuilt"
        Me.radAsBuilt.Size = New System.Drawing.Size(85, 23)
        Me.radAsBuilt.TabIndex = 2
        Me.radAsBuilt.Text = "As Built"
        Me.radAsBuilt.UseVisualStyleBackColor = True
        '
        'radAsSold
        '
        Me.radAsSold.AutoSize = True
        Me.radAsSold.Enabled = False
        Me.radAsSold.Location = New System.Drawing.Point(10, 56)
        Me.radAsSold.Name = "radAsSold"
        Me.radAsSold.Size = New System.Drawing.Size(86, 23)
        Me.radAsSold.TabIndex = 1
        Me.radAsSold.Text = "As Sold"
        Me.radAsSold.UseVisualStyleBackColor = True
        '
        'radWorking
        '
        Me.radWorking.AutoSize = True
        Me.radWorking.Checked = True
        Me.radWorking.Location = New System.Drawing.Point(10, 26)
        Me.radWorking.Name = "radWorking"
        Me.radWorking.Size = New System.Drawing.Size(143, 23)
        Me.radWorking.TabIndex = 0
        Me.radWorking.TabStop = True
        Me.radWorking.Text = "Working / Draft"
        Me.radWorking.UseVisualStyleBackColor = True
        '
        'frmAddSolution
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(422, 414)
        Me.Controls.Add(Me.grpSolutionState)
        Me.Controls.Add(Me.grpCustomerName)
        Me.Controls.Add(Me.grpOpportunityID)
        Me.Controls.Add(Me.grpSolutionName)
        Me.Controls.Add(Me.ButtonBar1)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddSolution"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add Solution"
        CType(Me.ButtonBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSolutionName.ResumeLayout(False)
        Me.grpSolutionName.PerformLayout()
        Me.grpOpportunityID.ResumeLayout(False)
        Me.grpOpportunityID.PerformLayout()
        Me.grpCustomerName.ResumeLayout(False)
        Me.grpCustomerName.PerformLayout()
        Me.grpSolutionState.ResumeLayout(False)
        Me.grpSolutionState.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tbSolutionName As System.Windows.Forms.TextBox
    Friend WithEvents ButtonBar1 As ICreate.Controls.Bars.ButtonBar
    Friend WithEvents bbSave As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbCancel As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents grpSolutionName As System.Windows.Forms.GroupBox
    Friend WithEvents grpOpportunityID As System.Windows.Forms.GroupBox
    Friend WithEvents tbOpportunityID As System.Windows.Forms.TextBox
    Friend WithEvents grpCustomerName As System.Windows.Forms.GroupBox
    Friend WithEvents tbCustomerName As System.Windows.Forms.TextBox
    Friend WithEvents grpSolutionState As System.Windows.Forms.GroupBox
    Friend WithEvents radAsBuilt As System.Windows.Forms.RadioButton
    Friend WithEvents radAsSold As System.Windows.Forms.RadioButton
    Friend WithEvents radWorking As System.Windows.Forms.RadioButton
End Class
