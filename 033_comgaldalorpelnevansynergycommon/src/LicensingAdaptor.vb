''' <summary>
''' Declares the contract between the application and whatever licensing backend implements it,
''' split between queries and revocation. The query side reports the activation state, the
''' activation key, the entitlement keys for this computer, and the licensing user's account and
''' full names. The revocation side removes the activation key, a single entitlement key or a
''' batch of keys. Single revocations report success as a Boolean, while the batch reports how
''' many keys were revoked, so comparing that count with the array length reveals a partial
''' failure. Entitlement keys come back as an untyped ArrayList, so callers must cast each
''' element themselves.
''' </summary>
Public MustInherit Class LicensingAdaptor
    ''' <summary>
    ''' Is the Synergy product activated?
    ''' </summary>
    ''' <returns>Return true or false to indicate whether or not the Synergy product is activated.</returns>
    Public MustOverride Function isSynergyActivated() As Boolean

    ''' <summary>
    ''' Get the license activation key,if any.
    ''' </summary>
    ''' <returns>Return the activation key or an empty string, if no key exists.</returns>
    Public MustOverride Function getActivationKey() As String

    ''' <summary>
    ''' Get the licensing entitlement keys. 
    ''' </summary>
    ''' <returns>Return all of the licensing entitlement keys asociated with this computer.</returns>
    Public MustOverride Function getLicenseKeys() As ArrayList

    ''' <summary>
    ''' Get the user name of the licensing agent.
    ''' </summary>
    ''' <returns>Return the name of the licensing user.</returns>
    Public MustOverride Function getLicenseUser() As String

    ''' <summary>
    ''' Get the full name of the licensing agent.
    ''' </summary>
    ''' <returns>Return the name of the licensing user.</returns>
    Public MustOverride Function getLicenseUserFullName() As String

    ''' <summary>
    ''' Revoke the current activation key. 
    ''' </summary>
    ''' <returns>Return true of false to indicate that the key was revoked or not.</returns>
    Public MustOverride Function revokeActivationKey() As Boolean

    ''' <summary>
    ''' Revoke a licensing key
    ''' </summary>
    ''' <param name="strKey">The licensing key to revoke.</param>
    ''' <returns>Return true of false to indicate that the key was revoked or not.</returns>
    Public MustOverride Function revokeLicenseKey(ByVal strKey As String) As Boolean

    ''' <summary>
    ''' Revoke a set of licensing keys.
    ''' </summary>
    ''' <param name="arrKeys">The licensing keys to revoke.</param>
    ''' <returns>Return the count of the number of keys that were revoked.</returns>
    Public MustOverride Function revokeKeys(ByVal arrKeys() As String) As Integer


End Class
