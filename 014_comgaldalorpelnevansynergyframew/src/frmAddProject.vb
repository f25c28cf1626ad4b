Imports ICreate.Controls.Bars

Public Class frmAddProject

    ''' <summary>
    ''' Captured in Load and written back to the text box when the dialog is cancelled, so a caller
    ''' reading tbProjectName afterwards sees the name it supplied.
    ''' </summary>
    Dim originalText As String
    ''' <summary>
    ''' Starts True, so closing by any path other than a successful save counts as a cancel.
    ''' </summary>
    Dim Cancelled As Boolean = True

    ''' <summary>
    ''' These two buttons are only used as AcceptButton and CancelButton, and they share the Save
    ''' and Cancel handlers.
    ''' </summary>
    Private WithEvents btnAccept As New Button
    Private WithEvents btnCancel As New Button

    Private Sub frmAddProject_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed


        ' Setting DialogResult here gives the caller OK only after bbSave_Click has cleared
        ' Cancelled.
        If Cancelled = True Then
            tbProjectName.Text = originalText
            DialogResult = Windows.Forms.DialogResult.Cancel
        Else
            DialogResult = Windows.Forms.DialogResult.OK

        End If

    End Sub

    Private Sub bbSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAccept.Click, bbSave.Click

        ' Only an exactly empty name is refused; a name of spaces passes.
        If tbProjectName.Text = String.Empty Then
            MessageBox.Show("Enter a Project Folder name.")
        Else
            Cancelled = False
            Me.Close()
        End If

    End Sub

    Private Sub bbCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click, bbCancel.Click

        Cancelled = True
        Me.Close()

    End Sub

    Private Sub frmAddProject_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        'If an existing name was supplied, update the form title to reflect that the folder is being renamed
        If Len(Trim(tbProjectName.Text)) > 0 Then
            Me.Text = "Rename Project Folder"
        End If

        originalText = tbProjectName.Text

        tbProjectName.Focus()

        Me.AcceptButton = btnAccept
        Me.CancelButton = btnCancel


    End Sub

    Private Sub tbProjectName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbProjectName.KeyPress

        Select Case e.KeyChar

            ' Backspace, character 127 and underscore always pass, even as the first character or
            ' past the length limit.
            Case Chr(Keys.Back), Chr(127), "_"

            Case Else
                ' Once the text holds 256 characters, every further key except those above is
                ' dropped.
                If Len(tbProjectName.Text) < 256 Then

                    If tbProjectName.SelectionStart = 0 Then
                        ' The first character must be A–Z or a–z.
                        If e.KeyChar > "@" And e.KeyChar < "[" Then
                        ElseIf e.KeyChar > "`" And e.KeyChar < "{" Then
                        Else
                            ' Setting KeyChar to Nothing makes the text box ignore the key.
                            e.KeyChar = Nothing
                        End If
                    Else

                        ' After the first character, # through ;, ? through Z, a–z, space, !, -
                        ' and ~ are allowed; for example "A1" is accepted, while "A<" drops the <.
                        If e.KeyChar > """" And e.KeyChar < "<" Then
                        ElseIf e.KeyChar > ">" And e.KeyChar < "[" Then
                        ElseIf e.KeyChar > "`" And e.KeyChar < "{" Then
                        ElseIf e.KeyChar = " " Then
                        ElseIf e.KeyChar = "!" Then
                        ElseIf e.KeyChar = "-" Then
                        ElseIf e.KeyChar = "~" Then
                        Else
                            e.KeyChar = Nothing
                        End If

                    End If
                Else
                    e.KeyChar = Nothing
                End If

        End Select

    End Sub

    Private Sub tbProjectName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbProjectName.TextChanged

        ' Enable saving only if a name has been entered:

        Dim bEnable As Boolean = False

        If tbProjectName.Text.Length > 0 Then
            bEnable = True
        End If

        bbSave.Enabled = bEnable
        btnAccept.Enabled = bEnable

    End Sub

End Class
