Imports System.IO
Imports System.Reflection
Imports com.galdalor.pelnevan.synergy.bootstrap
Imports com.galdalor.pelnevan.synergy.mp.port
Imports com.galdalor.pelnevan.synergy.saf

''' <summary>
''' Process-wide registry of the plugins found on disk. getInstance creates the single instance
''' on first use, and its constructor scans the folders, so the first getInstance call does all
''' the loading and later calls reuse the list. The list is filled only during that scan, and
''' getPluginById, getPlugins and handleMyPortfolioDoubleClick read it.
''' </summary>
Public Class SynergyPluginManager
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' Instantiate the singleton
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Dim arrPlugins As ArrayList = New ArrayList
    ''' <summary>
    ''' Guards the creation of cpmInstance. Because the lock is held for the whole first scan,
    ''' callers arriving at the same time wait for loading to finish instead of building a
    ''' second manager.
    ''' </summary>
    Private Shared objLock As Object = New Object
    Private Shared cpmInstance As SynergyPluginManager = Nothing


    ''' <summary>
    ''' Initializes and returns the CPM
    ''' </summary>
    ''' <returns>Single instance of the Plugin Manager</returns>
    ''' <remarks>This method is thread-safe</remarks>
    Public Shared Function getInstance() As SynergyPluginManager
        SyncLock objlock
            If (cpmInstance Is Nothing) Then
                cpmInstance = New SynergyPluginManager()
            End If
        End SyncLock

        getInstance = cpmInstance
    End Function

    ''' <summary>
    ''' Finds the plugin in the SPM.
    ''' </summary>
    ''' <param name="strId">Id of the plugin you want to find</param>
    ''' <returns>The instance of the plugin if found; Nothing otherwise</returns>
    Public Shared Function findPlugin(ByVal strId As String) As SynergyPlugin
        Dim sp As SynergyPlugin = Nothing
        ' Calling this triggers the disk scan if no plugin lookup has happened yet.
        Dim mgr As SynergyPluginManager = SynergyPluginManager.getInstance()

        If (mgr IsNot Nothing) Then
            sp = mgr.getPluginById(strId)
        End If

        Return sp
    End Function


    ''' <summary>
    ''' Linear scan in discovery order; the first plugin whose id equals strId wins. A Nothing
    ''' strId always returns Nothing.
    ''' </summary>
    Public Function getPluginById(ByVal strId As String) As SynergyPlugin
        Dim plgFound As SynergyPlugin = Nothing

        If (strId IsNot Nothing) Then
            For Each sp As SynergyPlugin In arrPlugins
                If (sp.getPluginId() = strId) Then
                    plgFound = sp

                    Exit For
                End If
            Next sp
        End If

        Return plgFound
    End Function

    Public Function getPlugins() As SynergyPlugin()
        ' Works on a copy, so sorting never reorders the registry itself.
        Dim arrPlugins As SynergyPlugin() = Me.arrPlugins.ToArray(GetType(SynergyPlugin))

        ' Sort the array before returning it (just to guarantee an order!!!)
        '
        '   We sort this based on getMenuItemOrder() and then
        '   by the getMenuItemText()
        '
        For i As Integer = 0 To arrPlugins.Length - 2
            ' Selection sort. Each pass finds the smallest remaining entry by menu order,
            ' breaks ties with the smaller menu text, and swaps it into slot i. Traced:
            ' (9999,"B"), (10,"Z"), (9999,"A") first becomes (10,"Z"), (9999,"B"), (9999,"A"),
            ' then ends as (10,"Z"), (9999,"A"), (9999,"B").
            Dim nMin As Integer = i
            Dim nOrder As Integer = arrPlugins(nMin).getMenuItemOrder()

            For j As Integer = i + 1 To arrPlugins.Length - 1
                Dim nVal As Integer = arrPlugins(j).getMenuItemOrder()

                If (nVal < nOrder) Then
                    nMin = j
                    nOrder = nVal
                Else
                    ' Ties are compared against the text of the current minimum nMin, not
                    ' against slot i.
                    If ((nVal = nOrder) AndAlso
                            (arrPlugins(j).getMenuItemText() < arrPlugins(nMin).getMenuItemText())) Then
                        nMin = j
                        nOrder = nVal
                    End If
                End If
            Next

            If (nMin <> i) Then
                Dim temp As SynergyPlugin = arrPlugins(i)

                arrPlugins(i) = arrPlugins(nMin)
                arrPlugins(nMin) = temp
            End If
        Next

        Return arrPlugins
    End Function

    ''' <summary>
    ''' Chooses one plugin to open a double-clicked MyPortfolio node. Plugins are walked in
    ''' getPlugins order and kept if canHandleMyPortfolioData is True. The first kept plugin
    ''' whose id equals Specifications.PluginID wins; if none matches, the first capable plugin
    ''' is used. For example, with A (order 10) and B (order 20) both capable, a node tied to B
    ''' opens in B and a node tied to neither opens in A. Returns True only when a plugin was
    ''' found.
    ''' </summary>
    Public Shared Function handleMyPortfolioDoubleClick(ByVal mpSource As MyPortfolioDataRootNode)
        Dim bTreeViewHandled As Boolean = False

        Dim strNodeType As String = mpSource.nodeType
        Dim mgr As SynergyPluginManager = SynergyPluginManager.getInstance()

        If (mgr IsNot Nothing) Then
            Dim arr As ArrayList = New ArrayList()
            Dim nDefault As Integer = 0

            For Each plg As SynergyPlugin In mgr.getPlugins()
                If (plg.canHandleMyPortfolioData(mpSource)) Then

                    ' Get true offset to add to "array"
                    Dim nOffset As Integer = arr.Add(plg)

                    ' Is this with the plugin that is tied to this data?
                    If mpSource.Specifications.PluginID = plg.getPluginId() Then
                        ' Exit For stops at the tied plugin, so plugins after it are never
                        ' asked.
                        nDefault = nOffset
                        Exit For
                    End If

                End If
            Next

            ' If no plugin can handle the node, the result stays False and nothing opens.
            If (arr.Count > 0) Then
                Dim mpTarget As MyPortfolioNode
                Dim mpDecorator As MyPortfolioDataRootNode
                Dim plg As SynergyPlugin = arr(nDefault)

                ' The plugin receives the node returned by MyPortfolioNodeFactory.cloneNode,
                ' not mpSource itself.
                mpTarget = MyPortfolioNodeFactory.Instance.cloneNode(mpSource)
                mpDecorator = mpTarget

                plg.openMyPortfolioData(mpDecorator)
                bTreeViewHandled = True
            End If
        End If

        Return bTreeViewHandled
    End Function

    ' NOTE:
    '   This version of the constructor is protected to prevent others from '
    '   instantiating this class directly...
    Protected Sub New()
        ' Do any additional initialization here
        loadPlugins()
    End Sub

    ''' <summary>
    ''' Clears the list and then rebuilds it. It first scans the plugins folder under the
    ''' application directory. In debug builds, if the process's current directory differs from the
    ''' application directory, it then scans the whole current-directory tree. Because duplicate ids are
    ''' skipped, the location scanned first wins for any id.
    ''' </summary>
    Private Sub loadPlugins()
        Dim dirInfo As DirectoryInfo = New DirectoryInfo(AssemblyUtil.Instance().getApplicationDirectory() + "\plugins")

        arrPlugins.Clear()

        ' Load the Plug-ins from the 2 different directories (i.e., in case debugging in a standalone mode). 

        loadPlugins(dirInfo)

        ' debugging with plughins in STOCK directory
#If DEBUG Then
        Dim dirParent As DirectoryInfo = New DirectoryInfo(AssemblyUtil.Instance.getApplicationDirectory())
        Dim dirCurrent As DirectoryInfo = New DirectoryInfo(Directory.GetCurrentDirectory())

        If (Not (dirParent.FullName = dirCurrent.FullName)) Then
            loadPlugins(dirCurrent)
        End If
#End If
    End Sub

    ' Loads plugins recursively from a directory.
    Private Sub loadPlugins(ByVal dirInfo As DirectoryInfo)
        ' Find all of the DLL files in the base directory
        Dim filesDll() As FileInfo = Nothing

        Try
            ' A folder that cannot be listed yields no files and is skipped rather than
            ' stopping the scan.
            filesDll = dirInfo.GetFiles("*.dll")
        Catch exFiles As Exception
            ' Ignore!!!
        End Try

        If (filesDll IsNot Nothing) Then
            ' Files come before subfolders, so a plugin in a parent folder claims its id
            ' before one with the same id further down.
            For Each ff As FileInfo In filesDll
                loadPlugins(ff)
            Next ff
        End If

        ' Then, recursively do the same for the subdirectories...
        Dim dirFolders() As DirectoryInfo = Nothing

        Try
            dirFolders = dirInfo.GetDirectories()
        Catch exDirs As Exception
            ' Ignore!!!
        End Try

        If (dirFolders IsNot Nothing) Then
            For Each di As DirectoryInfo In dirFolders
                loadPlugins(di)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Loads the plugins found in an assembly file
    ''' </summary>
    ''' <param name="file"></param>
    Private Sub loadPlugins(ByVal file As FileInfo)
        Dim pluginAsm As Assembly = Nothing

        Try
            ' Files that cannot be loaded as managed assemblies, such as native DLLs or bad
            ' images, are skipped.
            pluginAsm = Assembly.LoadFrom(file.FullName)
        Catch ex As Exception
            pluginAsm = Nothing
        End Try

        ' If we were able to load the assembly as a managed DLL...
        If (pluginAsm IsNot Nothing) Then
            Dim arrtypes() As Type = Nothing

            Try
                ' If any type in the assembly fails to load, GetTypes throws and the whole
                ' assembly contributes no plugins.
                arrtypes = pluginAsm.GetTypes()
            Catch ex As Exception
                arrtypes = Nothing
            End Try

            If (arrtypes IsNot Nothing) Then
                ' Look at the types in the assembly to see if any of them subclass SynergyPlugin
                For Each ptypPlugin As Type In arrtypes
                    ' Only concrete types that derive from SynergyPlugin, directly or
                    ' indirectly, are created, using their public parameterless constructor.
                    ' Exceptions from that constructor or from getPluginId are not caught
                    ' here; they propagate through the manager's constructor to getInstance.
                    If (ptypPlugin.IsSubclassOf(GetType(SynergyPlugin)) AndAlso
                        (Not (ptypPlugin.IsAbstract))) Then
                        Dim objPlugin As Object = pluginAsm.CreateInstance(ptypPlugin.FullName,
                            False)

                        If (TypeOf (objPlugin) Is SynergyPlugin) Then
                            Dim splg As SynergyPlugin = objPlugin
                            Dim strId As String = splg.getPluginId()
                            ' An id that is already registered keeps its first instance, and
                            ' this one is dropped. A plugin whose id is Nothing never matches,
                            ' so it is always added.
                            Dim plgFound As SynergyPlugin = Me.getPluginById(strId)

                            If (plgFound Is Nothing) Then
                                ' At this point, we were able to instantiate a DEFAULT instance
                                ' of the plug-in PLUG-IN
                                Me.arrPlugins.Add(splg)
                            Else
                                ' This plug-in is already registered with the host.  Skip it
                            End If
                        End If
                    End If
                Next
            End If
        End If
    End Sub

End Class
