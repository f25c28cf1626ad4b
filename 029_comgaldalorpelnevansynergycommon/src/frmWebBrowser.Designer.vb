<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWebBrowser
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWebBrowser))
        Me.ButtonBar1 = New ICreate.Controls.Bars.ButtonBar
        Me.bbRefresh = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbBack = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbForward = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbHome = New ICreate.Controls.Bars.ButtonBarButton
        Me.wbControl = New System.Windows.Forms.WebBrowser
        Me.bbStop = New ICreate.Controls.Bars.ButtonBarButton
        CType(Me.ButtonBar1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.ButtonBar1.NumberOfDesignTimeItems = 5
        Me.ButtonBar1.Size = New System.Drawing.Size(782, 59)
        Me.ButtonBar1.Style = ICreate.Controls.Bars.ButtonBarStyle.ToolBar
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
        Me.bbHome.MenuText = "Home"
        Me.bbHome.Name = "bbHome"
        Me.bbHome.Parent = Me.ButtonBar1
        Me.bbHome.Tag = Nothing
        Me.bbHome.Text = "Home"
        '
        'wbControl
        '
        Me.wbControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wbControl.Location = New System.Drawing.Point(0, 59)
        Me.wbControl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.wbControl.MinimumSize = New System.Drawing.Size(23, 25)
        Me.wbControl.Name = "wbControl"
        Me.wbControl.Size = New System.Drawing.Size(782, 573)
        Me.wbControl.TabIndex = 12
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
        'frmWebBrowser
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(782, 632)
        Me.Controls.Add(Me.wbControl)
        Me.Controls.Add(Me.ButtonBar1)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "frmWebBrowser"
        Me.TabText = "Browser"
        Me.Text = "Browser"
        CType(Me.ButtonBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ButtonBar1 As ICreate.Controls.Bars.ButtonBar
    Friend WithEvents bbRefresh As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbBack As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbForward As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbHome As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents wbControl As System.Windows.Forms.WebBrowser
    Friend WithEvents bbStop As ICreate.Controls.Bars.ButtonBarButton
End Class
