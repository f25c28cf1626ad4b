Imports System.IO
Imports com.galdalor.pelnevan.synergy.licensing
Imports com.galdalor.pelnevan.synergy.common
Imports com.galdalor.pelnevan.synergy.commonForms
Imports Microsoft.Win32


Partial Public Class frmOptions
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Control keys (Return, Backspace and code 127) always pass so the user can edit. Below 256
    ''' characters, the first position accepts only an underscore or an ASCII letter, and later positions
    ''' also accept digits. Any key that reaches the end is blanked rather than inserted. For
    ''' example, typing "7" at the start of the box is dropped, while typing "7" after "vol" is kept. At
    ''' 256 characters every printable key is dropped.
    ''' </summary>
    Private Sub tbAutoCompleteBaseNameFlexVol_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbAutoCompleteBaseNameFlexVol.KeyPress
        If (e.KeyChar = ChrW(Keys.Return)) Then Return
        If (e.KeyChar = ChrW(Keys.Back)) Then Return
        If (e.KeyChar = ChrW(127)) Then Return
        If (Len(tbAutoCompleteBaseNameFlexVol.Text) < 256) Then
            If (tbAutoCompleteBaseNameFlexVol.SelectionStart = 0) Then
                If (e.KeyChar = "_"c) Then Return
                If (e.KeyChar > "@"c And e.KeyChar < "["c) Then Return 'One character
                If (e.KeyChar > "`"c And e.KeyChar < "{"c) Then Return ' One character
            Else
                If (e.KeyChar = "_"c) Then Return
                If (e.KeyChar > "/"c And e.KeyChar < ":"c) Then Return 'Two more character
                If (e.KeyChar > "@"c And e.KeyChar < "["c) Then Return 'One character
                If (e.KeyChar > "`"c And e.KeyChar < "{"c) Then Return ' One character
            End If
        End If
        e.KeyChar = Nothing
    End Sub

    ''' <summary>
    ''' Runs on every accepted keystroke and on edits in code, so the examples follow the current
    ''' prefixes.
    ''' </summary>
    Private Sub tbAutoCompleteBaseNameFlexVol_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbAutoCompleteBaseNameFlexVol.TextChanged
        RefreshAutoCompleteExamples()
    End Sub

    ''' <summary>
    ''' Same filter as the volume prefix box: a letter or underscore first, then letters, digits or
    ''' underscores, up to 256 characters.
    ''' </summary>
    Private Sub tbAutoCompleteBaseNameLUN_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbAutoCompleteBaseNameLUN.KeyPress
        If (e.KeyChar = ChrW(Keys.Return)) Then Return
        If (e.KeyChar = ChrW(Keys.Back)) Then Return
        If (e.KeyChar = ChrW(127)) Then Return
        If (Len(tbAutoCompleteBaseNameLUN.Text) < 256) Then
            If (tbAutoCompleteBaseNameLUN.SelectionStart = 0) Then
                If (e.KeyChar = "_"c) Then Return
                If (e.KeyChar > "@"c And e.KeyChar < "["c) Then Return 'One character
                If (e.KeyChar > "`"c And e.KeyChar < "{"c) Then Return ' One character
            Else
                If (e.KeyChar = "_"c) Then Return
                If (e.KeyChar > "/"c And e.KeyChar < ":"c) Then Return 'Two more character
                If (e.KeyChar > "@"c And e.KeyChar < "["c) Then Return 'One character
                If (e.KeyChar > "`"c And e.KeyChar < "{"c) Then Return ' One character
            End If
        End If
        e.KeyChar = Nothing
    End Sub

    Private Sub tbAutoCompleteBaseNameLUN_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbAutoCompleteBaseNameLUN.TextChanged
        RefreshAutoCompleteExamples()
    End Sub

    ''' <summary>
    ''' Same filter as the other two prefix boxes, so all three generated-name prefixes follow one
    ''' character rule.
    ''' </summary>
    Private Sub tbAutoCompleteBaseNameMetaLUN_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbAutoCompleteBaseNameMetaLUN.KeyPress
        If (e.KeyChar = ChrW(Keys.Return)) Then Return
        If (e.KeyChar = ChrW(Keys.Back)) Then Return
        If (e.KeyChar = ChrW(127)) Then Return
        If (Len(tbAutoCompleteBaseNameMetaLUN.Text) < 256) Then
            If (tbAutoCompleteBaseNameMetaLUN.SelectionStart = 0) Then
                If (e.KeyChar = "_"c) Then Return
                If (e.KeyChar > "@"c And e.KeyChar < "["c) Then Return 'One character
                If (e.KeyChar > "`"c And e.KeyChar < "{"c) Then Return ' One character
            Else
                If (e.KeyChar = "_"c) Then Return
                If (e.KeyChar > "/"c And e.KeyChar < ":"c) Then Return 'Two more character
                If (e.KeyChar > "@"c And e.KeyChar < "["c) Then Return 'One character
                If (e.KeyChar > "`"c And e.KeyChar < "{"c) Then Return ' One character
            End If
        End If
        e.KeyChar = Nothing
    End Sub

    Private Sub tbAutoCompleteBaseNameMetaLUN_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbAutoCompleteBaseNameMetaLUN.TextChanged
        RefreshAutoCompleteExamples()
    End Sub

    ''' <summary>
    ''' Shows frmEnterNumber modally with the bounds 0 and 9999999. Only when getValue is not
    ''' Nothing is the result converted with CInt and written to the suffix box. The form is then
    ''' redrawn.
    ''' </summary>
    Private Sub pbNumericalSuffix_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbNumericalSuffix.Click
        Dim numFrm As frmEnterNumber
        numFrm = New frmEnterNumber(0, 9999999)
        numFrm.ShowDialog(Me)
        If numFrm.getValue <> Nothing Then
            Dim value As Integer = CInt(numFrm.getValue)
            tbAutoCompleteNumericalSuffix.Text = CStr(value)
            Refresh()
        End If
        numFrm.Close()
        numFrm.Dispose()
    End Sub

    ''' <summary>
    ''' SaveFileDialog1 is shared with the backup picker, so every setting is assigned again on each
    ''' call. The current path is preset as the file name. AddExtension appends .clv when the user
    ''' leaves it off. Cancelling leaves the text box unchanged.
    ''' </summary>
    Private Sub clSetMyPortfolioDefault_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles clSetMyPortfolioDefault.Click
        SaveFileDialog1.Title = "Select My Portfolio Default File"
        SaveFileDialog1.Filter = "CLV files (*.clv)|*.clv"
        SaveFileDialog1.AddExtension = True
        SaveFileDialog1.OverwritePrompt = True
        SaveFileDialog1.FileName = tbMyPortfolioDefault.Text

        If SaveFileDialog1.ShowDialog(Me) = DialogResult.OK Then
            tbMyPortfolioDefault.Text = SaveFileDialog1.FileName
        End If
    End Sub

    ''' <summary>
    ''' Shows frmEasterEgg.Instance modally, owned by this dialog.
    ''' </summary>
    Private Sub clEasterEgg_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles clEasterEgg.Click
        Call frmEasterEgg.Instance.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Uses the same shared dialog and .clv filter. Only an OK result writes the chosen path into
    ''' the backup box.
    ''' </summary>
    Private Sub clSetMyPortfolioBackupDirectory_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles clSetMyPortfolioBackupDirectory.Click
        SaveFileDialog1.Title = "Select My Portfolio Backup Directory"
        SaveFileDialog1.Filter = "CLV files (*.clv)|*.clv"
        SaveFileDialog1.AddExtension = True
        SaveFileDialog1.OverwritePrompt = True
        SaveFileDialog1.FileName = tbMyPortfolioBackupDirectory.Text

        If SaveFileDialog1.ShowDialog(Me) = DialogResult.OK Then
            tbMyPortfolioBackupDirectory.Text = SaveFileDialog1.FileName
        End If
    End Sub

    ''' <summary>
    ''' Reloads the key list from the file named by getLicenseFileName, one list entry per line.
    ''' Existing entries are cleared only when the file exists, so a missing file leaves the list as
    ''' it was.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim strFileName As String
        Dim objReader As StreamReader

        'pick my file:
        strFileName = licManager.getLicenseFileName
        If File.Exists(strFileName) Then
            lbLicenseKeys.Items.Clear()
            ' The second argument lets the reader detect the encoding from a byte order mark.
            objReader = New StreamReader(strFileName, True)
            Dim licInfo As String = objReader.ReadLine
            While (licInfo IsNot Nothing)
                lbLicenseKeys.Items.Add(licInfo)
                licInfo = objReader.ReadLine()
            End While
            objReader.Close()

        End If


    End Sub

    ''' <summary>
    ''' Hands persistence of the current keys to licManager.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        licManager.saveLicenseTolocalFile()
    End Sub


    ''' <summary>
    ''' AddLicense reports its outcome as text, and the text is matched by phrase. Any result
    ''' containing "is invalid.", "is expired." or "already exists." is shown in an HTML message
    ''' box, and the list is left untouched. Any other outcome counts as success.
    ''' </summary>
    Private Sub BtAddLicense_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btAddLicense.Click
        Dim ErrMsg As String = "GaldaLor Synergy License Key Manager"
        Dim successIsTrue As Boolean = True
        Dim licManAddOutcome As String
        licManAddOutcome = licManager.AddLicense(txtLicenseKey.Text)
        ' InStr returns the position of the phrase, or 0 when it is absent. If treats any nonzero
        ' position as True.
        If (InStr(licManAddOutcome, "is invalid.")) Then
            HtmlMessageBox.ShowMessage(Me, ErrMsg, licManAddOutcome)
            successIsTrue = False
        ElseIf (InStr(licManAddOutcome, "is expired.")) Then
            HtmlMessageBox.ShowMessage(Me, ErrMsg, licManAddOutcome)
            successIsTrue = False
        ElseIf (InStr(licManAddOutcome, "already exists.")) Then
            HtmlMessageBox.ShowMessage(Me, ErrMsg, licManAddOutcome)
            successIsTrue = False
        Else

            ' The count taken before adding equals the new item's index. For example, with two
            ' keys listed, the new key lands at index 2. Selecting it fires
            ' lbLicenseKeys_SelectedIndexChanged, which shows its details.
            Dim itemIndex = Me.lbLicenseKeys.Items.Count
            Me.lbLicenseKeys.Items.Add(txtLicenseKey.Text)
            Me.lbLicenseKeys.SelectedItem = Me.lbLicenseKeys.Items(itemIndex)
            Me.txtLicenseKey.Clear()
        End If

    End Sub

    ''' <summary>
    ''' The selected object is held in a local so the same item is removed from the list and passed
    ''' to deleteLicenseKey. With nothing selected, nothing happens.
    ''' </summary>
    Private Sub BtnDeleteLicense_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btDeleteLicense.Click
        Dim item As Object
        item = Me.lbLicenseKeys.SelectedItem
        If Not (item Is Nothing) Then
            Me.lbLicenseKeys.Items.Remove(item)
            Me.licManager.deleteLicenseKey(item)
        End If
    End Sub


    ''' <summary>
    ''' Every expiry control is first disabled and cleared so values from the previously selected
    ''' key never linger. Details are filled only when getLicenseDetails returns a licence key and a
    ''' non-empty product name. The expiry state is picked in a fixed order: a permanent key wins
    ''' over an expired flag, and days left are shown only when the key is neither.
    ''' </summary>
    Private Sub lbLicenseKeys_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbLicenseKeys.SelectedIndexChanged

        Dim pLicenseInfo As ProductLicenseInfo
        Me.RbtNoExpire.Enabled = False
        Me.RbtNoExpire.Checked = False
        Me.RbtKeyExpired.Enabled = False
        Me.RbtKeyExpired.Checked = False
        Me.RbtExpireDays.Enabled = False
        Me.txtExpireDays.Enabled = False
        Me.txtExpireDays.Clear()
        Me.txtExpireDate.Enabled = False
        Me.txtExpireDate.Clear()
        pLicenseInfo = New ProductLicenseInfo()
        Dim licenseKey As Object = Me.lbLicenseKeys.SelectedItem
        If Not (licenseKey Is Nothing) Then
            pLicenseInfo = Me.licManager.getLicenseDetails(licenseKey)
            Me.LicenseInfoGroupBox.Enabled = True
            If (Not pLicenseInfo.licenseKey Is Nothing) Then
                If (pLicenseInfo.productName.Length > 0) Then
                    ' Shows the product name followed by its version, for example "Name 3.1" when
                    ' majorVersion is 3 and minorVersion is 1.
                    Me.txtproductName.Text = pLicenseInfo.productName & " " & pLicenseInfo.majorVersion & "." & pLicenseInfo.minorVersion
                    If (pLicenseInfo.isPermanentKey) Then
                        Me.RbtNoExpire.Enabled = True
                        Me.RbtNoExpire.Checked = True
                    ElseIf (pLicenseInfo.isKeyExpired) Then
                        Me.RbtKeyExpired.Enabled = True
                        Me.RbtKeyExpired.Checked = True
                    Else
                        Me.RbtExpireDays.Enabled = True
                        Me.RbtExpireDays.Checked = True
                        Me.txtExpireDate.Enabled = True
                        Me.txtExpireDays.Enabled = True
                        Me.txtExpireDays.Text = pLicenseInfo.daysLeft
                        Me.txtExpireDate.Text = pLicenseInfo.expireDay
                        Me.txtExpireDays.ReadOnly = True
                        Me.txtExpireDate.ReadOnly = True
                    End If
                    Me.lbFeatures.Items.Clear()
                    ' Features arrive as one string of entries separated by semicolons, each entry
                    ' with parts separated by colons. For example, "a:b:c;d:e:f;" lists " a b c"
                    ' and " d e f" with tabs between the parts. The empty entry after the trailing
                    ' semicolon is skipped by the length check.
                    If (pLicenseInfo.features.Length > 0) Then
                        Dim features As Object = pLicenseInfo.features.Split(New Char() {";"})
                        Dim f As String
                        For Each f In features
                            If (f.Length > 0) Then
                                Dim featureInfo() As String = f.Split(New Char() {":"})
                                Me.lbFeatures.Items.Add(" " & featureInfo(0) & vbTab & featureInfo(1) & vbTab & featureInfo(2))
                            End If
                        Next
                    End If
                End If 'productName
            End If 'license
        Else
            ' With no key selected, the whole detail group is disabled and only the expiry
            ' controls have been reset.
            Me.LicenseInfoGroupBox.Enabled = False
        End If 'LicenseKey not null

    End Sub

    ''' <summary>
    ''' Rebuilds featurePanel for the chosen product with one checkbox per feature, all checked by
    ''' default. Boxes are stacked 20 pixels apart at x = 5, so the third feature sits at y = 40.
    ''' Names run feature0, feature1 and so on. The feature list comes from
    ''' LicenseManager.getInstance. When no product is selected, the panel is left as it was.
    ''' </summary>
    Private Sub ProductList_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProductList.SelectedIndexChanged
        If Not (Me.ProductList.SelectedItem Is Nothing) Then
            featurePanel.Controls.Clear()
            Dim licMan As LicenseManager = LicenseManager.getInstance
            Dim features As ArrayList = licMan.getFeatures(Me.ProductList.SelectedItem)
            Dim i As Integer = 0

            For Each fe As String In features
                Dim chkbox As CheckBox = New CheckBox()
                chkbox.Text = fe
                chkbox.Name = "feature" & i
                chkbox.Checked = True
                chkbox.Location = New Point(5, 20 * i)
                chkbox.Size = New Size(310, 20)
                featurePanel.Controls.Add(chkbox)
                i = i + 1

            Next

        End If
    End Sub

    Private Sub Label78_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label78.Click

    End Sub

    Private Sub txtproductName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtproductName.TextChanged

    End Sub

    ''' <summary>
    ''' Refuses to send a request until a product is picked, and shows a message box instead.
    ''' </summary>
    Private Sub btRequestLicense_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btRequestLicense.Click
        Dim errMsg As String
        Dim result As MsgBoxResult
        Dim msgbtn As MsgBoxStyle
        Dim ErrTitle As String = "GaldaLor Synergy License Key Manager"
        msgbtn = vbInformation + vbDefaultButton2
        errMsg = "Please select a GaldaLor Synergy Plugin from the dropdown list," & vbCrLf &
                 "before clicking on the 'Request License' button."

        If Me.ProductList.SelectedItem Is Nothing Then
            result = MsgBox(errMsg, msgbtn, ErrTitle)
            Return
        End If

        Dim feature As String
        feature = String.Empty
        Dim cbsize As Object
        cbsize = 0
        Dim ctl As Control
        Dim chkb As CheckBox
        ' The cast assumes featurePanel holds only the checkboxes that
        ' ProductList_SelectedIndexChanged adds. Checked boxes are joined in panel order with ";
        ' ". For example, with A, B and C where B is unchecked, the result is "A; C". With none
        ' checked, an empty feature string is sent.
        If (featurePanel.HasChildren) Then
            For Each ctl In featurePanel.Controls
                chkb = CType(ctl, CheckBox)
                If (chkb.Checked) Then
                    If (feature.Length = 0) Then
                        feature = chkb.Text
                    Else
                        feature = feature & "; " & chkb.Text
                    End If
                End If
                cbsize = cbsize + 1
            Next ctl
        End If
        errMsg = licManager.SendLicenseKeyRequest(Me.ProductList.SelectedItem, feature)
        ' An empty or Nothing reply means there is nothing to report. A reply containing "<html>"
        ' in any letter case is rendered as HTML, and any other reply is shown as plain text.
        If (errMsg Is Nothing OrElse errMsg.Length <= 0) Then Return
        If (errMsg.ToLower.Contains("<html>")) Then
            HtmlMessageBox.ShowMessage(Me, ErrTitle, errMsg)
        Else
            MessageBox.Show(errMsg, ErrTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If

    End Sub

    ''' <summary>
    ''' Acts only after a Yes answer and only while LicenseManager.isSynergyActivated is true;
    ''' otherwise the click does nothing. The keys are deleted, then the registration flag and the
    ''' label text "Not Registered" are saved to SynergySettings. The settings are saved before the
    ''' form closes and the application exits, so the unregistered state outlasts the exit.
    ''' </summary>
    Private Sub btDeactivateGaldaLorSynergy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDeactivateGaldaLorSynergy.Click

        Dim myDialogRes As DialogResult
        myDialogRes = MessageBox.Show("Are you sure you want to deactivate GaldaLor Synergy? If you click Yes, GaldaLor Synergy will exit now, and you will need to re-register it in order to use it. ", _
                                      "Deactivate GaldaLor Synergy", _
                                      MessageBoxButtons.YesNo, _
                                      MessageBoxIcon.Warning, _
                                      MessageBoxDefaultButton.Button1, _
                                      MessageBoxOptions.DefaultDesktopOnly, False)

        If myDialogRes = Windows.Forms.DialogResult.Yes Then
            If LicenseManager.isSynergyActivated() Then
            LicenseManager.deleteKeys()
            Me.btDeactivateGaldaLorSynergy.Visible = False
            Me.lblIsRegistered.Text = "Not Registered"

            Dim synergySettings As SynergySettings = SynergySettings.Instance
            synergySettings.setValue("Licensing", "bIsRegistered", False)
            synergySettings.setValue("Licensing", "LicenseType", Me.lblIsRegistered.Text)
            synergySettings.save()
            Me.Close()
            Application.Exit()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Checked changes made in code also raise this event, so the login fields follow the checkbox
    ''' however it changes.
    ''' </summary>
    Private Sub cbSaveCredentials_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSaveCredentials.CheckedChanged

        Me.enableLoginFields()

    End Sub

    ''' <summary>
    ''' Mirrors the checkbox onto both login labels and text boxes: checked enables all four
    ''' controls, unchecked disables them.
    ''' </summary>
    Private Sub enableLoginFields()

        Dim state As Boolean
        state = cbSaveCredentials.Checked
        lblUsername.Enabled = state
        lblPassword.Enabled = state
        txtUsername.Enabled = state
        txtPassword.Enabled = state
    End Sub

End Class
