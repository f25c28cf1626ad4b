''' <summary>
''' Prompts for a new name: the constructor keeps the old name, Load copies it into both boxes and
''' selects the editable one, and each text change re-runs the OK check; callers read NewName after
''' the dialog closes.
''' </summary>
Public Class frmRename
    Dim strOrigOldName As String = String.Empty
    Public ReadOnly Property NewName() As String
        Get
            Return txtNewName.Text
        End Get
    End Property

    Public Sub New(ByVal strOldName As String)
        InitializeComponent()
        ' A Nothing argument leaves the field empty, so both boxes start blank.
        If (strOldName IsNot Nothing) Then
            strOrigOldName = strOldName
        End If
    End Sub

    Private Sub frmRename_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtOldName.Text = strOrigOldName
        txtNewName.Text = strOrigOldName
        enableButtons()
        txtNewName.Focus()
        txtNewName.SelectAll()
    End Sub

    Private Sub txtNewName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNewName.TextChanged
        enableButtons()
    End Sub

    Private Sub enableButtons()
        Dim bEnabled As Boolean = False
        ' Load sets the new name equal to the old one, so OK starts disabled until the user edits
        ' it.
        If (txtNewName.Text.Length > 0) Then
            If (txtNewName.Text <> strOrigOldName) Then
                bEnabled = True
            End If
        End If

        btnOK.Enabled = bEnabled
    End Sub
End Class
