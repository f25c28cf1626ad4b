''' <summary>
''' Wraps the Win32 ANSI private-profile API for a single INI file path. Every reader except
''' GetInteger goes through one unmanaged buffer shared by all instances.
''' </summary>
Public Class IniFile

    ''' <summary>
    ''' Declared with an IntPtr buffer so the same unmanaged memory can receive null-separated lists
    ''' of names as well as single values.
    ''' </summary>
    Private Declare Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As IntPtr, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    'buffer version - use when expected string may contain nulls
    Private Declare Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
    Private Declare Function GetPrivateProfileInt Lib "kernel32" Alias "GetPrivateProfileIntA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal nDefault As Integer, ByVal lpFileName As String) As Integer
    ''' <summary>
    ''' The same export as WritePrivateProfileString, but declared with Integer parameters so that
    ''' zeros can be passed as null pointers.
    ''' </summary>
    Private Declare Function FlushPrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As Integer, ByVal lpKeyName As Integer, ByVal lpString As Integer, ByVal lpFileName As String) As Integer
    Private Declare Function GetPrivateProfileSectionNames Lib "kernel32" Alias "GetPrivateProfileSectionNamesA" (ByVal lpReturnedString As IntPtr, ByVal nSize As Integer, ByVal lpFileName As String) As Integer

