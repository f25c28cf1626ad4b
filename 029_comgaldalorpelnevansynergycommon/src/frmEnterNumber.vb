Imports com.galdalor.pelnevan.synergy.common.modKeyboardUtil

''' <summary>
''' Holds the entry state for the dialog: digits build ActiveNumber, operators park it in
''' PreviousNumber, and every change ends in ValidateNumberRange, which refreshes lblFinalNumber for
''' getValue.
''' </summary>
Public Class frmEnterNumber

    ''' <summary>
    ''' Set to True only by btOK_Click, so any other way of closing makes FormClosed clear the
    ''' result.
    ''' </summary>
    Dim AcceptFinalNumber As Boolean = False

    ''' <summary>
    ''' Loaded from the floor and ceiling labels in Load; the range is inclusive at both ends.
    ''' </summary>
    Dim NumberFloor As Long
    Dim NumberCeiling As Long

    Dim NumberSelected As Long
    ''' <summary>
    ''' The number being typed and shown; it is the right operand when EqualsRoutine runs.
    ''' </summary>
    Dim ActiveNumber As Long
    ''' <summary>
    ''' The left operand, captured when an operator is chosen.
    ''' </summary>
    Dim PreviousNumber As Long

    Dim CalculatorMode As CalcMode = CalcMode.Enter
    ''' <summary>
    ''' When True, the next digit starts a new number instead of being appended, e.g. after an
    ''' operator or "=".
    ''' </summary>
    Dim bClearDigits As Boolean = False

    Private Enum CalcMode As Byte
        Enter = 0
        Add = 1
        Subtract = 2
        Multiply = 3
        Divide = 4
    End Enum

    ''' <summary>
    ''' Both limits default to 0, which makes 0 the only accepted value. The label texts carry the
    ''' range until Load reads them back.
    ''' </summary>
    Public Sub New(Optional ByVal nFloor As Integer = 0, Optional ByVal nCeiling As Integer = 0)

        MyBase.New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        lblNumberFloor.Text = nFloor
        lblNumberCeiling.Text = nCeiling

    End Sub

    ''' <summary>
    ''' After OK this is the last validated value as text; after any other close it is Nothing.
    ''' </summary>
    Public Function getValue() As String
        Return lblFinalNumber.Text
    End Function

    Private Sub frmEnterNumber_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        ' We reset the user input number unless the user clicked the OK button.
        If AcceptFinalNumber = False Then
            gcNumber.NumericIndicators("Indicator1").Value = 0
            lblFinalNumber.Text = Nothing
        End If
    End Sub

    Private Sub frmEnterNumber_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The constructor stored the range as label text, so it is converted back to Long here,
        ' before anything is validated.
        NumberFloor = lblNumberFloor.Text
        NumberCeiling = lblNumberCeiling.Text

        lblEnterNumber.Text = "Enter a number between " & NumberFloor & " and " & NumberCeiling & "."
        ToolTip1.SetToolTip(Me.pbNumberRangeWarning, "Number out of range." & vbCrLf & lblEnterNumber.Text)

        ' This hidden button is never shown. As CancelButton its click is wired to bbClose_Click,
        ' and AcceptButton is cleared so Enter is left to the key handlers.
        Dim fakeButton As New Button()
        AddHandler fakeButton.Click, AddressOf bbClose_Click
        Me.AcceptButton = Nothing
        Me.CancelButton = fakeButton

        ' Keyboard input is read from the gauge's key events; LostFocus puts focus straight back
        ' here.
        Me.gcNumber.Focus()
        ' Checks the initial 0 against the range, e.g. with a floor of 1, OK starts disabled and
        ' the warning is shown.
        ValidateNumberRange()

    End Sub

    Private Sub gcNumber_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles gcNumber.KeyPress

        ' Numbers Entered.
        If (e.KeyChar >= "0"c And e.KeyChar <= "9"c) Then
            handleNumber(e.KeyChar.ToString)

        ElseIf e.KeyChar = "c"c Or e.KeyChar = "C"c Then
            ClearRoutine()

        ElseIf e.KeyChar = Chr(13) Then

            ' With no operator pending, Enter acts as OK, and btOK_Click ignores it while OK is
            ' disabled. Otherwise Enter completes the sum.
            If Me.CalculatorMode = CalcMode.Enter Then
                btOK_Click(btOK, Nothing)
            Else
                EqualsRoutine()
            End If

        ElseIf e.KeyChar = "="c Then
            EqualsRoutine()

        ElseIf e.KeyChar = Chr(8) Then
            BackSpaceRoutine()

        ElseIf e.KeyChar = "+"c Then
            handleOperator(CalcMode.Add)

        ElseIf e.KeyChar = "-"c Then
            handleOperator(CalcMode.Subtract)

        ElseIf e.KeyChar = "/"c Then
            handleOperator(CalcMode.Divide)

        ElseIf e.KeyChar = "*"c Then
            handleOperator(CalcMode.Multiply)
        Else
            ' Any other key, including ".", is swallowed.
            e.KeyChar = Chr(0)
        End If

    End Sub

    ''' <summary>
    ''' Only mirrors key down/up onto the matching keypad button's Checked state so it looks
    ''' pressed; the input itself is handled in gcNumber_KeyPress.
    ''' </summary>
    Private Sub handleKey(ByVal keyCode As Keys, ByVal bDown As Boolean)

        Dim keyChar As Char
        Try
            keyChar = ConvertVirtualKeyToCharacter(CUInt(keyCode))
        Catch ex As TypeLoadException
            ' user32 is missing under Mono: the character is read from the key code and Shift.
            Dim bShift As Boolean = (ModifierKeys And Keys.Shift) = Keys.Shift
            Select Case keyCode
                Case Keys.D0 To Keys.D9 : keyChar = If(Not bShift, ChrW(keyCode), If(keyCode = Keys.D8, "*"c, ChrW(0)))
                Case Keys.NumPad0 To Keys.NumPad9 : keyChar = ChrW(keyCode - Keys.NumPad0 + AscW("0"c))
                Case Keys.Back, Keys.Return : keyChar = ChrW(keyCode)
                Case Keys.Oemplus : keyChar = If(bShift, "+"c, "="c)
                Case Keys.Add : keyChar = "+"c
                Case Keys.Subtract : keyChar = "-"c
                Case Keys.Multiply : keyChar = "*"c
                Case Keys.Divide : keyChar = "/"c
                Case Keys.Decimal : keyChar = "."c
                Case Keys.OemMinus : If Not bShift Then keyChar = "-"c
                Case Keys.OemQuestion : If Not bShift Then keyChar = "/"c
                Case Keys.OemPeriod : If Not bShift Then keyChar = "."c
            End Select
        End Try
        Select Case keyChar
            Case "0"c : bt0.Checked = bDown
            Case "1"c : bt1.Checked = bDown
            Case "2"c : bt2.Checked = bDown
            Case "3"c : bt3.Checked = bDown
            Case "4"c : bt4.Checked = bDown
            Case "5"c : bt5.Checked = bDown
            Case "6"c : bt6.Checked = bDown
            Case "7"c : bt7.Checked = bDown
            Case "8"c : bt8.Checked = bDown
            Case "9"c : bt9.Checked = bDown
            Case "."c : btDecimal.Checked = bDown
            Case "+"c : btPlus.Checked = bDown
            Case "-"c : btMinus.Checked = bDown
            Case "*"c : btMultiply.Checked = bDown
            Case "/"c : btDivide.Checked = bDown
            Case "="c : btEquals.Checked = bDown
            Case "C"c, "c"c
            Case ControlChars.Back : btBackSpace.Checked = bDown
            Case ControlChars.Cr
                ' On key-down only the button Enter will act on is pressed; on key-up both are
                ' released.
                If (btOK.Enabled And Me.CalculatorMode = CalcMode.Enter) Or Not bDown Then btOK.Checked = bDown
                If Not (Me.CalculatorMode = CalcMode.Enter) Or Not bDown Then btEquals.Checked = bDown
        End Select


    End Sub

    Private Sub gcNumber_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gcNumber.KeyDown
        handleKey(e.KeyCode, True)
    End Sub

    Private Sub gcNumber_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gcNumber.KeyUp
        handleKey(e.KeyCode, False)
    End Sub

    Private Sub gcNumber_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles gcNumber.LostFocus
        Me.gcNumber.Focus()
    End Sub

    Private Sub handleNumber(ByVal strNumber As String)
        ' Acutal Number Handler.  Shared by Keybroad and Mouse inputs.
        NumberSelected = Integer.Parse(strNumber)
        UpdateDisplay(NumberSelected)
    End Sub

    Private Sub handleOperator(ByVal mode As CalcMode)
        ' The Mouse (click) and Keyboard (press) events are propogated here:
        ' Handle the Mathmatical Operators.
        CalculatorMode = mode
        ' Choosing another operator before "=" replaces both the pending operator and the left
        ' operand with the number now shown.
        PreviousNumber = ActiveNumber
        bClearDigits = True
    End Sub

    Private Sub btnNumber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt0.Click, bt1.Click, bt2.Click, bt3.Click, bt4.Click, bt5.Click, bt6.Click, bt7.Click, bt8.Click, bt9.Click
        Dim bt As CheckBox = sender
        handleNumber(bt.Text)
        bt.Checked = False

    End Sub

    Private Sub UpdateDisplay(ByVal NumberSelected As Integer)

        If bClearDigits = True Then
            ActiveNumber = 0
            bClearDigits = False
        End If

        Dim NewNumber As Long
        NewNumber = ActiveNumber
        Try
            ' This next will throw an Overflow Exception as applicable:
            NewNumber = (ActiveNumber * 10) + Me.NumberSelected
        Catch ex As Exception
            Me.Text = NewNumber
            ' Straight to the catch block if numbers are too long.
        End Try
        gcNumber.NumericIndicators("Indicator1").Value = NewNumber
        ActiveNumber = NewNumber
        gcNumber.Refresh()
        ' Resets the digit field so that a stale digit is not appended again.
        Me.NumberSelected = 0
        ValidateNumberRange()

    End Sub

    Private Sub handleOperatorClick(ByVal sender As Object, ByVal mode As CalcMode)
        handleOperator(mode)
        Dim bt As CheckBox = sender
        bt.Checked = False
    End Sub

    Private Sub btPlus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPlus.Click
        handleOperatorClick(sender, CalcMode.Add)
    End Sub

    Private Sub btMinus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMinus.Click
        handleOperatorClick(sender, CalcMode.Subtract)
    End Sub

    Private Sub btMultiply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMultiply.Click
        handleOperatorClick(sender, CalcMode.Multiply)
    End Sub

    Private Sub btDivide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDivide.Click
        handleOperatorClick(sender, CalcMode.Divide)
    End Sub

    Private Sub btBackSpace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btBackSpace.Click
        BackSpaceRoutine()
        Dim bt As CheckBox = sender
        bt.Checked = False

    End Sub

    Private Sub btEquals_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btEquals.Click
        EqualsRoutine()
        Dim bt As CheckBox = sender
        bt.Checked = False
    End Sub

    Private Sub bbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbCancel.Click
        AcceptFinalNumber = False
        Me.Close()
    End Sub

    Private Sub BackSpaceRoutine()
        If ActiveNumber > 9 Then
            ' Drops the last digit, e.g. 123 / 10 = 12.3, floored to 12. Any value of 9 or less,
            ' negatives included, becomes 0.
            ActiveNumber = Math.Floor(ActiveNumber / 10)
        Else
            ActiveNumber = 0
        End If

        gcNumber.NumericIndicators("Indicator1").Value = ActiveNumber
        gcNumber.Refresh()
        ValidateNumberRange()

    End Sub

    Private Sub EqualsRoutine()

        ' In Enter mode no arithmetic is done; the value is only redisplayed and the next digit
        ' starts a new number.
        Try
        Select Case CalculatorMode
            Case CalcMode.Add
                ActiveNumber = PreviousNumber + ActiveNumber
            Case CalcMode.Subtract
                ActiveNumber = PreviousNumber - ActiveNumber
            Case CalcMode.Multiply
                ActiveNumber = PreviousNumber * ActiveNumber
            Case CalcMode.Divide
                If ActiveNumber <> 0 Then
                    ' Floors the quotient, e.g. 17 / 5 gives 3 and -7 / 2 gives -4.
                    ActiveNumber = Math.Floor(PreviousNumber / ActiveNumber)
                Else
                    ' The divisor stays as the shown value, but the mode is still reset below.
                    MsgBox("Division by zero not permitted.")
                End If
        End Select
        Catch ex As OverflowException
            ' The shown value is kept when the result does not fit, but the mode is still reset below.
            MsgBox("Result is too large.")
        End Try

        gcNumber.NumericIndicators("Indicator1").Value = ActiveNumber
        gcNumber.Refresh()

        ' Reset the Mode:
        CalculatorMode = CalcMode.Enter
        bClearDigits = True
        ValidateNumberRange()

    End Sub

    Private Sub ValidateNumberRange()

        ' Reads the value back from the gauge, so the result label and the range check match what
        ' is displayed.
        Dim NewestNumber As Long = gcNumber.NumericIndicators("Indicator1").Value
        lblFinalNumber.Text = NewestNumber

        ' The -1 and +1 make both limits inclusive, e.g. with floor 1 and ceiling 10, both 1 and
        ' 10 pass while 0 and 11 fail.
        If NewestNumber > (Me.NumberFloor - 1) And NewestNumber < (Me.NumberCeiling + 1) Then
            btOK.Enabled = True
            pbNumberRangeWarning.Visible = False

        Else
            btOK.Enabled = False
            pbNumberRangeWarning.Visible = True

        End If

    End Sub

    Private Sub btOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btOK.Click
        ' The Enter key calls this directly, so the Enabled check is what blocks an out-of-range
        ' value there.
        If btOK.Enabled = True Then
            AcceptFinalNumber = True
            Me.Close()
        End If
    End Sub

    Private Sub clClear_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles clClear.MouseClick
        ClearRoutine()
    End Sub

    Private Sub ClearRoutine()
        ' This router is used iot clear both Mouse and KeyBoard Clicks:
        ' CLEAR BUTTON
        ActiveNumber = 0
        ' Also drops the pending operator and its left operand, not just the displayed number.
        PreviousNumber = 0
        gcNumber.NumericIndicators("Indicator1").Value = ActiveNumber
        gcNumber.Refresh()
        CalculatorMode = CalcMode.Enter
        ValidateNumberRange()
    End Sub

End Class
