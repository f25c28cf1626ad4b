<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEnterNumber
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEnterNumber))
        Dim Indicator1 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim IndicatorinputValue1 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Me.bt7 = New System.Windows.Forms.CheckBox
        Me.bt8 = New System.Windows.Forms.CheckBox
        Me.bt9 = New System.Windows.Forms.CheckBox
        Me.bt4 = New System.Windows.Forms.CheckBox
        Me.bt5 = New System.Windows.Forms.CheckBox
        Me.bt6 = New System.Windows.Forms.CheckBox
        Me.bt1 = New System.Windows.Forms.CheckBox
        Me.bt2 = New System.Windows.Forms.CheckBox
        Me.bt3 = New System.Windows.Forms.CheckBox
        Me.bt0 = New System.Windows.Forms.CheckBox
        Me.btDecimal = New System.Windows.Forms.CheckBox
        Me.btPlus = New System.Windows.Forms.CheckBox
        Me.btMinus = New System.Windows.Forms.CheckBox
        Me.btMultiply = New System.Windows.Forms.CheckBox
        Me.btDivide = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblFinalNumber = New System.Windows.Forms.Label()
        Me.pbNumberRangeWarning = New System.Windows.Forms.PictureBox()
        Me.btOK = New System.Windows.Forms.CheckBox()
        Me.clClear = New ICreate.Controls.Bars.CommandLink()
        Me.btEquals = New System.Windows.Forms.CheckBox()
        Me.btBackSpace = New System.Windows.Forms.CheckBox()
        Me.gcNumber = New Dundas.Gauges.WinControl.GaugeContainer()
        Me.ButtonBar1 = New ICreate.Controls.Bars.ButtonBar()
        Me.bbCancel = New ICreate.Controls.Bars.ButtonBarButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblEnterNumber = New System.Windows.Forms.Label()
        Me.lblNumberFloor = New System.Windows.Forms.Label()
        Me.lblNumberCeiling = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        CType(Me.pbNumberRangeWarning, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clClear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'bt7
        '
        Me.bt7.Appearance = System.Windows.Forms.Appearance.Button
        Me.bt7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt7.Location = New System.Drawing.Point(21, 66)
        Me.bt7.Margin = New System.Windows.Forms.Padding(4)
        Me.bt7.Name = "bt7"
        Me.bt7.Size = New System.Drawing.Size(45, 36)
        Me.bt7.TabIndex = 0
        Me.bt7.TabStop = False
        Me.bt7.Text = "7"
        Me.bt7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.bt7.UseVisualStyleBackColor = True
        '
        'bt8
        '
        Me.bt8.Appearance = System.Windows.Forms.Appearance.Button
        Me.bt8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt8.Location = New System.Drawing.Point(75, 66)
        Me.bt8.Margin = New System.Windows.Forms.Padding(4)
        Me.bt8.Name = "bt8"
        Me.bt8.Size = New System.Drawing.Size(45, 36)
        Me.bt8.TabIndex = 1
        Me.bt8.TabStop = False
        Me.bt8.Text = "8"
        Me.bt8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.bt8.UseVisualStyleBackColor = True
        '
        'bt9
        '
        Me.bt9.Appearance = System.Windows.Forms.Appearance.Button
        Me.bt9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt9.Location = New System.Drawing.Point(128, 66)
        Me.bt9.Margin = New System.Windows.Forms.Padding(4)
        Me.bt9.Name = "bt9"
        Me.bt9.Size = New System.Drawing.Size(45, 36)
        Me.bt9.TabIndex = 2
        Me.bt9.TabStop = False
        Me.bt9.Text = "9"
        Me.bt9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.bt9.UseVisualStyleBackColor = True
        '
        'bt4
        '
        Me.bt4.Appearance = System.Windows.Forms.Appearance.Button
        Me.bt4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt4.Location = New System.Drawing.Point(21, 110)
        Me.bt4.Margin = New System.Windows.Forms.Padding(4)
        Me.bt4.Name = "bt4"
        Me.bt4.Size = New System.Drawing.Size(45, 36)
        Me.bt4.TabIndex = 3
        Me.bt4.TabStop = False
        Me.bt4.Text = "4"
        Me.bt4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.bt4.UseVisualStyleBackColor = True
        '
        'bt5
        '
        Me.bt5.Appearance = System.Windows.Forms.Appearance.Button
        Me.bt5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt5.Location = New System.Drawing.Point(75, 110)
        Me.bt5.Margin = New System.Windows.Forms.Padding(4)
        Me.bt5.Name = "bt5"
        Me.bt5.Size = New System.Drawing.Size(45, 36)
        Me.bt5.TabIndex = 4
        Me.bt5.TabStop = False
        Me.bt5.Text = "5"
        Me.bt5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.bt5.UseVisualStyleBackColor = True
        '
        'bt6
        '
        Me.bt6.Appearance = System.Windows.Forms.Appearance.Button
        Me.bt6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt6.Location = New System.Drawing.Point(128, 110)
        Me.bt6.Margin = New System.Windows.Forms.Padding(4)
        Me.bt6.Name = "bt6"
        Me.bt6.Size = New System.Drawing.Size(45, 36)
        Me.bt6.TabIndex = 5
        Me.bt6.TabStop = False
        Me.bt6.Text = "6"
        Me.bt6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.bt6.UseVisualStyleBackColor = True
        '
        'bt1
        '
        Me.bt1.Appearance = System.Windows.Forms.Appearance.Button
        Me.bt1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt1.Location = New System.Drawing.Point(21, 153)
        Me.bt1.Margin = New System.Windows.Forms.Padding(4)
        Me.bt1.Name = "bt1"
        Me.bt1.Size = New System.Drawing.Size(45, 36)
        Me.bt1.TabIndex = 6
        Me.bt1.TabStop = False
        Me.bt1.Text = "1"
        Me.bt1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.bt1.UseVisualStyleBackColor = True
        '
        'bt2
        '
        Me.bt2.Appearance = System.Windows.Forms.Appearance.Button
        Me.bt2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt2.Location = New System.Drawing.Point(75, 153)
        Me.bt2.Margin = New System.Windows.Forms.Padding(4)
        Me.bt2.Name = "bt2"
        Me.bt2.Size = New System.Drawing.Size(45, 36)
        Me.bt2.TabIndex = 7
        Me.bt2.TabStop = False
        Me.bt2.Text = "2"
        Me.bt2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.bt2.UseVisualStyleBackColor = True
        '
        'bt3
        '
        Me.bt3.Appearance = System.Windows.Forms.Appearance.Button
        Me.bt3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt3.Location = New System.Drawing.Point(128, 153)
        Me.bt3.Margin = New System.Windows.Forms.Padding(4)
        Me.bt3.Name = "bt3"
        Me.bt3.Size = New System.Drawing.Size(45, 36)
        Me.bt3.TabIndex = 8
        Me.bt3.TabStop = False
        Me.bt3.Text = "3"
        Me.bt3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.bt3.UseVisualStyleBackColor = True
        '
        'bt0
        '
        Me.bt0.Appearance = System.Windows.Forms.Appearance.Button
        Me.bt0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt0.Location = New System.Drawing.Point(21, 196)
        Me.bt0.Margin = New System.Windows.Forms.Padding(4)
        Me.bt0.Name = "bt0"
        Me.bt0.Size = New System.Drawing.Size(99, 36)
        Me.bt0.TabIndex = 9
        Me.bt0.TabStop = False
        Me.bt0.Text = "0"
        Me.bt0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.bt0.UseVisualStyleBackColor = True
        '
        'btDecimal
        '
        Me.btDecimal.Appearance = System.Windows.Forms.Appearance.Button
        Me.btDecimal.Enabled = False
        Me.btDecimal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btDecimal.Location = New System.Drawing.Point(128, 196)
        Me.btDecimal.Margin = New System.Windows.Forms.Padding(4)
        Me.btDecimal.Name = "btDecimal"
        Me.btDecimal.Size = New System.Drawing.Size(45, 36)
        Me.btDecimal.TabIndex = 10
        Me.btDecimal.TabStop = False
        Me.btDecimal.Text = "."
        Me.btDecimal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btDecimal.UseVisualStyleBackColor = True
        '
        'btPlus
        '
        Me.btPlus.Appearance = System.Windows.Forms.Appearance.Button
        Me.btPlus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btPlus.Image = CType(resources.GetObject("btPlus.Image"), System.Drawing.Image)
        Me.btPlus.Location = New System.Drawing.Point(181, 196)
        Me.btPlus.Margin = New System.Windows.Forms.Padding(4)
        Me.btPlus.Name = "btPlus"
        Me.btPlus.Size = New System.Drawing.Size(45, 36)
        Me.btPlus.TabIndex = 11
        Me.btPlus.TabStop = False
        Me.btPlus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btPlus.UseVisualStyleBackColor = True
        '
        'btMinus
        '
        Me.btMinus.Appearance = System.Windows.Forms.Appearance.Button
        Me.btMinus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btMinus.Image = CType(resources.GetObject("btMinus.Image"), System.Drawing.Image)
        Me.btMinus.Location = New System.Drawing.Point(181, 153)
        Me.btMinus.Margin = New System.Windows.Forms.Padding(4)
        Me.btMinus.Name = "btMinus"
        Me.btMinus.Size = New System.Drawing.Size(45, 36)
        Me.btMinus.TabIndex = 15
        Me.btMinus.TabStop = False
        Me.btMinus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btMinus.UseVisualStyleBackColor = True
        '
        'btMultiply
        '
        Me.btMultiply.Appearance = System.Windows.Forms.Appearance.Button
        Me.btMultiply.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btMultiply.Location = New System.Drawing.Point(181, 110)
        Me.btMultiply.Margin = New System.Windows.Forms.Padding(4)
        Me.btMultiply.Name = "btMultiply"
        Me.btMultiply.Size = New System.Drawing.Size(45, 36)
        Me.btMultiply.TabIndex = 14
        Me.btMultiply.TabStop = False
        Me.btMultiply.Text = "*"
        Me.btMultiply.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btMultiply.UseVisualStyleBackColor = True
        '
        'btDivide
        '
        Me.btDivide.Appearance = System.Windows.Forms.Appearance.Button
        Me.btDivide.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btDivide.Location = New System.Drawing.Point(181, 66)
        Me.btDivide.Margin = New System.Windows.Forms.Padding(4)
        Me.btDivide.Name = "btDivide"
        Me.btDivide.Size = New System.Drawing.Size(45, 36)
        Me.btDivide.TabIndex = 13
        Me.btDivide.TabStop = False
        Me.btDivide.Text = "/"
        Me.btDivide.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btDivide.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.SlateGray
        Me.GroupBox1.Controls.Add(Me.lblFinalNumber)
        Me.GroupBox1.Controls.Add(Me.pbNumberRangeWarning)
        Me.GroupBox1.Controls.Add(Me.btOK)
        Me.GroupBox1.Controls.Add(Me.clClear)
        Me.GroupBox1.Controls.Add(Me.btEquals)
        Me.GroupBox1.Controls.Add(Me.btBackSpace)
        Me.GroupBox1.Controls.Add(Me.btDivide)
        Me.GroupBox1.Controls.Add(Me.btMinus)
        Me.GroupBox1.Controls.Add(Me.bt7)
        Me.GroupBox1.Controls.Add(Me.btMultiply)
        Me.GroupBox1.Controls.Add(Me.bt8)
        Me.GroupBox1.Controls.Add(Me.bt9)
        Me.GroupBox1.Controls.Add(Me.bt4)
        Me.GroupBox1.Controls.Add(Me.btPlus)
        Me.GroupBox1.Controls.Add(Me.bt5)
        Me.GroupBox1.Controls.Add(Me.btDecimal)
        Me.GroupBox1.Controls.Add(Me.bt6)
        Me.GroupBox1.Controls.Add(Me.bt0)
        Me.GroupBox1.Controls.Add(Me.bt1)
        Me.GroupBox1.Controls.Add(Me.bt3)
        Me.GroupBox1.Controls.Add(Me.bt2)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 89)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(347, 309)
        Me.GroupBox1.TabIndex = 16
        Me.GroupBox1.TabStop = False
        '
        'lblFinalNumber
        '
        Me.lblFinalNumber.ForeColor = System.Drawing.Color.Yellow
        Me.lblFinalNumber.Location = New System.Drawing.Point(17, 268)
        Me.lblFinalNumber.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFinalNumber.Name = "lblFinalNumber"
        Me.lblFinalNumber.Size = New System.Drawing.Size(65, 16)
        Me.lblFinalNumber.TabIndex = 41
        Me.lblFinalNumber.Text = "0"
        Me.lblFinalNumber.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblFinalNumber.Visible = False
        '
        'pbNumberRangeWarning
        '
        Me.pbNumberRangeWarning.BackColor = System.Drawing.Color.Transparent
        Me.pbNumberRangeWarning.Image = CType(resources.GetObject("pbNumberRangeWarning.Image"), System.Drawing.Image)
        Me.pbNumberRangeWarning.Location = New System.Drawing.Point(252, 107)
        Me.pbNumberRangeWarning.Margin = New System.Windows.Forms.Padding(4)
        Me.pbNumberRangeWarning.Name = "pbNumberRangeWarning"
        Me.pbNumberRangeWarning.Size = New System.Drawing.Size(64, 59)
        Me.pbNumberRangeWarning.TabIndex = 53
        Me.pbNumberRangeWarning.TabStop = False
        Me.pbNumberRangeWarning.Visible = False
        '
        'btOK
        '
        Me.btOK.Appearance = System.Windows.Forms.Appearance.Button
        Me.btOK.Image = CType(resources.GetObject("btOK.Image"), System.Drawing.Image)
        Me.btOK.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btOK.Location = New System.Drawing.Point(241, 239)
        Me.btOK.Margin = New System.Windows.Forms.Padding(4)
        Me.btOK.Name = "btOK"
        Me.btOK.Size = New System.Drawing.Size(85, 50)
        Me.btOK.TabIndex = 19
        Me.btOK.Text = "OK"
        Me.btOK.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btOK.UseVisualStyleBackColor = True
        '
        'clClear
        '
        Me.clClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clClear.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.clClear.Image = CType(resources.GetObject("clClear.Image"), System.Drawing.Image)
        Me.clClear.Location = New System.Drawing.Point(269, 21)
        Me.clClear.Margin = New System.Windows.Forms.Padding(4)
        Me.clClear.Name = "clClear"
        Me.clClear.Size = New System.Drawing.Size(52, 52)
        Me.clClear.TabIndex = 18
        Me.clClear.Text = "C"
        Me.clClear.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'btEquals
        '
        Me.btEquals.Appearance = System.Windows.Forms.Appearance.Button
        Me.btEquals.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btEquals.Location = New System.Drawing.Point(241, 183)
        Me.btEquals.Margin = New System.Windows.Forms.Padding(4)
        Me.btEquals.Name = "btEquals"
        Me.btEquals.Size = New System.Drawing.Size(85, 50)
        Me.btEquals.TabIndex = 17
        Me.btEquals.TabStop = False
        Me.btEquals.Text = "="
        Me.btEquals.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btEquals.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btEquals.UseVisualStyleBackColor = True
        '
        'btBackSpace
        '
        Me.btBackSpace.Appearance = System.Windows.Forms.Appearance.Button
        Me.btBackSpace.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btBackSpace.Image = CType(resources.GetObject("btBackSpace.Image"), System.Drawing.Image)
        Me.btBackSpace.Location = New System.Drawing.Point(21, 21)
        Me.btBackSpace.Margin = New System.Windows.Forms.Padding(4)
        Me.btBackSpace.Name = "btBackSpace"
        Me.btBackSpace.Size = New System.Drawing.Size(79, 38)
        Me.btBackSpace.TabIndex = 16
        Me.btBackSpace.TabStop = False
        Me.btBackSpace.Text = "BackSpace"
        Me.btBackSpace.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btBackSpace.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btBackSpace.UseVisualStyleBackColor = True
        '
        'gcNumber
        '
        Me.gcNumber.BackColor = System.Drawing.Color.CornflowerBlue
        Me.gcNumber.BackFrame.BackColor = System.Drawing.Color.Black
        Me.gcNumber.BackFrame.BackGradientEndColor = System.Drawing.Color.White
        Me.gcNumber.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gcNumber.BackFrame.BorderColor = System.Drawing.Color.Gainsboro
        Me.gcNumber.BackFrame.BorderWidth = 2
        Me.gcNumber.BackFrame.FrameColor = System.Drawing.Color.DarkGray
        Me.gcNumber.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gcNumber.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gcNumber.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.gcNumber.BackFrame.FrameWidth = 0.0!
        Me.gcNumber.InternalBackgroundPaint = False
        Me.gcNumber.Location = New System.Drawing.Point(16, 37)
        Me.gcNumber.Margin = New System.Windows.Forms.Padding(4)
        Me.gcNumber.Name = "gcNumber"
        Indicator1.BackColor = System.Drawing.Color.Transparent
        Indicator1.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Indicator1.BorderColor = System.Drawing.Color.Gainsboro
        Indicator1.BorderWidth = 0
        Indicator1.DecimalColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Indicator1.Decimals = 0
        Indicator1.DigitColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Indicator1.Digits = 10
        Indicator1.IndicatorStyle = Dundas.Gauges.WinControl.NumericIndicatorStyle.Mechanical
        Indicator1.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Indicator1.Location.X = 0.0!
        Indicator1.Location.Y = 0.0!
        Indicator1.Name = "Indicator1"
        Indicator1.Parent = ""
        Indicator1.ShowDecimalPoint = True
        Indicator1.ShowLeadingZeros = False
        Indicator1.Size.Height = 99.0!
        Indicator1.Size.Width = 99.0!
        Indicator1.Value = 0.0R
        Me.gcNumber.NumericIndicators.Add(Indicator1)
        Me.gcNumber.Size = New System.Drawing.Size(347, 58)
        Me.gcNumber.TabIndex = 1
        IndicatorinputValue1.Name = "Default"
        Me.gcNumber.Values.Add(IndicatorinputValue1)
        '
        'ButtonBar1
        '
        Me.ButtonBar1.ButtonBarPosition = ICreate.Controls.Bars.ButtonBarPosition.Right
        Me.ButtonBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ButtonBar1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonBar1.Location = New System.Drawing.Point(0, 466)
        Me.ButtonBar1.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonBar1.MenuPosition = ICreate.Controls.Bars.Position.Right
        Me.ButtonBar1.Name = "ButtonBar1"
        Me.ButtonBar1.NumberOfDesignTimeItems = 1
        Me.ButtonBar1.Size = New System.Drawing.Size(380, 37)
        Me.ButtonBar1.TabIndex = 32
        Me.ButtonBar1.Text = "ButtonBar1"
        '
        'bbCancel
        '
        Me.bbCancel.Image = CType(resources.GetObject("bbCancel.Image"), System.Drawing.Image)
        Me.bbCancel.Index = 0
        Me.bbCancel.MenuText = "Cancel"
        Me.bbCancel.Name = "bbCancel"
        Me.bbCancel.Parent = Me.ButtonBar1
        Me.bbCancel.Tag = Nothing
        Me.bbCancel.Text = "Cancel"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Yellow
        Me.Label1.Location = New System.Drawing.Point(31, 406)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(329, 17)
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "Note: Values restricted to absolute whole numbers."
        '
        'lblEnterNumber
        '
        Me.lblEnterNumber.AutoSize = True
        Me.lblEnterNumber.ForeColor = System.Drawing.Color.Yellow
        Me.lblEnterNumber.Location = New System.Drawing.Point(31, 11)
        Me.lblEnterNumber.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblEnterNumber.Name = "lblEnterNumber"
        Me.lblEnterNumber.Size = New System.Drawing.Size(163, 17)
        Me.lblEnterNumber.TabIndex = 34
        Me.lblEnterNumber.Text = "Enter a number between"
        '
        'lblNumberFloor
        '
        Me.lblNumberFloor.ForeColor = System.Drawing.Color.Yellow
        Me.lblNumberFloor.Location = New System.Drawing.Point(203, 11)
        Me.lblNumberFloor.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNumberFloor.Name = "lblNumberFloor"
        Me.lblNumberFloor.Size = New System.Drawing.Size(65, 16)
        Me.lblNumberFloor.TabIndex = 39
        Me.lblNumberFloor.Text = "1"
        Me.lblNumberFloor.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblNumberFloor.Visible = False
        '
        'lblNumberCeiling
        '
        Me.lblNumberCeiling.ForeColor = System.Drawing.Color.Yellow
        Me.lblNumberCeiling.Location = New System.Drawing.Point(299, 11)
        Me.lblNumberCeiling.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNumberCeiling.Name = "lblNumberCeiling"
        Me.lblNumberCeiling.Size = New System.Drawing.Size(65, 16)
        Me.lblNumberCeiling.TabIndex = 38
        Me.lblNumberCeiling.Text = "1000000"
        Me.lblNumberCeiling.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblNumberCeiling.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Yellow
        Me.Label2.Location = New System.Drawing.Point(69, 425)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(269, 17)
        Me.Label2.TabIndex = 40
        Me.Label2.Text = "Decimals are removed by rounding down."
        '
        'frmEnterNumber
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(380, 503)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblNumberFloor)
        Me.Controls.Add(Me.lblNumberCeiling)
        Me.Controls.Add(Me.lblEnterNumber)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ButtonBar1)
        Me.Controls.Add(Me.gcNumber)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEnterNumber"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Synergy Number Chooser"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.pbNumberRangeWarning, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clClear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bt7 As System.Windows.Forms.CheckBox
    Friend WithEvents bt8 As System.Windows.Forms.CheckBox
    Friend WithEvents bt9 As System.Windows.Forms.CheckBox
    Friend WithEvents bt4 As System.Windows.Forms.CheckBox
    Friend WithEvents bt5 As System.Windows.Forms.CheckBox
    Friend WithEvents bt6 As System.Windows.Forms.CheckBox
    Friend WithEvents bt1 As System.Windows.Forms.CheckBox
    Friend WithEvents bt2 As System.Windows.Forms.CheckBox
    Friend WithEvents bt3 As System.Windows.Forms.CheckBox
    Friend WithEvents bt0 As System.Windows.Forms.CheckBox
    Friend WithEvents btDecimal As System.Windows.Forms.CheckBox
    Friend WithEvents btPlus As System.Windows.Forms.CheckBox
    Friend WithEvents btMinus As System.Windows.Forms.CheckBox
    Friend WithEvents btMultiply As System.Windows.Forms.CheckBox
    Friend WithEvents btDivide As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents gcNumber As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents btBackSpace As System.Windows.Forms.CheckBox
    Friend WithEvents btEquals As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonBar1 As ICreate.Controls.Bars.ButtonBar
    Friend WithEvents bbCancel As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblEnterNumber As System.Windows.Forms.Label
    Friend WithEvents lblNumberFloor As System.Windows.Forms.Label
    Friend WithEvents lblNumberCeiling As System.Windows.Forms.Label
    Friend WithEvents clClear As ICreate.Controls.Bars.CommandLink
    Friend WithEvents btOK As System.Windows.Forms.CheckBox
    Friend WithEvents pbNumberRangeWarning As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblFinalNumber As System.Windows.Forms.Label
End Class
