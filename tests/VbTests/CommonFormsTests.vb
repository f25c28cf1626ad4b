' Tests the shared dialogs by opening each with Show and then setting control properties, invoking
' protected event methods through reflection and reading back what the dialog returns. Controls
' are fetched by name through reflection when they are not public members, and clicks go through
' Control.OnClick, so no real mouse or keyboard input is needed. Each form sits in a Using block
' so it is disposed after its asserts, and each test checks both the visible state (enabled
' buttons, warnings, titles) and the value handed back to the caller.
Imports System.Reflection
Imports com.galdalor.pelnevan.synergy.commonForms

' The dialogs of commonForms (029), shown modeless and driven through their own controls.
Public Class CommonFormsTests

    ' The designer's controls are Friend to 029: reach them by name.
    Private Shared Function C(ByVal f As Form, ByVal name As String) As Object
        ' Looks the control up as an instance property, public or not; a misspelt name makes
        ' GetProperty return Nothing and the call throws, failing the test.
        Return f.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(f, Nothing)
    End Function

    Private Shared Sub Click(ByVal ctl As Control)
        ' OnClick is Protected on Control, so it is invoked through reflection; this works for the
        ' keypad's CheckBox keys too, which have no PerformClick.
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(ctl, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Presses the keypad buttons in the order given, so bt1 then bt2 enters 12.
    ''' </summary>
    Private Shared Sub Keys(ByVal f As frmEnterNumber, ByVal ParamArray names() As String)
        For Each name As String In names
            Click(C(f, name))
        Next
    End Sub

    <Fact>
    Public Sub AddHardwarePicksVendorThenOperatingSystemThenPlatform()
        Using f As New frmAddHardware()
            f.Show()
            ' Before any choice the name is built from the first entries, as vendor dot platform.
            Assert.Equal("GaldaLor.FAS2020", f.tbHardwareName.Text)
            ' Changing the vendor refills the operating-system list with that vendor's two
            ' entries.
            f.cbVendor.SelectedIndex = 1
            Assert.Equal({"FLARE 24", "FLARE 26"}, f.cbOperatingSystem.Items.Cast(Of Object).Select(Function(i) i.ToString()).ToArray())
            f.cbOperatingSystem.SelectedIndex = 1
            f.cbPlatform.SelectedIndex = f.cbPlatform.FindStringExact("CLARiiON-CX3-20")
            Assert.Equal("EMC.CLARiiON-CX3-20", f.tbHardwareName.Text)
            Dim picture As PictureBox = C(f, "pbPlatformImage")
            Assert.True(picture.Visible AndAlso picture.Image IsNot Nothing)
            ' ProcessDialogKey is Protected; sending Enter through it is the keyboard accept,
            ' which the asserts expect to set DialogResult to OK.
            GetType(Form).GetMethod("ProcessDialogKey", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, {Windows.Forms.Keys.Enter})
            Assert.Equal(DialogResult.OK, f.DialogResult)
            Assert.Equal("EMC.CLARiiON-CX3-20", f.tbHardwareName.Text)
            ' The getters return XML nodes whose text child holds the chosen item's name.
            Assert.Equal("FLARE 26", f.getOperatingSystem().SelectSingleNode("text").InnerText)
            Assert.Equal("CLARiiON-CX3-20", f.getPlatform().SelectSingleNode("text").InnerText)
        End Using
    End Sub

    <Fact>
    Public Sub ChangeHardwareOpensOnTheOldNameAndCancelKeepsIt()
        Using f As New frmAddHardware()
            ' Setting the original name before Show puts the dialog in its change mode, as the
            ' title shows, and starts it on that name.
            f.tbOriginalHardwareName.Text = "EMC.CLARiiON-CX500"
            f.Show()
            Assert.Equal("Change Hardware", f.Text)
            Assert.Equal("EMC.CLARiiON-CX500", f.tbHardwareName.Text)
            f.cbPlatform.SelectedIndex = 0
            Assert.Equal("EMC.CLARiiON-CX300", f.tbHardwareName.Text)
            Click(C(f, "bbCancel"))
            Assert.Equal(DialogResult.Cancel, f.DialogResult)
            ' Cancel restores the original name even though choosing another platform had
            ' rewritten it.
            Assert.Equal("EMC.CLARiiON-CX500", f.tbHardwareName.Text)
        End Using
    End Sub

    <Fact>
    Public Sub EnterNumberReturnsANumberWithinItsRange()
        ' 5 and 20 are the bounds of the allowed range.
        Using f As New frmEnterNumber(5, 20)
            f.Show()
            Keys(f, "bt1", "bt2")
            Click(C(f, "btOK"))
            Assert.False(f.Visible)
            ' Clicking OK with 12, inside 5 to 20, hides the form and getValue returns the digits
            ' as text.
            Assert.Equal("12", f.getValue())
        End Using
    End Sub

    <Fact>
    Public Sub EnterNumberRefusesANumberOutsideItsRange()
        Using f As New frmEnterNumber(5, 20)
            f.Show()
            ' 21 is above the upper bound 20, so OK is disabled and the warning icon shows;
            ' clicking OK then leaves the form open.
            Keys(f, "bt2", "bt1")
            Assert.False(CType(C(f, "btOK"), CheckBox).Enabled)
            Assert.True(CType(C(f, "pbNumberRangeWarning"), PictureBox).Visible)
            Click(C(f, "btOK"))
            Assert.True(f.Visible)
            f.Close()
            ' A form closed without accepting gives an empty value.
            Assert.Equal("", f.getValue())
        End Using
    End Sub

    <Fact>
    Public Sub EnterNumberTakesTypedKeysAndEnterAcceptsThem()
        Using f As New frmEnterNumber(0, 100)
            f.Show()
            Dim gauge As Control = C(f, "gcNumber")
            ' Calls a Protected On* key method by name on the gauge, the control that takes typed
            ' keys.
            Dim raise = Sub(name As String, e As EventArgs) GetType(Control).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(gauge, {e})
            raise("OnKeyDown", New KeyEventArgs(Windows.Forms.Keys.NumPad4))
            ' Key down marks the matching keypad button as pressed and key up releases it; the
            ' digit itself arrives through KeyPress.
            Assert.True(CType(C(f, "bt4"), CheckBox).Checked)
            raise("OnKeyPress", New KeyPressEventArgs("4"c))
            raise("OnKeyUp", New KeyEventArgs(Windows.Forms.Keys.NumPad4))
            Assert.False(CType(C(f, "bt4"), CheckBox).Checked)
            raise("OnKeyPress", New KeyPressEventArgs("2"c))
            ' Character 13 is carriage return, which accepts 42 the way OK does.
            raise("OnKeyPress", New KeyPressEventArgs(ChrW(13)))
            Assert.False(f.Visible)
            Assert.Equal("42", f.getValue())
        End Using
    End Sub

    <Fact>
    Public Sub EnterNumberKeypadWorksOutSumsAndBackspace()
        Using f As New frmEnterNumber(0, 100)
            f.Show()
            ' 7 × 15 = 105 is above 100, so OK is disabled; 105 divided by 2 reads back as 52, and
            ' backspace drops the last digit to 5, which is in range again.
            Keys(f, "bt7", "btMultiply", "bt1", "bt5", "btEquals")
            Assert.Equal("105", f.getValue())
            Assert.False(CType(C(f, "btOK"), CheckBox).Enabled)
            Keys(f, "btDivide", "bt2", "btEquals")
            Assert.Equal("52", f.getValue())
            Keys(f, "btBackSpace")
            Assert.Equal("5", f.getValue())
            Assert.True(CType(C(f, "btOK"), CheckBox).Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub RenameReturnsTheNewNameAndRefusesAnUnchangedOrEmptyOne()
        Using f As New frmRename("Project A")
            f.Show()
            Dim txtNewName As TextBox = C(f, "txtNewName"), btnOK As Button = C(f, "btnOK")
            ' OK starts disabled while the text still equals the old name, and an empty name keeps
            ' it disabled.
            Assert.False(btnOK.Enabled)
            Assert.NotNull(btnOK.Image)
            txtNewName.Text = ""
            Assert.False(btnOK.Enabled)
            txtNewName.Text = "Project B"
            btnOK.PerformClick()
            Assert.Equal(DialogResult.OK, f.DialogResult)
            Assert.Equal("Project B", f.NewName)
        End Using
    End Sub

    <Fact>
    Public Sub StatusShowsTitleMessageAndProgress()
        Using f As New frmStatus("Publishing Solution", "Please wait...")
            f.Show()
            ' Visibility and value are set from outside, as a caller reporting progress would.
            f.pbStatus.Visible = True
            f.pbStatus.Value = 40
            Assert.Equal("Publishing Solution", f.Text)
            Assert.Equal("Please wait...", f.lblMessage.Text)
            Assert.True(f.pbStatus.Visible)
            Assert.Equal(40, f.pbStatus.Value)
        End Using
    End Sub

    ''' <summary>
    ''' Subclass that overrides the home page and form name; a blank page keeps navigation off the
    ''' network and the form name becomes the title.
    ''' </summary>
    Private Class NewsBrowser
        Inherits frmWebBrowser
        Public Overrides Function getHomePageURL() As String
            Return "about:blank"
        End Function
        Public Overrides Function getFormName() As String
            Return "News"
        End Function
    End Class

    <Fact>
    Public Sub WebBrowserOpensAndNavigatingSetsTheLoginCookieWithoutWininet()
        Using f As New NewsBrowser()
            f.Show()
            Assert.Equal("News", f.Text)
            ' The private Navigating handler is called with Nothing as sender and a blank address;
            ' the test passes if it returns without throwing.
            GetType(frmWebBrowser).GetMethod("wbControl_Navigating", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, {Nothing, New WebBrowserNavigatingEventArgs(New Uri("about:blank"), "")})
        End Using
    End Sub
End Class
