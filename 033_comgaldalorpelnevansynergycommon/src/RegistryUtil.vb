' Checks and writes the shell registration that ties the .eldata extension to this application
' under the registry's classes root. checkFileAssociations walks the same chain of keys that
' setFileAssociations writes: the extension key, the file-type key with its DefaultIcon and
' shell\open\command subkeys, and the MIME database entry. Both compare against the same constants
' and against icon and command paths rebuilt from the application directory on every call, so the
' two methods must change together. Each method closes the keys it opened through closeKeys in a
' Finally block.
Imports System
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports com.galdalor.pelnevan.synergy.bootstrap

Public Class RegistryUtil

    ''' <summary>
    ''' Both methods use these values, so the check and the write compare and store the same
    ''' strings. EL_DATA_TYPE is both the extension's default value and the name of the file-type
    ''' key.
    ''' </summary>
    Private Const EL_DATA_EXTENSION As String = ".eldata"
    Private Const EL_DATA_TYPE As String = "GaldaLor.Synergy.EL.Data"
    Private Const EL_MIME_TYPE As String = "application/x-synergy-el-data"
    Private Const EL_DATA_DESCRIPTION As String = "GaldaLor Synergy Environment Library Data"


    ''' <summary>
    ''' Returns False at the first missing key or mismatched value, and True only when all seven
    ''' checked values match. Registry exceptions are not caught here and reach the caller, but the
    ''' Finally still closes every key opened so far.
    ''' </summary>
    Public Shared Function checkFileAssociations() As Boolean
        Dim rkClassesRoot As RegistryKey = Registry.ClassesRoot
        ' Every key starts as Nothing so that closeKeys can skip the ones an early Return never
        ' reached.
        Dim rkELDataExtension As RegistryKey = Nothing, rkELDataType As RegistryKey = Nothing
        Dim rkIcon As RegistryKey = Nothing, rkShell As RegistryKey = Nothing, rkVerb As RegistryKey = Nothing
        Dim rkCommand As RegistryKey = Nothing, rkELDataContentType As RegistryKey = Nothing

        Try
        rkELDataExtension = rkClassesRoot.OpenSubKey(EL_DATA_EXTENSION)
        If (rkELDataExtension Is Nothing) Then
            Return False
        End If

        ' An empty value name reads the key's default value. Content Type is read without a
        ' fallback, so a missing value gives Nothing, which VB compares as an empty string, and
        ' the match fails.
        Dim strDrawAppId As String = CStr(rkELDataExtension.GetValue("", ""))
        Dim strMimeType As String = CStr(rkELDataExtension.GetValue("Content Type"))
        If (strDrawAppId <> EL_DATA_TYPE) Then
            Return False
        End If

        If (strMimeType <> EL_MIME_TYPE) Then
            Return False
        End If

        rkELDataType = rkClassesRoot.OpenSubKey(EL_DATA_TYPE)
        If (rkELDataType Is Nothing) Then
            Return False
        End If

        Dim strFileTypeDescription As String = CStr(rkELDataType.GetValue("", ""))
        If (strFileTypeDescription <> EL_DATA_DESCRIPTION) Then
            Return False
        End If

        rkIcon = rkELDataType.OpenSubKey("DefaultIcon")
        If (rkIcon Is Nothing) Then
            Return False
        End If

        Dim strIcon As String = CStr(rkIcon.GetValue("", ""))
        ' The icon path is rebuilt from the current application directory. If the installation
        ' moves, a registration that was correct now reports False. The ",0" suffix selects the
        ' first icon in the file.
        Dim strSenderIcon As String = AssemblyUtil.Instance.getApplicationDirectory() & "\GaldaLorSolution32.ico,0"
        If (strIcon <> strSenderIcon) Then
            Return False
        End If

        rkShell = rkELDataType.OpenSubKey("shell")
        If (rkShell Is Nothing) Then
            Return False
        End If

        rkVerb = rkShell.OpenSubKey("open")
        If (rkVerb Is Nothing) Then
            Return False
        End If

        ' A missing value gives Nothing and fails the match. The ampersand marks the accelerator
        ' letter of the shell menu entry.
        Dim strOpen As String = CStr(rkVerb.GetValue(""))
        If (strOpen <> "&Open") Then
            Return False
        End If

        rkCommand = rkVerb.OpenSubKey("command")
        If (rkCommand Is Nothing) Then
            Return False
        End If

        Dim strCommand As String = CStr(rkCommand.GetValue("", ""))
        ' Both the executable path and %1 are quoted so that paths containing spaces stay whole
        ' when the shell substitutes the opened file for %1.
        Dim strSenderCommand As String = """" & AssemblyUtil.Instance.getApplicationDirectory() & "\GaldaLor Synergy.exe"" ""%1"""

        If (strCommand <> strSenderCommand) Then
            Return False
        End If

        Dim strELDataContentType As String
        strELDataContentType = "MIME\Database\Content Type\" & EL_MIME_TYPE

        ' This entry maps the MIME type back to the extension, the reverse of the Content Type
        ' value checked above.
        rkELDataContentType = rkClassesRoot.OpenSubKey(strELDataContentType)
        If (rkELDataContentType Is Nothing) Then
            Return False
        End If

        Dim strExtension As String = CStr(rkELDataContentType.GetValue("Extension"))
        If (strExtension <> EL_DATA_EXTENSION) Then
            Return False
        End If

        Return True
        Finally
            closeKeys(rkELDataExtension, rkELDataType, rkIcon, rkShell, rkVerb, rkCommand, rkELDataContentType)
        End Try

    End Function

    ''' <summary>
    ''' Set registry to associate windows with .eldata
    ''' </summary>
    Public Shared Function setFileAssociations() As Boolean

        ' default to fail
        Dim bSuccess As Boolean = False
        Dim rkTypeInfo As RegistryKey = Nothing, rkFileType As RegistryKey = Nothing, rkIcon As RegistryKey = Nothing
        Dim rkShell As RegistryKey = Nothing, rkOpen As RegistryKey = Nothing, rkCommand As RegistryKey = Nothing
        Dim rkELContentType As RegistryKey = Nothing

        ' Any exception, such as missing write access to the classes root, is caught below and
        ' gives False. The early Returns also give False, and the Finally closes the keys in every
        ' case.
        Try
            Dim rkClassesRoot As RegistryKey = Registry.ClassesRoot

            ' put in file association
            rkTypeInfo = _
                openCreateRegistryKey(rkClassesRoot, EL_DATA_EXTENSION, True, True)
            Dim bUseResources As Boolean = False
            If (rkTypeInfo Is Nothing) Then
                Return False
            End If

            ' Each value is read first and written only when it differs, so repeating the call on
            ' a correct registration changes nothing.
            Dim strDefaultValue As String = CStr(rkTypeInfo.GetValue("", ""))
            Dim strContentType As String = CStr(rkTypeInfo.GetValue("Content Type", ""))

            If (strDefaultValue <> EL_DATA_TYPE) Then
                rkTypeInfo.SetValue("", EL_DATA_TYPE)
            End If

            If (strContentType <> EL_MIME_TYPE) Then
                rkTypeInfo.SetValue("Content Type", EL_MIME_TYPE)
            End If

            rkFileType = _
                openCreateRegistryKey(rkClassesRoot, EL_DATA_TYPE, True, True)
            If (rkFileType Is Nothing) Then
                Return False
            End If

            Dim strDeafultName As String = CStr(rkFileType.GetValue("", ""))
            If (strDeafultName <> EL_DATA_DESCRIPTION) Then
                rkFileType.SetValue("", EL_DATA_DESCRIPTION)
            End If

            rkIcon = _
                openCreateRegistryKey(rkFileType, "DefaultIcon", True, True)
            If (rkIcon Is Nothing) Then
                Return False
            End If

            Dim strIconPath As String = CStr(rkIcon.GetValue("", ""))
            ' Must be built exactly as in checkFileAssociations, like the command string below.
            ' Otherwise the check reports False right after a successful write.
            Dim strSenderIcon As String = AssemblyUtil.Instance.getApplicationDirectory() & "\GaldaLorSolution32.ico,0"
            If (strIconPath <> strSenderIcon) Then
                rkIcon.SetValue("", strSenderIcon)
            End If

            rkShell = _
                openCreateRegistryKey(rkFileType, "shell", True, True)
            If (rkShell Is Nothing) Then
                Return False
            End If

            rkOpen = _
                openCreateRegistryKey(rkShell, "open", True, True)
            If (rkOpen Is Nothing) Then
                Return False
            End If

            Dim strOpen As String = CStr(rkOpen.GetValue("", ""))
            If (strOpen <> "&Open") Then
                rkOpen.SetValue("", "&Open")
            End If

            ' setup command
            rkCommand = _
                openCreateRegistryKey(rkOpen, "command", True, True)
            If (rkCommand Is Nothing) Then
                Return False
            End If

            Dim strCurrentCommand As String = CStr(rkCommand.GetValue("", ""))
            Dim strSenderCommand As String = """" & AssemblyUtil.Instance.getApplicationDirectory() & "\GaldaLor Synergy.exe"" ""%1"""
            If (strCurrentCommand <> strSenderCommand) Then
                rkCommand.SetValue("", strSenderCommand)
            End If


            Dim strELDataContentType As String
            strELDataContentType = "MIME\Database\Content Type\" & EL_MIME_TYPE

            ' Opened directly, with CreateSubKey as the fallback. CreateSubKey also creates any
            ' missing intermediate keys on the MIME\Database path, and ReadWriteSubTree returns a
            ' writable key.
            rkELContentType = _
                rkClassesRoot.OpenSubKey(strELDataContentType, True)
            If (rkELContentType Is Nothing) Then
                rkELContentType = rkClassesRoot.CreateSubKey( _
                                                                strELDataContentType, _
                                                                RegistryKeyPermissionCheck.ReadWriteSubTree _
                                                          )
            End If

            Dim strCurrentExtension As String = CStr(rkELContentType.GetValue("Extension", ""))

            If (strCurrentExtension <> EL_DATA_EXTENSION) Then
                rkELContentType.SetValue("Extension", EL_DATA_EXTENSION)
            End If

            ' Reached only after all seven values are in place.
            bSuccess = True

        Catch ex As Exception
            bSuccess = False
        Finally
            closeKeys(rkTypeInfo, rkFileType, rkIcon, rkShell, rkOpen, rkCommand, rkELContentType)
        End Try

        Return bSuccess

    End Function

    ''' <summary>
    ''' Opens strKeyName under rkParent and creates it only when it is absent and bCreateIfMissing
    ''' is set. Returns Nothing if the parent or name is Nothing, or if the key is missing and
    ''' creation was not requested. The caller must close the returned key.
    ''' </summary>
    Private Shared Function openCreateRegistryKey(ByVal rkParent As RegistryKey, _
                                                ByVal strKeyName As String, _
                                                Optional ByVal bWriteable As Boolean = False, _
                                                Optional ByVal bCreateIfMissing As Boolean = False) As RegistryKey

        Dim rkey As RegistryKey = Nothing
        If ((Not (rkParent Is Nothing)) And _
            (Not (strKeyName Is Nothing))) Then

            ' open or create 
            rkey = rkParent.OpenSubKey(strKeyName, bWriteable)
            If ((rkey Is Nothing) And bCreateIfMissing) Then
                ' IIf returns Object, so CType converts the result back to the enum. A writable
                ' request creates the key with ReadWriteSubTree; otherwise Default lets the key
                ' inherit its parent's access mode.
                rkey = rkParent.CreateSubKey(strKeyName, CType(IIf(bWriteable, RegistryKeyPermissionCheck.ReadWriteSubTree, RegistryKeyPermissionCheck.Default), RegistryKeyPermissionCheck))
            End If
        End If

        Return rkey

    End Function

    ''' <summary>
    ''' Skips Nothing entries, so callers can pass every key variable they declared, including ones
    ''' that were never assigned.
    ''' </summary>
    Private Shared Sub closeKeys(ByVal ParamArray keys() As RegistryKey)
        For Each rk As RegistryKey In keys
            If (Not (rk Is Nothing)) Then
                rk.Close()
            End If
        Next
    End Sub
End Class
