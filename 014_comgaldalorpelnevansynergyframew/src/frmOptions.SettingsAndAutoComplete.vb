Imports com.galdalor.pelnevan.synergy.bootstrap
Imports com.galdalor.pelnevan.synergy.common
Imports com.galdalor.pelnevan.synergy.licensing
Imports com.galdalor.pelnevan.synergy.commonForms


Partial Public Class frmOptions
    Inherits System.Windows.Forms.Form

#Region "Form Closing"
    ''' <summary>
    ''' Runs on every close path: the Cancel button, bbSave_Click (which calls Close) and the
    ''' window's own close box. The licence file is written first, and then the core Synergy licence
    ''' is checked. A missing or expired key opens NoKeyFoundDialog. Its argument is True only when
    ''' a key exists, so True means the key is present but expired.
    ''' </summary>
    Private Sub frmOptions_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        LicManager.saveLicenseTolocalFile()
        Dim info As ProductLicenseInfo = LicManager.getSynergyCoreLicense()

        ' When a key is present and not expired, nothing happens here, and the close goes ahead
        ' with whatever DialogResult is already set.
        If (info.licenseKey Is Nothing Or info.isKeyExpired) Then
            Dim ndg As NoKeyFoundDialog = New NoKeyFoundDialog(Not info.licenseKey Is Nothing)
            ndg.ShowDialog(Me)
            ' Answering No lets the form close but forces DialogResult to Cancel, which overrides
            ' the OK that bbSave_Click sets. Any other answer cancels the close and keeps the
            ' options dialog open.
            If ndg.DialogResult = Windows.Forms.DialogResult.No Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Else
                e.Cancel = True
            End If
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Reads every stored preference into locals first, then copies them into the controls, and
    ''' fills the licensing lists last. Each getValue call supplies the default used when the key is
    ''' absent.
    ''' </summary>
    Private Sub frmOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim settings As SynergySettings = SynergySettings.Instance

        ' Pull the relevant Options from the INI file
        Dim licenseType As String = settings.getValue("Licensing", "LicenseType")

        ' The portfolio paths have no default argument, unlike most of the reads below.
        Dim mpDefault As String = settings.getValue("MyPortfolio", "MyPortfolioDefault")
        Dim mpBackup As String = settings.getValue("MyPortfolio", "MyPortfolioBackupDirectory")

        Dim bSkipNetworkContextCheck As Boolean = settings.getValue("Startup", "bSkipNetworkContextCheck", False)

        Dim bSaveCredentials As Boolean = settings.getValue("Authentication", "bSaveCredentials", False)
        ' Stored credentials are kept encrypted. A missing key falls back to an empty string,
        ' which is still passed through decryptIniValue before it reaches the text boxes.
        Dim strUsername As String = Crypto.Instance.decryptIniValue(settings.getValue("Authentication", "strUsername", ""))
        Dim strPassword As String = Crypto.Instance.decryptIniValue(settings.getValue("Authentication", "strPassword", ""))

        Dim strLocalizationLanguage As String = settings.getValue("Public", "LocalizationLanguage", "enUS")

        Dim bShowTips As Boolean = settings.getValue("Startup", "bShowTips", True)
        Dim bShowNews As Boolean = settings.getValue("Startup", "bShowNews", True)

        Dim bUseAutoComplete As Boolean = settings.getValue("AutoComplete", "bUseAutoComplete", True)
        Dim bUseAutoCompleteNumericalSuffix As Boolean = settings.getValue("AutoComplete", "bUseAutoCompleteNumericalSuffix", True)
        ' With nothing stored, these defaults make the example labels read "TradVol1", "Aggr1",
        ' "FlexVol1", "LUN1" and "MetaLUN1".
        Dim nAutoCompleteNumericalSuffix As Integer = settings.getValue("AutoComplete", "nAutoCompleteNumericalSuffix", 1)
        Dim strAutoCompleteBaseNameTradVol As String = settings.getValue("AutoComplete", "AutoCompleteBaseNameTradVol", "TradVol")
        Dim strAutoCompleteBaseNameAggregate As String = settings.getValue("AutoComplete", "AutoCompleteBaseNameAggregate", "Aggr")
        Dim strAutoCompleteBaseNameFlexVol As String = settings.getValue("AutoComplete", "AutoCompleteBaseNameFlexVol", "FlexVol")
        Dim strAutoCompleteBaseNameLUN As String = settings.getValue("AutoComplete", "AutoCompleteBaseNameLUN", "LUN")
        Dim strAutoCompleteBaseNameMetaLUN As String = settings.getValue("AutoComplete", "AutoCompleteBaseNameMetaLUN", "MetaLUN")

        ' Only the value 1024 is distinguished later: it selects base 2, and any other stored
        ' number selects base 10.
        Dim nComputationalBase As Integer = settings.getValue("Public", "nComputationalBase", 1024)

        Dim nMetricCoreFrameworkTotalLaunches As Integer = settings.getValue("Metrics", "nMetricCoreFrameworkTotalLaunches", 0)

        Dim bCheckForActivation As Boolean = settings.getValue("Licensing", "bCheckForActivation", True)
        Dim bIsRegistered As Boolean = settings.getValue("Licensing", "bIsRegistered", False)

        ' LicManager must be set here, before the licence labels below call into it.
        LicManager = LicenseManager.getInstance()

        ' Populate the labels on the Help/About Tab
        '========================================
        ' Synergy Framework Version #
        lblVersion.Text = AssemblyUtil.Instance.getSynergyFrameworkVersion.ToString

        'Populate License fields
        lblLicenseUserName.Text = CStr(LicManager.getLicenseUserFullName)
        ' CStr turns whatever the licence manager returns into label text.
        lblLicenseCompany.Text = CStr(LicManager.getLicenseCompany)

        ' Is it registered?
        lblIsRegistered.Text = licenseType

        ' Location of Galdalor Domain Access
        lblContext.Text = LoginUtil.Instance.ContextString


        ' Populate the Application Location
        tbApplicationPath.Text = AssemblyUtil.Instance.getApplicationDirectory()

        ' Populate the MyPortfolio Default file
        tbMyPortfolioDefault.Text = mpDefault

        ' Populate the MyPortfolio Backup Directory
        tbMyPortfolioBackupDirectory.Text = mpBackup

        ' Populate the network context check setting
        cbSkipNetworkContextCheck.Checked = bSkipNetworkContextCheck

        ' Populate the saving of credentials
        cbSaveCredentials.Checked = bSaveCredentials
        ' Filled with the decrypted values whatever bSaveCredentials holds.
        txtUsername.Text = strUsername
        txtPassword.Text = strPassword

        ' Load the Localization Languages into the combobox

        cbLocalizationLanguage.Items.Add("English(US)")
        ' The index order here is what the Select Case in RefreshLocalizationLanguageSample relies
        ' on: 0 is English(US) and 5 is Italiano. Inserting or reordering items must be mirrored
        ' there.
        cbLocalizationLanguage.Items.Add("English(UK)")
        cbLocalizationLanguage.Items.Add("Español")
        cbLocalizationLanguage.Items.Add("Deutsch")
        cbLocalizationLanguage.Items.Add("Français")
        cbLocalizationLanguage.Items.Add("Italiano")

        ' The selection always starts on the first item, English(US).
        cbLocalizationLanguage.Text = cbLocalizationLanguage.Items(0)

        ' Populate the Show Tips on Startup checkbox
        cbShowTips.Checked = bShowTips
        cbShowNews.Checked = bShowNews

        ' Populate the AutoComplete Settings

        cbUseAutoComplete.Checked = bUseAutoComplete
        cbUseAutoCompleteNumericalSuffix.Checked = bUseAutoCompleteNumericalSuffix
        ' The Integer is implicitly converted to text. When the text actually changes, assigning
        ' the suffix, TradVol and Aggregate texts raises their TextChanged handlers, and those
        ' rebuild the example labels.
        tbAutoCompleteNumericalSuffix.Text = nAutoCompleteNumericalSuffix
        tbAutoCompleteBaseNameTradVol.Text = strAutoCompleteBaseNameTradVol
        tbAutoCompleteBaseNameAggregate.Text = strAutoCompleteBaseNameAggregate
        tbAutoCompleteBaseNameFlexVol.Text = strAutoCompleteBaseNameFlexVol
        tbAutoCompleteBaseNameLUN.Text = strAutoCompleteBaseNameLUN
        tbAutoCompleteBaseNameMetaLUN.Text = strAutoCompleteBaseNameMetaLUN

        ' Populate the Computation base settings
        '========================================
        If nComputationalBase = "1024" Then
            rbBase2.Checked = True
        Else
            rbBase10.Checked = True
        End If

        ' Setting Checked above raises CheckedChanged only if the value differs from the control's
        ' current state. The enabled state is therefore applied here explicitly as well, with the
        ' same logic as cbUseAutoComplete_CheckedChanged.
        If cbUseAutoComplete.Checked = True Then
            gbSuffixes.Enabled = True
            gbBaseNames.Enabled = True
        Else
            gbSuffixes.Enabled = False
            gbBaseNames.Enabled = False
        End If

        ' For the same reason, the suffix box's enabled state is set directly rather than left to
        ' cbUseAutoCompleteNumericalSuffix_CheckedChanged.
        If cbUseAutoCompleteNumericalSuffix.Checked = True Then
            tbAutoCompleteNumericalSuffix.Enabled = True
        Else
            tbAutoCompleteNumericalSuffix.Enabled = False
        End If

        ' Populate the Metrics page
        lblMetricCoreFrameworkTotalLaunches.Text = nMetricCoreFrameworkTotalLaunches

        ' Populate the Tooltips for those things needing a tooltip
        '========================================
        ToolTip1.SetToolTip(pbComputationalBaseHelp, "Synergy uses the following simple formula to convert from Base 10 to Base 2:" & vbNewLine & vbNewLine & "Base 2 Capacity GB = (Base 10 Capacity GB) * 1000000000) / 1073741824" & vbNewLine & vbNewLine & "1073741824 = 1024 * 1024 * 1024" & vbNewLine & vbNewLine & "For further reading on this topic, check out these web sites:" & vbNewLine & "http://en.wikipedia.org/wiki/Binary_numeral_system" & vbNewLine & "http://www.diskview.com/disk-size-discrepancy.htm" & vbNewLine & "http://www.wiebetech.com/whitepapers/BillionEqualBillion.pdf")

        ' Populate the Localization Language Information
        '========================================
        RefreshLocalizationLanguageSample()


        '============================================================================================
        '==================== Licensing ========================================
        '============================================================================================
        Dim licenseKey As String
        Dim dr As DataRow


        ' The licence manager instance is fetched again before the licence and product lists are
        ' filled.
        LicManager = LicenseManager.getInstance()
        ' Populate the license list box
        lbLicenseKeys.Items.Clear()

        ' Parses as (getLicenses Is Nothing) = False, so the licence keys are listed only when a
        ' licence collection exists.
        If LicManager.getLicenses Is Nothing = False Then
            For Each licenseKey In LicManager.getLicenses.Keys
                lbLicenseKeys.Items.Add(licenseKey)
            Next
        End If

        ' Get list of installed products

        ProductList.Items.Clear()

        ' Every product row is listed except the Synergy product itself, which is matched by exact
        ' name.
        For Each dr In LicManager.getProducts.Rows
            Dim productName As String = dr("ProductName")

            If productName <> LicManager.getSynergyProductName() Then
                Me.ProductList.Items.Add(productName)
            End If
        Next

        ' Hide it until we know that we need it
        Me.gbDeactivateGaldaLorSynergy.Visible = False

        ' Disable is until we know that we need it
        Me.gbDeactivateGaldaLorSynergy.Enabled = False


        ' Runs last, once cbSaveCredentials and the credential text boxes hold their loaded
        ' values.
        enableLoginFields()


    End Sub

    Private Sub bbCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbCancel.Click
        ' Close still passes through frmOptions_FormClosing, so the licence check applies on
        ' Cancel too.
        Me.Close()
    End Sub

    Private Sub cbLocalizationLanguage_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbLocalizationLanguage.SelectedIndexChanged
        RefreshLocalizationLanguageSample()
    End Sub

    ''' <summary>
    ''' Maps SelectedIndex to a sample sentence. With no selection (-1), no case matches and the
    ''' label keeps its previous text.
    ''' </summary>
    Private Sub RefreshLocalizationLanguageSample()
        Select Case cbLocalizationLanguage.SelectedIndex
            Case 0 ' English(US)
                lblLocalizationLanguageSample.Text = "the cow jumped over the moon (US)" ' puns intended
            Case 1 ' English(UK)
                lblLocalizationLanguageSample.Text = "the cow jumped over the moon (UK)"
            Case 2 ' Español
                lblLocalizationLanguageSample.Text = "la vaca saltó sobre la luna"
            Case 3 ' Deutsch
                lblLocalizationLanguageSample.Text = "die Kuh sprang über den Mond"
            Case 4 ' Français
                lblLocalizationLanguageSample.Text = "la vache sautée au-dessus de la lune"
            Case 5 ' Italiano
                lblLocalizationLanguageSample.Text = "la mucca saltata sopra la luna"
        End Select
    End Sub

    ''' <summary>
    ''' Each example label is the base name followed by the suffix text exactly as typed. Base
    ''' "FlexVol" with suffix "12" shows "FlexVol12", and with the suffix option off it shows
    ''' "FlexVol". With auto-complete off, all five labels are cleared.
    ''' </summary>
    Private Sub RefreshAutoCompleteExamples()
        If cbUseAutoComplete.Checked = True Then

            If cbUseAutoCompleteNumericalSuffix.Checked = True Then
                lblAutoCompleteBaseNameTradVolExample.Text = tbAutoCompleteBaseNameTradVol.Text & tbAutoCompleteNumericalSuffix.Text
                lblAutoCompleteBaseNameAggregateExample.Text = tbAutoCompleteBaseNameAggregate.Text & tbAutoCompleteNumericalSuffix.Text
                lblAutoCompleteBaseNameFlexVolExample.Text = tbAutoCompleteBaseNameFlexVol.Text & tbAutoCompleteNumericalSuffix.Text
                lblAutoCompleteBaseNameLUNExample.Text = tbAutoCompleteBaseNameLUN.Text & tbAutoCompleteNumericalSuffix.Text
                lblAutoCompleteBaseNameMetaLUNExample.Text = tbAutoCompleteBaseNameMetaLUN.Text & tbAutoCompleteNumericalSuffix.Text
            Else
                lblAutoCompleteBaseNameTradVolExample.Text = tbAutoCompleteBaseNameTradVol.Text
                lblAutoCompleteBaseNameAggregateExample.Text = tbAutoCompleteBaseNameAggregate.Text
                lblAutoCompleteBaseNameFlexVolExample.Text = tbAutoCompleteBaseNameFlexVol.Text
                lblAutoCompleteBaseNameLUNExample.Text = tbAutoCompleteBaseNameLUN.Text
                lblAutoCompleteBaseNameMetaLUNExample.Text = tbAutoCompleteBaseNameMetaLUN.Text
            End If

        Else
            lblAutoCompleteBaseNameTradVolExample.Text = ""
            lblAutoCompleteBaseNameAggregateExample.Text = ""
            lblAutoCompleteBaseNameFlexVolExample.Text = ""
            lblAutoCompleteBaseNameLUNExample.Text = ""
            lblAutoCompleteBaseNameMetaLUNExample.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Writes every control back with setValue, saves the licence file, persists the settings once
    ''' and closes with OK. Closing then runs the licence check, which may turn OK into Cancel or
    ''' keep the form open.
    ''' </summary>
    Private Sub bbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbSave.Click

        Dim settings As SynergySettings = SynergySettings.Instance

        ' MyPortfolio settings
        settings.setValue("MyPortfolio", "MyPortfolioDefault", tbMyPortfolioDefault.Text)
        settings.setValue("MyPortfolio", "MyPortfolioBackupDirectory", tbMyPortfolioBackupDirectory.Text)

        ' Startup
        settings.setValue("Startup", "bShowTips", cbShowTips.Checked)
        settings.setValue("Startup", "bShowNews", cbShowNews.Checked)
        settings.setValue("Startup", "bSkipNetworkContextCheck", cbSkipNetworkContextCheck.Checked)

        ' Authentication
        settings.setValue("Authentication", "bSaveCredentials", cbSaveCredentials.Checked)

        ' Unchecking overwrites both stored credentials with Nothing instead of keeping the old
        ' encrypted values.
        If cbSaveCredentials.Checked = True Then
            settings.setValue("Authentication", "strUsername", Crypto.Instance.encryptIniValue(txtUsername.Text))
            settings.setValue("Authentication", "strPassword", Crypto.Instance.encryptIniValue(txtPassword.Text))
        Else
            settings.setValue("Authentication", "strUsername", Nothing)
            settings.setValue("Authentication", "strPassword", Nothing)
        End If

        ' AutoComplete Settings
        settings.setValue("AutoComplete", "bUseAutoComplete", cbUseAutoComplete.Checked)
        settings.setValue("AutoComplete", "bUseAutoCompleteNumericalSuffix", cbUseAutoCompleteNumericalSuffix.Checked)
        ' If the text does not parse as an Integer, the key is not written and the previously
        ' stored suffix remains. This covers an empty box, or a digit string beyond Integer range
        ' such as "99999999999", which the 256-character key filter permits.
        Dim nAutoCompleteNumericalSuffix As Integer = 1
        If Integer.TryParse(tbAutoCompleteNumericalSuffix.Text, nAutoCompleteNumericalSuffix) Then
            settings.setValue("AutoComplete", "nAutoCompleteNumericalSuffix", nAutoCompleteNumericalSuffix)
        End If
        settings.setValue("AutoComplete", "AutoCompleteBaseNameTradVol", tbAutoCompleteBaseNameTradVol.Text)
        settings.setValue("AutoComplete", "AutoCompleteBaseNameAggregate", tbAutoCompleteBaseNameAggregate.Text)
        settings.setValue("AutoComplete", "AutoCompleteBaseNameFlexVol", tbAutoCompleteBaseNameFlexVol.Text)
        settings.setValue("AutoComplete", "AutoCompleteBaseNameLUN", tbAutoCompleteBaseNameLUN.Text)
        settings.setValue("AutoComplete", "AutoCompleteBaseNameMetaLUN", tbAutoCompleteBaseNameMetaLUN.Text)

        ' Computation base settings
        Dim nComputationalBase As Integer = IIf(rbBase2.Checked = True, 1024, 1000)
        settings.setValue("Public", "nComputationalBase", nComputationalBase)

        'Licensing save information
        LicManager.saveLicenseTolocalFile()

        ' Called only after every setValue call and the licence save have run.
        settings.save()

        ' Set before Close so that a caller of ShowDialog sees OK, unless frmOptions_FormClosing
        ' replaces it with Cancel.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Enables or disables both group boxes together with the check box, then refreshes the example
    ''' labels, which are blank while auto-complete is off.
    ''' </summary>
    Private Sub cbUseAutoComplete_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbUseAutoComplete.CheckedChanged
        If cbUseAutoComplete.Checked = True Then
            gbSuffixes.Enabled = True
            gbBaseNames.Enabled = True
        Else
            gbSuffixes.Enabled = False
            gbBaseNames.Enabled = False
        End If

        RefreshAutoCompleteExamples()

    End Sub

    ''' <summary>
    ''' Greys out the suffix box when the numerical suffix is off. The refresh then drops the suffix
    ''' from all five example labels.
    ''' </summary>
    Private Sub cbUseAutoCompleteNumericalSuffix_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbUseAutoCompleteNumericalSuffix.CheckedChanged
        If cbUseAutoCompleteNumericalSuffix.Checked = True Then
            tbAutoCompleteNumericalSuffix.Enabled = True
        Else
            tbAutoCompleteNumericalSuffix.Enabled = False
        End If

        RefreshAutoCompleteExamples()

    End Sub

    ''' <summary>
    ''' Filters typing into the suffix box. Enter, Backspace and Chr(127) always pass. Otherwise the
    ''' text must be shorter than 256 characters, the first character must be a digit from 1 to 9,
    ''' and later characters may be 0 to 9. For example, "0" typed at the start of the box is rejected and
    ''' "10" is accepted.
    ''' </summary>
    Private Sub tbAutoCompleteNumericalSuffix_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbAutoCompleteNumericalSuffix.KeyPress
        If e.KeyChar = vbCr Then Exit Sub
        If e.KeyChar = vbBack Then Exit Sub
        If e.KeyChar = Chr(127) Then Exit Sub
        ' The length is that of the text before this key, so once it reaches 256 characters every
        ' other key is rejected.
        If Len(tbAutoCompleteNumericalSuffix.Text) < 256 Then
            ' Zero is number "48"
            ' "9" is number 57
            ' ":" is number 58
            If tbAutoCompleteNumericalSuffix.SelectionStart = 0 Then
                ' The strict greater-than leaves out Chr(48), so a leading zero cannot be typed.
                If (e.KeyChar > Chr(48) And e.KeyChar < Chr(58)) Then
                    Exit Sub
                End If
            Else
                If (e.KeyChar > Chr(47) And e.KeyChar < Chr(58)) Then
                    Exit Sub
                End If
            End If

        End If
        ' A rejected key is turned into Chr(0), which the text box does not insert.
        e.KeyChar = Chr(0)
    End Sub

    ''' <summary>
    ''' Any click opens frmEnterNumber, bounded to 0 through 9999999. The box text is replaced only
    ''' when getValue differs from Nothing, and the value is normalised through CInt and then CStr.
    ''' </summary>
    Private Sub tbAutoCompleteNumericalSuffix_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbAutoCompleteNumericalSuffix.MouseClick
        Dim d As New frmEnterNumber(0, 9999999)
        d.ShowDialog(Me)
        If d.getValue <> Nothing Then
            Dim nValue As Integer = CInt(d.getValue)
            tbAutoCompleteNumericalSuffix.Text = CStr(nValue)
            ' Repaints so that the new value, and the examples refreshed through TextChanged, show
            ' at once.
            Me.Refresh()
        End If
        d.Close()
        d.Dispose()
    End Sub

    Private Sub tbAutoCompleteNumericalSuffix_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbAutoCompleteNumericalSuffix.TextChanged
        RefreshAutoCompleteExamples()
    End Sub

    ''' <summary>
    ''' Filters the TradVol base name. The first character must be an underscore or an ASCII letter,
    ''' and later characters may also be digits. For example, "_vol2" and "Vol_2" pass, but a
    ''' leading "2", a hyphen or a space is rejected. Enter, Backspace and Chr(127) always pass, and
    ''' nothing else is accepted once the text reaches 256 characters.
    ''' </summary>
    Private Sub tbAutoCompleteBaseNameTradVol_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbAutoCompleteBaseNameTradVol.KeyPress
        If e.KeyChar = vbCr Then Exit Sub
        If e.KeyChar = vbBack Then Exit Sub
        If e.KeyChar = Chr(127) Then Exit Sub
        If Len(tbAutoCompleteBaseNameTradVol.Text) < 256 Then
            ' Zero is number "48"
            ' "9" is number 57
            ' ":" is number 58
            ' "_" is number 95
            ' "@" is number 64
            ' "[" is number 91
            ' "`" is number 96  
            ' "{" is number 123
            If tbAutoCompleteBaseNameTradVol.SelectionStart = 0 Then
                ' At the first position the digit range is absent, so a name can only start with a
                ' letter or an underscore.
                If e.KeyChar = Chr(95) Then Exit Sub
                If (e.KeyChar > Chr(64) And e.KeyChar < Chr(91)) Then Exit Sub
                If (e.KeyChar > Chr(96) And e.KeyChar < Chr(123)) Then Exit Sub
            Else
                If e.KeyChar = Chr(95) Then Exit Sub
                If (e.KeyChar > Chr(47) And e.KeyChar < Chr(58)) Then Exit Sub
                If (e.KeyChar > Chr(64) And e.KeyChar < Chr(91)) Then Exit Sub
                If (e.KeyChar > Chr(96) And e.KeyChar < Chr(123)) Then Exit Sub
            End If
        End If
        ' Any key not accepted above is replaced by Chr(0) and is not inserted.
        e.KeyChar = Chr(0)
    End Sub

    ''' <summary>
    ''' Keeps the TradVol example label in step with each edit.
    ''' </summary>
    Private Sub tbAutoCompleteBaseNameTradVol_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbAutoCompleteBaseNameTradVol.TextChanged
        RefreshAutoCompleteExamples()
    End Sub

    ''' <summary>
    ''' Applies the same rules as the TradVol filter to the aggregate base name: an underscore or
    ''' letter first, then underscores, letters or digits, up to 256 characters.
    ''' </summary>
    Private Sub tbAutoCompleteBaseNameAggregate_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbAutoCompleteBaseNameAggregate.KeyPress
        If e.KeyChar = vbCr Then Exit Sub
        If e.KeyChar = vbBack Then Exit Sub
        If e.KeyChar = Chr(127) Then Exit Sub
        If Len(tbAutoCompleteBaseNameAggregate.Text) < 256 Then
            ' Zero is number "48"
            ' "9" is number 57
            ' ":" is number 58
            ' "_" is number 95
            ' "@" is number 64
            ' "[" is number 91
            ' "`" is number 96  
            ' "{" is number 123
            If tbAutoCompleteBaseNameAggregate.SelectionStart = 0 Then
                If e.KeyChar = Chr(95) Then Exit Sub
                If (e.KeyChar > Chr(64) And e.KeyChar < Chr(91)) Then Exit Sub
                If (e.KeyChar > Chr(96) And e.KeyChar < Chr(123)) Then Exit Sub
            Else
                If e.KeyChar = Chr(95) Then Exit Sub
                If (e.KeyChar > Chr(47) And e.KeyChar < Chr(58)) Then Exit Sub
                If (e.KeyChar > Chr(64) And e.KeyChar < Chr(91)) Then Exit Sub
                If (e.KeyChar > Chr(96) And e.KeyChar < Chr(123)) Then Exit Sub
            End If
        End If
        ' Any key not accepted above is replaced by Chr(0) and is not inserted.
        e.KeyChar = Chr(0)
    End Sub

    ''' <summary>
    ''' Keeps the aggregate example label in step with each edit.
    ''' </summary>
    Private Sub tbAutoCompleteBaseNameAggregate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbAutoCompleteBaseNameAggregate.TextChanged
        RefreshAutoCompleteExamples()

    End Sub

End Class
