Imports com.galdalor.pelnevan.synergy.pluginAPI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelectAuthoritativeData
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
        Dim treeNodeAdvStyleInfo1 As Syncfusion.Windows.Forms.Tools.TreeNodeAdvStyleInfo = New Syncfusion.Windows.Forms.Tools.TreeNodeAdvStyleInfo()
        Dim treeNodeAdvStyleInfo2 As Syncfusion.Windows.Forms.Tools.TreeNodeAdvStyleInfo = New Syncfusion.Windows.Forms.Tools.TreeNodeAdvStyleInfo()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSelectAuthoritativeData))
        Me.tvCurrentData = New Syncfusion.Windows.Forms.Tools.TreeViewAdv()
        Me.tvNewData = New Syncfusion.Windows.Forms.Tools.TreeViewAdv()
        Me.lblCurrentData = New System.Windows.Forms.Label()
        Me.lblNewData = New System.Windows.Forms.Label()
        Me.lblInstructions = New System.Windows.Forms.Label()
        Me.grpSelectData = New System.Windows.Forms.GroupBox()
        Me.btnUseNewData = New System.Windows.Forms.CheckBox()
        Me.btnUseCurrentData = New System.Windows.Forms.CheckBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        CType(Me.tvCurrentData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tvNewData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSelectData.SuspendLayout()
        Me.SuspendLayout()
        '
        'tvCurrentData
        '
        treeNodeAdvStyleInfo1.EnsureDefaultOptionedChild = True
        Me.tvCurrentData.BaseStylePairs.AddRange(New Syncfusion.Windows.Forms.Tools.StyleNamePair() {New Syncfusion.Windows.Forms.Tools.StyleNamePair("Standard", treeNodeAdvStyleInfo1)})
        Me.tvCurrentData.HelpTextControl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tvCurrentData.HelpTextControl.Location = New System.Drawing.Point(0, 0)
        Me.tvCurrentData.HelpTextControl.Name = "helpText"
        Me.tvCurrentData.HelpTextControl.Size = New System.Drawing.Size(63, 19)
        Me.tvCurrentData.HelpTextControl.TabIndex = 0
        Me.tvCurrentData.HelpTextControl.Text = "help text"
        Me.tvCurrentData.Location = New System.Drawing.Point(14, 44)
        Me.tvCurrentData.Name = "tvCurrentData"
        Me.tvCurrentData.Size = New System.Drawing.Size(360, 265)
        Me.tvCurrentData.TabIndex = 1
        Me.tvCurrentData.Text = "TreeViewAdv1"
        Me.tvCurrentData.ToolTipControl.BackColor = System.Drawing.SystemColors.Info
        Me.tvCurrentData.ToolTipControl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tvCurrentData.ToolTipControl.Location = New System.Drawing.Point(0, 0)
        Me.tvCurrentData.ToolTipControl.Name = "toolTip"
        Me.tvCurrentData.ToolTipControl.Size = New System.Drawing.Size(53, 19)
        Me.tvCurrentData.ToolTipControl.TabIndex = 1
        Me.tvCurrentData.ToolTipControl.Text = "toolTip"
        '
        'tvNewData
        '
        treeNodeAdvStyleInfo2.EnsureDefaultOptionedChild = True
        Me.tvNewData.BaseStylePairs.AddRange(New Syncfusion.Windows.Forms.Tools.StyleNamePair() {New Syncfusion.Windows.Forms.Tools.StyleNamePair("Standard", treeNodeAdvStyleInfo2)})
        Me.tvNewData.HelpTextControl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tvNewData.HelpTextControl.Location = New System.Drawing.Point(0, 0)
        Me.tvNewData.HelpTextControl.Name = "helpText"
        Me.tvNewData.HelpTextControl.Size = New System.Drawing.Size(63, 19)
        Me.tvNewData.HelpTextControl.TabIndex = 0
        Me.tvNewData.HelpTextControl.Text = "help text"
        Me.tvNewData.Location = New System.Drawing.Point(386, 44)
        Me.tvNewData.Name = "tvNewData"
        Me.tvNewData.Size = New System.Drawing.Size(360, 265)
        Me.tvNewData.TabIndex = 3
        Me.tvNewData.Text = "TreeViewAdv2"
        Me.tvNewData.ToolTipControl.BackColor = System.Drawing.SystemColors.Info
        Me.tvNewData.ToolTipControl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tvNewData.ToolTipControl.Location = New System.Drawing.Point(0, 0)
        Me.tvNewData.ToolTipControl.Name = "toolTip"
        Me.tvNewData.ToolTipControl.Size = New System.Drawing.Size(53, 19)
        Me.tvNewData.ToolTipControl.TabIndex = 1
        Me.tvNewData.ToolTipControl.Text = "toolTip"
        '
        'lblCurrentData
        '
        Me.lblCurrentData.AutoSize = True
        Me.lblCurrentData.Location = New System.Drawing.Point(10, 22)
        Me.lblCurrentData.Name = "lblCurrentData"
        Me.lblCurrentData.Size = New System.Drawing.Size(203, 19)
        Me.lblCurrentData.TabIndex = 0
        Me.lblCurrentData.Text = "Current 'authoritative' data:"
        '
        'lblNewData
        '
        Me.lblNewData.AutoSize = True
        Me.lblNewData.Location = New System.Drawing.Point(382, 22)
        Me.lblNewData.Name = "lblNewData"
        Me.lblNewData.Size = New System.Drawing.Size(179, 19)
        Me.lblNewData.TabIndex = 2
        Me.lblNewData.Text = "New 'authoritative' data:"
        '
        'lblInstructions
        '
        Me.lblInstructions.Location = New System.Drawing.Point(7, 9)
        Me.lblInstructions.Name = "lblInstructions"
        Me.lblInstructions.Size = New System.Drawing.Size(763, 126)
        Me.lblInstructions.TabIndex = 0
        Me.lblInstructions.Text = resources.GetString("lblInstructions.Text")
        '
        'grpSelectData
        '
        Me.grpSelectData.Controls.Add(Me.btnUseNewData)
        Me.grpSelectData.Controls.Add(Me.lblNewData)
        Me.grpSelectData.Controls.Add(Me.btnUseCurrentData)
        Me.grpSelectData.Controls.Add(Me.tvNewData)
        Me.grpSelectData.Controls.Add(Me.tvCurrentData)
        Me.grpSelectData.Controls.Add(Me.lblCurrentData)
        Me.grpSelectData.Location = New System.Drawing.Point(12, 138)
        Me.grpSelectData.Name = "grpSelectData"
        Me.grpSelectData.Size = New System.Drawing.Size(758, 356)
        Me.grpSelectData.TabIndex = 1
        Me.grpSelectData.TabStop = False
        '
        'btnUseNewData
        '
        Me.btnUseNewData.Appearance = System.Windows.Forms.Appearance.Button
        Me.btnUseNewData.Location = New System.Drawing.Point(486, 315)
        Me.btnUseNewData.Name = "btnUseNewData"
        Me.btnUseNewData.Size = New System.Drawing.Size(160, 29)
        Me.btnUseNewData.TabIndex = 5
        Me.btnUseNewData.Text = "Use New Data"
        Me.btnUseNewData.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnUseNewData.UseVisualStyleBackColor = True
        '
        'btnUseCurrentData
        '
        Me.btnUseCurrentData.Appearance = System.Windows.Forms.Appearance.Button
        Me.btnUseCurrentData.Location = New System.Drawing.Point(114, 315)
        Me.btnUseCurrentData.Name = "btnUseCurrentData"
        Me.btnUseCurrentData.Size = New System.Drawing.Size(160, 29)
        Me.btnUseCurrentData.TabIndex = 4
        Me.btnUseCurrentData.Text = "Use Current Data"
        Me.btnUseCurrentData.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnUseCurrentData.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Enabled = False
        Me.btnOK.Location = New System.Drawing.Point(603, 517)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 28)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(695, 517)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 28)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmSelectAuthoritativeData
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(782, 557)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.grpSelectData)
        Me.Controls.Add(Me.lblInstructions)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmSelectAuthoritativeData"
        Me.Text = "Select Authoritative Data"
        CType(Me.tvCurrentData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tvNewData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSelectData.ResumeLayout(False)
        Me.grpSelectData.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tvCurrentData As Syncfusion.Windows.Forms.Tools.TreeViewAdv
    Friend WithEvents tvNewData As Syncfusion.Windows.Forms.Tools.TreeViewAdv
    Friend WithEvents lblCurrentData As System.Windows.Forms.Label
    Friend WithEvents lblNewData As System.Windows.Forms.Label
    Friend WithEvents lblInstructions As System.Windows.Forms.Label
    Friend WithEvents grpSelectData As System.Windows.Forms.GroupBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnUseNewData As System.Windows.Forms.CheckBox
    Friend WithEvents btnUseCurrentData As System.Windows.Forms.CheckBox
End Class
