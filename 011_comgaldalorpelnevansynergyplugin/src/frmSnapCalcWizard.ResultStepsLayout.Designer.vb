Partial Class frmSnapCalcWizard
    Inherits com.galdalor.pelnevan.synergy.pluginAPI.SynergyForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSnapCalcWizard))
        Dim gcThroughputWithPacketlossMBpsIndicator1 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim gcThroughputWithPacketlossMBpsInputNeedle1 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim gcTimeWithPacketlossMinutesIndicator1 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim gcTimeWithPacketlossMinutesInputNeedle1 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim gcTimeWithPacketlossSecondsIndicator1 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim gcTimeWithPacketlossSecondsInputNeedle1 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim gcTimeWithPacketlossHoursIndicator1 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim gcTimeWithPacketlossHoursInputNeedle1 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim gcTimeWithPacketlossDaysIndicator1 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim gcTimeWithPacketlossDaysInputNeedle1 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim gcThroughputWithPacketlossKBpsIndicator1 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim gcThroughputWithPacketlossKBpsInputNeedle1 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim gcThroughputIgnoringPacketlossMBpsIndicator1 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim gcThroughputIgnoringPacketlossMBpsInputNeedle1 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Me.LineShape10.Y2 = 272
        Me.LineShape9.BorderColor = System.Drawing.Color.PaleGoldenrod
        Me.LineShape9.BorderWidth = 5
        Me.LineShape9.Name = "LineShape9"
        Me.LineShape9.X1 = 264
        Me.LineShape9.X2 = 282
        Me.LineShape9.Y1 = 270
        Me.LineShape9.Y2 = 270
        Me.LineShape7.BorderColor = System.Drawing.Color.PaleGoldenrod
        Me.LineShape7.BorderWidth = 5
        Me.LineShape7.Name = "LineShape7"
        Me.LineShape7.X1 = 272
        Me.LineShape7.X2 = 286
        Me.LineShape7.Y1 = 261
        Me.LineShape7.Y2 = 271
        Me.LineShape6.BorderColor = System.Drawing.Color.PaleGoldenrod
        Me.LineShape6.BorderWidth = 5
        Me.LineShape6.Name = "LineShape6"
        Me.LineShape6.X1 = 285
        Me.LineShape6.X2 = 272
        Me.LineShape6.Y1 = 270
        Me.LineShape6.Y2 = 278
        Me.gbStep7.Controls.Add(Me.GroupBox11)
        Me.gbStep7.Controls.Add(Me.Label71)
        Me.gbStep7.Controls.Add(Me.PictureBox1)
        Me.gbStep7.Controls.Add(Me.lblStep7)
        Me.gbStep7.Location = New System.Drawing.Point(1464, 639)
        Me.gbStep7.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.gbStep7.Name = "gbStep7"
        Me.gbStep7.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.gbStep7.Size = New System.Drawing.Size(472, 526)
        Me.gbStep7.TabIndex = 59
        Me.gbStep7.TabStop = False
        Me.gbStep7.Visible = False
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.clCopyToMyPortfolio)
        Me.GroupBox11.Controls.Add(Me.clNothingDiscardResults)
        Me.GroupBox11.Location = New System.Drawing.Point(10, 262)
        Me.GroupBox11.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox11.Size = New System.Drawing.Size(453, 254)
        Me.GroupBox11.TabIndex = 46
        Me.GroupBox11.TabStop = False
        '
        'clCopyToMyPortfolio
        '
        Me.clCopyToMyPortfolio.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.clCopyToMyPortfolio.ForeColor = System.Drawing.Color.White
        Me.clCopyToMyPortfolio.Image = CType(resources.GetObject("clCopyToMyPortfolio.Image"), System.Drawing.Image)
        Me.clCopyToMyPortfolio.Location = New System.Drawing.Point(10, 68)
        Me.clCopyToMyPortfolio.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.clCopyToMyPortfolio.Name = "clCopyToMyPortfolio"
        Me.clCopyToMyPortfolio.Size = New System.Drawing.Size(164, 42)
        Me.clCopyToMyPortfolio.TabIndex = 1
        Me.clCopyToMyPortfolio.Text = "Copy to My Portfolio"
        '
        'clNothingDiscardResults
        '
        Me.clNothingDiscardResults.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.clNothingDiscardResults.ForeColor = System.Drawing.Color.White
        Me.clNothingDiscardResults.Image = CType(resources.GetObject("clNothingDiscardResults.Image"), System.Drawing.Image)
        Me.clNothingDiscardResults.Location = New System.Drawing.Point(10, 204)
        Me.clNothingDiscardResults.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.clNothingDiscardResults.Name = "clNothingDiscardResults"
        Me.clNothingDiscardResults.Size = New System.Drawing.Size(194, 42)
        Me.clNothingDiscardResults.TabIndex = 5
        Me.clNothingDiscardResults.Text = "Nothing - Discard Results"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label71.ForeColor = System.Drawing.Color.White
        Me.Label71.Location = New System.Drawing.Point(10, 239)
        Me.Label71.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(257, 16)
        Me.Label71.TabIndex = 40
        Me.Label71.Text = "What would you like to do with the results?"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(14, 73)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(122, 102)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 15
        Me.PictureBox1.TabStop = False
        '
        'lblStep7
        '
        Me.lblStep7.AutoSize = True
        Me.lblStep7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStep7.ForeColor = System.Drawing.Color.White
        Me.lblStep7.Location = New System.Drawing.Point(9, 22)
        Me.lblStep7.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblStep7.Name = "lblStep7"
        Me.lblStep7.Size = New System.Drawing.Size(48, 16)
        Me.lblStep7.TabIndex = 0
        Me.lblStep7.Text = "Step 7"
        '
        'gbStep6
        '
        Me.gbStep6.Controls.Add(Me.TabControlAdv1)
        Me.gbStep6.Controls.Add(Me.Label87)
        Me.gbStep6.Location = New System.Drawing.Point(982, 639)
        Me.gbStep6.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.gbStep6.Name = "gbStep6"
        Me.gbStep6.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.gbStep6.Size = New System.Drawing.Size(472, 526)
        Me.gbStep6.TabIndex = 60
        Me.gbStep6.TabStop = False
        Me.gbStep6.Visible = False
        '
        'TabControlAdv1
        '
        Me.TabControlAdv1.Controls.Add(Me.Results)
        Me.TabControlAdv1.Controls.Add(Me.ChartsGraphs)
        Me.TabControlAdv1.FixedSingleBorderColor = System.Drawing.Color.White
        Me.TabControlAdv1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControlAdv1.Location = New System.Drawing.Point(10, 41)
        Me.TabControlAdv1.Name = "TabControlAdv1"
        Me.TabControlAdv1.Size = New System.Drawing.Size(452, 477)
        Me.TabControlAdv1.TabIndex = 83
        '
        'Results
        '
        Me.Results.Controls.Add(Me.gcThroughputWithPacketlossMBps)
        Me.Results.Controls.Add(Me.Label16)
        Me.Results.Controls.Add(Me.Label47)
        Me.Results.Controls.Add(Me.Label49)
        Me.Results.Controls.Add(Me.Label50)
        Me.Results.Controls.Add(Me.Label51)
        Me.Results.Controls.Add(Me.gcTimeWithPacketlossMinutes)
        Me.Results.Controls.Add(Me.gcTimeWithPacketlossSeconds)
        Me.Results.Controls.Add(Me.Label52)
        Me.Results.Controls.Add(Me.gcTimeWithPacketlossHours)
        Me.Results.Controls.Add(Me.gcTimeWithPacketlossDays)
        Me.Results.Controls.Add(Me.Label53)
        Me.Results.Controls.Add(Me.Label54)
        Me.Results.Controls.Add(Me.Label72)
        Me.Results.Controls.Add(Me.Label74)
        Me.Results.Controls.Add(Me.gcThroughputWithPacketlossKBps)
        Me.Results.Controls.Add(Me.Label76)
        Me.Results.Controls.Add(Me.Label77)
        Me.Results.Controls.Add(Me.Label80)
        Me.Results.Controls.Add(Me.gcThroughputIgnoringPacketlossMBps)
        Me.Results.Controls.Add(Me.Label75)
        Me.Results.Controls.Add(Me.Label44)
        Me.Results.Controls.Add(Me.Label48)
        Me.Results.Controls.Add(Me.Label1)
        Me.Results.Controls.Add(Me.Label29)
        Me.Results.Controls.Add(Me.gcTimeIgnoringPacketlossMinutes)
        Me.Results.Controls.Add(Me.gcTimeIgnoringPacketlossSeconds)
        Me.Results.Controls.Add(Me.Label30)
        Me.Results.Controls.Add(Me.gcTimeIgnoringPacketlossHours)
        Me.Results.Controls.Add(Me.gcTimeIgnoringPacketlossDays)
        Me.Results.Controls.Add(Me.Label28)
        Me.Results.Controls.Add(Me.Label39)
        Me.Results.Controls.Add(Me.Label31)
        Me.Results.Controls.Add(Me.Label35)
        Me.Results.Controls.Add(Me.gcThroughputIgnoringPacketlossKBps)
        Me.Results.Controls.Add(Me.Label12)
        Me.Results.Controls.Add(Me.Label32)
        Me.Results.Controls.Add(Me.Label33)
        Me.Results.Controls.Add(Me.ShapeContainer4)
        Me.Results.Location = New System.Drawing.Point(1, 27)
        Me.Results.Name = "Results"
        Me.Results.Size = New System.Drawing.Size(449, 448)
        Me.Results.TabForeColor = System.Drawing.Color.White
        Me.Results.TabIndex = 1
        Me.Results.Text = "Results"
        Me.Results.ThemesEnabled = False
        '
        'gcThroughputWithPacketlossMBps
        '
        Me.gcThroughputWithPacketlossMBps.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.gcThroughputWithPacketlossMBps.BackColor = System.Drawing.Color.CornflowerBlue
        Me.gcThroughputWithPacketlossMBps.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.gcThroughputWithPacketlossMBps.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.TopBottom
        Me.gcThroughputWithPacketlossMBps.BackFrame.BorderWidth = 2
        Me.gcThroughputWithPacketlossMBps.BackFrame.FrameColor = System.Drawing.Color.Gray
        Me.gcThroughputWithPacketlossMBps.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        Me.gcThroughputWithPacketlossMBps.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gcThroughputWithPacketlossMBps.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.gcThroughputWithPacketlossMBps.BackFrame.FrameWidth = 0.0!
        Me.gcThroughputWithPacketlossMBps.InternalBackgroundPaint = False
        Me.gcThroughputWithPacketlossMBps.Location = New System.Drawing.Point(153, 315)
        Me.gcThroughputWithPacketlossMBps.Margin = New System.Windows.Forms.Padding(2)
        Me.gcThroughputWithPacketlossMBps.Name = "gcThroughputWithPacketlossMBps"
        gcThroughputWithPacketlossMBpsIndicator1.BackColor = System.Drawing.Color.Transparent
        gcThroughputWithPacketlossMBpsIndicator1.BackGradientEndColor = System.Drawing.Color.Gray
        gcThroughputWithPacketlossMBpsIndicator1.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        gcThroughputWithPacketlossMBpsIndicator1.BorderColor = System.Drawing.Color.Black
        gcThroughputWithPacketlossMBpsIndicator1.BorderWidth = 0
        gcThroughputWithPacketlossMBpsIndicator1.DecimalColor = System.Drawing.Color.White
        gcThroughputWithPacketlossMBpsIndicator1.Decimals = 2
        gcThroughputWithPacketlossMBpsIndicator1.DigitColor = System.Drawing.Color.White
        gcThroughputWithPacketlossMBpsIndicator1.Digits = 10
        gcThroughputWithPacketlossMBpsIndicator1.FormatString = "N"
        gcThroughputWithPacketlossMBpsIndicator1.IndicatorStyle = Dundas.Gauges.WinControl.NumericIndicatorStyle.Mechanical
        gcThroughputWithPacketlossMBpsIndicator1.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        gcThroughputWithPacketlossMBpsIndicator1.Location.X = 0.0!
        gcThroughputWithPacketlossMBpsIndicator1.Location.Y = 0.0!
        gcThroughputWithPacketlossMBpsIndicator1.Name = "Indicator1"
        gcThroughputWithPacketlossMBpsIndicator1.Parent = ""
        gcThroughputWithPacketlossMBpsIndicator1.ShowDecimalPoint = True
        gcThroughputWithPacketlossMBpsIndicator1.ShowLeadingZeros = False
        gcThroughputWithPacketlossMBpsIndicator1.Size.Height = 99.0!
        gcThroughputWithPacketlossMBpsIndicator1.Size.Width = 99.0!
        gcThroughputWithPacketlossMBpsIndicator1.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.Mechanical
        gcThroughputWithPacketlossMBpsIndicator1.Value = 0.0R
        Me.gcThroughputWithPacketlossMBps.NumericIndicators.Add(gcThroughputWithPacketlossMBpsIndicator1)
        Me.gcThroughputWithPacketlossMBps.Size = New System.Drawing.Size(233, 35)
        Me.gcThroughputWithPacketlossMBps.TabIndex = 116
        gcThroughputWithPacketlossMBpsInputNeedle1.Name = "Default"
        Me.gcThroughputWithPacketlossMBps.Values.Add(gcThroughputWithPacketlossMBpsInputNeedle1)
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(8, 246)
        Me.Label16.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(378, 18)
        Me.Label16.TabIndex = 113
        Me.Label16.Text = "Throughput with Latency and Packetloss"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label47.ForeColor = System.Drawing.Color.White
        Me.Label47.Location = New System.Drawing.Point(24, 325)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(122, 16)
        Me.Label47.TabIndex = 115
        Me.Label47.Text = "Transfer Throughput"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label49.ForeColor = System.Drawing.Color.White
        Me.Label49.Location = New System.Drawing.Point(391, 325)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(42, 16)
        Me.Label49.TabIndex = 117
        Me.Label49.Text = "MBps"
        '
        'Label50
        '
        Me.Label50.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.White
        Me.Label50.Location = New System.Drawing.Point(24, 379)
        Me.Label50.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(121, 18)
        Me.Label50.TabIndex = 114
        Me.Label50.Text = "Transfer Time"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label51.ForeColor = System.Drawing.Color.White
        Me.Label51.Location = New System.Drawing.Point(254, 400)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(40, 16)
        Me.Label51.TabIndex = 109
        Me.Label51.Text = "hours"
        '
        'gcTimeWithPacketlossMinutes
        '
        Me.gcTimeWithPacketlossMinutes.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.gcTimeWithPacketlossMinutes.BackColor = System.Drawing.Color.CornflowerBlue
        Me.gcTimeWithPacketlossMinutes.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.gcTimeWithPacketlossMinutes.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.TopBottom
        Me.gcTimeWithPacketlossMinutes.BackFrame.BorderWidth = 2
        Me.gcTimeWithPacketlossMinutes.BackFrame.FrameColor = System.Drawing.Color.Gray
        Me.gcTimeWithPacketlossMinutes.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        Me.gcTimeWithPacketlossMinutes.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gcTimeWithPacketlossMinutes.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.gcTimeWithPacketlossMinutes.BackFrame.FrameWidth = 0.0!
        Me.gcTimeWithPacketlossMinutes.InternalBackgroundPaint = False
        Me.gcTimeWithPacketlossMinutes.Location = New System.Drawing.Point(309, 374)
        Me.gcTimeWithPacketlossMinutes.Margin = New System.Windows.Forms.Padding(2)
        Me.gcTimeWithPacketlossMinutes.Name = "gcTimeWithPacketlossMinutes"
        gcTimeWithPacketlossMinutesIndicator1.BackColor = System.Drawing.Color.Transparent
        gcTimeWithPacketlossMinutesIndicator1.BackGradientEndColor = System.Drawing.Color.Gray
        gcTimeWithPacketlossMinutesIndicator1.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        gcTimeWithPacketlossMinutesIndicator1.BorderColor = System.Drawing.Color.Black
        gcTimeWithPacketlossMinutesIndicator1.BorderWidth = 0
        gcTimeWithPacketlossMinutesIndicator1.DecimalColor = System.Drawing.Color.White
        gcTimeWithPacketlossMinutesIndicator1.Decimals = 0
        gcTimeWithPacketlossMinutesIndicator1.DigitColor = System.Drawing.Color.White
        gcTimeWithPacketlossMinutesIndicator1.Digits = 2
        gcTimeWithPacketlossMinutesIndicator1.IndicatorStyle = Dundas.Gauges.WinControl.NumericIndicatorStyle.Mechanical
        gcTimeWithPacketlossMinutesIndicator1.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        gcTimeWithPacketlossMinutesIndicator1.Location.X = 0.0!
        gcTimeWithPacketlossMinutesIndicator1.Location.Y = 0.0!
        gcTimeWithPacketlossMinutesIndicator1.Name = "Indicator1"
        gcTimeWithPacketlossMinutesIndicator1.Parent = ""
        gcTimeWithPacketlossMinutesIndicator1.ShowDecimalPoint = True
        gcTimeWithPacketlossMinutesIndicator1.ShowLeadingZeros = False
        gcTimeWithPacketlossMinutesIndicator1.Size.Height = 99.0!
        gcTimeWithPacketlossMinutesIndicator1.Size.Width = 99.0!
        gcTimeWithPacketlossMinutesIndicator1.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.Mechanical
        gcTimeWithPacketlossMinutesIndicator1.Value = 0.0R
        Me.gcTimeWithPacketlossMinutes.NumericIndicators.Add(gcTimeWithPacketlossMinutesIndicator1)
        Me.gcTimeWithPacketlossMinutes.Size = New System.Drawing.Size(48, 24)
        Me.gcTimeWithPacketlossMinutes.TabIndex = 105
        gcTimeWithPacketlossMinutesInputNeedle1.Name = "Default"
        Me.gcTimeWithPacketlossMinutes.Values.Add(gcTimeWithPacketlossMinutesInputNeedle1)
        '
        'gcTimeWithPacketlossSeconds
        '
        Me.gcTimeWithPacketlossSeconds.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.gcTimeWithPacketlossSeconds.BackColor = System.Drawing.Color.CornflowerBlue
        Me.gcTimeWithPacketlossSeconds.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.gcTimeWithPacketlossSeconds.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.TopBottom
        Me.gcTimeWithPacketlossSeconds.BackFrame.BorderWidth = 2
        Me.gcTimeWithPacketlossSeconds.BackFrame.FrameColor = System.Drawing.Color.Gray
        Me.gcTimeWithPacketlossSeconds.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        Me.gcTimeWithPacketlossSeconds.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gcTimeWithPacketlossSeconds.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.gcTimeWithPacketlossSeconds.BackFrame.FrameWidth = 0.0!
        Me.gcTimeWithPacketlossSeconds.InternalBackgroundPaint = False
        Me.gcTimeWithPacketlossSeconds.Location = New System.Drawing.Point(368, 374)
        Me.gcTimeWithPacketlossSeconds.Margin = New System.Windows.Forms.Padding(2)
        Me.gcTimeWithPacketlossSeconds.Name = "gcTimeWithPacketlossSeconds"
        gcTimeWithPacketlossSecondsIndicator1.BackColor = System.Drawing.Color.Transparent
        gcTimeWithPacketlossSecondsIndicator1.BackGradientEndColor = System.Drawing.Color.Gray
        gcTimeWithPacketlossSecondsIndicator1.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        gcTimeWithPacketlossSecondsIndicator1.BorderColor = System.Drawing.Color.Black
        gcTimeWithPacketlossSecondsIndicator1.BorderWidth = 0
        gcTimeWithPacketlossSecondsIndicator1.DecimalColor = System.Drawing.Color.White
        gcTimeWithPacketlossSecondsIndicator1.Decimals = 0
        gcTimeWithPacketlossSecondsIndicator1.DigitColor = System.Drawing.Color.White
        gcTimeWithPacketlossSecondsIndicator1.Digits = 2
        gcTimeWithPacketlossSecondsIndicator1.IndicatorStyle = Dundas.Gauges.WinControl.NumericIndicatorStyle.Mechanical
        gcTimeWithPacketlossSecondsIndicator1.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        gcTimeWithPacketlossSecondsIndicator1.Location.X = 0.0!
        gcTimeWithPacketlossSecondsIndicator1.Location.Y = 0.0!
        gcTimeWithPacketlossSecondsIndicator1.Name = "Indicator1"
        gcTimeWithPacketlossSecondsIndicator1.Parent = ""
        gcTimeWithPacketlossSecondsIndicator1.ShowDecimalPoint = True
        gcTimeWithPacketlossSecondsIndicator1.ShowLeadingZeros = False
        gcTimeWithPacketlossSecondsIndicator1.Size.Height = 99.0!
        gcTimeWithPacketlossSecondsIndicator1.Size.Width = 99.0!
        gcTimeWithPacketlossSecondsIndicator1.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.Mechanical
        gcTimeWithPacketlossSecondsIndicator1.Value = 0.0R
        Me.gcTimeWithPacketlossSeconds.NumericIndicators.Add(gcTimeWithPacketlossSecondsIndicator1)
        Me.gcTimeWithPacketlossSeconds.Size = New System.Drawing.Size(48, 24)
        Me.gcTimeWithPacketlossSeconds.TabIndex = 104
        gcTimeWithPacketlossSecondsInputNeedle1.Name = "Default"
        Me.gcTimeWithPacketlossSeconds.Values.Add(gcTimeWithPacketlossSecondsInputNeedle1)
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label52.ForeColor = System.Drawing.Color.White
        Me.Label52.Location = New System.Drawing.Point(198, 400)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(36, 16)
        Me.Label52.TabIndex = 108
        Me.Label52.Text = "days"
        '
        'gcTimeWithPacketlossHours
        '
        Me.gcTimeWithPacketlossHours.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.gcTimeWithPacketlossHours.BackColor = System.Drawing.Color.CornflowerBlue
        Me.gcTimeWithPacketlossHours.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.gcTimeWithPacketlossHours.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.TopBottom
        Me.gcTimeWithPacketlossHours.BackFrame.BorderWidth = 2
        Me.gcTimeWithPacketlossHours.BackFrame.FrameColor = System.Drawing.Color.Gray
        Me.gcTimeWithPacketlossHours.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        Me.gcTimeWithPacketlossHours.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gcTimeWithPacketlossHours.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.gcTimeWithPacketlossHours.BackFrame.FrameWidth = 0.0!
        Me.gcTimeWithPacketlossHours.InternalBackgroundPaint = False
        Me.gcTimeWithPacketlossHours.Location = New System.Drawing.Point(250, 374)
        Me.gcTimeWithPacketlossHours.Margin = New System.Windows.Forms.Padding(2)
        Me.gcTimeWithPacketlossHours.Name = "gcTimeWithPacketlossHours"
        gcTimeWithPacketlossHoursIndicator1.BackColor = System.Drawing.Color.Transparent
        gcTimeWithPacketlossHoursIndicator1.BackGradientEndColor = System.Drawing.Color.Gray
        gcTimeWithPacketlossHoursIndicator1.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        gcTimeWithPacketlossHoursIndicator1.BorderColor = System.Drawing.Color.Black
        gcTimeWithPacketlossHoursIndicator1.BorderWidth = 0
        gcTimeWithPacketlossHoursIndicator1.DecimalColor = System.Drawing.Color.White
        gcTimeWithPacketlossHoursIndicator1.Decimals = 0
        gcTimeWithPacketlossHoursIndicator1.DigitColor = System.Drawing.Color.White
        gcTimeWithPacketlossHoursIndicator1.Digits = 2
        gcTimeWithPacketlossHoursIndicator1.IndicatorStyle = Dundas.Gauges.WinControl.NumericIndicatorStyle.Mechanical
        gcTimeWithPacketlossHoursIndicator1.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        gcTimeWithPacketlossHoursIndicator1.Location.X = 0.0!
        gcTimeWithPacketlossHoursIndicator1.Location.Y = 0.0!
        gcTimeWithPacketlossHoursIndicator1.Name = "Indicator1"
        gcTimeWithPacketlossHoursIndicator1.Parent = ""
        gcTimeWithPacketlossHoursIndicator1.ShowDecimalPoint = True
        gcTimeWithPacketlossHoursIndicator1.ShowLeadingZeros = False
        gcTimeWithPacketlossHoursIndicator1.Size.Height = 99.0!
        gcTimeWithPacketlossHoursIndicator1.Size.Width = 99.0!
        gcTimeWithPacketlossHoursIndicator1.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.Mechanical
        gcTimeWithPacketlossHoursIndicator1.Value = 0.0R
        Me.gcTimeWithPacketlossHours.NumericIndicators.Add(gcTimeWithPacketlossHoursIndicator1)
        Me.gcTimeWithPacketlossHours.Size = New System.Drawing.Size(48, 24)
        Me.gcTimeWithPacketlossHours.TabIndex = 106
        gcTimeWithPacketlossHoursInputNeedle1.Name = "Default"
        Me.gcTimeWithPacketlossHours.Values.Add(gcTimeWithPacketlossHoursInputNeedle1)
        '
        'gcTimeWithPacketlossDays
        '
        Me.gcTimeWithPacketlossDays.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.gcTimeWithPacketlossDays.BackColor = System.Drawing.Color.CornflowerBlue
        Me.gcTimeWithPacketlossDays.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.gcTimeWithPacketlossDays.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.TopBottom
        Me.gcTimeWithPacketlossDays.BackFrame.BorderWidth = 2
        Me.gcTimeWithPacketlossDays.BackFrame.FrameColor = System.Drawing.Color.Gray
        Me.gcTimeWithPacketlossDays.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        Me.gcTimeWithPacketlossDays.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gcTimeWithPacketlossDays.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.gcTimeWithPacketlossDays.BackFrame.FrameWidth = 0.0!
        Me.gcTimeWithPacketlossDays.InternalBackgroundPaint = False
        Me.gcTimeWithPacketlossDays.Location = New System.Drawing.Point(153, 374)
        Me.gcTimeWithPacketlossDays.Margin = New System.Windows.Forms.Padding(2)
        Me.gcTimeWithPacketlossDays.Name = "gcTimeWithPacketlossDays"
        gcTimeWithPacketlossDaysIndicator1.BackColor = System.Drawing.Color.Transparent
        gcTimeWithPacketlossDaysIndicator1.BackGradientEndColor = System.Drawing.Color.Gray
        gcTimeWithPacketlossDaysIndicator1.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        gcTimeWithPacketlossDaysIndicator1.BorderColor = System.Drawing.Color.Black
        gcTimeWithPacketlossDaysIndicator1.BorderWidth = 0
        gcTimeWithPacketlossDaysIndicator1.DecimalColor = System.Drawing.Color.White
        gcTimeWithPacketlossDaysIndicator1.Decimals = 0
        gcTimeWithPacketlossDaysIndicator1.DigitColor = System.Drawing.Color.White
        gcTimeWithPacketlossDaysIndicator1.Digits = 4
        gcTimeWithPacketlossDaysIndicator1.IndicatorStyle = Dundas.Gauges.WinControl.NumericIndicatorStyle.Mechanical
        gcTimeWithPacketlossDaysIndicator1.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        gcTimeWithPacketlossDaysIndicator1.Location.X = 0.0!
        gcTimeWithPacketlossDaysIndicator1.Location.Y = 0.0!
        gcTimeWithPacketlossDaysIndicator1.Name = "Indicator1"
        gcTimeWithPacketlossDaysIndicator1.Parent = ""
        gcTimeWithPacketlossDaysIndicator1.ShowDecimalPoint = True
        gcTimeWithPacketlossDaysIndicator1.ShowLeadingZeros = False
        gcTimeWithPacketlossDaysIndicator1.Size.Height = 99.0!
        gcTimeWithPacketlossDaysIndicator1.Size.Width = 99.0!
        gcTimeWithPacketlossDaysIndicator1.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.Mechanical
        gcTimeWithPacketlossDaysIndicator1.Value = 0.0R
        Me.gcTimeWithPacketlossDays.NumericIndicators.Add(gcTimeWithPacketlossDaysIndicator1)
        Me.gcTimeWithPacketlossDays.Size = New System.Drawing.Size(86, 24)
        Me.gcTimeWithPacketlossDays.TabIndex = 111
        gcTimeWithPacketlossDaysInputNeedle1.Name = "Default"
        Me.gcTimeWithPacketlossDays.Values.Add(gcTimeWithPacketlossDaysInputNeedle1)
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label53.ForeColor = System.Drawing.Color.White
        Me.Label53.Location = New System.Drawing.Point(316, 400)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(36, 16)
        Me.Label53.TabIndex = 110
        Me.Label53.Text = "mins"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label54.ForeColor = System.Drawing.Color.White
        Me.Label54.Location = New System.Drawing.Point(365, 400)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(57, 16)
        Me.Label54.TabIndex = 112
        Me.Label54.Text = "seconds"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label72.ForeColor = System.Drawing.Color.White
        Me.Label72.Location = New System.Drawing.Point(391, 286)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(40, 16)
        Me.Label72.TabIndex = 107
        Me.Label72.Text = "KBps"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label74.ForeColor = System.Drawing.Color.White
        Me.Label74.Location = New System.Drawing.Point(24, 286)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(122, 16)
        Me.Label74.TabIndex = 102
        Me.Label74.Text = "Transfer Throughput"
        '
        'gcThroughputWithPacketlossKBps
        '
        Me.gcThroughputWithPacketlossKBps.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.gcThroughputWithPacketlossKBps.BackColor = System.Drawing.Color.CornflowerBlue
        Me.gcThroughputWithPacketlossKBps.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.gcThroughputWithPacketlossKBps.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.TopBottom
        Me.gcThroughputWithPacketlossKBps.BackFrame.BorderWidth = 2
        Me.gcThroughputWithPacketlossKBps.BackFrame.FrameColor = System.Drawing.Color.Gray
        Me.gcThroughputWithPacketlossKBps.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        Me.gcThroughputWithPacketlossKBps.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gcThroughputWithPacketlossKBps.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.gcThroughputWithPacketlossKBps.BackFrame.FrameWidth = 0.0!
        Me.gcThroughputWithPacketlossKBps.InternalBackgroundPaint = False
        Me.gcThroughputWithPacketlossKBps.Location = New System.Drawing.Point(153, 276)
        Me.gcThroughputWithPacketlossKBps.Margin = New System.Windows.Forms.Padding(2)
        Me.gcThroughputWithPacketlossKBps.Name = "gcThroughputWithPacketlossKBps"
        gcThroughputWithPacketlossKBpsIndicator1.BackColor = System.Drawing.Color.Transparent
        gcThroughputWithPacketlossKBpsIndicator1.BackGradientEndColor = System.Drawing.Color.Gray
        gcThroughputWithPacketlossKBpsIndicator1.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        gcThroughputWithPacketlossKBpsIndicator1.BorderColor = System.Drawing.Color.Black
        gcThroughputWithPacketlossKBpsIndicator1.BorderWidth = 0
        gcThroughputWithPacketlossKBpsIndicator1.DecimalColor = System.Drawing.Color.White
        gcThroughputWithPacketlossKBpsIndicator1.Decimals = 2
        gcThroughputWithPacketlossKBpsIndicator1.DigitColor = System.Drawing.Color.White
        gcThroughputWithPacketlossKBpsIndicator1.Digits = 10
        gcThroughputWithPacketlossKBpsIndicator1.FormatString = "N"
        gcThroughputWithPacketlossKBpsIndicator1.IndicatorStyle = Dundas.Gauges.WinControl.NumericIndicatorStyle.Mechanical
        gcThroughputWithPacketlossKBpsIndicator1.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        gcThroughputWithPacketlossKBpsIndicator1.Location.X = 0.0!
        gcThroughputWithPacketlossKBpsIndicator1.Location.Y = 0.0!
        gcThroughputWithPacketlossKBpsIndicator1.Name = "Indicator1"
        gcThroughputWithPacketlossKBpsIndicator1.Parent = ""
        gcThroughputWithPacketlossKBpsIndicator1.ShowDecimalPoint = True
        gcThroughputWithPacketlossKBpsIndicator1.ShowLeadingZeros = False
        gcThroughputWithPacketlossKBpsIndicator1.Size.Height = 99.0!
        gcThroughputWithPacketlossKBpsIndicator1.Size.Width = 99.0!
        gcThroughputWithPacketlossKBpsIndicator1.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.Mechanical
        gcThroughputWithPacketlossKBpsIndicator1.Value = 0.0R
        Me.gcThroughputWithPacketlossKBps.NumericIndicators.Add(gcThroughputWithPacketlossKBpsIndicator1)
        Me.gcThroughputWithPacketlossKBps.Size = New System.Drawing.Size(233, 35)
        Me.gcThroughputWithPacketlossKBps.TabIndex = 103
        gcThroughputWithPacketlossKBpsInputNeedle1.Name = "Default"
        Me.gcThroughputWithPacketlossKBps.Values.Add(gcThroughputWithPacketlossKBpsInputNeedle1)
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.White
        Me.Label76.Location = New System.Drawing.Point(237, 374)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(17, 22)
        Me.Label76.TabIndex = 118
        Me.Label76.Text = ":"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.White
        Me.Label77.Location = New System.Drawing.Point(296, 374)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(17, 22)
        Me.Label77.TabIndex = 119
        Me.Label77.Text = ":"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.White
        Me.Label80.Location = New System.Drawing.Point(355, 374)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(17, 22)
        Me.Label80.TabIndex = 120
        Me.Label80.Text = ":"
        '
        'gcThroughputIgnoringPacketlossMBps
        '
        Me.gcThroughputIgnoringPacketlossMBps.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.gcThroughputIgnoringPacketlossMBps.BackColor = System.Drawing.Color.CornflowerBlue
        Me.gcThroughputIgnoringPacketlossMBps.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.gcThroughputIgnoringPacketlossMBps.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.TopBottom
        Me.gcThroughputIgnoringPacketlossMBps.BackFrame.BorderWidth = 2
        Me.gcThroughputIgnoringPacketlossMBps.BackFrame.FrameColor = System.Drawing.Color.Gray
        Me.gcThroughputIgnoringPacketlossMBps.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        Me.gcThroughputIgnoringPacketlossMBps.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gcThroughputIgnoringPacketlossMBps.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.gcThroughputIgnoringPacketlossMBps.BackFrame.FrameWidth = 0.0!
        Me.gcThroughputIgnoringPacketlossMBps.InternalBackgroundPaint = False
        Me.gcThroughputIgnoringPacketlossMBps.Location = New System.Drawing.Point(153, 88)
        Me.gcThroughputIgnoringPacketlossMBps.Margin = New System.Windows.Forms.Padding(2)
        Me.gcThroughputIgnoringPacketlossMBps.Name = "gcThroughputIgnoringPacketlossMBps"
        gcThroughputIgnoringPacketlossMBpsIndicator1.BackColor = System.Drawing.Color.Transparent
        gcThroughputIgnoringPacketlossMBpsIndicator1.BackGradientEndColor = System.Drawing.Color.Gray
        gcThroughputIgnoringPacketlossMBpsIndicator1.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        gcThroughputIgnoringPacketlossMBpsIndicator1.BorderColor = System.Drawing.Color.Black
        gcThroughputIgnoringPacketlossMBpsIndicator1.BorderWidth = 0
        gcThroughputIgnoringPacketlossMBpsIndicator1.DecimalColor = System.Drawing.Color.White
        gcThroughputIgnoringPacketlossMBpsIndicator1.Decimals = 2
        gcThroughputIgnoringPacketlossMBpsIndicator1.DigitColor = System.Drawing.Color.White
        gcThroughputIgnoringPacketlossMBpsIndicator1.Digits = 10
        gcThroughputIgnoringPacketlossMBpsIndicator1.FormatString = "N"
        gcThroughputIgnoringPacketlossMBpsIndicator1.IndicatorStyle = Dundas.Gauges.WinControl.NumericIndicatorStyle.Mechanical
        gcThroughputIgnoringPacketlossMBpsIndicator1.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        gcThroughputIgnoringPacketlossMBpsIndicator1.Location.X = 0.0!
        gcThroughputIgnoringPacketlossMBpsIndicator1.Location.Y = 0.0!
        gcThroughputIgnoringPacketlossMBpsIndicator1.Name = "Indicator1"
        gcThroughputIgnoringPacketlossMBpsIndicator1.Parent = ""
        gcThroughputIgnoringPacketlossMBpsIndicator1.ShowDecimalPoint = True
        gcThroughputIgnoringPacketlossMBpsIndicator1.ShowLeadingZeros = False
        gcThroughputIgnoringPacketlossMBpsIndicator1.Size.Height = 99.0!
        gcThroughputIgnoringPacketlossMBpsIndicator1.Size.Width = 99.0!
        gcThroughputIgnoringPacketlossMBpsIndicator1.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.Mechanical
        gcThroughputIgnoringPacketlossMBpsIndicator1.Value = 0.0R
        Me.gcThroughputIgnoringPacketlossMBps.NumericIndicators.Add(gcThroughputIgnoringPacketlossMBpsIndicator1)
        Me.gcThroughputIgnoringPacketlossMBps.Size = New System.Drawing.Size(233, 35)
        Me.gcThroughputIgnoringPacketlossMBps.TabIndex = 97
        gcThroughputIgnoringPacketlossMBpsInputNeedle1.Name = "Default"
        Me.gcThroughputIgnoringPacketlossMBps.Values.Add(gcThroughputIgnoringPacketlossMBpsInputNeedle1)
        '
        'Label75
        '
        Me.Label75.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.White
        Me.Label75.Location = New System.Drawing.Point(8, 19)
        Me.Label75.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(378, 18)
        Me.Label75.TabIndex = 89
        Me.Label75.Text = "Throughput ignoring Packetloss"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label44.ForeColor = System.Drawing.Color.White
        Me.Label44.Location = New System.Drawing.Point(24, 98)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(122, 16)
        Me.Label44.TabIndex = 96
        Me.Label44.Text = "Transfer Throughput"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label48.ForeColor = System.Drawing.Color.White
        Me.Label48.Location = New System.Drawing.Point(391, 99)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(42, 16)
        Me.Label48.TabIndex = 98
        Me.Label48.Text = "MBps"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(24, 152)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(121, 18)
        Me.Label1.TabIndex = 95
        Me.Label1.Text = "Transfer Time"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(237, 147)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(17, 22)
        Me.Label12.TabIndex = 99
        Me.Label12.Text = ":"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.White
        Me.Label32.Location = New System.Drawing.Point(296, 147)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(17, 22)
        Me.Label32.TabIndex = 100
        Me.Label32.Text = ":"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.White
        Me.Label33.Location = New System.Drawing.Point(355, 147)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(17, 22)
        Me.Label33.TabIndex = 101
        Me.Label33.Text = ":"
        '
        'ShapeContainer4
        '
        Me.ShapeContainer4.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer4.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer4.Name = "ShapeContainer4"
        Me.ShapeContainer4.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape32})
        Me.ShapeContainer4.Size = New System.Drawing.Size(449, 448)
        Me.ShapeContainer4.TabIndex = 121
        Me.ShapeContainer4.TabStop = False
        '
        'LineShape32
        '
        Me.LineShape32.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LineShape32.BorderWidth = 3
        Me.LineShape32.Name = "LineShape32"
        Me.LineShape32.X1 = 10
        Me.LineShape32.X2 = 437
        Me.LineShape32.Y1 = 218
        Me.LineShape32.Y2 = 218
        '
        'ChartsGraphs
        '
        Me.ChartsGraphs.Location = New System.Drawing.Point(1, 27)
        Me.ChartsGraphs.Name = "ChartsGraphs"
        Me.ChartsGraphs.Size = New System.Drawing.Size(449, 448)
        Me.ChartsGraphs.TabForeColor = System.Drawing.Color.White
        Me.ChartsGraphs.TabIndex = 1
        Me.ChartsGraphs.Text = "Charts and Graphs"
        Me.ChartsGraphs.ThemesEnabled = False
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.ForeColor = System.Drawing.Color.White
        Me.Label87.Location = New System.Drawing.Point(9, 22)
        Me.Label87.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(48, 16)
        Me.Label87.TabIndex = 0
        Me.Label87.Text = "Step 6"
        '
        'gbStep4
        '
        Me.gbStep4.Controls.Add(Me.Label46)
        Me.gbStep4.Controls.Add(Me.PictureBox4)
        Me.gbStep4.Controls.Add(Me.PictureBox3)
        Me.gbStep4.Controls.Add(Me.PictureBox2)
        Me.gbStep4.Controls.Add(Me.Label3)
        Me.gbStep4.Controls.Add(Me.Label40)
        Me.gbStep4.Controls.Add(Me.Label36)
        Me.gbStep4.Controls.Add(Me.nudLatencyPacketLossMBps)
        Me.gbStep4.Controls.Add(Me.Label24)
        Me.gbStep4.Controls.Add(Me.Label43)
        Me.gbStep4.Controls.Add(Me.nudPacketLossPercent)
        Me.gbStep4.Controls.Add(Me.Label25)
        Me.gbStep4.Controls.Add(Me.Label34)
        Me.gbStep4.Controls.Add(Me.rbWindowSize2MB)
        Me.gbStep4.Controls.Add(Me.rbWindowSize14MB)
        Me.gbStep4.Controls.Add(Me.rbWindowSize7MB)
        Me.gbStep4.Controls.Add(Me.rbWindowSizeCustom)
        Me.gbStep4.Controls.Add(Me.nudLatencyMBps)
        Me.gbStep4.Controls.Add(Me.Label42)
        Me.gbStep4.Controls.Add(Me.Label20)
        Me.gbStep4.Controls.Add(Me.Label18)
        Me.gbStep4.Controls.Add(Me.nudNetworkLatencymsec)
        Me.gbStep4.Controls.Add(Me.Label21)
        Me.gbStep4.Controls.Add(Me.Label27)
        Me.gbStep4.Controls.Add(Me.nudWindowSizeBytes)
        Me.gbStep4.Controls.Add(Me.Label23)
        Me.gbStep4.Controls.Add(Me.nudAvailableBandwidthPercent)
        Me.gbStep4.Controls.Add(Me.nudEffectiveMBps)
        Me.gbStep4.Controls.Add(Me.Label8)
        Me.gbStep4.Controls.Add(Me.Label38)
        Me.gbStep4.Controls.Add(Me.Label37)
        Me.gbStep4.Controls.Add(Me.nudEffectiveKBps)
        Me.gbStep4.Controls.Add(Me.Label41)
        Me.gbStep4.Controls.Add(Me.Label78)
        Me.gbStep4.Controls.Add(Me.Label79)
        Me.gbStep4.Controls.Add(Me.ShapeContainer3)
        Me.gbStep4.Location = New System.Drawing.Point(18, 639)
        Me.gbStep4.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.gbStep4.Name = "gbStep4"
        Me.gbStep4.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.gbStep4.Size = New System.Drawing.Size(472, 526)
        Me.gbStep4.TabIndex = 61
        Me.gbStep4.TabStop = False
        Me.gbStep4.Visible = False
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label46.ForeColor = System.Drawing.Color.White
        Me.Label46.Location = New System.Drawing.Point(285, 458)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(149, 16)
        Me.Label46.TabIndex = 129
        Me.Label46.Text = "Throughput with Latency"
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(432, 405)
        Me.PictureBox4.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 128
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(432, 229)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 127
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(432, 73)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 55
        Me.PictureBox2.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(285, 431)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(102, 16)
        Me.Label3.TabIndex = 100
        Me.Label3.Text = "% (must be > 0)"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label40.ForeColor = System.Drawing.Color.White
        Me.Label40.Location = New System.Drawing.Point(398, 496)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(42, 16)
        Me.Label40.TabIndex = 126
        Me.Label40.Text = "MBps"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label36.ForeColor = System.Drawing.Color.White
        Me.Label36.Location = New System.Drawing.Point(285, 476)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(106, 16)
        Me.Label36.TabIndex = 125
        Me.Label36.Text = "and Packet Loss"
        '
        'nudLatencyPacketLossMBps
        '
        Me.nudLatencyPacketLossMBps.BackColor = System.Drawing.SystemColors.Window
        Me.nudLatencyPacketLossMBps.DecimalPlaces = 2
        Me.nudLatencyPacketLossMBps.Enabled = False
        Me.nudLatencyPacketLossMBps.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.nudLatencyPacketLossMBps.Location = New System.Drawing.Point(288, 494)
        Me.nudLatencyPacketLossMBps.Margin = New System.Windows.Forms.Padding(2)
        Me.nudLatencyPacketLossMBps.Maximum = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.nudLatencyPacketLossMBps.Name = "nudLatencyPacketLossMBps"
        Me.nudLatencyPacketLossMBps.Size = New System.Drawing.Size(105, 22)
        Me.nudLatencyPacketLossMBps.TabIndex = 116
        Me.nudLatencyPacketLossMBps.ThousandsSeparator = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(9, 405)
        Me.Label24.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(250, 16)
        Me.Label24.TabIndex = 124
        Me.Label24.Text = "Calculate a final transfer throughput MBps"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label43.ForeColor = System.Drawing.Color.White
        Me.Label43.Location = New System.Drawing.Point(9, 229)
        Me.Label43.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(163, 16)
    End Sub
End Class
