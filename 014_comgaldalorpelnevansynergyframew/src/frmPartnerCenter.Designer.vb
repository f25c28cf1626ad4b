<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmPartnerCenter
    Inherits com.galdalor.pelnevan.synergy.pluginAPI.SynergyForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPartnerCenter))
        Me.ButtonBar1 = New ICreate.Controls.Bars.ButtonBar
        Me.bbHome = New ICreate.Controls.Bars.ButtonBarButton
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.pbPartnerCenterDetectedTrue = New System.Windows.Forms.PictureBox
        Me.pbPartnerCenterXMLTrue = New System.Windows.Forms.PictureBox
        Me.pblPartnerCenterAuthenticatedTrue = New System.Windows.Forms.PictureBox
        Me.pbPartnerCenterXMLFalse = New System.Windows.Forms.PictureBox
        Me.pblPartnerCenterAuthenticatedFalse = New System.Windows.Forms.PictureBox
        Me.pbPartnerCenterDetectedFalse = New System.Windows.Forms.PictureBox
        Me.lblPartnerCenterXML = New System.Windows.Forms.Label
        Me.lblPartnerCenterAuthenticated = New System.Windows.Forms.Label
        Me.lblPartnerCenterDetected = New System.Windows.Forms.Label
        Me.clOK = New ICreate.Controls.Bars.CommandLink
        Me.lblPleaseWait2 = New System.Windows.Forms.Label
        Me.lblPleaseWait = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        CType(Me.ButtonBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.pbPartnerCenterDetectedTrue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPartnerCenterXMLTrue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pblPartnerCenterAuthenticatedTrue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPartnerCenterXMLFalse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pblPartnerCenterAuthenticatedFalse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPartnerCenterDetectedFalse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clOK, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.ButtonBar1.NumberOfDesignTimeItems = 1
        Me.ButtonBar1.Size = New System.Drawing.Size(794, 59)
        Me.ButtonBar1.Style = ICreate.Controls.Bars.ButtonBarStyle.Office2003XPCommandBar
        Me.ButtonBar1.TabIndex = 9
        Me.ButtonBar1.Text = "ButtonBar1"
        '
        'bbHome
        '
        Me.bbHome.Image = CType(resources.GetObject("bbHome.Image"), System.Drawing.Image)
        Me.bbHome.Index = 0
        Me.bbHome.MenuText = "Home"
        Me.bbHome.Name = "bbHome"
        Me.bbHome.Parent = Me.ButtonBar1
        Me.bbHome.Tag = Nothing
        Me.bbHome.Text = "Reload GaldaLor Partner Center Authentication Page"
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.pbPartnerCenterDetectedTrue)
        Me.SplitContainer1.Panel1.Controls.Add(Me.pbPartnerCenterXMLTrue)
        Me.SplitContainer1.Panel1.Controls.Add(Me.pblPartnerCenterAuthenticatedTrue)
        Me.SplitContainer1.Panel1.Controls.Add(Me.pbPartnerCenterXMLFalse)
        Me.SplitContainer1.Panel1.Controls.Add(Me.pblPartnerCenterAuthenticatedFalse)
        Me.SplitContainer1.Panel1.Controls.Add(Me.pbPartnerCenterDetectedFalse)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblPartnerCenterXML)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblPartnerCenterAuthenticated)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblPartnerCenterDetected)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.White
        Me.SplitContainer1.Panel2.Controls.Add(Me.clOK)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblPleaseWait2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblPleaseWait)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ProgressBar1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.WebBrowser1)
        Me.SplitContainer1.Size = New System.Drawing.Size(794, 585)
        Me.SplitContainer1.SplitterDistance = 41
        Me.SplitContainer1.SplitterWidth = 5
        Me.SplitContainer1.TabIndex = 15
        '
        'pbPartnerCenterDetectedTrue
        '
        Me.pbPartnerCenterDetectedTrue.Image = CType(resources.GetObject("pbPartnerCenterDetectedTrue.Image"), System.Drawing.Image)
        Me.pbPartnerCenterDetectedTrue.Location = New System.Drawing.Point(4, 2)
        Me.pbPartnerCenterDetectedTrue.Margin = New System.Windows.Forms.Padding(4)
        Me.pbPartnerCenterDetectedTrue.Name = "pbPartnerCenterDetectedTrue"
        Me.pbPartnerCenterDetectedTrue.Size = New System.Drawing.Size(54, 50)
        Me.pbPartnerCenterDetectedTrue.TabIndex = 10
        Me.pbPartnerCenterDetectedTrue.TabStop = False
        Me.pbPartnerCenterDetectedTrue.Visible = False
        '
        'pbPartnerCenterXMLTrue
        '
        Me.pbPartnerCenterXMLTrue.Image = CType(resources.GetObject("pbPartnerCenterXMLTrue.Image"), System.Drawing.Image)
        Me.pbPartnerCenterXMLTrue.Location = New System.Drawing.Point(589, 4)
        Me.pbPartnerCenterXMLTrue.Margin = New System.Windows.Forms.Padding(4)
        Me.pbPartnerCenterXMLTrue.Name = "pbPartnerCenterXMLTrue"
        Me.pbPartnerCenterXMLTrue.Size = New System.Drawing.Size(54, 50)
        Me.pbPartnerCenterXMLTrue.TabIndex = 12
        Me.pbPartnerCenterXMLTrue.TabStop = False
        Me.pbPartnerCenterXMLTrue.Visible = False
        '
        'pblPartnerCenterAuthenticatedTrue
        '
        Me.pblPartnerCenterAuthenticatedTrue.Image = CType(resources.GetObject("pblPartnerCenterAuthenticatedTrue.Image"), System.Drawing.Image)
        Me.pblPartnerCenterAuthenticatedTrue.Location = New System.Drawing.Point(264, 4)
        Me.pblPartnerCenterAuthenticatedTrue.Margin = New System.Windows.Forms.Padding(4)
        Me.pblPartnerCenterAuthenticatedTrue.Name = "pblPartnerCenterAuthenticatedTrue"
        Me.pblPartnerCenterAuthenticatedTrue.Size = New System.Drawing.Size(54, 50)
        Me.pblPartnerCenterAuthenticatedTrue.TabIndex = 11
        Me.pblPartnerCenterAuthenticatedTrue.TabStop = False
        Me.pblPartnerCenterAuthenticatedTrue.Visible = False
        '
        'pbPartnerCenterXMLFalse
        '
        Me.pbPartnerCenterXMLFalse.Image = CType(resources.GetObject("pbPartnerCenterXMLFalse.Image"), System.Drawing.Image)
        Me.pbPartnerCenterXMLFalse.Location = New System.Drawing.Point(589, 4)
        Me.pbPartnerCenterXMLFalse.Margin = New System.Windows.Forms.Padding(4)
        Me.pbPartnerCenterXMLFalse.Name = "pbPartnerCenterXMLFalse"
        Me.pbPartnerCenterXMLFalse.Size = New System.Drawing.Size(54, 50)
        Me.pbPartnerCenterXMLFalse.TabIndex = 18
        Me.pbPartnerCenterXMLFalse.TabStop = False
        '
        'pblPartnerCenterAuthenticatedFalse
        '
        Me.pblPartnerCenterAuthenticatedFalse.Image = CType(resources.GetObject("pblPartnerCenterAuthenticatedFalse.Image"), System.Drawing.Image)
        Me.pblPartnerCenterAuthenticatedFalse.Location = New System.Drawing.Point(264, 4)
        Me.pblPartnerCenterAuthenticatedFalse.Margin = New System.Windows.Forms.Padding(4)
        Me.pblPartnerCenterAuthenticatedFalse.Name = "pblPartnerCenterAuthenticatedFalse"
        Me.pblPartnerCenterAuthenticatedFalse.Size = New System.Drawing.Size(54, 50)
        Me.pblPartnerCenterAuthenticatedFalse.TabIndex = 17
        Me.pblPartnerCenterAuthenticatedFalse.TabStop = False
        '
        'pbPartnerCenterDetectedFalse
        '
        Me.pbPartnerCenterDetectedFalse.Image = CType(resources.GetObject("pbPartnerCenterDetectedFalse.Image"), System.Drawing.Image)
        Me.pbPartnerCenterDetectedFalse.Location = New System.Drawing.Point(4, 4)
        Me.pbPartnerCenterDetectedFalse.Margin = New System.Windows.Forms.Padding(4)
        Me.pbPartnerCenterDetectedFalse.Name = "pbPartnerCenterDetectedFalse"
        Me.pbPartnerCenterDetectedFalse.Size = New System.Drawing.Size(54, 50)
        Me.pbPartnerCenterDetectedFalse.TabIndex = 16
        Me.pbPartnerCenterDetectedFalse.TabStop = False
        '
        'lblPartnerCenterXML
        '
        Me.lblPartnerCenterXML.AutoSize = True
        Me.lblPartnerCenterXML.ForeColor = System.Drawing.Color.White
        Me.lblPartnerCenterXML.Location = New System.Drawing.Point(651, 16)
        Me.lblPartnerCenterXML.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPartnerCenterXML.Name = "lblPartnerCenterXML"
        Me.lblPartnerCenterXML.Size = New System.Drawing.Size(252, 19)
        Me.lblPartnerCenterXML.TabIndex = 15
        Me.lblPartnerCenterXML.Text = "P.C. XML Data Not Authenticated"
        '
        'lblPartnerCenterAuthenticated
        '
        Me.lblPartnerCenterAuthenticated.AutoSize = True
        Me.lblPartnerCenterAuthenticated.ForeColor = System.Drawing.Color.White
        Me.lblPartnerCenterAuthenticated.Location = New System.Drawing.Point(325, 16)
        Me.lblPartnerCenterAuthenticated.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPartnerCenterAuthenticated.Name = "lblPartnerCenterAuthenticated"
        Me.lblPartnerCenterAuthenticated.Size = New System.Drawing.Size(193, 19)
        Me.lblPartnerCenterAuthenticated.TabIndex = 14
        Me.lblPartnerCenterAuthenticated.Text = "Not Authenticated to P.C."
        '
        'lblPartnerCenterDetected
        '
        Me.lblPartnerCenterDetected.AutoSize = True
        Me.lblPartnerCenterDetected.ForeColor = System.Drawing.Color.White
        Me.lblPartnerCenterDetected.Location = New System.Drawing.Point(66, 16)
        Me.lblPartnerCenterDetected.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPartnerCenterDetected.Name = "lblPartnerCenterDetected"
        Me.lblPartnerCenterDetected.Size = New System.Drawing.Size(141, 19)
        Me.lblPartnerCenterDetected.TabIndex = 13
        Me.lblPartnerCenterDetected.Text = "P.C. Not Detected"
        '
        'clOK
        '
        Me.clOK.Image = CType(resources.GetObject("clOK.Image"), System.Drawing.Image)
        Me.clOK.Location = New System.Drawing.Point(188, 197)
        Me.clOK.Margin = New System.Windows.Forms.Padding(4)
        Me.clOK.Name = "clOK"
        Me.clOK.Size = New System.Drawing.Size(418, 97)
        Me.clOK.TabIndex = 18
        Me.clOK.Text = "Authentication complete.  Click here to close this screen."
        Me.clOK.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.clOK.Visible = False
        '
        'lblPleaseWait2
        '
        Me.lblPleaseWait2.BackColor = System.Drawing.Color.White
        Me.lblPleaseWait2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPleaseWait2.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblPleaseWait2.Location = New System.Drawing.Point(121, 78)
        Me.lblPleaseWait2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPleaseWait2.Name = "lblPleaseWait2"
        Me.lblPleaseWait2.Size = New System.Drawing.Size(553, 32)
        Me.lblPleaseWait2.TabIndex = 17
        Me.lblPleaseWait2.Text = "authenticate Partner Center XML data."
        Me.lblPleaseWait2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblPleaseWait2.Visible = False
        '
        'lblPleaseWait
        '
        Me.lblPleaseWait.BackColor = System.Drawing.Color.White
        Me.lblPleaseWait.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPleaseWait.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblPleaseWait.Location = New System.Drawing.Point(121, 46)
        Me.lblPleaseWait.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPleaseWait.Name = "lblPleaseWait"
        Me.lblPleaseWait.Size = New System.Drawing.Size(553, 32)
        Me.lblPleaseWait.TabIndex = 14
        Me.lblPleaseWait.Text = "Please wait while Synergy attempts to"
        Me.lblPleaseWait.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblPleaseWait.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(121, 130)
        Me.ProgressBar1.Margin = New System.Windows.Forms.Padding(4)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(553, 36)
        Me.ProgressBar1.TabIndex = 13
        Me.ProgressBar1.Visible = False
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser1.Margin = New System.Windows.Forms.Padding(4)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(30, 28)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(794, 539)
        Me.WebBrowser1.TabIndex = 12
        Me.WebBrowser1.Url = New System.Uri("http://partnerportal.example/main/reseller.shtml", System.UriKind.Absolute)
        '
        'frmPartnerCenter
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.AutoScrollMinSize = New System.Drawing.Size(780, 600)
        Me.ClientSize = New System.Drawing.Size(794, 644)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.ButtonBar1)
        Me.DefaultFloatingSize = New System.Drawing.Size(800, 675)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPartnerCenter"
        Me.Text = "Synergy - GaldaLor Partner Center Authentication"
        CType(Me.ButtonBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.pbPartnerCenterDetectedTrue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPartnerCenterXMLTrue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pblPartnerCenterAuthenticatedTrue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPartnerCenterXMLFalse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pblPartnerCenterAuthenticatedFalse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPartnerCenterDetectedFalse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clOK, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ButtonBar1 As ICreate.Controls.Bars.ButtonBar
    Friend WithEvents bbHome As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents pbPartnerCenterDetectedTrue As System.Windows.Forms.PictureBox
    Friend WithEvents pbPartnerCenterXMLTrue As System.Windows.Forms.PictureBox
    Friend WithEvents pblPartnerCenterAuthenticatedTrue As System.Windows.Forms.PictureBox
    Friend WithEvents pbPartnerCenterXMLFalse As System.Windows.Forms.PictureBox
    Friend WithEvents pblPartnerCenterAuthenticatedFalse As System.Windows.Forms.PictureBox
    Friend WithEvents pbPartnerCenterDetectedFalse As System.Windows.Forms.PictureBox
    Friend WithEvents lblPartnerCenterXML As System.Windows.Forms.Label
    Friend WithEvents lblPartnerCenterAuthenticated As System.Windows.Forms.Label
    Friend WithEvents lblPartnerCenterDetected As System.Windows.Forms.Label
    Friend WithEvents lblPleaseWait As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents lblPleaseWait2 As System.Windows.Forms.Label
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents clOK As ICreate.Controls.Bars.CommandLink
End Class
