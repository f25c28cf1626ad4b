<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPerformanceSizing
    Inherits com.galdalor.pelnevan.synergy.pluginAPI.SynergyForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPerformanceSizing))
        Me.ButtonBar1 = New ICreate.Controls.Bars.ButtonBar
        Me.bbRefresh = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbBack = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbForward = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbHome = New ICreate.Controls.Bars.ButtonBarButton
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.bbStop = New ICreate.Controls.Bars.ButtonBarButton
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.pbSizerDetectedTrue = New System.Windows.Forms.PictureBox
        Me.pbSizerLayoutReceivedTrue = New System.Windows.Forms.PictureBox
        Me.pbSizerConfigurationReceivedTrue = New System.Windows.Forms.PictureBox
        Me.pbSizerLayoutReceivedFalse = New System.Windows.Forms.PictureBox
        Me.pbSizerConfigurationReceivedFalse = New System.Windows.Forms.PictureBox
        Me.pbSizerDetectedFalse = New System.Windows.Forms.PictureBox
        Me.lblSizerLayoutReceived = New System.Windows.Forms.Label
        Me.lblSizerConfigurationReceived = New System.Windows.Forms.Label
        Me.lblSizerDetected = New System.Windows.Forms.Label
        Me.bbCopyToMyPortfolio = New ICreate.Controls.Bars.ButtonBarButton
        CType(Me.ButtonBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.pbSizerDetectedTrue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbSizerLayoutReceivedTrue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbSizerConfigurationReceivedTrue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbSizerLayoutReceivedFalse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbSizerConfigurationReceivedFalse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbSizerDetectedFalse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonBar1
        '
        Me.ButtonBar1.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.ButtonBar1.Animate = True
        Me.ButtonBar1.CheckedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonBar1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ButtonBar1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonBar1.HotBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(103, Byte), Integer))
        Me.ButtonBar1.Location = New System.Drawing.Point(0, 0)
        Me.ButtonBar1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonBar1.Name = "ButtonBar1"
        Me.ButtonBar1.NumberOfDesignTimeItems = 6
        Me.ButtonBar1.Size = New System.Drawing.Size(782, 59)
        Me.ButtonBar1.Style = ICreate.Controls.Bars.ButtonBarStyle.Large
        Me.ButtonBar1.TabIndex = 9
        Me.ButtonBar1.Text = "ButtonBar1"
        '
        'bbRefresh
        '
        Me.bbRefresh.Image = CType(resources.GetObject("bbRefresh.Image"), System.Drawing.Image)
        Me.bbRefresh.Index = 3
        Me.bbRefresh.MenuText = "Refresh"
        Me.bbRefresh.Name = "bbRefresh"
        Me.bbRefresh.Parent = Me.ButtonBar1
        Me.bbRefresh.Tag = Nothing
        Me.bbRefresh.Text = "Refresh"
        '
        'bbBack
        '
        Me.bbBack.Image = CType(resources.GetObject("bbBack.Image"), System.Drawing.Image)
        Me.bbBack.Index = 1
        Me.bbBack.MenuText = "Back"
        Me.bbBack.Name = "bbBack"
        Me.bbBack.Parent = Me.ButtonBar1
        Me.bbBack.Tag = Nothing
        Me.bbBack.Text = "Back"
        '
        'bbForward
        '
        Me.bbForward.Image = CType(resources.GetObject("bbForward.Image"), System.Drawing.Image)
        Me.bbForward.Index = 2
        Me.bbForward.MenuText = "Forward"
        Me.bbForward.Name = "bbForward"
        Me.bbForward.Parent = Me.ButtonBar1
        Me.bbForward.Tag = Nothing
        Me.bbForward.Text = "Forward"
        '
        'bbHome
        '
        Me.bbHome.Image = CType(resources.GetObject("bbHome.Image"), System.Drawing.Image)
        Me.bbHome.Index = 0
        Me.bbHome.MenuText = "Reload Database Sizing Tool Page"
        Me.bbHome.Name = "bbHome"
        Me.bbHome.Parent = Me.ButtonBar1
        Me.bbHome.Tag = Nothing
        Me.bbHome.Text = "Reload"
        Me.bbHome.Tip = "Reload Database Sizing Tool Page"
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(23, 25)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(782, 501)
        Me.WebBrowser1.TabIndex = 12
        '
        'bbStop
        '
        Me.bbStop.Image = CType(resources.GetObject("bbStop.Image"), System.Drawing.Image)
        Me.bbStop.Index = 4
        Me.bbStop.MenuText = "Stop"
        Me.bbStop.Name = "bbStop"
        Me.bbStop.Parent = Me.ButtonBar1
        Me.bbStop.Tag = Nothing
        Me.bbStop.Text = "Stop"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripProgressBar1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 606)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 16, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(782, 26)
        Me.StatusStrip1.TabIndex = 13
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(44, 21)
        Me.ToolStripStatusLabel1.Text = "Status"
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(117, 20)
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 59)
        Me.SplitContainer1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.SplitContainer1.Panel1.Controls.Add(Me.pbSizerDetectedTrue)
        Me.SplitContainer1.Panel1.Controls.Add(Me.pbSizerLayoutReceivedTrue)
        Me.SplitContainer1.Panel1.Controls.Add(Me.pbSizerConfigurationReceivedTrue)
        Me.SplitContainer1.Panel1.Controls.Add(Me.pbSizerLayoutReceivedFalse)
        Me.SplitContainer1.Panel1.Controls.Add(Me.pbSizerConfigurationReceivedFalse)
        Me.SplitContainer1.Panel1.Controls.Add(Me.pbSizerDetectedFalse)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblSizerLayoutReceived)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblSizerConfigurationReceived)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblSizerDetected)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.WebBrowser1)
        Me.SplitContainer1.Size = New System.Drawing.Size(782, 547)
        Me.SplitContainer1.SplitterDistance = 41
        Me.SplitContainer1.SplitterWidth = 5
        Me.SplitContainer1.TabIndex = 14
        '
        'pbSizerDetectedTrue
        '
        Me.pbSizerDetectedTrue.Image = CType(resources.GetObject("pbSizerDetectedTrue.Image"), System.Drawing.Image)
        Me.pbSizerDetectedTrue.Location = New System.Drawing.Point(3, 4)
        Me.pbSizerDetectedTrue.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pbSizerDetectedTrue.Name = "pbSizerDetectedTrue"
        Me.pbSizerDetectedTrue.Size = New System.Drawing.Size(42, 44)
        Me.pbSizerDetectedTrue.TabIndex = 10
        Me.pbSizerDetectedTrue.TabStop = False
        Me.pbSizerDetectedTrue.Visible = False
        '
        'pbSizerLayoutReceivedTrue
        '
        Me.pbSizerLayoutReceivedTrue.Image = CType(resources.GetObject("pbSizerLayoutReceivedTrue.Image"), System.Drawing.Image)
        Me.pbSizerLayoutReceivedTrue.Location = New System.Drawing.Point(603, 4)
        Me.pbSizerLayoutReceivedTrue.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pbSizerLayoutReceivedTrue.Name = "pbSizerLayoutReceivedTrue"
        Me.pbSizerLayoutReceivedTrue.Size = New System.Drawing.Size(42, 44)
        Me.pbSizerLayoutReceivedTrue.TabIndex = 12
        Me.pbSizerLayoutReceivedTrue.TabStop = False
        Me.pbSizerLayoutReceivedTrue.Visible = False
        '
        'pbSizerConfigurationReceivedTrue
        '
        Me.pbSizerConfigurationReceivedTrue.Image = CType(resources.GetObject("pbSizerConfigurationReceivedTrue.Image"), System.Drawing.Image)
        Me.pbSizerConfigurationReceivedTrue.Location = New System.Drawing.Point(306, 4)
        Me.pbSizerConfigurationReceivedTrue.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pbSizerConfigurationReceivedTrue.Name = "pbSizerConfigurationReceivedTrue"
        Me.pbSizerConfigurationReceivedTrue.Size = New System.Drawing.Size(42, 44)
        Me.pbSizerConfigurationReceivedTrue.TabIndex = 11
        Me.pbSizerConfigurationReceivedTrue.TabStop = False
        Me.pbSizerConfigurationReceivedTrue.Visible = False
        '
        'pbSizerLayoutReceivedFalse
        '
        Me.pbSizerLayoutReceivedFalse.Image = CType(resources.GetObject("pbSizerLayoutReceivedFalse.Image"), System.Drawing.Image)
        Me.pbSizerLayoutReceivedFalse.Location = New System.Drawing.Point(603, 4)
        Me.pbSizerLayoutReceivedFalse.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pbSizerLayoutReceivedFalse.Name = "pbSizerLayoutReceivedFalse"
        Me.pbSizerLayoutReceivedFalse.Size = New System.Drawing.Size(42, 44)
        Me.pbSizerLayoutReceivedFalse.TabIndex = 18
        Me.pbSizerLayoutReceivedFalse.TabStop = False
        '
        'pbSizerConfigurationReceivedFalse
        '
        Me.pbSizerConfigurationReceivedFalse.Image = CType(resources.GetObject("pbSizerConfigurationReceivedFalse.Image"), System.Drawing.Image)
        Me.pbSizerConfigurationReceivedFalse.Location = New System.Drawing.Point(306, 4)
        Me.pbSizerConfigurationReceivedFalse.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pbSizerConfigurationReceivedFalse.Name = "pbSizerConfigurationReceivedFalse"
        Me.pbSizerConfigurationReceivedFalse.Size = New System.Drawing.Size(42, 44)
        Me.pbSizerConfigurationReceivedFalse.TabIndex = 17
        Me.pbSizerConfigurationReceivedFalse.TabStop = False
        '
        'pbSizerDetectedFalse
        '
        Me.pbSizerDetectedFalse.Image = CType(resources.GetObject("pbSizerDetectedFalse.Image"), System.Drawing.Image)
        Me.pbSizerDetectedFalse.Location = New System.Drawing.Point(3, 4)
        Me.pbSizerDetectedFalse.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pbSizerDetectedFalse.Name = "pbSizerDetectedFalse"
        Me.pbSizerDetectedFalse.Size = New System.Drawing.Size(42, 44)
        Me.pbSizerDetectedFalse.TabIndex = 16
        Me.pbSizerDetectedFalse.TabStop = False
        '
        'lblSizerLayoutReceived
        '
        Me.lblSizerLayoutReceived.AutoSize = True
        Me.lblSizerLayoutReceived.ForeColor = System.Drawing.Color.White
        Me.lblSizerLayoutReceived.Location = New System.Drawing.Point(651, 14)
        Me.lblSizerLayoutReceived.Name = "lblSizerLayoutReceived"
        Me.lblSizerLayoutReceived.Size = New System.Drawing.Size(103, 16)
        Me.lblSizerLayoutReceived.TabIndex = 15
        Me.lblSizerLayoutReceived.Text = "Layout Received"
        '
        'lblSizerConfigurationReceived
        '
        Me.lblSizerConfigurationReceived.AutoSize = True
        Me.lblSizerConfigurationReceived.ForeColor = System.Drawing.Color.White
        Me.lblSizerConfigurationReceived.Location = New System.Drawing.Point(354, 14)
        Me.lblSizerConfigurationReceived.Name = "lblSizerConfigurationReceived"
        Me.lblSizerConfigurationReceived.Size = New System.Drawing.Size(139, 16)
        Me.lblSizerConfigurationReceived.TabIndex = 14
        Me.lblSizerConfigurationReceived.Text = "Configuration Received"
        '
        'lblSizerDetected
        '
        Me.lblSizerDetected.AutoSize = True
        Me.lblSizerDetected.ForeColor = System.Drawing.Color.White
        Me.lblSizerDetected.Location = New System.Drawing.Point(51, 14)
        Me.lblSizerDetected.Name = "lblSizerDetected"
        Me.lblSizerDetected.Size = New System.Drawing.Size(148, 16)
        Me.lblSizerDetected.TabIndex = 13
        Me.lblSizerDetected.Text = "No Sizing Tool Detected"
        '
        'bbCopyToMyPortfolio
        '
        Me.bbCopyToMyPortfolio.Enabled = False
        Me.bbCopyToMyPortfolio.Image = CType(resources.GetObject("bbCopyToMyPortfolio.Image"), System.Drawing.Image)
        Me.bbCopyToMyPortfolio.Index = 5
        Me.bbCopyToMyPortfolio.MenuText = "Copy to My Portfolio"
        Me.bbCopyToMyPortfolio.Name = "bbCopyToMyPortfolio"
        Me.bbCopyToMyPortfolio.Parent = Me.ButtonBar1
        Me.bbCopyToMyPortfolio.Tag = Nothing
        Me.bbCopyToMyPortfolio.Text = "Copy to My Portfolio"
        '
        'frmPerformanceSizing
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScrollMinSize = New System.Drawing.Size(760, 600)
        Me.ClientSize = New System.Drawing.Size(782, 632)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ButtonBar1)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "frmPerformanceSizing"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TabText = "GaldaLor Performance Sizing Tool - Database v0.4.0"
        Me.Text = "GaldaLor Performance Sizing Tool - Database v0.4.0"
        CType(Me.ButtonBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.pbSizerDetectedTrue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbSizerLayoutReceivedTrue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbSizerConfigurationReceivedTrue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbSizerLayoutReceivedFalse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbSizerConfigurationReceivedFalse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbSizerDetectedFalse, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButtonBar1 As ICreate.Controls.Bars.ButtonBar
    Friend WithEvents bbRefresh As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbBack As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbForward As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbHome As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents bbStop As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents lblSizerLayoutReceived As System.Windows.Forms.Label
    Friend WithEvents lblSizerConfigurationReceived As System.Windows.Forms.Label
    Friend WithEvents lblSizerDetected As System.Windows.Forms.Label
    Friend WithEvents pbSizerLayoutReceivedTrue As System.Windows.Forms.PictureBox
    Friend WithEvents pbSizerConfigurationReceivedTrue As System.Windows.Forms.PictureBox
    Friend WithEvents pbSizerDetectedTrue As System.Windows.Forms.PictureBox
    Friend WithEvents bbCopyToMyPortfolio As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents pbSizerLayoutReceivedFalse As System.Windows.Forms.PictureBox
    Friend WithEvents pbSizerConfigurationReceivedFalse As System.Windows.Forms.PictureBox
    Friend WithEvents pbSizerDetectedFalse As System.Windows.Forms.PictureBox
End Class
