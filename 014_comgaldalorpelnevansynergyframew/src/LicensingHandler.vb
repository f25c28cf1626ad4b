Imports com.galdalor.pelnevan.synergy.licensing
Imports com.galdalor.pelnevan.synergy.metrics

''' <summary>
''' Adapts the shared LicenseManager singleton to the LicensingAdaptor contract, so other code
''' reaches licensing through one lazily created instance. Every getter fetches
''' LicenseManager.getInstance() on each call and forwards to it, so this class holds no licence
''' state of its own. The revoke methods delete keys through the manager and persist the result with
''' saveLicenseTolocalFile. They record each removed key in SynergyMetricsLog under code 113 with
''' sub code 0. revokeKeys hands off to revokeActivationKey once it meets the activation key, so
''' that path also wipes all remaining keys.
''' </summary>
Public Class LicensingHandler
    Inherits com.galdalor.pelnevan.synergy.common.LicensingAdaptor

#Region "private members"
    ''' <summary>
    ''' Lock object for lazy creation, so concurrent first calls to Instance cannot build two
    ''' handlers.
    ''' </summary>
    Private Shared lckInstance As New Object
    Private Shared lhInstance As LicensingHandler = Nothing

#End Region

#Region "construction"
    ''' <summary>
    ''' Private, so Instance is the only way to obtain a handler.
    ''' </summary>
    Private Sub New()
        MyBase.New()
    End Sub

    Public Shared ReadOnly Property Instance() As LicensingHandler
        Get
            ' The check, the creation and the return all run inside the lock, so every caller gets
            ' the same object.
            SyncLock lckInstance
                If lhInstance Is Nothing Then
                    lhInstance = New LicensingHandler()
                End If
                Return lhInstance
            End SyncLock
        End Get
    End Property
#End Region

#Region "public methods"
    '--------------------------------------------------------------------------
    'getActivationKey()
    '
    'Returns the activation key held by the license manager.
    '
    'Arguments:
    '~~~~~~~~~~
    'none
    '
    'Returns:
    '~~~~~~~~
    'String - the activation key
    '
    'see also:
    '=========
    'none
    Public Overrides Function getActivationKey() As String
        Dim lm As LicenseManager = LicenseManager.getInstance()
        Return lm.getActivationKey
    End Function

    Public Overrides Function getLicenseKeys() As ArrayList
        Dim lm As LicenseManager = LicenseManager.getInstance()
        Return lm.getLicenseKeys
    End Function

    Public Overrides Function getLicenseUser() As String
        Dim lm As LicenseManager = LicenseManager.getInstance()
        Return lm.getLicenseUser
    End Function

    Public Overrides Function getLicenseUserFullName() As String
        Dim lm As LicenseManager = LicenseManager.getInstance()
        Return lm.getLicenseUserFullName
    End Function

    Public Overrides Function isSynergyActivated() As Boolean
        Return LicenseManager.isSynergyActivated()
    End Function

    '----------------------------------------------------------------------------
    ' Boolean = revokeActivationKey()
    '
    ' This method revokes all license keys and the activation key on the
    ' current machine and saves the emptied license information.
    '
    ' Revoking a license simply destroys all current licensing information within
    ' Synergy.
    '
    ' Returns:
    ' ~~~~~~~~
    ' Boolean - whether or not the key was successfully revoked
    '
    ' Metrics:
    ' ~~~~~~~~
    ' 113   Synergy / Installation / Revoke
    '    0   header/session - sub code
    '   key - string  - the revoked key
    '----------------------------------------------------------------------------
    Public Overrides Function revokeActivationKey() As Boolean
        Dim smLog As SynergyMetricsLog = SynergyMetricsLog.Instance
        Dim lm As LicenseManager = LicenseManager.getInstance()

        ' Deletion walks a String array built with ToArray, so it never enumerates the ArrayList
        ' while keys are being removed; a null or empty list skips straight to the activation key.
        Dim al_Keys As ArrayList = lm.getLicenseKeys
        If (al_Keys IsNot Nothing) AndAlso (al_Keys.Count > 0) Then
            Dim arrKeys As String() = CType(al_Keys.ToArray(GetType(String)), String())
            For nCurrentKey As Integer = 0 To arrKeys.Length - 1
                lm.deleteLicenseKey(arrKeys(nCurrentKey))
                smLog.log("com.galdalor.pelnevan.synergy.SynergyApp", 113, 0, arrKeys(nCurrentKey))
            Next
        End If

        ' Read before deleteKeys runs, so the value logged below is the key being revoked.
        Dim strCurrentKey As String = lm.getActivationKey
        LicenseManager.deleteKeys()
        ' Persists the emptied licence information after both the per-key deletions and deleteKeys
        ' have run.
        lm.saveLicenseTolocalFile()

        smLog.log("com.galdalor.pelnevan.synergy.SynergyApp", 113, 0, strCurrentKey)
        ' A second entry under code 103 follows the revoke entry, and both carry the old
        ' activation key.
        smLog.log("com.galdalor.pelnevan.synergy.SynergyApp", 103, 0, strCurrentKey)
        Return True
    End Function

    Public Overloads Overrides Function revokeLicenseKey(ByVal strKey As String) As Boolean
        Dim smLog As SynergyMetricsLog = SynergyMetricsLog.Instance
        Dim lm As LicenseManager = LicenseManager.getInstance()
        ' The raw key is normalised with formatLicenseKey first, so the deletion and the logged
        ' value both use the stored form.
        Dim strFormattedKey As String = lm.formatLicenseKey(strKey)
        lm.deleteLicenseKey(strFormattedKey)
        lm.saveLicenseTolocalFile()
        smLog.log("com.galdalor.pelnevan.synergy.SynergyApp", 113, 0, strFormattedKey)
    End Function

    Public Overrides Function revokeKeys(ByVal arrKeys As String()) As Integer
        If arrKeys IsNot Nothing Then
            Dim smLog As SynergyMetricsLog = SynergyMetricsLog.Instance
            Dim lm As LicenseManager = LicenseManager.getInstance()
            Dim bFoundActivation As Boolean = False
            For Each strKey As String In arrKeys
                Dim strFormatted As String = lm.formatLicenseKey(strKey)
                ' The comparison uses the formatted form. A match stops the loop, and later keys
                ' in the array are left alone here because revokeActivationKey removes every key
                ' anyway.
                If strFormatted = lm.getActivationKey() Then
                    bFoundActivation = True
                    Exit For
                End If
                lm.deleteLicenseKey(strFormatted)
                smLog.log("com.galdalor.pelnevan.synergy.SynergyApp", 113, 0, strFormatted)
            Next
            ' Exactly one save happens: revokeActivationKey saves on its own, and otherwise the
            ' keys deleted in the loop are saved here. Example: keys passed as A, K, B with K
            ' active deletes A, then revokes everything, including B. A null array does nothing.
            If bFoundActivation Then
                revokeActivationKey()
            Else
                lm.saveLicenseTolocalFile()
            End If
        End If
    End Function
#End Region
End Class
