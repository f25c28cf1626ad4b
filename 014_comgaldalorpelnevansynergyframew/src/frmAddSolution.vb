Imports com.galdalor.pelnevan.synergy.common

''' <summary>
''' The caller passes the starting values to the constructor, shows the form as a dialog, checks
''' DialogResult, and reads the values back through the read-only properties below.
''' </summary>
Public Class frmAddSolution

#Region "Member Variables"
    Private strOrigName As String = String.Empty
    Private strOrigCustomer As String = String.Empty
    Private strOrigOppID As String = String.Empty
    Private strOrigState As String = String.Empty
    ''' <summary>
    ''' These flags come from the caller and stop a state from ever being enabled, even when an
    ''' opportunity ID is present.
    ''' </summary>
    Private bDisableAsSold As Boolean = False
    Private bDisableAsBuilt As Boolean = False

    ''' <summary>
    ''' These buttons are never placed on the form. Load sets them as AcceptButton and CancelButton,
    ''' and their Click events share the save and cancel handlers.
    ''' </summary>
    Private WithEvents btnAccept As New Button()
    Private WithEvents btnCancel As New Button()

#End Region

#Region "New Form Operations"
    Public Sub New()
        ' With an empty name and the "Working" state, the form opens as "Add Solution" with both
        ' later states allowed.
        Me.New("", "", "", "Working", False, False)
    End Sub
    Public Sub New(ByVal strName As String, ByVal strCustomerName As String, ByVal strOppID As String, ByVal strSolutionState As String, ByVal bDenyAsSold As Boolean, ByVal bDenyAsBuilt As Boolean)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Me.strOrigName = strName
        Me.strOrigCustomer = strCustomerName
        Me.strOrigOppID = strOppID
        Me.strOrigState = strSolutionState
        Me.bDisableAsSold = bDenyAsSold
        Me.bDisableAsBuilt = bDenyAsBuilt
    End Sub

