Imports System
Imports System.IO
Imports System.Security
Imports System.Security.Permissions
Imports System.Security.Cryptography
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Reflection
Imports System.Data
Imports Microsoft.Win32
Imports System.Data.SqlClient
Imports System.Web.Mail
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports SynergyDBInterface
Public Module RunDate
    ''' <summary>
    ''' Serializes the date with ToBinary, which packs its ticks and Kind into one 64-bit value. It
    ''' encrypts those 8 bytes with a newly constructed RijndaelManaged at its default settings
    ''' (128-bit blocks, CBC, PKCS7 padding) and returns Base64 text. With no As clause the function
    ''' returns Object holding that String. Example: 8 bytes pad to one 16-byte block, which Base64
    ''' renders as 24 characters.
    ''' </summary>
    Public Function MakeCryptDate(ByVal myDate As Date)
        Dim myStream As New MemoryStream
        Dim myEncrypt As RijndaelManaged = New RijndaelManaged

        Dim myCryptoStream As New CryptoStream(myStream, _
                myEncrypt.CreateEncryptor(), CryptoStreamMode.Write)

        Dim myWriter As New BinaryWriter(myCryptoStream)
        myWriter.Write(myDate.ToBinary())
        myWriter.Flush()
        ' CryptoStream encrypts whole blocks only; FlushFinalBlock pads and writes the last block,
        ' and without it the memory stream would stay empty.
        myCryptoStream.FlushFinalBlock()

        myStream.Position = 0
        ' ToArray copies the whole buffer regardless of Position.
        Dim data() As Byte = myStream.ToArray
        myStream.Close()
        myCryptoStream.Close()

        Dim myEncryptedDate As String = Convert.ToBase64String(data)

        Return myEncryptedDate

    End Function
    ''' <summary>
    ''' Reverses MakeCryptDate's steps: Base64 text to bytes, decryption through a read-mode
    ''' CryptoStream, then exactly 8 bytes read as an Int64 to rebuild the Date with its Kind. Text
    ''' that isn't valid Base64 throws FormatException before any decryption.
    ''' </summary>
    Public Function GetCryptDate(ByVal myCrypt As String) As Date
        Dim myData() As Byte = Convert.FromBase64String(myCrypt)
        Dim myStream As New MemoryStream(myData, 0, myData.Length)
        Dim myEncrypt As RijndaelManaged = New RijndaelManaged

        Dim myCryptoStream As New CryptoStream(myStream, _
                myEncrypt.CreateDecryptor(), CryptoStreamMode.Read)

        Dim myReader As New BinaryReader(myCryptoStream)
        Dim myDate As Date = Date.FromBinary(myReader.ReadInt64())

        Return myDate
    End Function
    Public Function GetLastRunDate() As Date
        Dim rkEpa As RegistryKey

        Dim rdInstall As Date = Date.Today

        ' The key is opened read-only, and a missing key yields today's date rather than an error.
        rkEpa = Registry.LocalMachine.OpenSubKey("Software\GaldaLor\ASPEN")
        If rkEpa Is Nothing Then
            'this key doesn't exit - should have been created when 
            'old-style security was removed
            Return Date.Today
        Else
            ' The registry returns the value as Object, which is converted to Date implicitly;
            ' SetLastRunDate stores it as text.
            rdInstall = rkEpa.GetValue("LastRunDate")
        End If
        Return rdInstall
    End Function
    Public Sub SetLastRunDate()
        Dim rkEpa As RegistryKey

        Dim rdInstall As Date = Date.Today

        ' The key is opened writable (second argument True) because SetValue follows, and
        ' CreateSubKey returns a writable key when it is absent. Writing under LocalMachine needs
        ' administrative rights.
        rkEpa = Registry.LocalMachine.OpenSubKey("Software\GaldaLor\ASPEN", True)
        If rkEpa Is Nothing Then
            'this key doesn't exit - should have been created when 
            'old-style security was removed
            rkEpa = Registry.LocalMachine.CreateSubKey("Software\GaldaLor\ASPEN")
        End If
        ' Date.Today has no time part, so every run on the same day stores the same value.
        rkEpa.SetValue("LastRunDate", Date.Today)
    End Sub
    Public Function GetFirstRunDate() As Date
        Dim rkEpa As RegistryKey

        Dim rdInstall As Date = Date.Today
        rkEpa = Registry.LocalMachine.OpenSubKey("Software\GaldaLor\ASPEN")
        If rkEpa Is Nothing Then
            'this key doesn't exit - should have been created when 
            'old-style security was removed
            Return Date.Today
        Else
            ' This is the same lookup as GetLastRunDate, but it reads the value that
            ' SetFirstRunDate writes.
            rdInstall = rkEpa.GetValue("FirstRunDate")
        End If
        Return rdInstall
    End Function
    Public Sub SetFirstRunDate()
        Dim rkEpa As RegistryKey

        Dim rdInstall As Date = Date.Today

        rkEpa = Registry.LocalMachine.OpenSubKey("Software\GaldaLor\ASPEN", True)

        If rkEpa Is Nothing Then
            'this key doesn't exit - should have been created when 
            'old-style security was removed
            rkEpa = Registry.LocalMachine.CreateSubKey("Software\GaldaLor\ASPEN")
        End If
        ' Any existing value is overwritten, so it stays the first run date only if callers invoke
        ' this once.
        rkEpa.SetValue("FirstRunDate", Date.Today)

    End Sub
End Module
