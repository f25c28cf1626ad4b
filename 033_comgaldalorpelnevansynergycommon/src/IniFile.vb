''' <summary>
''' Reads and writes one INI file path in the manner of the Win32 ANSI private-profile API. Every reader except
''' GetInteger goes through one unmanaged buffer shared by all instances.
''' </summary>
Public Class IniFile

    ''' <summary>
    ''' The kernel32 private-profile functions are missing under Mono, so these managed ones take
    ''' their place with the same names, arguments and results: they read the INI text, answer
    ''' into the buffer (lists separated by nulls), and rewrite the file on every change.
    ''' Section and key names match without regard to case, as the API does.
    ''' </summary>
    Private Shared Function LoadIni(ByVal lpFileName As String) As List(Of KeyValuePair(Of String, List(Of String())))
        Dim ini As New List(Of KeyValuePair(Of String, List(Of String())))
        If Not IO.File.Exists(lpFileName) Then Return ini
        For Each strLine As String In IO.File.ReadAllLines(lpFileName, Text.Encoding.Default)
            Dim t As String = strLine.Trim()
            If t.StartsWith("[") AndAlso t.EndsWith("]") Then
                ini.Add(New KeyValuePair(Of String, List(Of String()))(t.Substring(1, t.Length - 2).Trim(), New List(Of String())))
            ElseIf ini.Count > 0 AndAlso t.IndexOf("="c) > 0 AndAlso Not t.StartsWith(";") Then
                ini(ini.Count - 1).Value.Add(New String() {t.Substring(0, t.IndexOf("="c)).Trim(), t.Substring(t.IndexOf("="c) + 1).Trim()})
            End If
        Next
        Return ini
    End Function

    Private Shared Function FindIni(ByVal ini As List(Of KeyValuePair(Of String, List(Of String()))), ByVal strSection As String) As List(Of String())
        For Each kv As KeyValuePair(Of String, List(Of String())) In ini
            If String.Equals(kv.Key, strSection, StringComparison.OrdinalIgnoreCase) Then Return kv.Value
        Next
        Return Nothing
    End Function

    Private Shared Function FindKey(ByVal keys As List(Of String()), ByVal strKey As String) As Integer
        Return If(keys Is Nothing, -1, keys.FindIndex(Function(k) String.Equals(k(0), strKey, StringComparison.OrdinalIgnoreCase)))
    End Function

    Private Shared Function CopyToBuffer(ByVal strValue As String, ByVal lpReturnedString As IntPtr, ByVal nSize As Integer) As Integer
        Dim bytes() As Byte = Text.Encoding.Default.GetBytes(strValue)
        Dim nLength As Integer = Math.Min(bytes.Length, nSize - 1)
        Runtime.InteropServices.Marshal.Copy(bytes, 0, lpReturnedString, nLength)
        Runtime.InteropServices.Marshal.WriteByte(lpReturnedString, nLength, 0)
        Return nLength
    End Function

    Private Shared Function GetPrivateProfileString(ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As IntPtr, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
        Dim keys As List(Of String()) = FindIni(LoadIni(lpFileName), lpApplicationName)
        Dim strValue As String = If(lpDefault, String.Empty)
        If keys IsNot Nothing AndAlso lpKeyName Is Nothing Then
            strValue = String.Concat(keys.Select(Function(k) k(0) & ControlChars.NullChar))
        ElseIf FindKey(keys, lpKeyName) >= 0 Then
            strValue = keys(FindKey(keys, lpKeyName))(1)
        End If
        Return CopyToBuffer(strValue, lpReturnedString, nSize)
    End Function

    Private Shared Function WritePrivateProfileString(ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
        Dim ini As List(Of KeyValuePair(Of String, List(Of String()))) = LoadIni(lpFileName)
        Dim keys As List(Of String()) = FindIni(ini, lpApplicationName)
        If lpKeyName Is Nothing Then
            ini.RemoveAll(Function(kv) kv.Value Is keys)
        ElseIf keys IsNot Nothing OrElse lpString IsNot Nothing Then
            If keys Is Nothing Then
                keys = New List(Of String())
                ini.Add(New KeyValuePair(Of String, List(Of String()))(lpApplicationName, keys))
            End If
            Dim nIndex As Integer = FindKey(keys, lpKeyName)
            If nIndex >= 0 Then keys.RemoveAt(nIndex) Else nIndex = keys.Count
            If lpString IsNot Nothing Then keys.Insert(nIndex, New String() {lpKeyName, lpString})
        End If
        IO.File.WriteAllLines(lpFileName, ini.SelectMany(Function(kv) {"[" & kv.Key & "]"}.Concat(kv.Value.Select(Function(k) k(0) & "=" & k(1)))), Text.Encoding.Default)
        Return 1
    End Function

    Private Shared Function GetPrivateProfileInt(ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal nDefault As Integer, ByVal lpFileName As String) As Integer
        Dim keys As List(Of String()) = FindIni(LoadIni(lpFileName), lpApplicationName)
        Return If(FindKey(keys, lpKeyName) < 0, nDefault, CInt(Val(keys(FindKey(keys, lpKeyName))(1))))
    End Function

    ''' <summary>
    ''' Stands for the API's flush request: the managed functions keep no cached copy, so there is
    ''' nothing to flush.
    ''' </summary>
    Private Shared Function FlushPrivateProfileString(ByVal lpApplicationName As Integer, ByVal lpKeyName As Integer, ByVal lpString As Integer, ByVal lpFileName As String) As Integer
        Return 0
    End Function

    Private Shared Function GetPrivateProfileSectionNames(ByVal lpReturnedString As IntPtr, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
        Return CopyToBuffer(String.Concat(LoadIni(lpFileName).Select(Function(kv) kv.Key & ControlChars.NullChar)), lpReturnedString, nSize)
    End Function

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
    ''' resolved against the current directory.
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
    ''' Passing zero for section, key and value is the API's request to flush its cached copy of
    ''' the file; the managed functions keep none. The return value is ignored.
    ''' </summary>
    Private Sub Flush()
        'pattern taken from page 160 of Win32 Programmer's Reference Appendix C, this seems to flush the system cache
        Dim nReturn As Integer = FlushPrivateProfileString(0, 0, 0, strFilename)
    End Sub

#End Region

End Class