#End Region


    ''' <summary>
    ''' These properties have no declared type, so they return Object holding the current text, not
    ''' the original values.
    ''' </summary>
    Public ReadOnly Property SolutionName()
        Get
            Return tbSolutionName.Text
        End Get
    End Property

    Public ReadOnly Property CustomerName()
        Get
            Return tbCustomerName.Text
        End Get
    End Property

    Public ReadOnly Property OpportunityID()
        Get
            Return tbOpportunityID.Text
        End Get
    End Property

    ''' <summary>
    ''' The strings returned here match the ones Load recognises, so a value read back can be passed
    ''' to the constructor again. If nothing is checked, the result is "Working".
    ''' </summary>
    Public ReadOnly Property SolutionState()
        Get
            If radAsBuilt.Checked Then
                Return "As Built"
            ElseIf radAsSold.Checked Then
                Return "As Sold"
            Else
                Return "Working"
            End If
        End Get
    End Property

    Private Sub frmAddSolution_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Update Title
        If Len(Trim(strOrigName)) > 0 Then
            Me.Text = "Edit Solution"
        End If

        'Update controls with original data
        Me.tbSolutionName.Text = strOrigName
        Me.tbCustomerName.Text = strOrigCustomer
        Me.tbOpportunityID.Text = strOrigOppID
        ' Any state string other than the two exact matches, including differing case, selects
        ' Working.
        Select Case strOrigState
            Case "As Built"
                Me.radAsBuilt.Checked = True
            Case "As Sold"
                Me.radAsSold.Checked = True
            Case Else
                Me.radWorking.Checked = True
        End Select

        'Give focus to solution name
        Me.tbSolutionName.Focus()

        'Trigger looks for field change to adjust buttons
        Call enableControls()

        'Add keyboard short cuts
        Me.AcceptButton = btnAccept
        Me.CancelButton = btnCancel
    End Sub

    Private Sub bbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbSave.Click, btnAccept.Click
        'System can not have an empty name
        If Me.tbSolutionName.Text = String.Empty Then
            MessageBox.Show("Enter Solution name.")
            Exit Sub
        End If

        'Close Dialog if solution request accepted
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub bbCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbCancel.Click, btnCancel.Click
        'Close Dialog - flag Cancel pressed
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub tbSolutionName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbSolutionName.TextChanged
        Call enableControls()
    End Sub

    Private Sub tbOpportunityID_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbOpportunityID.TextChanged
        Dim sOriginal As String = Me.tbOpportunityID.Text
        Dim sResult As String = String.Empty
        Dim sChar As Char
        Dim bInvalid As Boolean = False
        ' The caret position is tracked so it can be restored after invalid characters are
        ' removed. For example, with "ab#c" and the caret at 3, the '#' at index 2 is before the
        ' caret, so the caret moves to 2, just after "b" in "abc".
        Dim iCursor As Integer = Me.tbOpportunityID.SelectionStart
        Dim i As Integer

        'Validate tbOpportunityID entry (letters, digits and dashes) - beep on invalid key
        For i = 0 To sOriginal.Length - 1
            sChar = sOriginal.Chars(i)
            If (sChar = "-"c) Or Char.IsLetterOrDigit(sChar) Then
                sResult &= sChar
            Else
                bInvalid = True
                If i < iCursor Then
                    iCursor -= 1
                End If
            End If
        Next

        If bInvalid Then
            Dim myBack As Color = Me.tbOpportunityID.BackColor
            Dim myFore As Color = Me.tbOpportunityID.ForeColor

            'Flash Red when Fields Invalid
            Me.tbOpportunityID.BackColor = Color.DarkRed
            Me.tbOpportunityID.ForeColor = Color.White
            Me.tbOpportunityID.Refresh()
            ' DoEvents lets the red colours paint before the text is replaced and the colours are
            ' restored.
            System.Windows.Forms.Application.DoEvents()
            Try
                Call MessageBeep(-1)
            Catch ex As TypeLoadException
                ' Mono has no user32 MessageBeep; the red flash alone marks the refused character.
            End Try

            ' Assigning Text raises this handler again. The second pass finds no invalid
            ' characters, so only enableControls runs.
            Me.tbOpportunityID.Text = sResult
            Me.tbOpportunityID.SelectionStart = iCursor
            Me.tbOpportunityID.SelectionLength = 0

            Me.tbOpportunityID.BackColor = myBack
            Me.tbOpportunityID.ForeColor = myFore
            Me.tbOpportunityID.Refresh()
        End If

        Call enableControls()
    End Sub

    Private Sub handleRadioButtonClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles radWorking.Click, radAsBuilt.Click, radAsSold.Click
        Call enableControls()
    End Sub

    Private Sub enableControls()
        'Look to see if all the prerequisites are there. Dependent on Opp ID
        'length and report type (working, as sold, as built) as well as
        'Solution Name length
        Dim bEnableAsSold As Boolean
        Dim bEnableAsBuilt As Boolean
        Dim bEnableSave As Boolean = False

        bEnableAsSold = False
        bEnableAsBuilt = False

        ' Any opportunity ID, even one character, unlocks the later states unless the caller
        ' denied them.
        If Me.tbOpportunityID.Text.Length > 0 Then
            bEnableAsSold = Not bDisableAsSold
            bEnableAsBuilt = Not bDisableAsBuilt
        End If

        If Me.tbSolutionName.Text.Length > 0 Then
            ' If the opportunity ID is cleared while As Sold is checked, that button is disabled
            ' but stays checked, so Save is disabled until Working is chosen or the ID is
            ' re-entered.
            If Me.radWorking.Checked Then
                bEnableSave = True
            ElseIf Me.radAsSold.Checked And bEnableAsSold Then
                bEnableSave = True
            ElseIf Me.radAsBuilt.Checked And bEnableAsBuilt Then
                bEnableSave = True
            End If
        End If

        'Handle Button Status
        Me.radAsSold.Enabled = bEnableAsSold
        Me.radAsBuilt.Enabled = bEnableAsBuilt
        Me.bbSave.Enabled = bEnableSave

        ' The hidden accept button is kept in step with Save, so the shared save handler is not
        ' reached through it while the current state is invalid.
        Me.btnAccept.Enabled = bEnableSave
    End Sub


End Class