#Region "Member Variables"

    ''' <summary>
    ''' Buffer size in characters. The API truncates any result longer than this.
    ''' </summary>
    Private Const nBufSize As Integer = 4100

    ''' <summary>
    ''' Shared because lpBuffer is shared. Each read and copy-out must happen under this lock so
    ''' that another thread cannot overwrite the buffer in between.
    ''' </summary>
    Private Shared objLock As Object = New Object()
    ''' <summary>
    ''' Allocated once per process and filled with nulls. It is never reallocated, so every caller
    ''' sees the same nBufSize limit.
    ''' </summary>
    Private Shared lpBuffer As IntPtr = Runtime.InteropServices.Marshal.StringToHGlobalAnsi(New String(ControlChars.NullChar, nBufSize))

    Private strFilename As String = Nothing

#End Region

#Region "Constructors"

    ''' <summary>
    ''' Stores the path only; nothing is opened or checked here. A path without a directory is
    ''' resolved by the API, which looks in the Windows directory.
    ''' </summary>
    Public Sub New(ByVal theFilename As String)
        strFilename = theFilename
    End Sub

#End Region

#Region "Properties"

    ReadOnly Property FileName As String
        Get
            Return strFilename
        End Get
    End Property

#End Region

#Region "Methods"

    ''' <summary>
    ''' Returns Nothing rather than an empty list when the API copies nothing, for example when the
    ''' file is missing or has no sections.
    ''' </summary>
    Public Function GetSectionNames() As List(Of String)
        Dim theSectionNames As List(Of String) = Nothing
        Dim nLength As Integer
        SyncLock objLock
            nLength = GetPrivateProfileSectionNames(lpBuffer, nBufSize, strFilename)
            If (nLength > 0) Then
                theSectionNames = ParseStringsFromBuffer(lpBuffer, nLength)
            End If
        End SyncLock
        Return theSectionNames
    End Function

    Public Function GetSectionKeys(ByVal strSection As String) As List(Of String)
        Dim theKeys As List(Of String) = Nothing
        Dim nLength As Integer
        SyncLock objLock
            ' A Nothing key makes the API return every key name in the section as a null-separated
            ' list.
            nLength = GetPrivateProfileString(strSection, Nothing, Nothing, lpBuffer, nBufSize, strFilename)
            If (nLength > 0) Then
                theKeys = ParseStringsFromBuffer(lpBuffer, nLength)
            End If
        End SyncLock
        Return theKeys
    End Function

    ''' <summary>
    ''' Copies exactly nLength ANSI characters, splits on nulls and drops empty pieces. For example,
    ''' "a", null, "b", null with length 4 yields a and b.
    ''' </summary>
    Protected Function ParseStringsFromBuffer(ByVal buffer As IntPtr, ByVal nLength As Integer) As List(Of String)
        Dim buffStr As String = Runtime.InteropServices.Marshal.PtrToStringAnsi(buffer, nLength)
        Dim strAry() As String = Nothing
        Dim objs As List(Of String) = New List(Of String)()
        If Not (buffStr Is Nothing) Then
            strAry = Split(buffStr, ControlChars.NullChar)
            If Not (strAry Is Nothing) Then
                Dim str As String
                For Each str In strAry
                    If (str.Length > 0) Then
                        objs.Add(str)
                    End If
                Next
            End If
        End If
        Return objs
    End Function

    Public Function GetString(ByVal strSection As String, ByVal strKey As String, ByVal strDefault As String) As String
        Dim strReturn As String
        Dim nLength As Integer
        SyncLock objLock
            ' nLength excludes the terminating null. A missing key copies strDefault instead. When
            ' nLength is 0, the method returns Nothing rather than a string.
            nLength = GetPrivateProfileString(strSection, strKey, strDefault, lpBuffer, nBufSize, strFilename)
            strReturn = Nothing
            If nLength > 0 Then
                Dim strVal As String = Runtime.InteropServices.Marshal.PtrToStringAnsi(lpBuffer, nLength)
                If Not (strVal Is Nothing) Then
                    'trim leading and trailing spaces
                    strReturn = strVal.Trim()
                End If
            End If
        End SyncLock
        Return strReturn
    End Function

    Public Function GetInteger(ByVal strSection As String, ByVal strKey As String, ByVal nDefault As Integer) As Integer
        ' Bypasses the shared buffer and the lock. The API returns nDefault when the key is not
        ' found.
        Return GetPrivateProfileInt(strSection, strKey, nDefault, strFilename)
    End Function

    Public Function GetBoolean(ByVal strSection As String, ByVal strKey As String, ByVal bDefault As Boolean) As Boolean
        'true/yes/1, false/no/0 are recognized, anything else gives the default
        'see also: GetString()
        Dim strVal As String = GetString(strSection, strKey, bDefault.ToString())
        ' Starts at the default, so text such as "maybe" returns bDefault. The default is passed
        ' to GetString as "True" or "False", which the Select then recognises after lowering.
        GetBoolean = bDefault
        If Not (strVal Is Nothing) Then
            strVal = strVal.ToLower()
            Select Case strVal
                Case "true", "yes", "1"
                    GetBoolean = True
                Case "false", "no", "0"
                    GetBoolean = False
            End Select
        End If
    End Function

    Public Function WriteString(ByVal strSection As String, ByVal strKey As String, ByVal strValue As String) As Boolean
        'see also: WriteInteger, WriteBoolean
        Dim nReturn As Integer = WritePrivateProfileString(strSection, strKey, strValue, strFilename)
        ' Every write is followed by Flush. WriteInteger and WriteBoolean call it a second time
        ' after WriteString's own flush.
        Flush()
        Return (nReturn <> 0)
    End Function

    Public Function WriteInteger(ByVal strSection As String, ByVal strKey As String, ByVal nValue As Integer) As Boolean
        'see also: WriteString
        Dim bSuccess As Boolean = WriteString(strSection, strKey, nValue.ToString())
        Flush()
        Return bSuccess
    End Function

    Public Function WriteBoolean(ByVal strSection As String, ByVal strKey As String, ByVal bValue As Boolean) As Boolean
        'see also: WriteString
        Dim bSuccess As Boolean = WriteString(strSection, strKey, bValue.ToString())
        Flush()
        Return bSuccess
    End Function

    Public Function DeleteSection(ByVal strSection As String) As Boolean
        'see also: WriteString
        Dim strDeleteSectionKey As String = Nothing
        Dim strDeleteSectionValue As String = Nothing
        ' A Nothing key tells the API to remove the whole section together with all its keys.
        Dim nReturn As Integer = WritePrivateProfileString(strSection, strDeleteSectionKey, strDeleteSectionValue, strFilename)
        Flush()
        Return (nReturn <> 0)
    End Function

    ''' <summary>
    ''' Passing zero for section, key and value through the Integer-typed alias sends null pointers.
    ''' The API treats this as a request to flush its cached copy of the file. The return value is
    ''' ignored.
    ''' </summary>
    Private Sub Flush()
        'pattern taken from page 160 of Win32 Programmer's Reference Appendix C, this seems to flush the system cache
        Dim nReturn As Integer = FlushPrivateProfileString(0, 0, 0, strFilename)
    End Sub

#End Region

End Class
