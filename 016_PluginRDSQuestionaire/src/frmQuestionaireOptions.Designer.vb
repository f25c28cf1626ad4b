<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmQuestionaireOptions
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.CheckBox_Base = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.RDSModule = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Sold = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.CheckBox_MetroCluster = New System.Windows.Forms.CheckBox()
        Me.CheckBox_OSSV = New System.Windows.Forms.CheckBox()
        Me.CheckBox_SnapVault = New System.Windows.Forms.CheckBox()
        Me.CheckBox_SnapMirror = New System.Windows.Forms.CheckBox()
        Me.CheckBox_SAN = New System.Windows.Forms.CheckBox()
        Me.GroupBox_BaseOptions = New System.Windows.Forms.GroupBox()
        Me.CheckBox_Cluster = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Vseries = New System.Windows.Forms.CheckBox()
        Me.CheckBox_CIFS = New System.Windows.Forms.CheckBox()
        Me.CheckBox_NFS = New System.Windows.Forms.CheckBox()
        Me.Button_GenerateQuestionaire = New System.Windows.Forms.Button()
        Me.TextBox_CustomerName = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TextBox_ContactEmail = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox_ContactName = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox_SalesOrder = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox_SANOptions = New System.Windows.Forms.GroupBox()
        Me.CheckBox_FCP = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_BaseOptions.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox_SANOptions.SuspendLayout()
        Me.SuspendLayout()
        '
        'CheckBox_Base
        '
        Me.CheckBox_Base.AutoSize = True
        Me.CheckBox_Base.Checked = True
        Me.CheckBox_Base.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_Base.Enabled = False
        Me.CheckBox_Base.Location = New System.Drawing.Point(6, 29)
        Me.CheckBox_Base.Name = "CheckBox_Base"
        Me.CheckBox_Base.Size = New System.Drawing.Size(50, 17)
        Me.CheckBox_Base.TabIndex = 0
        Me.CheckBox_Base.Text = "Base"
        Me.CheckBox_Base.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.DataGridView1)
        Me.GroupBox1.Controls.Add(Me.CheckBox_MetroCluster)
        Me.GroupBox1.Controls.Add(Me.CheckBox_OSSV)
        Me.GroupBox1.Controls.Add(Me.CheckBox_SnapVault)
        Me.GroupBox1.Controls.Add(Me.CheckBox_SnapMirror)
        Me.GroupBox1.Controls.Add(Me.CheckBox_SAN)
        Me.GroupBox1.Controls.Add(Me.CheckBox_Base)
        Me.GroupBox1.Location = New System.Drawing.Point(377, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(176, 295)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "RDS Package Options"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RDSModule, Me.Sold})
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(3, 16)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(170, 276)
        Me.DataGridView1.TabIndex = 6
        '
        'RDSModule
        '
        Me.RDSModule.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.RDSModule.HeaderText = "Package"
        Me.RDSModule.Name = "RDSModule"
        Me.RDSModule.ReadOnly = True
        '
        'Sold
        '
        Me.Sold.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Sold.HeaderText = "Sold"
        Me.Sold.Name = "Sold"
        Me.Sold.Width = 34
        '
        'CheckBox_MetroCluster
        '
        Me.CheckBox_MetroCluster.AutoSize = True
        Me.CheckBox_MetroCluster.Location = New System.Drawing.Point(6, 144)
        Me.CheckBox_MetroCluster.Name = "CheckBox_MetroCluster"
        Me.CheckBox_MetroCluster.Size = New System.Drawing.Size(85, 17)
        Me.CheckBox_MetroCluster.TabIndex = 5
        Me.CheckBox_MetroCluster.Text = "MetroCluster"
        Me.CheckBox_MetroCluster.UseVisualStyleBackColor = True
        '
        'CheckBox_OSSV
        '
        Me.CheckBox_OSSV.AutoSize = True
        Me.CheckBox_OSSV.Location = New System.Drawing.Point(6, 121)
        Me.CheckBox_OSSV.Name = "CheckBox_OSSV"
        Me.CheckBox_OSSV.Size = New System.Drawing.Size(55, 17)
        Me.CheckBox_OSSV.TabIndex = 4
        Me.CheckBox_OSSV.Text = "OSSV"
        Me.CheckBox_OSSV.UseVisualStyleBackColor = True
        '
        'CheckBox_SnapVault
        '
        Me.CheckBox_SnapVault.AutoSize = True
        Me.CheckBox_SnapVault.Location = New System.Drawing.Point(6, 98)
        Me.CheckBox_SnapVault.Name = "CheckBox_SnapVault"
        Me.CheckBox_SnapVault.Size = New System.Drawing.Size(75, 17)
        Me.CheckBox_SnapVault.TabIndex = 3
        Me.CheckBox_SnapVault.Text = "SnapVault"
        Me.CheckBox_SnapVault.UseVisualStyleBackColor = True
        '
        'CheckBox_SnapMirror
        '
        Me.CheckBox_SnapMirror.AutoSize = True
        Me.CheckBox_SnapMirror.Location = New System.Drawing.Point(6, 75)
        Me.CheckBox_SnapMirror.Name = "CheckBox_SnapMirror"
        Me.CheckBox_SnapMirror.Size = New System.Drawing.Size(77, 17)
        Me.CheckBox_SnapMirror.TabIndex = 2
        Me.CheckBox_SnapMirror.Text = "SnapMirror"
        Me.CheckBox_SnapMirror.UseVisualStyleBackColor = True
        '
        'CheckBox_SAN
        '
        Me.CheckBox_SAN.AutoSize = True
        Me.CheckBox_SAN.Location = New System.Drawing.Point(6, 52)
        Me.CheckBox_SAN.Name = "CheckBox_SAN"
        Me.CheckBox_SAN.Size = New System.Drawing.Size(48, 17)
        Me.CheckBox_SAN.TabIndex = 1
        Me.CheckBox_SAN.Text = "SAN"
        Me.CheckBox_SAN.UseVisualStyleBackColor = True
        '
        'GroupBox_BaseOptions
        '
        Me.GroupBox_BaseOptions.Controls.Add(Me.CheckBox_Cluster)
        Me.GroupBox_BaseOptions.Controls.Add(Me.CheckBox_Vseries)
        Me.GroupBox_BaseOptions.Controls.Add(Me.CheckBox_CIFS)
        Me.GroupBox_BaseOptions.Controls.Add(Me.CheckBox_NFS)
        Me.GroupBox_BaseOptions.Location = New System.Drawing.Point(21, 281)
        Me.GroupBox_BaseOptions.Name = "GroupBox_BaseOptions"
        Me.GroupBox_BaseOptions.Size = New System.Drawing.Size(175, 125)
        Me.GroupBox_BaseOptions.TabIndex = 6
        Me.GroupBox_BaseOptions.TabStop = False
        Me.GroupBox_BaseOptions.Text = "Base Options"
        Me.GroupBox_BaseOptions.Visible = False
        '
        'CheckBox_Cluster
        '
        Me.CheckBox_Cluster.AutoSize = True
        Me.CheckBox_Cluster.Checked = True
        Me.CheckBox_Cluster.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_Cluster.Location = New System.Drawing.Point(6, 75)
        Me.CheckBox_Cluster.Name = "CheckBox_Cluster"
        Me.CheckBox_Cluster.Size = New System.Drawing.Size(58, 17)
        Me.CheckBox_Cluster.TabIndex = 3
        Me.CheckBox_Cluster.Text = "Cluster"
        Me.ToolTip1.SetToolTip(Me.CheckBox_Cluster, "This option defaults to true since most systems are sold as a cluster.")
        Me.CheckBox_Cluster.UseVisualStyleBackColor = True
        '
        'CheckBox_Vseries
        '
        Me.CheckBox_Vseries.AutoSize = True
        Me.CheckBox_Vseries.Location = New System.Drawing.Point(6, 98)
        Me.CheckBox_Vseries.Name = "CheckBox_Vseries"
        Me.CheckBox_Vseries.Size = New System.Drawing.Size(65, 17)
        Me.CheckBox_Vseries.TabIndex = 2
        Me.CheckBox_Vseries.Text = "V-Series"
        Me.CheckBox_Vseries.UseVisualStyleBackColor = True
        '
        'CheckBox_CIFS
        '
        Me.CheckBox_CIFS.AutoSize = True
        Me.CheckBox_CIFS.Location = New System.Drawing.Point(6, 52)
        Me.CheckBox_CIFS.Name = "CheckBox_CIFS"
        Me.CheckBox_CIFS.Size = New System.Drawing.Size(49, 17)
        Me.CheckBox_CIFS.TabIndex = 1
        Me.CheckBox_CIFS.Text = "CIFS"
        Me.CheckBox_CIFS.UseVisualStyleBackColor = True
        '
        'CheckBox_NFS
        '
        Me.CheckBox_NFS.AutoSize = True
        Me.CheckBox_NFS.Location = New System.Drawing.Point(6, 29)
        Me.CheckBox_NFS.Name = "CheckBox_NFS"
        Me.CheckBox_NFS.Size = New System.Drawing.Size(47, 17)
        Me.CheckBox_NFS.TabIndex = 0
        Me.CheckBox_NFS.Text = "NFS"
        Me.CheckBox_NFS.UseVisualStyleBackColor = True
        '
        'Button_GenerateQuestionaire
        '
        Me.Button_GenerateQuestionaire.Location = New System.Drawing.Point(277, 156)
        Me.Button_GenerateQuestionaire.Name = "Button_GenerateQuestionaire"
        Me.Button_GenerateQuestionaire.Size = New System.Drawing.Size(93, 39)
        Me.Button_GenerateQuestionaire.TabIndex = 7
        Me.Button_GenerateQuestionaire.Text = "Generate Questionnaire"
        Me.Button_GenerateQuestionaire.UseVisualStyleBackColor = True
        '
        'TextBox_CustomerName
        '
        Me.TextBox_CustomerName.Location = New System.Drawing.Point(108, 29)
        Me.TextBox_CustomerName.Name = "TextBox_CustomerName"
        Me.TextBox_CustomerName.Size = New System.Drawing.Size(244, 20)
        Me.TextBox_CustomerName.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Customer Name"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TextBox_ContactEmail)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.TextBox_ContactName)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.TextBox_SalesOrder)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.TextBox_CustomerName)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(358, 138)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Customer Information"
        '
        'TextBox_ContactEmail
        '
        Me.TextBox_ContactEmail.Location = New System.Drawing.Point(108, 107)
        Me.TextBox_ContactEmail.Name = "TextBox_ContactEmail"
        Me.TextBox_ContactEmail.Size = New System.Drawing.Size(244, 20)
        Me.TextBox_ContactEmail.TabIndex = 14
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 110)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 13)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Contact Email"
        '
        'TextBox_ContactName
        '
        Me.TextBox_ContactName.Location = New System.Drawing.Point(108, 81)
        Me.TextBox_ContactName.Name = "TextBox_ContactName"
        Me.TextBox_ContactName.Size = New System.Drawing.Size(244, 20)
        Me.TextBox_ContactName.TabIndex = 12
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 58)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 13)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Sales Order #"
        '
        'TextBox_SalesOrder
        '
        Me.TextBox_SalesOrder.Location = New System.Drawing.Point(108, 55)
        Me.TextBox_SalesOrder.Name = "TextBox_SalesOrder"
        Me.TextBox_SalesOrder.Size = New System.Drawing.Size(244, 20)
        Me.TextBox_SalesOrder.TabIndex = 10
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 84)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Contact Name"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(193, 156)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(78, 39)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "Cancel"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox_SANOptions
        '
        Me.GroupBox_SANOptions.Controls.Add(Me.CheckBox_FCP)
        Me.GroupBox_SANOptions.Location = New System.Drawing.Point(559, 12)
        Me.GroupBox_SANOptions.Name = "GroupBox_SANOptions"
        Me.GroupBox_SANOptions.Size = New System.Drawing.Size(176, 55)
        Me.GroupBox_SANOptions.TabIndex = 7
        Me.GroupBox_SANOptions.TabStop = False
        Me.GroupBox_SANOptions.Text = "SAN Options"
        Me.GroupBox_SANOptions.Visible = False
        '
        'CheckBox_FCP
        '
        Me.CheckBox_FCP.AutoSize = True
        Me.CheckBox_FCP.Location = New System.Drawing.Point(6, 29)
        Me.CheckBox_FCP.Name = "CheckBox_FCP"
        Me.CheckBox_FCP.Size = New System.Drawing.Size(46, 17)
        Me.CheckBox_FCP.TabIndex = 0
        Me.CheckBox_FCP.Text = "FCP"
        Me.CheckBox_FCP.UseVisualStyleBackColor = True
        '
        'frmQuestionaireOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(817, 421)
        Me.Controls.Add(Me.GroupBox_SANOptions)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Button_GenerateQuestionaire)
        Me.Controls.Add(Me.GroupBox_BaseOptions)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmQuestionaireOptions"
        Me.Text = "RDS+ Questionnaire Generator"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_BaseOptions.ResumeLayout(False)
        Me.GroupBox_BaseOptions.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox_SANOptions.ResumeLayout(False)
        Me.GroupBox_SANOptions.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CheckBox_Base As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox_MetroCluster As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_OSSV As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_SnapVault As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_SnapMirror As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_SAN As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox_BaseOptions As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox_CIFS As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_NFS As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Cluster As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Vseries As System.Windows.Forms.CheckBox
    Friend WithEvents Button_GenerateQuestionaire As System.Windows.Forms.Button
    Friend WithEvents TextBox_CustomerName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox_ContactEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox_ContactName As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox_SalesOrder As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox_SANOptions As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox_FCP As System.Windows.Forms.CheckBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents RDSModule As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Sold As System.Windows.Forms.DataGridViewCheckBoxColumn
End Class
