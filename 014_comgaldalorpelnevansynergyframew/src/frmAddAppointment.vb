''' <summary>
''' Edits an appointment in place on its own controls: the caller fills the name, date and reminder
''' box before showing the dialog and reads them back after it closes. Load snapshots those values,
''' and FormClosed writes the snapshot back unless a save cleared the Cancelled flag. Every close
''' other than a successful save therefore undoes the user's edits. Save and Enter both refuse an
''' empty name, and KeyPress filters which characters reach the name box.
''' </summary>
Public Class frmAddAppointment
    Private originalText As String
    Private originalDate As DateTime
    Private originalRemindMe As Boolean
    ''' <summary>
    ''' Starts True so that closing with the window's close button counts as a cancel and restores
    ''' the snapshot.
    ''' </summary>
    Private Cancelled As Boolean = True


    Private Sub frmAddAppointment_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If Cancelled Then
            tbAppointmentName.Text = originalText
            dtpAppointmentDate.Value = originalDate
            cbRemindMe.Checked = originalRemindMe
        End If
    End Sub

    Private Sub frmAddAppointment_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A non-blank prefilled name means an existing appointment is being edited; the snapshot
        ' below is taken after the caller's values are in place.
        If Len(Trim(tbAppointmentName.Text)) > 0 Then Me.Text = "Edit Appointment"
        originalText = tbAppointmentName.Text
        originalDate = dtpAppointmentDate.Value
        originalRemindMe = cbRemindMe.Checked
        tbAppointmentName.Focus()
    End Sub

    Private Sub bbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbSave.Click
        If tbAppointmentName.Text = String.Empty Then
            MessageBox.Show("Enter an Appointment name.")
            Exit Sub
        End If
        Cancelled = False
        Me.Close()
    End Sub

    Private Sub bbCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbCancel.Click
        Cancelled = True
        Me.Close()
    End Sub

    Private Sub tbAppointmentName_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbAppointmentName.KeyPress
        Select Case e.KeyChar
            ' Enter tries to save, then falls through; code 13 matches no allowed range and is
            ' discarded at the end.
            Case ControlChars.Cr
                EnterToSave()
            Case ControlChars.Back '//allow backspace
                Exit Sub
            Case Chr(127) '//allow delete
                Exit Sub
            Case "_"c '//allow underscore
                Exit Sub
        End Select
        ' At 256 characters or more, every remaining key is discarded. The first position accepts only a
        ' letter; after that, 'x' (120) passes the a-z test while '<' (60) matches nothing
        ' and is dropped.
        If Len(tbAppointmentName.Text) < 256 Then
            If tbAppointmentName.SelectionStart = 0 Then
                If e.KeyChar > "@"c And e.KeyChar < "["c Then
                    Exit Sub
                ElseIf e.KeyChar > "`"c And e.KeyChar < "{"c Then
                    Exit Sub
                End If
            Else
                If e.KeyChar > Chr(34) And e.KeyChar < Chr(60) Then
                    Exit Sub
                ElseIf e.KeyChar > Chr(62) And e.KeyChar < Chr(91) Then
                    Exit Sub
                ElseIf e.KeyChar > "`"c And e.KeyChar < "{"c Then
                    Exit Sub
                End If
                Select Case e.KeyChar
                    Case " "c
                        Exit Sub
                    Case "!"c
                        Exit Sub
                    Case "-"c
                        Exit Sub
                    Case "~"c
                        Exit Sub
                End Select
            End If

        End If
        e.KeyChar = Chr(0)
    End Sub

    Private Sub EnterToSave()
        If Me.tbAppointmentName.Text = String.Empty Then
            MessageBox.Show("Enter an Appointment name.")
            Exit Sub
        End If
        Cancelled = False
        Me.Close()
    End Sub

End Class
