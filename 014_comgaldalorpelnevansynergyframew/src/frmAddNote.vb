''' <summary>
''' Lets the user edit a note in rtbNote, filtering each keystroke in KeyPress and, after a paste,
''' rewriting the whole text in KeyUp through ValidateCharacter. The text present at Load is kept in
''' originalText, and the Cancelled flag decides in FormClosed whether that text is put back.
''' PasteEvent carries the paste signal from KeyPress to the next KeyUp.
''' </summary>
Public Class frmAddNote
    Private originalText As String
    ''' <summary>
    ''' Starts true, so closing the form any way other than Save Note, such as the title-bar close
    ''' box, restores the original text.
    ''' </summary>
    Private Cancelled As Boolean = True
    Private PasteEvent As Boolean = False

    Private Sub frmAddNote_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        If Cancelled Then
            Me.rtbNote.Text = originalText
        End If
    End Sub

    Private Sub bbSaveNote_Click(sender As System.Object, e As System.EventArgs) Handles bbSaveNote.Click
        Cancelled = False
        Me.Close()
    End Sub

    Private Sub bbCancel_Click(sender As System.Object, e As System.EventArgs) Handles bbCancel.Click
        Cancelled = True
        Me.Close()
    End Sub

    Private Sub frmAddNote_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Captured at Load, so text placed in rtbNote before the form is shown is what Cancel
        ' restores.
        originalText = Me.rtbNote.Text
        Me.rtbNote.Focus()
    End Sub

    ''' <summary>
    ''' Returning leaves the key as typed, while falling through to the end replaces it with Chr(0)
    ''' and suppresses it. Enter, Backspace, Del and Chr(95) pass even at the length limit.
    ''' </summary>
    Private Sub rtbNote_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles rtbNote.KeyPress
        Select Case e.KeyChar
            Case Chr(13) 'Enter
                Return
            Case Chr(8) 'Back Space
                Return
            Case Chr(127) 'Del
                Return
            Case Chr(95)
                Return
            Case Chr(22)
                ' No Return here, so this key still goes through the filter below; the flag only
                ' tells KeyUp to clean the text.
                PasteEvent = True
        End Select
        ' Length is measured before the key lands, so at 2047 characters one more key is accepted
        ' and the note can reach 2048.
        If Len(Me.rtbNote.Text) < 2048 Then
            If Me.rtbNote.SelectionStart = 0 Then
                'Don't allow any spaces for the first character as the first character must be of type alpha
                If e.KeyChar > Chr(64) And e.KeyChar < Chr(91) Then
                    Return
                End If
                If e.KeyChar > Chr(96) And e.KeyChar < Chr(123) Then
                    Return
                End If
            Else
                ' Past the first position a note accepts codes 35–59, 63–90 and 97–122 plus space, !, - and ~,
                ' so a double quote (34) or < = > (60–62) is dropped.
                If e.KeyChar > Chr(34) And e.KeyChar < Chr(60) Then
                    Return
                End If
                If e.KeyChar > Chr(62) And e.KeyChar < Chr(91) Then
                    Return
                End If
                If e.KeyChar > Chr(96) And e.KeyChar < Chr(123) Then
                    Return
                End If
                Select Case e.KeyChar
                    Case Chr(32) 'Space
                        Return
                    Case Chr(33) '!
                        Return
                    Case Chr(45) '-
                        Return
                    Case Chr(126) '~
                        Return
                End Select
            End If
        End If
        e.KeyChar = Chr(0)
    End Sub

    Private Sub rtbNote_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles rtbNote.KeyUp
        If Me.PasteEvent Then
            Dim orgstring As String = Me.rtbNote.Text
            Dim newstring As String = ""
            Dim myChar As String
            ' Every character of the whole text is checked, not only the pasted part.
            For TestCount = 1 To Len(orgstring)
                myChar = Mid(orgstring, TestCount, 1)
                If ValidateCharacter(myChar) = True Or myChar = "ë" Then
                    Select Case myChar
                        Case Is = "<"
                            myChar = "("
                        Case Is = ">"
                            myChar = ")"
                        Case Is = "ë"
                            myChar = "e"
                        Case Is = Chr(34) 'Double quote
                            myChar = "'" 'replaces the double quote with a straight quote
                        Case Else
                    End Select
                    newstring += myChar
                Else
                    ' Each rejected character becomes two characters, so the cleaned text can
                    ' grow; a lone line feed (10) becomes a carriage return plus line feed.
                    newstring += vbCrLf 'replaces invalid characters with a new line.
                End If
            Next
            If Len(newstring) > 2048 Then newstring = Mid(newstring, 1, 2048)
            Me.rtbNote.Text = newstring
            Me.PasteEvent = False
        End If

    End Sub

    Private Sub rtbNote_TextChanged(sender As System.Object, e As System.EventArgs) Handles rtbNote.TextChanged
        Me.lblCharacterCount.Text = "This note is using " & Me.rtbNote.Text.Length & " characters."
    End Sub

    ''' <summary>
    ''' Returns False when the string contains any code from 1–12, 14–31 or 128–255; carriage return
    ''' (13) is left out of the loops, so it passes.
    ''' </summary>
    Private Function ValidateCharacter(ByVal mycharacter As String)
        Dim myStatus As Boolean = True
        Dim TestCount As Integer = 1
        Dim FindChar As Integer
        Do Until TestCount = 13
            FindChar = InStr(mycharacter, Chr(TestCount))
            If FindChar > 0 Then
                myStatus = False
            End If
            TestCount += 1
        Loop

        TestCount = 14
        Do Until TestCount = 32
            FindChar = InStr(mycharacter, Chr(TestCount))
            If FindChar > 0 Then
                myStatus = False
            End If
            TestCount += 1
        Loop

        TestCount = 128
        Do Until TestCount = 256
            FindChar = InStr(mycharacter, Chr(TestCount))
            If FindChar > 0 Then
                myStatus = False
            End If
            TestCount += 1
        Loop

        Return myStatus
    End Function
End Class
