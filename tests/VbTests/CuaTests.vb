' Loads a sysconfig -a text from the sample ASUP files into the Capacity Upgrade Advisor form and
' checks the release, model, serial number, drives and shelf count it parses. It then fills the
' advise tab for one shelf and checks the quote line produced. The form's controls and handlers
' are private, so Member and Invoke reach them by reflection. Load starts the plugin against a
' proxy owner before the form is built, shown and fed the text.
Imports System.IO
Imports System.Reflection
Imports CUA
Imports com.galdalor.pelnevan.synergy.pluginAPI

' Capacity Upgrade Advisor (024): a sysconfig -a text (the sample ASUP's SYSCONFIG-A) read through
' the form, then an upgrade row advised into a quote.
Public Class CuaTests
    ''' <summary>
    ''' Resolved from the test assembly's folder three levels up, so the sample must sit in the
    ''' stubs tree beside the build output.
    ''' </summary>
    Shared ReadOnly SysconfigA As String = Path.GetFullPath(Path.Combine(Path.GetDirectoryName(GetType(CuaTests).Assembly.Location), "../../../stubs/SynergyServer/www/asup-search.example/asupdw/asupEmails/20261211/AE2026121101/SYSCONFIG-A.txt"))
    Const Flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance

    ''' <summary>
    ''' A property of the given name wins, otherwise a field is read; a name that is neither makes
    ''' GetField return Nothing and the call throw NullReferenceException.
    ''' </summary>
    Shared Function Member(f As frmCUA, name As String) As Object
        Dim p As PropertyInfo = GetType(frmCUA).GetProperty(name, Flags)
        If p IsNot Nothing Then Return p.GetValue(f)
        Return GetType(frmCUA).GetField(name, Flags).GetValue(f)
    End Function

    ''' <summary>
    ''' Handlers are called directly with the form as sender, so no button click is simulated; an
    ''' unknown method name makes GetMethod return Nothing and the call throw.
    ''' </summary>
    Shared Sub Invoke(f As frmCUA, name As String, ParamArray args() As Object)
        GetType(frmCUA).GetMethod(name, Flags).Invoke(f, args)
    End Sub

    ' Host stand-in: the framework context is Synergy's, every other call answers Nothing.
    Private Class Owner
        Inherits System.Runtime.Remoting.Proxies.RealProxy
        Public Sub New()
            MyBase.New(GetType(ISynergyPluginOwner))
        End Sub
        ''' <summary>
        ''' Every interface call lands here; only getFrameworkContext gets a value, and the reply
        ''' carries no out parameters (Nothing, count 0).
        ''' </summary>
        Public Overrides Function Invoke(msg As System.Runtime.Remoting.Messaging.IMessage) As System.Runtime.Remoting.Messaging.IMessage
            Dim c = CType(msg, System.Runtime.Remoting.Messaging.IMethodCallMessage)
            Dim answer As Object = If(c.MethodName = "getFrameworkContext", CObj(ISynergyPluginOwner.FrameworkContext.Synergy), Nothing)
            Return New System.Runtime.Remoting.Messaging.ReturnMessage(answer, Nothing, 0, Nothing, c)
        End Function
    End Class

    Shared Function Load(content As String) As frmCUA
        Dim plugin As New CUAPlugin()
        ' The plugin is started before the form is created, so the form is built on a plugin that
        ' already has the Synergy context.
        plugin.startPlugin(CType(New Owner().GetTransparentProxy(), ISynergyPluginOwner))
        Dim f As New frmCUA(plugin)
        f.Show()
        ' ASCII encoding turns each character of the text into one byte for the stream readConfigs
        ' reads.
        Invoke(f, "readConfigs", New MemoryStream(System.Text.Encoding.ASCII.GetBytes(content)), True)
        Return f
    End Function

    <Fact>
    Public Sub ReadsSysconfigAndAdvisesAnUpgradeQuote()
        ' The release is rewritten before parsing, and the next assertion shows the form takes its
        ' release from the text.
        Dim f As frmCUA = Load(File.ReadAllText(SysconfigA).Replace("7.2.4P5", "7.2.3"))
        Assert.Equal("7.2.3", CType(Member(f, "release"), TextBox).Text)
        Assert.Equal("FAS3070C", CType(Member(f, "systemModel"), TextBox).Text)
        Assert.Equal("30010781", CType(Member(f, "serialNumber"), TextBox).Text)
        ' The part numbers after the GALDALOR vendor column name the catalogue's 300 GB drives.
        Dim drives As List(Of drive) = CType(Member(f, "systemDrives"), Collection).Cast(Of drive)().Where(Function(d) d.driveSerialNumber.StartsWith("SER")).ToList()
        ' Distinct is needed because each of the 14 drives appears once per path, 0a and 0b, so
        ' the raw list holds each serial twice.
        Assert.Equal(14, drives.Select(Function(d) d.driveSerialNumber).Distinct().Count()) ' the shelf is seen through 0a and 0b
        Assert.All(drives, Sub(d) Assert.Equal("300", d.driveCapacity))
        Assert.Equal("1", CType(Member(f, "numberofshelves"), TextBox).Text)

        CType(Member(f, "mainTabControl"), TabControl).SelectedTab = CType(Member(f, "adviseTab"), TabPage)
        CType(Member(f, "itemQuantity"), NumericUpDown).Value = 1
        CType(Member(f, "driveTypeCombo"), ComboBox).Text = "FC"
        CType(Member(f, "capacityCombo"), ComboBox).Text = "300GB/15K"
        CType(Member(f, "loopCombo"), ComboBox).Text = "Existing"
        CType(Member(f, "thirdPartyPower"), ComboBox).Text = "IEC Power Cord"
        ' addButton_Click records the row configured above before Advise_Click builds the quote
        ' from it.
        Invoke(f, "addButton_Click", f, EventArgs.Empty)
        Invoke(f, "Advise_Click", f, EventArgs.Empty)
        Dim quote As DataGridView = CType(Member(f, "quoteGrid"), DataGridView)
        ' Cells(2) holds the description; the choices above (one item, FC, 300GB/15K, existing
        ' loop) yield one DS14Mk4 shelf of 14 drives.
        Assert.Equal("DS14Mk4 shelf with 14 x 300GB 15k FC drives", quote.Rows(0).Cells(2).Value)
        f.Close()
    End Sub
End Class
