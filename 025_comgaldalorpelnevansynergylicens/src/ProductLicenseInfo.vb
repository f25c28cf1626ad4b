''' <summary>
''' What a validated licence key grants: the product, its version and features, and how long the
''' key runs. A Structure, because callers pass an empty one ByRef to be filled.
''' </summary>
Public Structure ProductLicenseInfo
    Public productName As String
    Public productID As String
    Public encryptKey As String
    Public GUID As String
    Public licenseKey As String
    Public majorVersion As String
    Public minorVersion As String
    ''' <summary>
    ''' The enabled features as "id:index:name" items joined with ";".
    ''' </summary>
    Public features As String
    Public daysLeft As Integer
    Public expireDay As Date
    Public isPermanentKey As Boolean
    Public isKeyExpired As Boolean
End Structure
