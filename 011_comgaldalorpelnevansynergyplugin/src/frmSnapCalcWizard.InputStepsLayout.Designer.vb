Partial Class frmSnapCalcWizard
    Inherits com.galdalor.pelnevan.synergy.pluginAPI.SynergyForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSnapCalcWizard))
        Me.Label43.TabIndex = 123
        Me.Label43.Text = "What is your window size?"
        '
        'nudPacketLossPercent
        '
        Me.nudPacketLossPercent.DecimalPlaces = 6
        Me.nudPacketLossPercent.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.nudPacketLossPercent.Location = New System.Drawing.Point(159, 429)
        Me.nudPacketLossPercent.Margin = New System.Windows.Forms.Padding(2)
        Me.nudPacketLossPercent.Minimum = New Decimal(New Integer() {1, 0, 0, 393216})
        Me.nudPacketLossPercent.Name = "nudPacketLossPercent"
        Me.nudPacketLossPercent.Size = New System.Drawing.Size(121, 22)
        Me.nudPacketLossPercent.TabIndex = 102
        Me.nudPacketLossPercent.Value = New Decimal(New Integer() {1, 0, 0, 131072})
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Location = New System.Drawing.Point(27, 431)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(105, 16)
        Me.Label25.TabIndex = 99
        Me.Label25.Text = "Packet Loss (%)"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label34.ForeColor = System.Drawing.Color.White
        Me.Label34.Location = New System.Drawing.Point(285, 345)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(149, 16)
        Me.Label34.TabIndex = 122
        Me.Label34.Text = "Throughput with Latency"
        '
        'rbWindowSize2MB
        '
        Me.rbWindowSize2MB.AutoSize = True
        Me.rbWindowSize2MB.Checked = True
        Me.rbWindowSize2MB.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.rbWindowSize2MB.ForeColor = System.Drawing.Color.White
        Me.rbWindowSize2MB.Location = New System.Drawing.Point(31, 248)
        Me.rbWindowSize2MB.Name = "rbWindowSize2MB"
        Me.rbWindowSize2MB.Size = New System.Drawing.Size(53, 20)
        Me.rbWindowSize2MB.TabIndex = 121
        Me.rbWindowSize2MB.TabStop = True
        Me.rbWindowSize2MB.Text = "2MB"
        Me.rbWindowSize2MB.UseVisualStyleBackColor = True
        '
        'rbWindowSize14MB
        '
        Me.rbWindowSize14MB.AutoSize = True
        Me.rbWindowSize14MB.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.rbWindowSize14MB.ForeColor = System.Drawing.Color.White
        Me.rbWindowSize14MB.Location = New System.Drawing.Point(188, 248)
        Me.rbWindowSize14MB.Name = "rbWindowSize14MB"
        Me.rbWindowSize14MB.Size = New System.Drawing.Size(60, 20)
        Me.rbWindowSize14MB.TabIndex = 120
        Me.rbWindowSize14MB.Text = "14MB"
        Me.rbWindowSize14MB.UseVisualStyleBackColor = True
        '
        'rbWindowSize7MB
        '
        Me.rbWindowSize7MB.AutoSize = True
        Me.rbWindowSize7MB.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.rbWindowSize7MB.ForeColor = System.Drawing.Color.White
        Me.rbWindowSize7MB.Location = New System.Drawing.Point(111, 248)
        Me.rbWindowSize7MB.Name = "rbWindowSize7MB"
        Me.rbWindowSize7MB.Size = New System.Drawing.Size(53, 20)
        Me.rbWindowSize7MB.TabIndex = 119
        Me.rbWindowSize7MB.Text = "7MB"
        Me.rbWindowSize7MB.UseVisualStyleBackColor = True
        '
        'rbWindowSizeCustom
        '
        Me.rbWindowSizeCustom.AutoSize = True
        Me.rbWindowSizeCustom.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.rbWindowSizeCustom.ForeColor = System.Drawing.Color.White
        Me.rbWindowSizeCustom.Location = New System.Drawing.Point(269, 248)
        Me.rbWindowSizeCustom.Name = "rbWindowSizeCustom"
        Me.rbWindowSizeCustom.Size = New System.Drawing.Size(101, 20)
        Me.rbWindowSizeCustom.TabIndex = 118
        Me.rbWindowSizeCustom.Text = "Custom Size"
        Me.rbWindowSizeCustom.UseVisualStyleBackColor = True
        '
        'nudLatencyMBps
        '
        Me.nudLatencyMBps.DecimalPlaces = 2
        Me.nudLatencyMBps.Enabled = False
        Me.nudLatencyMBps.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.nudLatencyMBps.Location = New System.Drawing.Point(288, 363)
        Me.nudLatencyMBps.Margin = New System.Windows.Forms.Padding(2)
        Me.nudLatencyMBps.Maximum = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.nudLatencyMBps.Name = "nudLatencyMBps"
        Me.nudLatencyMBps.Size = New System.Drawing.Size(105, 22)
        Me.nudLatencyMBps.TabIndex = 114
        Me.nudLatencyMBps.ThousandsSeparator = True
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label42.ForeColor = System.Drawing.Color.White
        Me.Label42.Location = New System.Drawing.Point(398, 365)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(42, 16)
        Me.Label42.TabIndex = 113
        Me.Label42.Text = "MBps"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(285, 275)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(42, 16)
        Me.Label20.TabIndex = 86
        Me.Label20.Text = "Bytes"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(27, 301)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(105, 16)
        Me.Label18.TabIndex = 97
        Me.Label18.Text = "Network Latency"
        '
        'nudNetworkLatencymsec
        '
        Me.nudNetworkLatencymsec.DecimalPlaces = 2
        Me.nudNetworkLatencymsec.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.nudNetworkLatencymsec.Location = New System.Drawing.Point(159, 299)
        Me.nudNetworkLatencymsec.Margin = New System.Windows.Forms.Padding(2)
        Me.nudNetworkLatencymsec.Maximum = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.nudNetworkLatencymsec.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.nudNetworkLatencymsec.Name = "nudNetworkLatencymsec"
        Me.nudNetworkLatencymsec.Size = New System.Drawing.Size(121, 22)
        Me.nudNetworkLatencymsec.TabIndex = 101
        Me.nudNetworkLatencymsec.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(28, 275)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(84, 16)
        Me.Label21.TabIndex = 85
        Me.Label21.Text = "Window Size"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(285, 301)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(122, 16)
        Me.Label27.TabIndex = 98
        Me.Label27.Text = "msec (must be > 0)"
        '
        'nudWindowSizeBytes
        '
        Me.nudWindowSizeBytes.DecimalPlaces = 2
        Me.nudWindowSizeBytes.Enabled = False
        Me.nudWindowSizeBytes.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.nudWindowSizeBytes.Location = New System.Drawing.Point(159, 273)
        Me.nudWindowSizeBytes.Margin = New System.Windows.Forms.Padding(2)
        Me.nudWindowSizeBytes.Maximum = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.nudWindowSizeBytes.Name = "nudWindowSizeBytes"
        Me.nudWindowSizeBytes.Size = New System.Drawing.Size(121, 22)
        Me.nudWindowSizeBytes.TabIndex = 88
        Me.nudWindowSizeBytes.ThousandsSeparator = True
        Me.nudWindowSizeBytes.Value = New Decimal(New Integer() {1994752, 0, 0, 0})
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(285, 138)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(97, 16)
        Me.Label23.TabIndex = 110
        Me.Label23.Text = "Effective Speed"
        '
        'nudAvailableBandwidthPercent
        '
        Me.nudAvailableBandwidthPercent.DecimalPlaces = 2
        Me.nudAvailableBandwidthPercent.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.nudAvailableBandwidthPercent.Location = New System.Drawing.Point(159, 97)
        Me.nudAvailableBandwidthPercent.Margin = New System.Windows.Forms.Padding(2)
        Me.nudAvailableBandwidthPercent.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudAvailableBandwidthPercent.Name = "nudAvailableBandwidthPercent"
        Me.nudAvailableBandwidthPercent.Size = New System.Drawing.Size(121, 22)
        Me.nudAvailableBandwidthPercent.TabIndex = 105
        Me.nudAvailableBandwidthPercent.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'nudEffectiveMBps
        '
        Me.nudEffectiveMBps.DecimalPlaces = 2
        Me.nudEffectiveMBps.Enabled = False
        Me.nudEffectiveMBps.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.nudEffectiveMBps.Location = New System.Drawing.Point(288, 186)
        Me.nudEffectiveMBps.Margin = New System.Windows.Forms.Padding(2)
        Me.nudEffectiveMBps.Maximum = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.nudEffectiveMBps.Name = "nudEffectiveMBps"
        Me.nudEffectiveMBps.Size = New System.Drawing.Size(105, 22)
        Me.nudEffectiveMBps.TabIndex = 109
        Me.nudEffectiveMBps.ThousandsSeparator = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(285, 101)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(102, 16)
        Me.Label8.TabIndex = 104
        Me.Label8.Text = "% (must be > 0)"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label38.ForeColor = System.Drawing.Color.White
        Me.Label38.Location = New System.Drawing.Point(398, 188)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(42, 16)
        Me.Label38.TabIndex = 108
        Me.Label38.Text = "MBps"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label37.ForeColor = System.Drawing.Color.White
        Me.Label37.Location = New System.Drawing.Point(27, 99)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(123, 16)
        Me.Label37.TabIndex = 103
        Me.Label37.Text = "Available Bandwidth"
        '
        'nudEffectiveKBps
        '
        Me.nudEffectiveKBps.DecimalPlaces = 2
        Me.nudEffectiveKBps.Enabled = False
        Me.nudEffectiveKBps.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.nudEffectiveKBps.Location = New System.Drawing.Point(288, 156)
        Me.nudEffectiveKBps.Margin = New System.Windows.Forms.Padding(2)
        Me.nudEffectiveKBps.Maximum = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.nudEffectiveKBps.Name = "nudEffectiveKBps"
        Me.nudEffectiveKBps.Size = New System.Drawing.Size(105, 22)
        Me.nudEffectiveKBps.TabIndex = 107
        Me.nudEffectiveKBps.ThousandsSeparator = True
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label41.ForeColor = System.Drawing.Color.White
        Me.Label41.Location = New System.Drawing.Point(398, 158)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(40, 16)
        Me.Label41.TabIndex = 106
        Me.Label41.Text = "KBps"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.White
        Me.Label78.Location = New System.Drawing.Point(9, 22)
        Me.Label78.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(48, 16)
        Me.Label78.TabIndex = 0
        Me.Label78.Text = "Step 4"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label79.ForeColor = System.Drawing.Color.White
        Me.Label79.Location = New System.Drawing.Point(10, 73)
        Me.Label79.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(365, 16)
        Me.Label79.TabIndex = 2
        Me.Label79.Text = "What percent of the bandwidth will be available for replication?"
        '
        'ShapeContainer3
        '
        Me.ShapeContainer3.Location = New System.Drawing.Point(5, 16)
        Me.ShapeContainer3.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer3.Name = "ShapeContainer3"
        Me.ShapeContainer3.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape31, Me.LineShape30, Me.LineShape5, Me.LineShape4, Me.LineShape21, Me.LineShape29, Me.LineShape28, Me.LineShape27, Me.LineShape26, Me.LineShape25, Me.LineShape20, Me.LineShape19, Me.LineShape18, Me.LineShape17, Me.LineShape16, Me.LineShape15, Me.LineShape14, Me.LineShape8})
        Me.ShapeContainer3.Size = New System.Drawing.Size(462, 506)
        Me.ShapeContainer3.TabIndex = 111
        Me.ShapeContainer3.TabStop = False
        '
        'LineShape31
        '
        Me.LineShape31.BorderColor = System.Drawing.Color.PaleGoldenrod
        Me.LineShape31.BorderWidth = 5
        Me.LineShape31.Name = "LineShape31"
        Me.LineShape31.X1 = 202
        Me.LineShape31.X2 = 202
        Me.LineShape31.Y1 = 440
        Me.LineShape31.Y2 = 490
        '
        'LineShape30
        '
        Me.LineShape30.BorderColor = System.Drawing.Color.PaleGoldenrod
        Me.LineShape30.BorderWidth = 5
        Me.LineShape30.Name = "LineShape30"
        Me.LineShape30.X1 = 200
        Me.LineShape30.X2 = 274
        Me.LineShape30.Y1 = 488
        Me.LineShape30.Y2 = 488
        '
        'LineShape5
        '
        Me.LineShape5.BorderColor = System.Drawing.Color.PaleGoldenrod
        Me.LineShape5.BorderWidth = 5
        Me.LineShape5.Name = "LineShape5"
        Me.LineShape5.X1 = 264
        Me.LineShape5.X2 = 278
        Me.LineShape5.Y1 = 479
        Me.LineShape5.Y2 = 489
        '
        'LineShape4
        '
        Me.LineShape4.BorderColor = System.Drawing.Color.PaleGoldenrod
        Me.LineShape4.BorderWidth = 5
        Me.LineShape4.Name = "LineShape4"
        Me.LineShape4.X1 = 277
        Me.LineShape4.X2 = 264
        Me.LineShape4.Y1 = 488
        Me.LineShape4.Y2 = 496
        '
        'LineShape21
        '
        Me.LineShape21.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LineShape21.BorderWidth = 3
        Me.LineShape21.Name = "LineShape21"
        Me.LineShape21.X1 = 10
        Me.LineShape21.X2 = 450
        Me.LineShape21.Y1 = 380
        Me.LineShape21.Y2 = 380
        '
        'LineShape29
        '
        Me.LineShape29.BorderColor = System.Drawing.Color.PaleGoldenrod
        Me.LineShape29.BorderWidth = 5
        Me.LineShape29.Name = "LineShape29"
        Me.LineShape29.X1 = 202
        Me.LineShape29.X2 = 202
        Me.LineShape29.Y1 = 309
        Me.LineShape29.Y2 = 360
        '
        'LineShape28
        '
        Me.LineShape28.BorderColor = System.Drawing.Color.PaleGoldenrod
        Me.LineShape28.BorderWidth = 5
        Me.LineShape28.Name = "LineShape28"
        Me.LineShape28.X1 = 200
        Me.LineShape28.X2 = 274
        Me.LineShape28.Y1 = 358
        Me.LineShape28.Y2 = 358
        '
        'LineShape27
        '
        Me.LineShape27.BorderColor = System.Drawing.Color.PaleGoldenrod
        Me.LineShape27.BorderWidth = 5
        Me.LineShape27.Name = "LineShape27"
        Me.LineShape27.X1 = 264
        Me.LineShape27.X2 = 278
        Me.LineShape27.Y1 = 349
        Me.LineShape27.Y2 = 359
        '
        'LineShape26
        '
        Me.LineShape26.BorderColor = System.Drawing.Color.PaleGoldenrod
        Me.LineShape26.BorderWidth = 5
        Me.LineShape26.Name = "LineShape26"
        Me.LineShape26.X1 = 277
        Me.LineShape26.X2 = 264
        Me.LineShape26.Y1 = 358
        Me.LineShape26.Y2 = 366
        '
        'LineShape25
        '
        Me.LineShape25.BorderColor = System.Drawing.Color.PaleGoldenrod
        Me.LineShape25.BorderWidth = 5
        Me.LineShape25.Name = "LineShape25"
        Me.LineShape25.X1 = 200
        Me.LineShape25.X2 = 274
        Me.LineShape25.Y1 = 148
        Me.LineShape25.Y2 = 148
        '
        'LineShape20
        '
        Me.LineShape20.BorderColor = System.Drawing.Color.PaleGoldenrod
        Me.LineShape20.BorderWidth = 5
        Me.LineShape20.Name = "LineShape20"
        Me.LineShape20.X1 = 202
        Me.LineShape20.X2 = 202
        Me.LineShape20.Y1 = 108
        Me.LineShape20.Y2 = 148
        '
        'LineShape19
        '
        Me.LineShape19.BorderColor = System.Drawing.Color.PaleGoldenrod
        Me.LineShape19.BorderWidth = 5
        Me.LineShape19.Name = "LineShape19"
        Me.LineShape19.X1 = 276
        Me.LineShape19.X2 = 263
        Me.LineShape19.Y1 = 179
        Me.LineShape19.Y2 = 187
        '
        'LineShape18
        '
        Me.LineShape18.BorderColor = System.Drawing.Color.PaleGoldenrod
        Me.LineShape18.BorderWidth = 5
        Me.LineShape18.Name = "LineShape18"
        Me.LineShape18.X1 = 263
        Me.LineShape18.X2 = 277
        Me.LineShape18.Y1 = 170
        Me.LineShape18.Y2 = 180
        '
        'LineShape17
        '
        Me.LineShape17.BorderColor = System.Drawing.Color.PaleGoldenrod
        Me.LineShape17.BorderWidth = 5
        Me.LineShape17.Name = "LineShape17"
        Me.LineShape17.X1 = 255
        Me.LineShape17.X2 = 273
        Me.LineShape17.Y1 = 179
        Me.LineShape17.Y2 = 179
        '
        'LineShape16
        '
        Me.LineShape16.BorderColor = System.Drawing.Color.PaleGoldenrod
        Me.LineShape16.BorderWidth = 5
        Me.LineShape16.Name = "LineShape16"
        Me.LineShape16.X1 = 254
        Me.LineShape16.X2 = 254
        Me.LineShape16.Y1 = 147
        Me.LineShape16.Y2 = 181
        '
        'LineShape15
        '
        Me.LineShape15.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LineShape15.BorderWidth = 3
        Me.LineShape15.Name = "LineShape15"
        Me.LineShape15.X1 = 10
        Me.LineShape15.X2 = 450
        Me.LineShape15.Y1 = 204
        Me.LineShape15.Y2 = 204
        '
        'LineShape14
        '
        Me.LineShape14.BorderColor = System.Drawing.Color.PaleGoldenrod
        Me.LineShape14.BorderWidth = 5
        Me.LineShape14.Name = "LineShape14"
        Me.LineShape14.X1 = 263
        Me.LineShape14.X2 = 277
        Me.LineShape14.Y1 = 139
        Me.LineShape14.Y2 = 149
        '
        'LineShape8
        '
        Me.LineShape8.BorderColor = System.Drawing.Color.PaleGoldenrod
        Me.LineShape8.BorderWidth = 5
        Me.LineShape8.Name = "LineShape8"
        Me.LineShape8.X1 = 276
        Me.LineShape8.X2 = 263
        Me.LineShape8.Y1 = 148
        Me.LineShape8.Y2 = 156
        '
        'gbStep5
        '
        Me.gbStep5.Controls.Add(Me.PictureBox9)
        Me.gbStep5.Controls.Add(Me.PictureBox6)
        Me.gbStep5.Controls.Add(Me.cbDataSetSizeUnitOfMeasure)
        Me.gbStep5.Controls.Add(Me.Label2)
        Me.gbStep5.Controls.Add(Me.nudNetTransferSize)
        Me.gbStep5.Controls.Add(Me.Label68)
        Me.gbStep5.Controls.Add(Me.Label19)
        Me.gbStep5.Controls.Add(Me.lblTransferSizeUnitOfMeasure)
        Me.gbStep5.Controls.Add(Me.nudChangeRatePerDayHrPerDay)
        Me.gbStep5.Controls.Add(Me.Label73)
        Me.gbStep5.Controls.Add(Me.nudReplicationFreqMin)
        Me.gbStep5.Controls.Add(Me.Label4)
        Me.gbStep5.Controls.Add(Me.nudDatasetSize)
        Me.gbStep5.Controls.Add(Me.Label7)
        Me.gbStep5.Controls.Add(Me.Label5)
        Me.gbStep5.Controls.Add(Me.Label11)
        Me.gbStep5.Controls.Add(Me.Label6)
        Me.gbStep5.Controls.Add(Me.Label10)
        Me.gbStep5.Controls.Add(Me.Label9)
        Me.gbStep5.Controls.Add(Me.ShapeContainer1)
        Me.gbStep5.Controls.Add(Me.nudDailyRateOfChangePercent)
        Me.gbStep5.Location = New System.Drawing.Point(500, 639)
        Me.gbStep5.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.gbStep5.Name = "gbStep5"
        Me.gbStep5.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.gbStep5.Size = New System.Drawing.Size(472, 526)
        Me.gbStep5.TabIndex = 82
        Me.gbStep5.TabStop = False
        Me.gbStep5.Visible = False
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(432, 365)
        Me.PictureBox9.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox9.TabIndex = 105
        Me.PictureBox9.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(432, 178)
        Me.PictureBox6.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox6.TabIndex = 93
        Me.PictureBox6.TabStop = False
        '
        'cbDataSetSizeUnitOfMeasure
        '
        Me.cbDataSetSizeUnitOfMeasure.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDataSetSizeUnitOfMeasure.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbDataSetSizeUnitOfMeasure.FormattingEnabled = True
        Me.cbDataSetSizeUnitOfMeasure.Location = New System.Drawing.Point(300, 199)
        Me.cbDataSetSizeUnitOfMeasure.Name = "cbDataSetSizeUnitOfMeasure"
        Me.cbDataSetSizeUnitOfMeasure.Size = New System.Drawing.Size(74, 24)
        Me.cbDataSetSizeUnitOfMeasure.TabIndex = 91
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(9, 178)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(209, 18)
        Me.Label2.TabIndex = 90
        Me.Label2.Text = "Calculate Transfer Size (Payload) (I)"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.White
        Me.Label68.Location = New System.Drawing.Point(9, 22)
        Me.Label68.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(48, 16)
        Me.Label68.TabIndex = 0
        Me.Label68.Text = "Step 5"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label73.ForeColor = System.Drawing.Color.White
        Me.Label73.Location = New System.Drawing.Point(10, 73)
        Me.Label73.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(383, 16)
        Me.Label73.TabIndex = 2
        Me.Label73.Text = "How much data do you need to move from source to destination?"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(5, 16)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape24, Me.LineShape23, Me.LineShape3, Me.LineShape2, Me.LineShape1, Me.LineShape22})
        Me.ShapeContainer1.Size = New System.Drawing.Size(462, 506)
        Me.ShapeContainer1.TabIndex = 92
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape24
        '
        Me.LineShape24.BorderColor = System.Drawing.Color.PaleGoldenrod
        Me.LineShape24.BorderWidth = 5
        Me.LineShape24.Name = "LineShape24"
        Me.LineShape24.X1 = 323
        Me.LineShape24.X2 = 338
        Me.LineShape24.Y1 = 360
        Me.LineShape24.Y2 = 368
        '
        'LineShape23
        '
        Me.LineShape23.BorderColor = System.Drawing.Color.PaleGoldenrod
        Me.LineShape23.BorderWidth = 5
        Me.LineShape23.Name = "LineShape23"
        Me.LineShape23.X1 = 337
        Me.LineShape23.X2 = 323
        Me.LineShape23.Y1 = 350
        Me.LineShape23.Y2 = 360
        '
        'LineShape3
        '
        Me.LineShape3.BorderColor = System.Drawing.Color.PaleGoldenrod
        Me.LineShape3.BorderWidth = 5
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = 407
        Me.LineShape3.X2 = 375
        Me.LineShape3.Y1 = 193
        Me.LineShape3.Y2 = 193
        '
        'LineShape2
        '
        Me.LineShape2.BorderColor = System.Drawing.Color.PaleGoldenrod
        Me.LineShape2.BorderWidth = 5
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 322
        Me.LineShape2.X2 = 407
        Me.LineShape2.Y1 = 360
        Me.LineShape2.Y2 = 360
        '
        'LineShape1
        '
        Me.LineShape1.BorderColor = System.Drawing.Color.PaleGoldenrod
        Me.LineShape1.BorderWidth = 5
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 406
        Me.LineShape1.X2 = 406
        Me.LineShape1.Y1 = 193
        Me.LineShape1.Y2 = 360
        '
        'LineShape22
        '
        Me.LineShape22.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LineShape22.BorderWidth = 3
        Me.LineShape22.Name = "LineShape22"
        Me.LineShape22.X1 = 10
        Me.LineShape22.X2 = 380
        Me.LineShape22.Y1 = 317
        Me.LineShape22.Y2 = 317
        '
        'pbStep2Help1
        '
        Me.pbStep2Help1.Image = CType(resources.GetObject("pbStep2Help1.Image"), System.Drawing.Image)
        Me.pbStep2Help1.Location = New System.Drawing.Point(391, 142)
        Me.pbStep2Help1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.pbStep2Help1.Name = "pbStep2Help1"
        Me.pbStep2Help1.Size = New System.Drawing.Size(37, 38)
        Me.pbStep2Help1.TabIndex = 45
        Me.pbStep2Help1.TabStop = False
        '
        'clCapacityDown
        '
        Me.clCapacityDown.ForeColor = System.Drawing.Color.White
        Me.clCapacityDown.Image = CType(resources.GetObject("clCapacityDown.Image"), System.Drawing.Image)
        Me.clCapacityDown.Location = New System.Drawing.Point(69, 400)
        Me.clCapacityDown.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.clCapacityDown.Name = "clCapacityDown"
        Me.clCapacityDown.Size = New System.Drawing.Size(103, 69)
        Me.clCapacityDown.TabIndex = 33
        Me.clCapacityDown.Text = "Decrease Capacity"
        Me.clCapacityDown.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'clCapacityUp
        '
        Me.clCapacityUp.ForeColor = System.Drawing.Color.White
        Me.clCapacityUp.Image = CType(resources.GetObject("clCapacityUp.Image"), System.Drawing.Image)
        Me.clCapacityUp.Location = New System.Drawing.Point(263, 400)
        Me.clCapacityUp.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.clCapacityUp.Name = "clCapacityUp"
        Me.clCapacityUp.Size = New System.Drawing.Size(98, 69)
        Me.clCapacityUp.TabIndex = 32
        Me.clCapacityUp.Text = "Increase Capacity"
        Me.clCapacityUp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'gbStep2
        '
        Me.gbStep2.Controls.Add(Me.PictureBox10)
        Me.gbStep2.Controls.Add(Me.PictureBox5)
        Me.gbStep2.Controls.Add(Me.rbReplicationTechnologyQtreeSnapMirror)
        Me.gbStep2.Controls.Add(Me.Label81)
        Me.gbStep2.Controls.Add(Me.Label85)
        Me.gbStep2.Controls.Add(Me.cbReplicationTechnologyOperatingSystem)
        Me.gbStep2.Controls.Add(Me.rbReplicationTechnologyVolumeSnapMirror)
        Me.gbStep2.Controls.Add(Me.rbReplicationTechnologySnapVault)
        Me.gbStep2.Controls.Add(Me.Label89)
        Me.gbStep2.Controls.Add(Me.Label90)
        Me.gbStep2.Location = New System.Drawing.Point(982, 105)
        Me.gbStep2.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.gbStep2.Name = "gbStep2"
        Me.gbStep2.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.gbStep2.Size = New System.Drawing.Size(472, 526)
        Me.gbStep2.TabIndex = 103
        Me.gbStep2.TabStop = False
        Me.gbStep2.Visible = False
        '
        'PictureBox10
        '
        Me.PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        Me.PictureBox10.Location = New System.Drawing.Point(432, 243)
        Me.PictureBox10.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox10.TabIndex = 106
        Me.PictureBox10.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(432, 104)
        Me.PictureBox5.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox5.TabIndex = 98
        Me.PictureBox5.TabStop = False
        '
        'rbReplicationTechnologyQtreeSnapMirror
        '
        Me.rbReplicationTechnologyQtreeSnapMirror.AutoSize = True
        Me.rbReplicationTechnologyQtreeSnapMirror.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.rbReplicationTechnologyQtreeSnapMirror.ForeColor = System.Drawing.Color.White
        Me.rbReplicationTechnologyQtreeSnapMirror.Location = New System.Drawing.Point(28, 161)
        Me.rbReplicationTechnologyQtreeSnapMirror.Name = "rbReplicationTechnologyQtreeSnapMirror"
        Me.rbReplicationTechnologyQtreeSnapMirror.Size = New System.Drawing.Size(125, 20)
        Me.rbReplicationTechnologyQtreeSnapMirror.TabIndex = 97
        Me.rbReplicationTechnologyQtreeSnapMirror.Text = "Qtree SnapMirror"
        Me.rbReplicationTechnologyQtreeSnapMirror.UseVisualStyleBackColor = True
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label81.ForeColor = System.Drawing.Color.White
        Me.Label81.Location = New System.Drawing.Point(11, 243)
        Me.Label81.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(173, 16)
        Me.Label81.TabIndex = 96
        Me.Label81.Text = "Specify an operating system"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label85.ForeColor = System.Drawing.Color.White
        Me.Label85.Location = New System.Drawing.Point(10, 104)
        Me.Label85.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(192, 16)
        Me.Label85.TabIndex = 95
        Me.Label85.Text = "Specify a replication technology"
        '
        'cbReplicationTechnologyOperatingSystem
        '
        Me.cbReplicationTechnologyOperatingSystem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbReplicationTechnologyOperatingSystem.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbReplicationTechnologyOperatingSystem.FormattingEnabled = True
        Me.cbReplicationTechnologyOperatingSystem.Location = New System.Drawing.Point(28, 272)
        Me.cbReplicationTechnologyOperatingSystem.Name = "cbReplicationTechnologyOperatingSystem"
        Me.cbReplicationTechnologyOperatingSystem.Size = New System.Drawing.Size(216, 24)
        Me.cbReplicationTechnologyOperatingSystem.TabIndex = 89
        '
        'rbReplicationTechnologyVolumeSnapMirror
        '
        Me.rbReplicationTechnologyVolumeSnapMirror.AutoSize = True
        Me.rbReplicationTechnologyVolumeSnapMirror.Checked = True
        Me.rbReplicationTechnologyVolumeSnapMirror.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.rbReplicationTechnologyVolumeSnapMirror.ForeColor = System.Drawing.Color.White
        Me.rbReplicationTechnologyVolumeSnapMirror.Location = New System.Drawing.Point(28, 128)
        Me.rbReplicationTechnologyVolumeSnapMirror.Name = "rbReplicationTechnologyVolumeSnapMirror"
        Me.rbReplicationTechnologyVolumeSnapMirror.Size = New System.Drawing.Size(136, 20)
        Me.rbReplicationTechnologyVolumeSnapMirror.TabIndex = 87
        Me.rbReplicationTechnologyVolumeSnapMirror.TabStop = True
        Me.rbReplicationTechnologyVolumeSnapMirror.Text = "Volume SnapMirror"
        Me.rbReplicationTechnologyVolumeSnapMirror.UseVisualStyleBackColor = True
        '
        'rbReplicationTechnologySnapVault
        '
        Me.rbReplicationTechnologySnapVault.AutoSize = True
        Me.rbReplicationTechnologySnapVault.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.rbReplicationTechnologySnapVault.ForeColor = System.Drawing.Color.White
        Me.rbReplicationTechnologySnapVault.Location = New System.Drawing.Point(28, 194)
        Me.rbReplicationTechnologySnapVault.Name = "rbReplicationTechnologySnapVault"
        Me.rbReplicationTechnologySnapVault.Size = New System.Drawing.Size(85, 20)
        Me.rbReplicationTechnologySnapVault.TabIndex = 86
        Me.rbReplicationTechnologySnapVault.Text = "SnapVault"
        Me.rbReplicationTechnologySnapVault.UseVisualStyleBackColor = True
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.ForeColor = System.Drawing.Color.White
        Me.Label89.Location = New System.Drawing.Point(9, 22)
        Me.Label89.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(48, 16)
        Me.Label89.TabIndex = 0
        Me.Label89.Text = "Step 2"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label90.ForeColor = System.Drawing.Color.White
        Me.Label90.Location = New System.Drawing.Point(10, 73)
        Me.Label90.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(305, 16)
        Me.Label90.TabIndex = 2
        Me.Label90.Text = "What GaldaLor replication solution will you be using?"
        '
        'frmSnapCalcWizard
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1930, 1188)
        Me.Controls.Add(Me.gbStep2)
        Me.Controls.Add(Me.gbStep5)
        Me.Controls.Add(Me.gbStep4)
        Me.Controls.Add(Me.gbStep6)
        Me.Controls.Add(Me.gbStep7)
        Me.Controls.Add(Me.gbStep3)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.gbStep1)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.Label55)
        Me.Controls.Add(Me.lblCapacityWizardStep)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSnapCalcWizard"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TabText = "SnapCalc Wizard"
        Me.Text = "SnapCalc Wizard"
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.pbTechnologySelectedCheckMark, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbNetCalculationCheckMark, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbNetworkTypeSelectedCheckMark, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbTransferSizeSelectedCheckMark, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbNetworkQualitySelectedCheckMark, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbStep1.ResumeLayout(False)
        Me.gbStep1.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        CType(Me.pbStep1Help1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clStep1NextStep, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbMagicWand, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        CType(Me.clPreviousStep, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clNextStep, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDatasetSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudReplicationFreqMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudChangeRatePerDayHrPerDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDailyRateOfChangePercent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudNetTransferSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcTimeIgnoringPacketlossDays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcTimeIgnoringPacketlossSeconds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcTimeIgnoringPacketlossMinutes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcTimeIgnoringPacketlossHours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcThroughputIgnoringPacketlossKBps, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcLinearCapacity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcCapacity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbStep3.ResumeLayout(False)
        Me.gbStep3.PerformLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudConvertedMBps, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudConvertedKBps, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudStartingBandwidthMbps, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbStep7.ResumeLayout(False)
        Me.gbStep7.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        CType(Me.clCopyToMyPortfolio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clNothingDiscardResults, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbStep6.ResumeLayout(False)
        Me.gbStep6.PerformLayout()
        CType(Me.TabControlAdv1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlAdv1.ResumeLayout(False)
        Me.Results.ResumeLayout(False)
        Me.Results.PerformLayout()
        CType(Me.gcThroughputWithPacketlossMBps, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcTimeWithPacketlossMinutes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcTimeWithPacketlossSeconds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcTimeWithPacketlossHours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcTimeWithPacketlossDays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcThroughputWithPacketlossKBps, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcThroughputIgnoringPacketlossMBps, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbStep4.ResumeLayout(False)
        Me.gbStep4.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudLatencyPacketLossMBps, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPacketLossPercent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudLatencyMBps, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudNetworkLatencymsec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudWindowSizeBytes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAvailableBandwidthPercent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudEffectiveMBps, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudEffectiveKBps, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbStep5.ResumeLayout(False)
        Me.gbStep5.PerformLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbStep2Help1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clCapacityDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clCapacityUp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbStep2.ResumeLayout(False)
        Me.gbStep2.PerformLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
