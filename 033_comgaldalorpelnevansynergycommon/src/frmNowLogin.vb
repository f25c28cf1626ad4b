''' <summary>
''' Keeps the starting user name, password, save choice and error message in fields from the
''' constructor, then copies them into the controls when the form loads. Edits to either text box,
''' and loading itself, run enableButtons, which enables OK and the save box only while both fields
''' hold text. Callers read UserName, Password and SaveCredentials once the dialog closes.
''' </summary>
Public Class frmNowLogin

    Private Shared URL_FORGOT_PASSWORD = "https://support.example/eservice/public/webreg/RemindMePassword.jsp"

    Public ReadOnly Property UserName() As String
        Get
            Return txtUsername.Text
        End Get
    End Property

    Public ReadOnly Property Password() As String
        Get
            Return txtPassword.Text
        End Get
    End Property

    Public ReadOnly Property SaveCredentials() As Boolean
        Get
            Return chkSaveCredentials.Checked
        End Get
    End Property

    Private strOrigUsername As String = String.Empty
    Private strOrigPassword As String = String.Empty
    Private strOrigErrorMessage As String = String.Empty
    Private bOrigSaveCredentials As Boolean = False

    Public Sub New(Optional ByVal strUserName As String = "", Optional ByVal strPassword As String = "", Optional ByVal bSaveCredentials As Boolean = False, Optional ByVal strErrorMessage As String = "")

        InitializeComponent()

        ' A Nothing argument leaves the field at String.Empty, so Load and its Length test never
        ' see Nothing.
        If Not strUserName Is Nothing Then
            strOrigUsername = strUserName
        End If

        If Not strPassword Is Nothing Then
            strOrigPassword = strPassword
        End If

        If Not strErrorMessage Is Nothing Then
            strOrigErrorMessage = strErrorMessage
        End If

        bOrigSaveCredentials = bSaveCredentials
    End Sub

    Private Sub handle_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUsername.TextChanged, txtPassword.TextChanged
        enableButtons()
    End Sub

    Private Sub frmNowLogin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtUsername.Text = strOrigUsername
        txtPassword.Text = strOrigPassword
        chkSaveCredentials.Checked = bOrigSaveCredentials

        ' An empty message keeps the designer title; any other text replaces it in yellow bold.
        If strOrigErrorMessage.Length > 0 Then
            lblTitle.Text = strOrigErrorMessage
            lblTitle.ForeColor = Color.Yellow
            lblTitle.Font = New Font(lblTitle.Font, FontStyle.Bold)
        End If

        ' Assigning an empty string to an already empty box raises no TextChanged, so this call is
        ' what disables OK when both fields start empty.
        enableButtons()

        txtUsername.Focus()
    End Sub

    Private Sub enableButtons()
        Dim bEnabled As Boolean = False

        ' Only length counts, so a single space in each field enables OK.
        If txtUsername.Text.Length > 0 And txtPassword.Text.Length > 0 Then
            bEnabled = True
        End If

        btnOK.Enabled = bEnabled
        chkSaveCredentials.Enabled = bEnabled
    End Sub

    Private Sub lnkForgotPassword_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lnkForgotPassword.Click
        Diagnostics.Process.Start(URL_FORGOT_PASSWORD)
    End Sub
End Class
