Partial Class frmSnapCalcWizard
    Inherits com.galdalor.pelnevan.synergy.pluginAPI.SynergyForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSnapCalcWizard))
        Dim Indicator3 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim InputValue1 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim Indicator4 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim InputValue2 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim Indicator6 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim InputValue4 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim Indicator5 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim InputValue3 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim Indicator7 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim InputValue5 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim LinearGauge2 As Dundas.Gauges.WinControl.LinearGauge = New Dundas.Gauges.WinControl.LinearGauge
        Dim LinearPointer2 As Dundas.Gauges.WinControl.LinearPointer = New Dundas.Gauges.WinControl.LinearPointer
        Dim LinearScale2 As Dundas.Gauges.WinControl.LinearScale = New Dundas.Gauges.WinControl.LinearScale
        Dim InputValue6 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim Indicator1 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim InputValue7 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        'GroupBox9
        '
        Me.GroupBox9.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.GroupBox9.Size = New System.Drawing.Size(472, 63)
        Me.GroupBox9.TabIndex = 57
        Me.GroupBox9.TabStop = False
        '
        'clPreviousStep
        '
        Me.clPreviousStep.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.clPreviousStep.ForeColor = System.Drawing.Color.White
        Me.clPreviousStep.Image = CType(resources.GetObject("clPreviousStep.Image"), System.Drawing.Image)
        Me.clPreviousStep.Location = New System.Drawing.Point(10, 0)
        Me.clPreviousStep.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.clPreviousStep.Name = "clPreviousStep"
        Me.clPreviousStep.Size = New System.Drawing.Size(159, 74)
        Me.clPreviousStep.TabIndex = 5
        Me.clPreviousStep.Text = "Previous Step"
        '
        'clNextStep
        '
        Me.clNextStep.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.clNextStep.ForeColor = System.Drawing.Color.White
        Me.clNextStep.Image = CType(resources.GetObject("clNextStep.Image"), System.Drawing.Image)
        Me.clNextStep.Location = New System.Drawing.Point(312, 0)
        Me.clNextStep.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.clNextStep.Name = "clNextStep"
        Me.clNextStep.Size = New System.Drawing.Size(136, 74)
        Me.clNextStep.TabIndex = 6
        Me.clNextStep.Text = "Next Step"
        Me.clNextStep.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(39, 204)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(83, 16)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Dataset Size"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label7.ForeColor = System.Drawing.Color.Silver
        Me.Label7.Location = New System.Drawing.Point(39, 252)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(97, 16)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Rate of Change"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label5.ForeColor = System.Drawing.Color.Silver
        Me.Label5.Location = New System.Drawing.Point(39, 228)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(137, 16)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Replication Frequency"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label6.ForeColor = System.Drawing.Color.Silver
        Me.Label6.Location = New System.Drawing.Point(39, 276)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(132, 16)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Change Rate per Day"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label9.ForeColor = System.Drawing.Color.Silver
        Me.Label9.Location = New System.Drawing.Point(297, 228)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(29, 16)
        Me.Label9.TabIndex = 48
        Me.Label9.Text = "min"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label10.ForeColor = System.Drawing.Color.Silver
        Me.Label10.Location = New System.Drawing.Point(297, 276)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(44, 16)
        Me.Label10.TabIndex = 49
        Me.Label10.Text = "hr/day"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label11.ForeColor = System.Drawing.Color.Silver
        Me.Label11.Location = New System.Drawing.Point(297, 252)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(45, 16)
        Me.Label11.TabIndex = 50
        Me.Label11.Text = "%/day"
        '
        'nudDatasetSize
        '
        Me.nudDatasetSize.DecimalPlaces = 2
        Me.nudDatasetSize.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudDatasetSize.Location = New System.Drawing.Point(187, 202)
        Me.nudDatasetSize.Margin = New System.Windows.Forms.Padding(2)
        Me.nudDatasetSize.Maximum = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.nudDatasetSize.Name = "nudDatasetSize"
        Me.nudDatasetSize.Size = New System.Drawing.Size(105, 21)
        Me.nudDatasetSize.TabIndex = 52
        Me.nudDatasetSize.Value = New Decimal(New Integer() {450, 0, 0, 0})
        '
        'nudReplicationFreqMin
        '
        Me.nudReplicationFreqMin.DecimalPlaces = 2
        Me.nudReplicationFreqMin.Enabled = False
        Me.nudReplicationFreqMin.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudReplicationFreqMin.Location = New System.Drawing.Point(187, 226)
        Me.nudReplicationFreqMin.Margin = New System.Windows.Forms.Padding(2)
        Me.nudReplicationFreqMin.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nudReplicationFreqMin.Name = "nudReplicationFreqMin"
        Me.nudReplicationFreqMin.Size = New System.Drawing.Size(105, 21)
        Me.nudReplicationFreqMin.TabIndex = 53
        '
        'nudChangeRatePerDayHrPerDay
        '
        Me.nudChangeRatePerDayHrPerDay.DecimalPlaces = 2
        Me.nudChangeRatePerDayHrPerDay.Enabled = False
        Me.nudChangeRatePerDayHrPerDay.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudChangeRatePerDayHrPerDay.Location = New System.Drawing.Point(187, 274)
        Me.nudChangeRatePerDayHrPerDay.Margin = New System.Windows.Forms.Padding(2)
        Me.nudChangeRatePerDayHrPerDay.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.nudChangeRatePerDayHrPerDay.Name = "nudChangeRatePerDayHrPerDay"
        Me.nudChangeRatePerDayHrPerDay.Size = New System.Drawing.Size(105, 21)
        Me.nudChangeRatePerDayHrPerDay.TabIndex = 53
        '
        'nudDailyRateOfChangePercent
        '
        Me.nudDailyRateOfChangePercent.DecimalPlaces = 2
        Me.nudDailyRateOfChangePercent.Enabled = False
        Me.nudDailyRateOfChangePercent.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudDailyRateOfChangePercent.Location = New System.Drawing.Point(187, 250)
        Me.nudDailyRateOfChangePercent.Margin = New System.Windows.Forms.Padding(2)
        Me.nudDailyRateOfChangePercent.Name = "nudDailyRateOfChangePercent"
        Me.nudDailyRateOfChangePercent.Size = New System.Drawing.Size(105, 21)
        Me.nudDailyRateOfChangePercent.TabIndex = 54
        '
        'lblTransferSizeUnitOfMeasure
        '
        Me.lblTransferSizeUnitOfMeasure.AutoSize = True
        Me.lblTransferSizeUnitOfMeasure.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblTransferSizeUnitOfMeasure.ForeColor = System.Drawing.Color.White
        Me.lblTransferSizeUnitOfMeasure.Location = New System.Drawing.Point(297, 368)
        Me.lblTransferSizeUnitOfMeasure.Name = "lblTransferSizeUnitOfMeasure"
        Me.lblTransferSizeUnitOfMeasure.Size = New System.Drawing.Size(28, 16)
        Me.lblTransferSizeUnitOfMeasure.TabIndex = 60
        Me.lblTransferSizeUnitOfMeasure.Text = "MB"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(39, 368)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(108, 16)
        Me.Label19.TabIndex = 52
        Me.Label19.Text = "Net Transfer Size"
        '
        'nudNetTransferSize
        '
        Me.nudNetTransferSize.DecimalPlaces = 2
        Me.nudNetTransferSize.Enabled = False
        Me.nudNetTransferSize.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudNetTransferSize.Location = New System.Drawing.Point(187, 366)
        Me.nudNetTransferSize.Margin = New System.Windows.Forms.Padding(2)
        Me.nudNetTransferSize.Maximum = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.nudNetTransferSize.Name = "nudNetTransferSize"
        Me.nudNetTransferSize.Size = New System.Drawing.Size(105, 21)
        Me.nudNetTransferSize.TabIndex = 55
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label39.ForeColor = System.Drawing.Color.White
        Me.Label39.Location = New System.Drawing.Point(365, 173)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(57, 16)
        Me.Label39.TabIndex = 71
        Me.Label39.Text = "seconds"
        '
        'gcTimeIgnoringPacketlossDays
        '
        Me.gcTimeIgnoringPacketlossDays.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.gcTimeIgnoringPacketlossDays.BackColor = System.Drawing.Color.CornflowerBlue
        Me.gcTimeIgnoringPacketlossDays.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.gcTimeIgnoringPacketlossDays.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.TopBottom
        Me.gcTimeIgnoringPacketlossDays.BackFrame.BorderWidth = 2
        Me.gcTimeIgnoringPacketlossDays.BackFrame.FrameColor = System.Drawing.Color.Gray
        Me.gcTimeIgnoringPacketlossDays.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        Me.gcTimeIgnoringPacketlossDays.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gcTimeIgnoringPacketlossDays.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.gcTimeIgnoringPacketlossDays.BackFrame.FrameWidth = 0.0!
        Me.gcTimeIgnoringPacketlossDays.InternalBackgroundPaint = False
        Me.gcTimeIgnoringPacketlossDays.Location = New System.Drawing.Point(153, 147)
        Me.gcTimeIgnoringPacketlossDays.Margin = New System.Windows.Forms.Padding(2)
        Me.gcTimeIgnoringPacketlossDays.Name = "gcTimeIgnoringPacketlossDays"
        Indicator3.BackColor = System.Drawing.Color.Transparent
        Indicator3.BackGradientEndColor = System.Drawing.Color.Gray
        Indicator3.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Indicator3.BorderColor = System.Drawing.Color.Black
        Indicator3.BorderWidth = 0
        Indicator3.DecimalColor = System.Drawing.Color.White
        Indicator3.Decimals = 0
        Indicator3.DigitColor = System.Drawing.Color.White
        Indicator3.Digits = 4
        Indicator3.IndicatorStyle = Dundas.Gauges.WinControl.NumericIndicatorStyle.LedStyle
        Indicator3.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Indicator3.Location.X = 0.0!
        Indicator3.Location.Y = 0.0!
        Indicator3.Name = "Indicator1"
        Indicator3.Parent = ""
        Indicator3.ShowDecimalPoint = True
        Indicator3.ShowLeadingZeros = False
        Indicator3.Size.Height = 99.0!
        Indicator3.Size.Width = 99.0!
        Indicator3.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.LedStyle
        Indicator3.Value = 0
        Me.gcTimeIgnoringPacketlossDays.NumericIndicators.Add(Indicator3)
        Me.gcTimeIgnoringPacketlossDays.Size = New System.Drawing.Size(86, 24)
        Me.gcTimeIgnoringPacketlossDays.TabIndex = 67
        InputValue1.Name = "Default"
        Me.gcTimeIgnoringPacketlossDays.Values.Add(InputValue1)
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.Location = New System.Drawing.Point(198, 173)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(36, 16)
        Me.Label30.TabIndex = 60
        Me.Label30.Text = "days"
        '
        'gcTimeIgnoringPacketlossSeconds
        '
        Me.gcTimeIgnoringPacketlossSeconds.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.gcTimeIgnoringPacketlossSeconds.BackColor = System.Drawing.Color.CornflowerBlue
        Me.gcTimeIgnoringPacketlossSeconds.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.gcTimeIgnoringPacketlossSeconds.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.TopBottom
        Me.gcTimeIgnoringPacketlossSeconds.BackFrame.BorderWidth = 2
        Me.gcTimeIgnoringPacketlossSeconds.BackFrame.FrameColor = System.Drawing.Color.Gray
        Me.gcTimeIgnoringPacketlossSeconds.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        Me.gcTimeIgnoringPacketlossSeconds.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gcTimeIgnoringPacketlossSeconds.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.gcTimeIgnoringPacketlossSeconds.BackFrame.FrameWidth = 0.0!
        Me.gcTimeIgnoringPacketlossSeconds.InternalBackgroundPaint = False
        Me.gcTimeIgnoringPacketlossSeconds.Location = New System.Drawing.Point(368, 147)
        Me.gcTimeIgnoringPacketlossSeconds.Margin = New System.Windows.Forms.Padding(2)
        Me.gcTimeIgnoringPacketlossSeconds.Name = "gcTimeIgnoringPacketlossSeconds"
        Indicator4.BackColor = System.Drawing.Color.Transparent
        Indicator4.BackGradientEndColor = System.Drawing.Color.Gray
        Indicator4.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Indicator4.BorderColor = System.Drawing.Color.Black
        Indicator4.BorderWidth = 0
        Indicator4.DecimalColor = System.Drawing.Color.White
        Indicator4.Decimals = 0
        Indicator4.DigitColor = System.Drawing.Color.White
        Indicator4.Digits = 2
        Indicator4.IndicatorStyle = Dundas.Gauges.WinControl.NumericIndicatorStyle.LedStyle
        Indicator4.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Indicator4.Location.X = 0.0!
        Indicator4.Location.Y = 0.0!
        Indicator4.Name = "Indicator1"
        Indicator4.Parent = ""
        Indicator4.ShowDecimalPoint = True
        Indicator4.ShowLeadingZeros = False
        Indicator4.Size.Height = 99.0!
        Indicator4.Size.Width = 99.0!
        Indicator4.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.LedStyle
        Indicator4.Value = 0
        Me.gcTimeIgnoringPacketlossSeconds.NumericIndicators.Add(Indicator4)
        Me.gcTimeIgnoringPacketlossSeconds.Size = New System.Drawing.Size(48, 24)
        Me.gcTimeIgnoringPacketlossSeconds.TabIndex = 56
        InputValue2.Name = "Default"
        Me.gcTimeIgnoringPacketlossSeconds.Values.Add(InputValue2)
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.Location = New System.Drawing.Point(391, 60)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(40, 16)
        Me.Label31.TabIndex = 59
        Me.Label31.Text = "KBps"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(254, 173)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(40, 16)
        Me.Label29.TabIndex = 61
        Me.Label29.Text = "hours"
        '
        'gcTimeIgnoringPacketlossMinutes
        '
        Me.gcTimeIgnoringPacketlossMinutes.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.gcTimeIgnoringPacketlossMinutes.BackColor = System.Drawing.Color.CornflowerBlue
        Me.gcTimeIgnoringPacketlossMinutes.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.gcTimeIgnoringPacketlossMinutes.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.TopBottom
        Me.gcTimeIgnoringPacketlossMinutes.BackFrame.BorderWidth = 2
        Me.gcTimeIgnoringPacketlossMinutes.BackFrame.FrameColor = System.Drawing.Color.Gray
        Me.gcTimeIgnoringPacketlossMinutes.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        Me.gcTimeIgnoringPacketlossMinutes.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gcTimeIgnoringPacketlossMinutes.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.gcTimeIgnoringPacketlossMinutes.BackFrame.FrameWidth = 0.0!
        Me.gcTimeIgnoringPacketlossMinutes.InternalBackgroundPaint = False
        Me.gcTimeIgnoringPacketlossMinutes.Location = New System.Drawing.Point(309, 147)
        Me.gcTimeIgnoringPacketlossMinutes.Margin = New System.Windows.Forms.Padding(2)
        Me.gcTimeIgnoringPacketlossMinutes.Name = "gcTimeIgnoringPacketlossMinutes"
        Indicator5.BackColor = System.Drawing.Color.Transparent
        Indicator5.BackGradientEndColor = System.Drawing.Color.Gray
        Indicator5.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Indicator5.BorderColor = System.Drawing.Color.Black
        Indicator5.BorderWidth = 0
        Indicator5.DecimalColor = System.Drawing.Color.White
        Indicator5.Decimals = 0
        Indicator5.DigitColor = System.Drawing.Color.White
        Indicator5.Digits = 2
        Indicator5.IndicatorStyle = Dundas.Gauges.WinControl.NumericIndicatorStyle.LedStyle
        Indicator5.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Indicator5.Location.X = 0.0!
        Indicator5.Location.Y = 0.0!
        Indicator5.Name = "Indicator1"
        Indicator5.Parent = ""
        Indicator5.ShowDecimalPoint = True
        Indicator5.ShowLeadingZeros = False
        Indicator5.Size.Height = 99.0!
        Indicator5.Size.Width = 99.0!
        Indicator5.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.LedStyle
        Indicator5.Value = 0
        Me.gcTimeIgnoringPacketlossMinutes.NumericIndicators.Add(Indicator5)
        Me.gcTimeIgnoringPacketlossMinutes.Size = New System.Drawing.Size(48, 24)
        Me.gcTimeIgnoringPacketlossMinutes.TabIndex = 57
        InputValue3.Name = "Default"
        Me.gcTimeIgnoringPacketlossMinutes.Values.Add(InputValue3)
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label35.ForeColor = System.Drawing.Color.White
        Me.Label35.Location = New System.Drawing.Point(24, 59)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(122, 16)
        Me.Label35.TabIndex = 51
        Me.Label35.Text = "Transfer Throughput"
        '
        'gcTimeIgnoringPacketlossHours
        '
        Me.gcTimeIgnoringPacketlossHours.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.gcTimeIgnoringPacketlossHours.BackColor = System.Drawing.Color.CornflowerBlue
        Me.gcTimeIgnoringPacketlossHours.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.gcTimeIgnoringPacketlossHours.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.TopBottom
        Me.gcTimeIgnoringPacketlossHours.BackFrame.BorderWidth = 2
        Me.gcTimeIgnoringPacketlossHours.BackFrame.FrameColor = System.Drawing.Color.Gray
        Me.gcTimeIgnoringPacketlossHours.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        Me.gcTimeIgnoringPacketlossHours.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gcTimeIgnoringPacketlossHours.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.gcTimeIgnoringPacketlossHours.BackFrame.FrameWidth = 0.0!
        Me.gcTimeIgnoringPacketlossHours.InternalBackgroundPaint = False
        Me.gcTimeIgnoringPacketlossHours.Location = New System.Drawing.Point(250, 147)
        Me.gcTimeIgnoringPacketlossHours.Margin = New System.Windows.Forms.Padding(2)
        Me.gcTimeIgnoringPacketlossHours.Name = "gcTimeIgnoringPacketlossHours"
        Indicator6.BackColor = System.Drawing.Color.Transparent
        Indicator6.BackGradientEndColor = System.Drawing.Color.Gray
        Indicator6.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Indicator6.BorderColor = System.Drawing.Color.Black
        Indicator6.BorderWidth = 0
        Indicator6.DecimalColor = System.Drawing.Color.White
        Indicator6.Decimals = 0
        Indicator6.DigitColor = System.Drawing.Color.White
        Indicator6.Digits = 2
        Indicator6.IndicatorStyle = Dundas.Gauges.WinControl.NumericIndicatorStyle.LedStyle
        Indicator6.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Indicator6.Location.X = 0.0!
        Indicator6.Location.Y = 0.0!
        Indicator6.Name = "Indicator1"
        Indicator6.Parent = ""
        Indicator6.ShowDecimalPoint = True
        Indicator6.ShowLeadingZeros = False
        Indicator6.Size.Height = 99.0!
        Indicator6.Size.Width = 99.0!
        Indicator6.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.LedStyle
        Indicator6.Value = 0
        Me.gcTimeIgnoringPacketlossHours.NumericIndicators.Add(Indicator6)
        Me.gcTimeIgnoringPacketlossHours.Size = New System.Drawing.Size(48, 24)
        Me.gcTimeIgnoringPacketlossHours.TabIndex = 58
        InputValue4.Name = "Default"
        Me.gcTimeIgnoringPacketlossHours.Values.Add(InputValue4)
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Location = New System.Drawing.Point(316, 173)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(36, 16)
        Me.Label28.TabIndex = 62
        Me.Label28.Text = "mins"
        '
        'gcThroughputIgnoringPacketlossKBps
        '
        Me.gcThroughputIgnoringPacketlossKBps.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.gcThroughputIgnoringPacketlossKBps.BackColor = System.Drawing.Color.CornflowerBlue
        Me.gcThroughputIgnoringPacketlossKBps.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.gcThroughputIgnoringPacketlossKBps.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.TopBottom
        Me.gcThroughputIgnoringPacketlossKBps.BackFrame.BorderWidth = 2
        Me.gcThroughputIgnoringPacketlossKBps.BackFrame.FrameColor = System.Drawing.Color.Gray
        Me.gcThroughputIgnoringPacketlossKBps.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        Me.gcThroughputIgnoringPacketlossKBps.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gcThroughputIgnoringPacketlossKBps.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.gcThroughputIgnoringPacketlossKBps.BackFrame.FrameWidth = 0.0!
        Me.gcThroughputIgnoringPacketlossKBps.InternalBackgroundPaint = False
        Me.gcThroughputIgnoringPacketlossKBps.Location = New System.Drawing.Point(153, 49)
        Me.gcThroughputIgnoringPacketlossKBps.Margin = New System.Windows.Forms.Padding(2)
        Me.gcThroughputIgnoringPacketlossKBps.Name = "gcThroughputIgnoringPacketlossKBps"
        Indicator7.BackColor = System.Drawing.Color.Transparent
        Indicator7.BackGradientEndColor = System.Drawing.Color.Gray
        Indicator7.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Indicator7.BorderColor = System.Drawing.Color.Black
        Indicator7.BorderWidth = 0
        Indicator7.DecimalColor = System.Drawing.Color.White
        Indicator7.Decimals = 2
        Indicator7.DigitColor = System.Drawing.Color.White
        Indicator7.Digits = 10
        Indicator7.FormatString = "N"
        Indicator7.IndicatorStyle = Dundas.Gauges.WinControl.NumericIndicatorStyle.LedStyle
        Indicator7.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Indicator7.Location.X = 0.0!
        Indicator7.Location.Y = 0.0!
        Indicator7.Name = "Indicator1"
        Indicator7.Parent = ""
        Indicator7.ShowDecimalPoint = True
        Indicator7.ShowLeadingZeros = False
        Indicator7.Size.Height = 99.0!
        Indicator7.Size.Width = 99.0!
        Indicator7.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.LedStyle
        Indicator7.Value = 0
        Me.gcThroughputIgnoringPacketlossKBps.NumericIndicators.Add(Indicator7)
        Me.gcThroughputIgnoringPacketlossKBps.Size = New System.Drawing.Size(233, 35)
        Me.gcThroughputIgnoringPacketlossKBps.TabIndex = 55
        InputValue5.Name = "Default"
        Me.gcThroughputIgnoringPacketlossKBps.Values.Add(InputValue5)
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.ForeColor = System.Drawing.Color.White
        Me.Label63.Location = New System.Drawing.Point(9, 499)
        Me.Label63.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(168, 13)
        Me.Label63.TabIndex = 46
        Me.Label63.Text = "* Numbers represented in Base 10"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.White
        Me.Label64.Location = New System.Drawing.Point(391, 184)
        Me.Label64.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(50, 24)
        Me.Label64.TabIndex = 34
        Me.Label64.Text = "TB *"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.White
        Me.Label65.Location = New System.Drawing.Point(9, 22)
        Me.Label65.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(48, 16)
        Me.Label65.TabIndex = 0
        Me.Label65.Text = "Step 2"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.ForeColor = System.Drawing.Color.White
        Me.Label66.Location = New System.Drawing.Point(6, 73)
        Me.Label66.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(221, 13)
        Me.Label66.TabIndex = 2
        Me.Label66.Text = "How much net usable capacity do you need?"
        '
        'gcLinearCapacity
        '
        Me.gcLinearCapacity.BackColor = System.Drawing.Color.CornflowerBlue
        Me.gcLinearCapacity.BackFrame.BackColor = System.Drawing.Color.Gold
        Me.gcLinearCapacity.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gcLinearCapacity.BackFrame.FrameColor = System.Drawing.Color.DimGray
        Me.gcLinearCapacity.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        Me.gcLinearCapacity.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gcLinearCapacity.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        Me.gcLinearCapacity.BackFrame.FrameWidth = 2.0!
        Me.gcLinearCapacity.InternalBackgroundPaint = False
        LinearGauge2.BackFrame.BackColor = System.Drawing.Color.White
        LinearGauge2.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        LinearGauge2.BackFrame.FrameColor = System.Drawing.Color.DimGray
        LinearGauge2.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        LinearGauge2.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        LinearGauge2.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        LinearGauge2.BackFrame.FrameWidth = 4.0!
        LinearGauge2.Location.X = 0.0!
        LinearGauge2.Location.Y = 0.0!
        LinearGauge2.Name = "GalleryGauge"
        LinearGauge2.Orientation = Dundas.Gauges.WinControl.GaugeOrientation.Auto
        LinearPointer2.FillColor = System.Drawing.Color.GreenYellow
        LinearPointer2.FillGradientType = Dundas.Gauges.WinControl.GradientType.None
        LinearPointer2.Name = "Default"
        LinearPointer2.ThermometerBackColor = System.Drawing.Color.Empty
        LinearPointer2.ThermometerBackGradientEndColor = System.Drawing.Color.Empty
        LinearGauge2.Pointers.Add(LinearPointer2)
        LinearScale2.BorderWidth = 1
        LinearScale2.FillColor = System.Drawing.Color.Black
        LinearScale2.FillGradientEndColor = System.Drawing.Color.Black
        LinearScale2.Interval = 100
        LinearScale2.MajorTickMark.BorderWidth = 0
        LinearScale2.MajorTickMark.FillColor = System.Drawing.Color.Black
        LinearScale2.MajorTickMark.Width = 2.0!
        LinearScale2.Maximum = 1000
        LinearScale2.MinorTickMark.BorderWidth = 0
        LinearScale2.MinorTickMark.FillColor = System.Drawing.Color.Black
        LinearScale2.MinorTickMark.Width = 2.0!
        LinearScale2.Name = "Default"
        LinearScale2.Width = 3.0!
        LinearGauge2.Scales.Add(LinearScale2)
        LinearGauge2.Size.Height = 100.0!
        LinearGauge2.Size.Width = 100.0!
        Me.gcLinearCapacity.LinearGauges.Add(LinearGauge2)
        Me.gcLinearCapacity.Location = New System.Drawing.Point(10, 251)
        Me.gcLinearCapacity.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.gcLinearCapacity.Name = "gcLinearCapacity"
        Me.gcLinearCapacity.Size = New System.Drawing.Size(449, 140)
        Me.gcLinearCapacity.TabIndex = 31
        InputValue6.Name = "Default"
        Me.gcLinearCapacity.Values.Add(InputValue6)
        '
        'gcCapacity
        '
        Me.gcCapacity.BackColor = System.Drawing.Color.CornflowerBlue
        Me.gcCapacity.BackFrame.BackColor = System.Drawing.Color.Black
        Me.gcCapacity.BackFrame.BackGradientEndColor = System.Drawing.Color.White
        Me.gcCapacity.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gcCapacity.BackFrame.BorderColor = System.Drawing.Color.Gainsboro
        Me.gcCapacity.BackFrame.BorderWidth = 2
        Me.gcCapacity.BackFrame.FrameColor = System.Drawing.Color.DarkGray
        Me.gcCapacity.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gcCapacity.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gcCapacity.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.gcCapacity.BackFrame.FrameWidth = 0.0!
        Me.gcCapacity.InternalBackgroundPaint = False
        Me.gcCapacity.Location = New System.Drawing.Point(10, 119)
        Me.gcCapacity.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.gcCapacity.Name = "gcCapacity"
        Indicator1.BackColor = System.Drawing.Color.Transparent
        Indicator1.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Indicator1.BorderColor = System.Drawing.Color.Gainsboro
        Indicator1.BorderWidth = 0
        Indicator1.DecimalColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Indicator1.Decimals = 0
        Indicator1.DigitColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Indicator1.Digits = 4
        Indicator1.IndicatorStyle = Dundas.Gauges.WinControl.NumericIndicatorStyle.LedStyle
        Indicator1.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Indicator1.Location.X = 0.0!
        Indicator1.Location.Y = 0.0!
        Indicator1.Name = "Indicator1"
        Indicator1.Parent = ""
        Indicator1.ShowDecimalPoint = True
        Indicator1.ShowLeadingZeros = False
        Indicator1.Size.Height = 99.0!
        Indicator1.Size.Width = 99.0!
        Indicator1.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.LedStyle
        Indicator1.Value = 0
        Me.gcCapacity.NumericIndicators.Add(Indicator1)
        Me.gcCapacity.Size = New System.Drawing.Size(371, 112)
        Me.gcCapacity.TabIndex = 30
        InputValue7.Name = "Default"
        Me.gcCapacity.Values.Add(InputValue7)
        '
        'gbStep3
        '
        Me.gbStep3.Controls.Add(Me.PictureBox8)
        Me.gbStep3.Controls.Add(Me.PictureBox7)
        Me.gbStep3.Controls.Add(Me.Label26)
        Me.gbStep3.Controls.Add(Me.tbBandwidthTypeDescription)
        Me.gbStep3.Controls.Add(Me.Label22)
        Me.gbStep3.Controls.Add(Me.nudConvertedMBps)
        Me.gbStep3.Controls.Add(Me.Label15)
        Me.gbStep3.Controls.Add(Me.nudConvertedKBps)
        Me.gbStep3.Controls.Add(Me.Label17)
        Me.gbStep3.Controls.Add(Me.Label67)
        Me.gbStep3.Controls.Add(Me.cbDefinedBandwidthLookUp)
        Me.gbStep3.Controls.Add(Me.Label14)
        Me.gbStep3.Controls.Add(Me.cbDefinedBandwidth)
        Me.gbStep3.Controls.Add(Me.rbDefinedBandwidthType)
        Me.gbStep3.Controls.Add(Me.rbCustomBandwidthType)
        Me.gbStep3.Controls.Add(Me.nudStartingBandwidthMbps)
        Me.gbStep3.Controls.Add(Me.Label13)
        Me.gbStep3.Controls.Add(Me.Label69)
        Me.gbStep3.Controls.Add(Me.Label70)
        Me.gbStep3.Controls.Add(Me.ShapeContainer2)
        Me.gbStep3.Location = New System.Drawing.Point(1464, 105)
        Me.gbStep3.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.gbStep3.Name = "gbStep3"
        Me.gbStep3.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.gbStep3.Size = New System.Drawing.Size(472, 526)
        Me.gbStep3.TabIndex = 58
        Me.gbStep3.TabStop = False
        Me.gbStep3.Visible = False
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(432, 221)
        Me.PictureBox8.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox8.TabIndex = 104
        Me.PictureBox8.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(432, 104)
        Me.PictureBox7.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox7.TabIndex = 99
        Me.PictureBox7.TabStop = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Location = New System.Drawing.Point(10, 356)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(73, 16)
        Me.Label26.TabIndex = 93
        Me.Label26.Text = "Description"
        '
        'tbBandwidthTypeDescription
        '
        Me.tbBandwidthTypeDescription.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.tbBandwidthTypeDescription.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.tbBandwidthTypeDescription.ForeColor = System.Drawing.Color.White
        Me.tbBandwidthTypeDescription.Location = New System.Drawing.Point(28, 380)
        Me.tbBandwidthTypeDescription.Multiline = True
        Me.tbBandwidthTypeDescription.Name = "tbBandwidthTypeDescription"
        Me.tbBandwidthTypeDescription.OverflowIndicatorToolTipText = Nothing
        Me.tbBandwidthTypeDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbBandwidthTypeDescription.Size = New System.Drawing.Size(420, 122)
        Me.tbBandwidthTypeDescription.TabIndex = 94
        Me.tbBandwidthTypeDescription.Text = "TextBoxExt1"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(293, 221)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(106, 16)
        Me.Label22.TabIndex = 102
        Me.Label22.Text = "Converted Speed"
        '
        'nudConvertedMBps
        '
        Me.nudConvertedMBps.DecimalPlaces = 2
        Me.nudConvertedMBps.Enabled = False
        Me.nudConvertedMBps.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.nudConvertedMBps.Location = New System.Drawing.Point(296, 275)
        Me.nudConvertedMBps.Margin = New System.Windows.Forms.Padding(2)
        Me.nudConvertedMBps.Maximum = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.nudConvertedMBps.Name = "nudConvertedMBps"
        Me.nudConvertedMBps.Size = New System.Drawing.Size(105, 22)
        Me.nudConvertedMBps.TabIndex = 100
        Me.nudConvertedMBps.ThousandsSeparator = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(406, 277)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(42, 16)
        Me.Label15.TabIndex = 99
        Me.Label15.Text = "MBps"
        '
        'nudConvertedKBps
        '
        Me.nudConvertedKBps.DecimalPlaces = 2
        Me.nudConvertedKBps.Enabled = False
        Me.nudConvertedKBps.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.nudConvertedKBps.Location = New System.Drawing.Point(296, 245)
        Me.nudConvertedKBps.Margin = New System.Windows.Forms.Padding(2)
        Me.nudConvertedKBps.Maximum = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.nudConvertedKBps.Name = "nudConvertedKBps"
        Me.nudConvertedKBps.Size = New System.Drawing.Size(105, 22)
        Me.nudConvertedKBps.TabIndex = 98
        Me.nudConvertedKBps.ThousandsSeparator = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(406, 247)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(40, 16)
        Me.Label17.TabIndex = 97
        Me.Label17.Text = "KBps"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label67.ForeColor = System.Drawing.Color.White
        Me.Label67.Location = New System.Drawing.Point(9, 104)
        Me.Label67.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(235, 16)
        Me.Label67.TabIndex = 95
        Me.Label67.Text = "Specify Transfer Speed (Bandwidth) (R)"
        '
        'cbDefinedBandwidthLookUp
        '
        Me.cbDefinedBandwidthLookUp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDefinedBandwidthLookUp.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbDefinedBandwidthLookUp.FormattingEnabled = True
        Me.cbDefinedBandwidthLookUp.Location = New System.Drawing.Point(172, 127)
        Me.cbDefinedBandwidthLookUp.Name = "cbDefinedBandwidthLookUp"
        Me.cbDefinedBandwidthLookUp.Size = New System.Drawing.Size(216, 24)
        Me.cbDefinedBandwidthLookUp.TabIndex = 89
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(25, 221)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(156, 16)
        Me.Label14.TabIndex = 82
        Me.Label14.Text = "Maximum Transfer Speed"
        '
        'cbDefinedBandwidth
        '
        Me.cbDefinedBandwidth.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cbDefinedBandwidth.FormattingEnabled = True
        Me.cbDefinedBandwidth.Location = New System.Drawing.Point(229, 130)
        Me.cbDefinedBandwidth.Name = "cbDefinedBandwidth"
        Me.cbDefinedBandwidth.Size = New System.Drawing.Size(204, 24)
        Me.cbDefinedBandwidth.TabIndex = 88
        Me.cbDefinedBandwidth.Visible = False
        '
        'rbDefinedBandwidthType
        '
        Me.rbDefinedBandwidthType.AutoSize = True
        Me.rbDefinedBandwidthType.Checked = True
        Me.rbDefinedBandwidthType.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.rbDefinedBandwidthType.ForeColor = System.Drawing.Color.White
        Me.rbDefinedBandwidthType.Location = New System.Drawing.Point(27, 128)
        Me.rbDefinedBandwidthType.Name = "rbDefinedBandwidthType"
        Me.rbDefinedBandwidthType.Size = New System.Drawing.Size(100, 20)
        Me.rbDefinedBandwidthType.TabIndex = 87
        Me.rbDefinedBandwidthType.TabStop = True
        Me.rbDefinedBandwidthType.Text = "Defined Type"
        Me.rbDefinedBandwidthType.UseVisualStyleBackColor = True
        '
        'rbCustomBandwidthType
        '
        Me.rbCustomBandwidthType.AutoSize = True
        Me.rbCustomBandwidthType.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.rbCustomBandwidthType.ForeColor = System.Drawing.Color.White
        Me.rbCustomBandwidthType.Location = New System.Drawing.Point(27, 161)
        Me.rbCustomBandwidthType.Name = "rbCustomBandwidthType"
        Me.rbCustomBandwidthType.Size = New System.Drawing.Size(102, 20)
        Me.rbCustomBandwidthType.TabIndex = 86
        Me.rbCustomBandwidthType.Text = "Custom Type"
        Me.rbCustomBandwidthType.UseVisualStyleBackColor = True
        '
        'nudStartingBandwidthMbps
        '
        Me.nudStartingBandwidthMbps.DecimalPlaces = 2
        Me.nudStartingBandwidthMbps.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.nudStartingBandwidthMbps.Location = New System.Drawing.Point(28, 245)
        Me.nudStartingBandwidthMbps.Margin = New System.Windows.Forms.Padding(2)
        Me.nudStartingBandwidthMbps.Maximum = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.nudStartingBandwidthMbps.Name = "nudStartingBandwidthMbps"
        Me.nudStartingBandwidthMbps.Size = New System.Drawing.Size(105, 22)
        Me.nudStartingBandwidthMbps.TabIndex = 85
        Me.nudStartingBandwidthMbps.ThousandsSeparator = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(138, 247)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(40, 16)
        Me.Label13.TabIndex = 83
        Me.Label13.Text = "Mbps"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.White
        Me.Label69.Location = New System.Drawing.Point(9, 22)
        Me.Label69.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(48, 16)
        Me.Label69.TabIndex = 0
        Me.Label69.Text = "Step 3"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Label70.ForeColor = System.Drawing.Color.White
        Me.Label70.Location = New System.Drawing.Point(10, 73)
        Me.Label70.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(238, 16)
        Me.Label70.TabIndex = 2
        Me.Label70.Text = "What type of network will you be using?"
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(5, 16)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape13, Me.LineShape12, Me.LineShape11, Me.LineShape10, Me.LineShape9, Me.LineShape7, Me.LineShape6})
        Me.ShapeContainer2.Size = New System.Drawing.Size(462, 506)
        Me.ShapeContainer2.TabIndex = 101
        Me.ShapeContainer2.TabStop = False
        '
        'LineShape13
        '
        Me.LineShape13.BorderColor = System.Drawing.Color.PaleGoldenrod
        Me.LineShape13.BorderWidth = 5
        Me.LineShape13.Name = "LineShape13"
        Me.LineShape13.X1 = 285
        Me.LineShape13.X2 = 272
        Me.LineShape13.Y1 = 239
        Me.LineShape13.Y2 = 247
        '
        'LineShape12
        '
        Me.LineShape12.BorderColor = System.Drawing.Color.PaleGoldenrod
        Me.LineShape12.BorderWidth = 5
        Me.LineShape12.Name = "LineShape12"
        Me.LineShape12.X1 = 272
        Me.LineShape12.X2 = 286
        Me.LineShape12.Y1 = 230
        Me.LineShape12.Y2 = 240
        '
        'LineShape11
        '
        Me.LineShape11.BorderColor = System.Drawing.Color.PaleGoldenrod
        Me.LineShape11.BorderWidth = 5
        Me.LineShape11.Name = "LineShape11"
        Me.LineShape11.X1 = 200
        Me.LineShape11.X2 = 282
        Me.LineShape11.Y1 = 239
        Me.LineShape11.Y2 = 239
        '
        'LineShape10
        '
        Me.LineShape10.BorderColor = System.Drawing.Color.PaleGoldenrod
        Me.LineShape10.BorderWidth = 5
        Me.LineShape10.Name = "LineShape10"
        Me.LineShape10.X1 = 263
        Me.LineShape10.X2 = 263
        Me.LineShape10.Y1 = 238

    End Sub
End Class
