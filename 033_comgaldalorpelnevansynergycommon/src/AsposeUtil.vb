Imports com.galdalor.pelnevan.synergy.bootstrap

Public Class AsposeUtil
    Private arrLicenses As New ArrayList()

    Private Shared auInstance As AsposeUtil = Nothing
    Private Shared objLock As New Object()

    Private Sub New()
    End Sub

    Public Shared ReadOnly Property Instance() As AsposeUtil
        Get
            ' The check and the creation both run inside the lock, so callers racing on first
            ' access all receive the same single instance.
            SyncLock objLock
                If auInstance Is Nothing Then auInstance = New AsposeUtil()
            End SyncLock

            Return auInstance
        End Get
    End Property

    ''' <summary>
    ''' Loads every Aspose*.dll in the application folder and, on each, calls SetLicense(Stream) on
    ''' the type named after the assembly with ".License" appended, passing the embedded licence
    ''' text. Each step's failure is caught and that assembly is skipped, so a missing folder,
    ''' unloadable file, absent type or method never throws here; only SetLicense errors are written
    ''' to the console.
    ''' </summary>
    Public Sub initialize()
        Dim objDir As System.IO.DirectoryInfo = Nothing

        Try
            ' If the folder cannot be resolved, objDir stays Nothing and no assembly is licensed.
            objDir = New System.IO.DirectoryInfo(AssemblyUtil.Instance.getApplicationDirectory)
        Catch ex As Exception
            objDir = Nothing
        End Try

        If Not objDir Is Nothing Then
            Dim fInfoAsposeDLLs() As System.IO.FileInfo = Nothing

            Try
                fInfoAsposeDLLs = objDir.GetFiles("Aspose*.dll")
            Catch ex As Exception
                fInfoAsposeDLLs = Nothing
            End Try

            If Not fInfoAsposeDLLs Is Nothing Then
                ' The licence text is turned into bytes with the system default code page, and
                ' this one stream is shared by every assembly in the loop.
                Dim bytesLicense() As Byte = System.Text.Encoding.Default.GetBytes(My.Resources.ASPOSE_TOTAL_LIC)
                Dim msLic As New System.IO.MemoryStream(bytesLicense)
                Dim objParams() As System.IO.Stream = {msLic}
                ' Restricts the lookup to the SetLicense overload whose only parameter is a
                ' Stream.
                Dim objTypes() As System.Type = {GetType(System.IO.Stream)}

                For Each fInfoDLL As System.IO.FileInfo In fInfoAsposeDLLs
                    Dim aInfo As System.Reflection.Assembly = Nothing
                    Try
                        aInfo = System.Reflection.Assembly.LoadFrom(fInfoDLL.FullName)
                    Catch ex As Exception
                        aInfo = Nothing
                    End Try

                    If Not aInfo Is Nothing Then
                        Dim aN As System.Reflection.AssemblyName = aInfo.GetName
                        ' The type name comes from the assembly's simple name; for example, an
                        ' assembly named Aspose.Words is searched for Aspose.Words.License.
                        Dim LName As String = aN.Name & ".License"
                        Dim LType As System.Type = Nothing

                        Try
                            LType = aInfo.GetType(LName)
                        Catch expLicTypeRetrieval As Exception
                            LType = Nothing
                        End Try

                        If Not LType Is Nothing Then
                            'Retrieve SetLicense method
                            Dim methInfo As System.Reflection.MethodInfo = Nothing

                            Try
                                methInfo = LType.GetMethod("SetLicense", objTypes)
                            Catch ex As Exception
                                methInfo = Nothing
                            End Try

                            If Not methInfo Is Nothing Then
                                'Create instance of License object
                                Dim objLic As Object = Nothing

                                Try
                                    ' Needs a public parameterless constructor; when the type
                                    ' cannot be created, objLic stays Nothing and this assembly is
                                    ' skipped.
                                    objLic = aInfo.CreateInstance(LType.FullName)
                                Catch ex As Exception
                                    objLic = Nothing
                                End Try

                                If Not objLic Is Nothing Then
                                    Try
                                        'Set License
                                        msLic.Seek(0, IO.SeekOrigin.Begin)
                                        methInfo.Invoke(objLic, objParams)

                                    Catch expSetLicense As Exception
                                        Console.WriteLine(expSetLicense.ToString)
                                    End Try
                                End If
                            End If
                        End If
                    End If
                Next


                ' Closed once, after every assembly has used it.
                msLic.Close()
            End If
        End If
    End Sub

End Class
