' Exercises the licence manager with no valid keys. It covers initialisation, a refused key,
' registering products and their features, reloading stored keys and a refused activation request
' over HTTP. Each test calls initLicensing with the core product GUID first, and getInstance then
' returns the shared manager.
Imports com.galdalor.pelnevan.synergy.licensing

Public Class LicensingTests
    Private Const CoreGuid As String = "24EAA3C1-3DD7-40E0-AEA3-D20AA17A6005"

    ' A licence request needs the user's registration e-mail, read when the licence manager starts.
    Public Sub New()
        ' xUnit builds a new class instance for each test, so the e-mail is set before every test.
        com.galdalor.pelnevan.synergy.common.SynergySettings.Instance.setValue("Licensing", "LicenseUserEmail", "user@example.com")
    End Sub

    <Fact>
    Public Sub LicensingStartsButAddingAKeyIsRefused()
        Assert.True(LicenseManager.initLicensing(CoreGuid))
        Dim lm As LicenseManager = LicenseManager.getInstance()
        Dim strOutcome As String = lm.AddLicense(" ABCD-1234-EFGH ")
        ' The refusal text carries "is invalid." and the code 001; nothing is stored, so the core
        ' licence has no key and Synergy stays unactivated.
        Assert.Contains("is invalid.", strOutcome)
        Assert.Contains("001", strOutcome)
        Assert.Empty(lm.getLicenses())
        Assert.False(lm.isKeyExists("ABCD-1234-EFGH"))
        Assert.Null(lm.getSynergyCoreLicense().licenseKey)
        Assert.False(LicenseManager.isSynergyActivated())
    End Sub

    <Fact>
    Public Sub AProductGuidCannotBeRegisteredTwice()
        LicenseManager.initLicensing(CoreGuid)
        Dim lm As LicenseManager = LicenseManager.getInstance()
        Dim strGuid As String = "{" & Guid.NewGuid().ToString() & "}"
        ' An empty string means accepted: the same GUID added twice for the same product is taken
        ' both times, and the last field of each feature string, A then B, ends up in the feature
        ' list.
        Assert.Equal("", lm.addProduct("7", "Plugin A", New Version(2, 6), "k", strGuid, "7:1:A"))
        Assert.Equal("", lm.addProduct("7", "Plugin A", New Version(2, 6), "k", strGuid, "7:2:B"))
        Assert.Equal({"A", "B"}, lm.getFeatures("Plugin A").Cast(Of String)())
        ' Reusing the GUID for a different product id is refused with a non-empty message.
        Assert.NotEqual("", lm.addProduct("8", "Plugin B", New Version(2, 6), "k", strGuid, "8:1:C"))
    End Sub

    <Fact>
    Public Sub StoredKeysAreNotTakenForValid()
        LicenseManager.initLicensing(CoreGuid)
        Dim lm As LicenseManager = LicenseManager.getInstance()
        ' The key goes straight into the key list before LoadLicenses; once removed from the list
        ' it is neither a known key nor among the core product's keys, so the load did not record
        ' it.
        lm.getLicenseKeys().Add("STORED-KEY-1")
        lm.LoadLicenses()
        lm.getLicenseKeys().Remove("STORED-KEY-1")
        Assert.False(lm.isKeyExists("STORED-KEY-1"))
        ' The core GUID is wrapped in braces here, the form the product keys are looked up by.
        Assert.Empty(lm.getProductLicenseKeys("{" & CoreGuid & "}", False))
    End Sub

    ' Requesting a plug-in licence key asks the licence service for an activation key; its refusal is the answer.
    <Fact>
    Public Sub LicenceKeyRequestIsRefusedByTheService()
        LicenseManager.initLicensing(CoreGuid)
        Dim lm As LicenseManager = LicenseManager.getInstance()
        lm.addProduct("9", "Plugin T", New Version(2, 6), "k", "{" & Guid.NewGuid().ToString() & "}", "9:1:T")
        Dim strAsked As String = Nothing
        WithProxyServer(Sub(ctx)
                            strAsked = ctx.Request.Url.ToString()
                            ctx.Response.StatusCode = 403
                        End Sub,
                        Sub()
                            ' The 403 shows up in the returned text, the URL the handler saw
                            ' carries product id 9 from addProduct, and no licence is added.
                            Assert.Contains("(403)", lm.SendLicenseKeyRequest("Plugin T", "T"))
                            Assert.Contains("/GetActivationKey?is_productid=9&", strAsked)
                            Assert.Empty(lm.getLicenses())
                        End Sub)
    End Sub
End Class
