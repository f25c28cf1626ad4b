Imports System.IO

''' <summary>
''' Keeps every user setting in memory as a Hashtable of section names, each mapping keys to
''' Boolean, Integer or String values, and moves that data to and from one INI file. The single
''' instance is built on first use of Instance. Its constructor works out the data and licenses
''' folders under the parent of the per-user application-data folder, creates them, and loads
''' the INI file. When the data-folder copy is absent, the file is read from the application
''' directory instead, rewritten into the data folder, and the old copy is deleted. Callers read
''' and change values with getValue and setValue, and nothing reaches disk until save is called.
''' </summary>
Public Class SynergySettings
    Public Const PUBLIC_SECTION As String = "Public"
    Public Const STARTUP_SECTION As String = "Startup"
    Public Const MY_PORTFOLIO_SECTION As String = "MyPortfolio"
    Public Const METRICS_SECTION As String = "Metrics"
    Public Const LICENSING_SECTION As String = "Licensing"
    Public Const AUTO_COMPLETE_SECTION As String = "AutoComplete"
    Public Const AUTHENTICATION_SECTION As String = "Authentication"
    Public Const COMMAND_BAR_SECTION As String = "CommandBar"
    Public Const MOTD_SECTION As String = "MessageOfTheDay"
    Private Const bAssertIfMissingKey As Boolean = False
    ''' <summary>
    ''' The same name is used for the data-folder file and for the legacy copy looked up in the
    ''' application directory.
    ''' </summary>
    Private Const SynergyFilename As String = "SynergySettings.ini"

    ''' <summary>
    ''' Creation is guarded by objLock, so concurrent first calls build only one instance; that
    ''' first call also pays for the folder creation, INI load and any migration done in Init.
    ''' </summary>
    Public Shared ReadOnly Property Instance() As SynergySettings
        Get
            SyncLock objLock
                If (ssInstance Is Nothing) Then
                    ssInstance = New SynergySettings
                End If

                Return ssInstance
            End SyncLock

        End Get
    End Property

    Private Sub New()
        Init()
    End Sub

    Private Shared ssInstance As SynergySettings = Nothing
    Private Shared objLock As New Object
    ''' <summary>
    ''' Maps a section name to a Hashtable of key to value; no entry ever holds Nothing, because
    ''' load skips missing strings and setValue removes the key rather than storing Nothing.
    ''' </summary>
    Private hashSections As New Hashtable
    ''' <summary>
    ''' Holds the application directory, which is consulted only for a legacy
    ''' SynergySettings.ini when the data-folder copy is missing.
    ''' </summary>
    Private strOldSynergyDataDirectory As String = String.Empty
    Private strSynergyDataRootDirectory As String = String.Empty
    Private strSynergyDataDirectory As String = String.Empty
    Private strSynergyLicenseDirectory As String = String.Empty
    Private strQLMDataDirectory As String = String.Empty

    ''' <summary>
    ''' After Init this always targets the data-folder file, so every later load and save uses
    ''' that path.
    ''' </summary>
    Private iniFile As IniFile = Nothing

    Private ReadOnly Property DataRootDirectory() As String
        Get
            Return strSynergyDataRootDirectory
        End Get
    End Property

    Public ReadOnly Property OldDataDirectory() As String
        Get
            Return strOldSynergyDataDirectory
        End Get
    End Property

    Public ReadOnly Property DataDirectory() As String
        Get
            Return strSynergyDataDirectory
        End Get
    End Property

    Public ReadOnly Property LicenseDirectory() As String
        Get
            Return strSynergyLicenseDirectory
        End Get
    End Property

    Public ReadOnly Property QLMDataDirectory() As String
        Get
            Return strQLMDataDirectory
        End Get
    End Property

    ''' <summary>
    ''' The steps must stay in this order: the folders are created before anything is written
    ''' into them, and load runs against the chosen file before iniFile is repointed, otherwise
    ''' the legacy values would be lost instead of migrated.
    ''' </summary>
    Private Sub Init()
        strOldSynergyDataDirectory = bootstrap.AssemblyUtil.Instance.getApplicationDirectory()
        Dim applicationData As String = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData
        Dim di As DirectoryInfo = New DirectoryInfo(applicationData)
        Dim parentDirectory As DirectoryInfo = di.Parent
        Dim rootDir As String = parentDirectory.FullName
        'rootDir is one of this C:\Documents and Settings\username or C:\Users\username\AppData\Local
        strSynergyDataRootDirectory = rootDir
        strSynergyDataDirectory = String.Format("{0}{1}{2}", strSynergyDataRootDirectory, Path.DirectorySeparatorChar, "data")
        strSynergyLicenseDirectory = String.Format("{0}{1}{2}", strSynergyDataRootDirectory, Path.DirectorySeparatorChar, "licenses")
        ' CreateDirectory also builds any missing parent folders, so a fresh profile gets the
        ' whole path.
        If Not Directory.Exists(DataDirectory) Then
            Directory.CreateDirectory(DataDirectory)
        End If
        If Not Directory.Exists(LicenseDirectory) Then
            Directory.CreateDirectory(LicenseDirectory)
        End If

        Dim strIniFile As String

        'Is this initialization file read from here? C:\Documents and Settings\username or C:\Users\username\AppData\Local/data
        Dim strIniFileDataDirectory As String = String.Format(
            "{0}{1}{2}",
            DataDirectory,
            Path.DirectorySeparatorChar,
            SynergySettings.SynergyFilename
            )

        strIniFile = strIniFileDataDirectory

        'if the above file does not exist, initialization file(SynergySettings.ini) is read from the application directory
        If (File.Exists(strIniFile) = False) Then
            strIniFile = String.Format("{0}{1}{2}", OldDataDirectory, Path.DirectorySeparatorChar, SynergySettings.SynergyFilename)
        End If

        'in synergy, all kinds of settings are stored into this open strIniFile
        iniFile = New IniFile(strIniFile)

        load()

        ' A different path means the settings came from the application directory. They are
        ' saved under the data-folder path and the legacy file is removed, and any exception
        ' from the delete is ignored, so a file that cannot be deleted does not abort Init.
        If strIniFileDataDirectory.CompareTo(strIniFile) <> 0 Then
            iniFile = New IniFile(strIniFileDataDirectory)
            save()
            Try
                File.Delete(strIniFile)
            Catch

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Returns an empty array for an unknown section; the key order follows the Hashtable and
    ''' is not guaranteed.
    ''' </summary>
    Public Function getSectionKeys(ByVal strSection As String) As String()
        Dim arrKeys As New List(Of String)
        ' The Hashtable indexer gives Nothing for a missing key, which is how unknown sections
        ' are detected here and in getValue and setValue.
        Dim hashSection As Hashtable = hashSections(strSection)
        If (Not hashSection Is Nothing) Then
            For Each strKey As String In hashSection.Keys
                arrKeys.Add(strKey)
            Next
        End If

        Return arrKeys.ToArray
    End Function

    ''' <summary>
    ''' objDefault is returned when either the section or the key is missing; a stored value
    ''' comes back as its own boxed type, so a key loaded with a "b" prefix yields a Boolean.
    ''' </summary>
    Public Function getValue(ByVal strSection As String, ByVal strKey As String, Optional ByVal objDefault As Object = Nothing) As Object
        Dim objValue As Object = objDefault
        Dim hashSection As Hashtable = hashSections(strSection)
        If (Not hashSection Is Nothing) Then
            Dim objHashValue As Object = hashSection.Item(strKey)
            If (Not objHashValue Is Nothing) Then
                objValue = objHashValue
            End If
        End If

        Return objValue
    End Function

    ''' <summary>
    ''' Passing Nothing deletes the key and returns False, and it never creates a section; for
    ''' example, setValue("Startup", "bShow", Nothing) with no Startup section changes nothing.
    ''' Any non-null value replaces the old one and returns True, even when the value is the
    ''' same.
    ''' </summary>
    Public Function setValue(ByVal strSection As String, ByVal strKey As String, ByVal objValue As Object) As Boolean
        Dim bChanged As Boolean = False
        Dim hashSection As Hashtable = hashSections(strSection)
        If (hashSection Is Nothing And objValue IsNot Nothing) Then
            hashSection = New Hashtable
            hashSections.Add(strSection, hashSection)
        End If

        If (Not hashSection Is Nothing) Then
            hashSection.Remove(strKey)
            If (Not objValue Is Nothing) Then
                hashSection.Add(strKey, objValue)
                bChanged = True
            End If
        End If

        Return bChanged
    End Function

    ''' <summary>
    ''' Discards all unsaved in-memory changes, then rebuilds from iniFile; the first character
    ''' of each key picks the reader, so the prefix, not the stored text, decides the type.
    ''' </summary>
    Public Sub load()
        hashSections.Clear()
        Dim arrSections As List(Of String) = iniFile.GetSectionNames()
        Dim hashSection As Hashtable
        Dim arrSectionKeys As List(Of String)
        Dim strSection As String, strKey As String
        Dim objValue As Object
        If (Not arrSections Is Nothing) Then
            For Each strSection In arrSections
                hashSection = New Hashtable
                arrSectionKeys = iniFile.GetSectionKeys(strSection)

                If (Not arrSectionKeys Is Nothing) Then
                    For Each strKey In arrSectionKeys
                        objValue = Nothing
                        ' For example, "bAutoStart" is read as a Boolean with default False,
                        ' "nCount" as an Integer with default -1, and anything else as a
                        ' String. A value saved as Integer 5 under "count" is therefore read
                        ' back through GetString rather than as an Integer.
                        Select Case strKey.Chars(0)
                            Case "b"
                                objValue = iniFile.GetBoolean(strSection, strKey, False)
                            Case "n"
                                objValue = iniFile.GetInteger(strSection, strKey, -1)
                            Case Else
                                objValue = iniFile.GetString(strSection, strKey, Nothing)
                        End Select
                        ' Boolean and Integer results are never Nothing, so only a string key
                        ' can be dropped here.
                        If (Not objValue Is Nothing) Then
                            hashSection.Add(strKey, objValue)
                        End If
                    Next

                    ' Sections with no stored values are left out of memory, so save never
                    ' touches them in the file.
                    If (hashSection.Count > 0) Then
                        hashSections.Add(strSection, hashSection)
                    End If
                End If
            Next
        End If
    End Sub

    'the key "strSection" is a unique hashvalue of this hashsections pointing to another hashtable.
    'this hashtable contains some unique keys strKey pointing to a unique object
    Public Sub save()
        Dim hashSection As Hashtable
        Dim objValue As Object
        Dim strSection As String, strKey As String
        ' Each section held in memory is deleted from the file and rewritten, so keys removed
        ' through setValue disappear on disk, and a section whose keys were all removed is
        ' left deleted; sections not in hashSections are left as they are.
        For Each strSection In hashSections.Keys
            iniFile.DeleteSection(strSection)
            hashSection = hashSections.Item(strSection)
            For Each strKey In hashSection.Keys
                objValue = hashSection.Item(strKey)

                ' These are exact type checks: values of any other type, such as Long or
                ' Double, are skipped without error and never written.
                If (objValue.GetType Is GetType(Boolean)) Then
                    iniFile.WriteBoolean(strSection, strKey, objValue)
                ElseIf (objValue.GetType Is GetType(Integer)) Then
                    iniFile.WriteInteger(strSection, strKey, objValue)
                ElseIf (objValue.GetType Is GetType(String)) Then
                    iniFile.WriteString(strSection, strKey, objValue)
                End If
            Next
        Next
    End Sub
End Class
