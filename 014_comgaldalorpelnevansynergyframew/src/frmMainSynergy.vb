Imports com.galdalor.pelnevan.synergy.common
Imports com.galdalor.pelnevan.synergy.pluginAPI
Imports com.galdalor.pelnevan.synergy.licensing
Imports com.galdalor.pelnevan.synergy.bootstrap
Imports ICreate.Controls.Bars
Imports System.Runtime.InteropServices
Imports WeifenLuo.WinFormsUI.Docking
Imports System.Threading
Imports System.Threading.Thread

Partial Public Class frmMainSynergy

    ''' <summary>
    ''' Lock object for the lazy creation in Instance, so two threads asking at once cannot each
    ''' build a separate main window.
    ''' </summary>
    Private Shared objLockInstance = New Object()
    ''' <summary>
    ''' Holds the single main window; it is set only by Instance, because the constructor is
    ''' private.
    ''' </summary>
    Friend Shared frmInstance As frmMainSynergy = Nothing
    ''' <summary>
    ''' Creates the form on first access and returns the same object every time after that. Other
    ''' code reaches the main window only through this property.
    ''' </summary>
    Public Shared ReadOnly Property Instance() As frmMainSynergy
        Get
            SyncLock (objLockInstance)
                If (frmInstance Is Nothing) Then
                    frmInstance = New frmMainSynergy
                End If
            End SyncLock
            Return frmInstance
        End Get
    End Property

    Private frmNewsOnce As Boolean = True
    Private frmTipsOnce As Boolean = True
    ''' <summary>
    ''' Set by the first Shown event so the startup sequence in frmMainSynergy_Shown runs once, even
    ''' if Shown is raised again.
    ''' </summary>
    Private bShown As Boolean = False
    ''' <summary>
    ''' The command bar pane is created with the form and kept for its whole life. Hiding it never
    ''' disposes it, so the Window menu toggle and the saved layout always refer to the same object.
    ''' </summary>
    Private frmCommandBarPane As frmCommandBar = New frmCommandBar
    ''' <summary>
    ''' Shared settings store used for the launch metrics, the default portfolio path, the window
    ''' bounds and the command bar layout.
    ''' </summary>
    Private settings As SynergySettings = SynergySettings.Instance


    ' This variable is important in being the main interrupt or controller to the master activation that 
    ' will terminate the process if there is no License found asking to activate.  Generally all activation
    ' conditions are controlled by the main framework access layer.
    Friend bValidActivation As Boolean = True

    ' This variable is used for coutrol of the _Load event before activation edits are done and cause the
    ' form not to load.
    Private bStartupActivatedComplete = False

    'This will be a queue of files that have been passed from the command line
    Private arrImportQueueFiles As New ArrayList
    ''' <summary>
    ''' Taken by both addFilenameToImportQueue and processImportQueueFiles, so the queue cannot
    ''' change while it is being drained.
    ''' </summary>
    Private objLockProcessFiles As Object = New Object()


    'this will keep track of all the forms that are open that have a partent that is a plugin
    Private lstOpenPluginForms As New List(Of pluginAPI.SynergyForm)


    ''' <summary>
    ''' Declared WithEvents so the DoWork and ProgressChanged handlers attach when
    ''' startUsageTimeCounter assigns the worker. It stays Nothing until the first Shown.
    ''' </summary>
    Private WithEvents bgwIdleDetector As System.ComponentModel.BackgroundWorker = Nothing
    ''' <summary>
    ''' Loop condition for the worker thread. DoWork sets it True and FormClosed sets it False,
    ''' which ends the loop within one sleep interval.
    ''' </summary>
    Private bCheckIdleTime As Boolean = False
    ''' <summary>
    ''' Idle reading from the previous tick. If the new reading is lower, input has happened since
    ''' the last tick.
    ''' </summary>
    Private lLastIdleTime As Long = 0
    ''' <summary>
    ''' Foreground state from the previous tick, used to detect the window coming back to the front.
    ''' </summary>
    Private bLastForeground As Boolean = False
    Private usageCounter As New UsageTimeCounter
    ''' <summary>
    ''' Idle limit compared against the value returned by GetSystemIdleTime. handleIdleChanged
    ''' divides that value by 1000 to get seconds, so 30000 here reaches it as 30.
    ''' </summary>
    Private Const lIdleThreshold As Integer = 30000


    ''' <summary>
    ''' Private so that only Instance can build the form. SynergyImages.init runs after
    ''' InitializeComponent, once the designer controls exist.
    ''' </summary>
    Private Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        SynergyImages.init()

    End Sub

    Private Sub AboutSynergyToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AboutSynergyToolStripMenuItem.Click
        ' Reuses the shared About window as a modal dialog owned by this form.
        frmAbout.Instance.ShowDialog(Me)
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem.Click
        ' A fresh options dialog is built on every click, so nothing from an earlier dialog
        ' carries over.
        Dim fOpt = New frmOptions
        fOpt.ShowDialog(Me)
        fOpt.Dispose()


    End Sub

    Private Sub CheckForUpdatesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckForUpdatesToolStripMenuItem.Click
        ' The Tools menu entry always opens a new updates window, unlike the Help menu entry
        ' below, which has a counter guard.
        Me.ShowForm(New frmCheckforUpdates())
    End Sub

    Private Sub TechnicalSupportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TechnicalSupportToolStripMenuItem.Click
        Me.ShowForm(New frmTechnicalSupport)
    End Sub

    Private Sub mnuCloseAllButThis_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The active tab of the active document pane. Only plugin forms derived from SynergyForm
        ' can be kept open by close-all-but-this.
        Dim MyTested As Object = Me.pnlMainWnd.ActiveDocumentPane.ActiveContent()

        If (MyTested.GetType().IsSubclassOf(GetType(SynergyForm))) Then
            closeTabs(MyTested)
        End If
    End Sub

    Private Sub mnuCloseAllTabs_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Called with no argument, so closeTabs closes every document in the active pane.
        closeTabs()
    End Sub

    Private Sub CheckForUpdates2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckForUpdates2ToolStripMenuItem.Click
        ' Opens the updates window only while modCommon.CounterCheckforUpdates is below 1 and then
        ' raises it, so a repeated click does nothing until that counter drops again. The command
        ' bar's updates link is wired to this same handler in Load.
        If (modCommon.CounterCheckforUpdates < 1) Then
            modCommon.CounterCheckforUpdates += 1
            Me.ShowForm(New frmCheckforUpdates())
        End If
    End Sub

    Private Sub NewsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NewsToolStripMenuItem.Click
        Me.ShowForm(New frmNews())
    End Sub

    Private Sub OpenPortfolioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenPortfolioToolStripMenuItem.Click
        ' Stored default path. It is used as-is if the portfolio is already open or the user
        ' cancels the dialog.
        Dim strDefaultPortfolio As String = settings.getValue("MyPortfolio", "MyPortfolioDefault", Nothing)

        ' The dialog appears only while no portfolio has been opened yet. Once
        ' modCommon.CounterProject reaches 1, this handler just brings the existing portfolio
        ' window forward.
        If (modCommon.CounterProject < 1) Then

            ' We are going to be opening a project into the existing visual with the generic
            ' control of the form activation methods to distill down to the "open" method.
            ' Here before that call even though it is created we will post a call to change
            ' the title of the form to reflect "My Portfolio" instead of just the generic
            ' name of "Projects"
            frmProjects.Instance.Text = "My Portfolio"

            'Set the properties for the dialog box
            OpenFileDialog1.Title = "Open Synergy 'My Portfolio'"
            OpenFileDialog1.Filter = "CLV files (*.clv)|*.clv|All Files (*.*)|*.*"
            ' Preselects the current default file in the dialog.
            OpenFileDialog1.FileName = strDefaultPortfolio
            OpenFileDialog1.Multiselect = False

            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                If Not (OpenFileDialog1.FileName = "") Then
                    Dim strNewLocation As String = OpenFileDialog1.FileName
                    Dim strMsg As String = "Would you like to set '" & strNewLocation & "'" & vbCrLf & "as the default Synergy 'My Portfolio'?"
                    Dim PortfolioMsgBoxResult As MsgBoxResult = MsgBox(strMsg, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Set Default Synergy 'My Portfolio'?")

                    ' The chosen file is opened whether or not the user agrees to make it the
                    ' default. Answering No only skips persisting it.
                    strDefaultPortfolio = strNewLocation

                    ' Save as the default portfolio for this open is was desired
                    If (PortfolioMsgBoxResult = MsgBoxResult.Yes) Then
                        settings.setValue("MyPortfolio", "MyPortfolioDefault", strDefaultPortfolio)
                        settings.save()
                    End If

                End If

            End If
        End If

        ' Runs in every case: after the dialog, after a cancel, and when the portfolio is already
        ' open.
        Me.ShowMyPortfolio(strDefaultPortfolio)
    End Sub

    Private Sub SavePortfolioToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SavePortfolioToolStripMenuItem1.Click
        With frmProjects.Instance
            ' Saves the portfolio tree to the path held in the portfolio form's Tag, trimmed of
            ' surrounding spaces.
            .saveMyPortfolio(.tvProjects, Trim(.Tag))
        End With
    End Sub

    Private Sub SavePortfolioAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SavePortfolioAsToolStripMenuItem.Click
        Dim MyMsgBoxResult As MsgBoxResult

        'Set the properties for the dialog box
        SaveFileDialog1.Title = "Save Synergy 'My Portfolio' As"
        SaveFileDialog1.Filter = "CLV files (*.clv)|*.clv"
        SaveFileDialog1.AddExtension = True
        SaveFileDialog1.OverwritePrompt = True
        SaveFileDialog1.FileName = ""

        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim strNewLocation As String = SaveFileDialog1.FileName
            ' This points the portfolio window at the new file only if it has not been opened yet.
            ' When it is already open, its Tag is pointed at the new file below, so later saves
            ' go there too.
            Me.ShowMyPortfolio(strNewLocation)
            Me.Refresh()

            ' Press it to XML and save it the file specified
            With frmProjects.Instance
                ' Writes the tree that is currently loaded to the chosen path, so Save As copies
                ' the open portfolio's contents.
                .saveMyPortfolio(.tvProjects, Trim(strNewLocation))
                .Tag = strNewLocation
                .Text = "My Portfolio -- " & .Tag
            End With

            ' Give a change for the user to set it to default since they changed it thus
            ' acknowledging that they probably only wanted that file as the defaultin any case
            ' unless using showMyProjects()' calls that refer to other file names, there

            Dim strMsg As String = "Would you like to set '" & strNewLocation & "'" & vbCrLf & "as the default Synergy 'My Portfolio'?"
            MyMsgBoxResult = MsgBoxResult.No
            MyMsgBoxResult = MsgBox(strMsg, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Set Default Synergy 'My Portfolio'?")

            ' Set the default portfolio now if the user desired to
            If (MyMsgBoxResult = MsgBoxResult.Yes) Then
                ' The new path becomes the default only when the user answers Yes, and
                ' settings.save persists it immediately.
                settings.setValue("MyPortfolio", "MyPortfolioDefault", strNewLocation)
                settings.save()
            End If
        End If
    End Sub

    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CascadeToolStripMenuItem.Click
        LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub TileHorizontalyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TileHorizontalyToolStripMenuItem.Click
        LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub TileVerticalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TileVerticalToolStripMenuItem.Click
        LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub AToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AToolStripMenuItem.Click
        SetUserContext()
    End Sub

    Private Sub ClosePortfolioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClosePortfolioToolStripMenuItem.Click
        ' Closes the single shared portfolio window.
        frmProjects.Instance.Close()
    End Sub

    Private Sub NewPortfolioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewPortfolioToolStripMenuItem.Click
        GenerateNewPortfolio()
    End Sub

    Private Sub AttemptAutodetectUserContextToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AttemptAutodetectUserContextToolStripMenuItem.Click
        SetUserContext()
    End Sub

    Private Sub TipsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TipsToolStripMenuItem.Click
        frmTipsOnce = False
        Me.ShowForm(New frmTips)
    End Sub

    Private Sub MyPortfolioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyPortfolioToolStripMenuItem.Click
        ShowMyPortfolio()
    End Sub

    Private Sub EnvironmentsLibraryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnvironmentsLibraryToolStripMenuItem.Click
        frmProjects.Instance.BrowseEnviromentsLibraryURL()
    End Sub

    Private Sub mnuCommandBar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCommandBar.Click
        If (mnuCommandBar.Checked) Then
            ' A negative or Unknown dock state means the pane was never placed, so it is docked on
            ' the left before being shown.
            If (frmCommandBarPane.DockState < 0) Or (frmCommandBarPane.DockState = DockState.Unknown) Then
                frmCommandBarPane.DockState = DockState.DockLeft
            End If
            frmCommandBarPane.Show()
        Else
            ' Hide keeps the pane alive, so showing it again restores its previous dock position.
            frmCommandBarPane.Hide()
        End If
    End Sub

  
    Private Sub WindowToolStripMenuItem_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles WindowToolStripMenuItem.DropDownOpening
        ' Syncs the check mark with the pane's real visibility each time the menu opens, because
        ' the pane can also be closed from the docking UI.
        mnuCommandBar.Checked = frmCommandBarPane.Visible
    End Sub

  
    Private Sub FAQToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles FAQToolStripMenuItem.Click
        Me.ShowForm(New frmFAQ)
    End Sub

    Private Sub frmMainSynergy_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Stops the idle-detector loop in DoWork when the window has closed.
        bCheckIdleTime = False
    End Sub

    Private Sub frmMainSynergy_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' When the window is maximized or minimized, RestoreBounds is saved instead of Bounds, so
        ' the next start gets a normal window rectangle.
        Dim MyRect As Rectangle = CType(IIf(Me.WindowState = FormWindowState.Normal, Me.Bounds, Me.RestoreBounds), Drawing.Rectangle)
        ' Stored as "left,top,width,height", for example "100,50,1006,725". restoreWindowPosition
        ' accepts this string only when it splits into exactly four parts.
        Dim sBounds As String = String.Format("{0},{1},{2},{3}", New Object() {MyRect.Left, MyRect.Top, MyRect.Width, MyRect.Height})

        settings.setValue("Startup", "Position", sBounds)

        'save state of command bar (away from SynergyForm)
        settings.setValue("CommandBar", "bShowCommandBar", frmCommandBarPane.Visible)
        ' Saved as an integer. restoreWindowPosition treats a negative value or Unknown as
        ' DockLeft.
        settings.setValue("CommandBar", "nDockState", CInt(frmCommandBarPane.DockState))

        Dim ctrl As Control
        ' Each collapsing group is saved under its control Name as "open" or "closed", the same
        ' keys restoreWindowPosition looks up to re-expand or collapse the groups.
        For Each ctrl In frmCommandBarPane.pnlCommandBar.Controls
            If TypeOf ctrl Is CollapsingGroupPanel Then
                Dim pnl As CollapsingGroupPanel = ctrl
                settings.setValue("CommandBar", pnl.Name, IIf(pnl.Collapsed, "closed", "open"))
            End If
        Next

        ' One save after all the bounds and command bar values are written.
        settings.save()

    End Sub

    ' WARNINGS:
    ' Don't ever edit code automatically installed by Visual Studio components outside the designer code.
    ' This includes but is not limited to System.Windows.Forms.ToolStripMenuItem.

    Private Sub frmMainSynergy_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' If activation was already judged invalid, the form closes before any plugin or license
        ' work starts.
        If Not bValidActivation Then
            Me.Close()
            Return
        End If

        ' This checkis used to evaluate whether the master has been initialized and available
        ' for whether a Synergy activation has preoccurred or simply needs redone based
        ' on the compliance level of the involved user with regards to Synergy usage thru
        ' component rules and policy.
        Dim MasterLicense As LicenseManager = LicenseManager.getInstance()

        ' Launch count read, incremented by one and written back below. It starts from 0 when the
        ' key is missing, so the first launch records 1.
        Dim nMetricCoreFrameworkTotalLaunches As Integer = settings.getValue("Metrics", "nMetricCoreFrameworkTotalLaunches", 0) + 1

        Dim strDefaultPortfolio As String = settings.getValue("MyPortfolio", "MyPortfolioDefault", Nothing)
        Dim bCheckForActivation As Boolean = settings.getValue("Licensing", "bCheckForActivation", True)
        settings.setValue("Metrics", "nMetricCoreFrameworkTotalLaunches", nMetricCoreFrameworkTotalLaunches)
        Me.MenuStrip1.MdiWindowListItem = WindowToolStripMenuItem
        ' Resetting the counter lets the first ShowMyPortfolio call set the portfolio form's file
        ' and title.
        modCommon.CounterProject = 0 ' Opened My Portfolio with launch of Synergy so zero out the flag that was set previously for command line to show again in _Shown() function

        ' Default the blank portfolio based on application location only when there was no registry
        If Len(Trim(strDefaultPortfolio)) < 1 Then
            ' Trim of Nothing yields an empty string, so a missing or blank default both fall back
            ' to the application folder path, which is then written to settings.
            strDefaultPortfolio = AssemblyUtil.Instance.getApplicationDirectory() & "\My Portfolio\MyPortfolio.clv"
            settings.setValue("MyPortfolio", "MyPortfolioDefault", strDefaultPortfolio)
        End If

        ' The designer sets SystemMdi, but this switch to DockingMdi happens before any form is
        ' shown. From then on, ShowForm and closeTabs take their docking branches.
        pnlMainWnd.DocumentStyle = DocumentStyle.DockingMdi
        pnlMainWnd.ShowDocumentIcon = True
        ' Mono keeps the form's MDI client above the docking panel; with docked documents it is not used, so it is hidden.
        For Each ctlMdiClient As MdiClient In Me.Controls.OfType(Of MdiClient)() : ctlMdiClient.Visible = False : Next

        'start up all the plugins registered with the system
        Dim pluginManager As pluginAPI.SynergyPluginManager = pluginAPI.SynergyPluginManager.getInstance()
        Dim owner As SynergyPluginOwner = SynergyPluginOwner.getInstance()

        Dim msg As String = ""
        Dim p As pluginAPI.SynergyPlugin
        ' For each plugin: start it with the shared owner, add its command link and menu item, and
        ' register licensed plugins as products. Any non-empty message from addProduct is shown to
        ' the user.
        For Each p In pluginManager.getPlugins()
            p.startPlugin(owner)
            addPlugin(p)
            If p.isPluginLicensed() Then
                msg = MasterLicense.addProduct(p.getLicensingId(), p.getLicensingName(), p.getLicensingVersion(), p.getLicensingEncryptionKey(), p.getLicensingGUID(), p.getLicensingFeatures())
                If msg.Length > 0 Then
                    MessageBox.Show(msg)
                End If
            End If
        Next p


        'Disable sub menus with no children
        If (Me.CapacityModelingToolStripMenuItem.DropDownItems.Count <= 0) Then Me.CapacityModelingToolStripMenuItem.Visible = False
        ' These run after every plugin has added its items, so a submenu with no plugin entries is
        ' hidden.
        If (Me.PerformanceSizingToolStripMenuItem.DropDownItems.Count <= 0) Then Me.PerformanceSizingToolStripMenuItem.Visible = False
        If (Me.EnvironmentalModelingToolStripMenuItem1.DropDownItems.Count <= 0) Then Me.EnvironmentalModelingToolStripMenuItem1.Visible = False
        Dim tsItem As ToolStripItem
        ' Hides any top-level menu with no children, such as Planning, Designers, Reports or
        ' Reference when no plugin uses them. Modeling keeps its three submenus as children even
        ' when they are hidden, so it stays visible.
        For Each tsItem In Me.MenuStrip1.Items
            If TypeOf tsItem Is ToolStripMenuItem Then
                Dim tsMenuItem As ToolStripMenuItem = tsItem
                If (tsMenuItem.DropDownItems.Count <= 0) Then tsMenuItem.Visible = False
            End If
        Next tsItem

        ' Wraps the existing pane factory rather than replacing it. It is set before the command
        ' bar is shown, so panes created from then on come from the wrapper.
        pnlMainWnd.Extender.DockPaneFactory = New SynergyDockPaneFactory(Me.pnlMainWnd.Extender.DockPaneFactory)

        frmCommandBarPane.AdjustCollapsingGroupPanels()
        ' Shown in the dock panel during Load. restoreWindowPosition later applies the saved dock
        ' state and visibility.
        frmCommandBarPane.Show(Me.pnlMainWnd)

        ' Command bar links reuse the menu handlers, so both routes behave the same, including the
        ' update-check counter guard.
        AddHandler frmCommandBarPane.clToolsOptions.Click, AddressOf Me.OptionsToolStripMenuItem_Click
        AddHandler frmCommandBarPane.clCheckforUpdates.Click, AddressOf Me.CheckForUpdates2ToolStripMenuItem_Click
        AddHandler frmCommandBarPane.clAttemptResetUserContext.Click, AddressOf Me.AToolStripMenuItem_Click
        AddHandler frmCommandBarPane.clPortfolioProjects.Click, AddressOf Me.MyPortfolioToolStripMenuItem_Click
        AddHandler frmCommandBarPane.clEnvLibrary.Click, AddressOf Me.EnvironmentsLibraryToolStripMenuItem_Click

        ' Activate the licensing engine and load it
        ' At some level thru the call of Load may want
        ' to place these details up to the SynergyBinding
        ' as well.
        MasterLicense.LoadLicenses()

        'add the current version to the tile bar if able to
        If bDeveloperFlag Or bUseDevProxyHost Or bUseDevProxyPath Then
            ' Appends the active developer switches to the title, for example "( dev devProxyHost
            ' )".
            Me.Text = Me.Text & "   ( "
            If bDeveloperFlag Then Me.Text = Me.Text & "dev "
            If bUseDevProxyHost Then Me.Text = Me.Text & "devProxyHost "
            If bUseDevProxyPath Then Me.Text = Me.Text & "devProxyPath "
            Me.Text = Me.Text & ")"
        End If
    End Sub

#Region "  Form Shown Code  "
    ' WARNINGS:
    ' Don't override the Shown event.  There is special logic in place to allow shown to only happen once.
    Private Sub frmMainSynergy_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' The whole startup sequence below is guarded by bShown so it runs only once.
        If Not bShown Then
            bShown = True 'we have now been shown.

            Dim bLicensed As Boolean = LicenseManager.isSynergyActivated()
            ' The saved bounds and command bar layout are applied before any startup dialog
            ' appears.
            restoreWindowPosition()

            If bLicensed Then

                Dim MasterLicense = LicenseManager.getInstance()
                Dim cLicense = MasterLicense.getSynergyCoreLicense()

                Dim bRequiredActivation As Boolean = False
                ' A missing or expired core key opens the no-key dialog. Answering anything but
                ' Yes, or cancelling the options dialog opened from it, closes the application.
                If (cLicense.licenseKey Is Nothing Or cLicense.isKeyExpired) Then
                    Dim LicenseFolder = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\..\licenses"

                    '  SHOW MESSAGE BOX and ask user if they want to go to the activatination page on screen
                    Dim fNoLicense = New NoKeyFoundDialog(bRequiredActivation)
                    fNoLicense.ShowDialog(Me)

                    If fNoLicense.DialogResult = DialogResult.Yes Then
                        ' Do a direct activate form pop of 'Options' by example
                        Dim fOpt = New frmOptions()
                        ' Opens the options dialog directly on its license keys tab.
                        fOpt.TabControl1.SelectedTab = fOpt.LicenseKeys

                        fOpt.ShowDialog(Me)
                        If fOpt.DialogResult = DialogResult.Cancel Then
                            Close()
                            Return
                        End If
                    Else
                        Close()
                        Return
                    End If
                    fNoLicense.Close()
                Else
                    'check for expiring soon license keys
                    For Each cLicense In MasterLicense.getLicenses().Values
                        ' Warns for each non-permanent, unexpired license with 0 to 15 days left,
                        ' inclusive. A license with 15 days left gets a message; one with 16 days
                        ' does not.
                        If Not cLicense.isPermanentKey AndAlso (Not cLicense.isKeyExpired And cLicense.daysLeft >= 0 And cLicense.daysLeft <= 15) Then
                            Dim sMessage As String = String.Format(My.Resources.MSG_LICENSE_EXPIRE_WARNING, cLicense.productName, cLicense.expireDay)
                            Dim ns() As String = Nothing
                            HtmlMessageBox.ShowMessage(Me, My.Resources.TITLE_LICENSE_EXPIRE_WARNING, sMessage, ns, HtmlMessageBox.MESSAGE_TYPE.WARNING)
                        End If
                    Next
                End If
            End If

            'is Synergy still set to max associations? has the user install something else?
            If Not RegistryUtil.checkFileAssociations() Then
                ' The line break is passed as a format argument so the resource text can place it.
                Dim s As String = String.Format(My.Resources.MSG_FILE_ASSOCIATIONS_CHANGED, Chr(13) & Chr(10))
                MessageBox.Show(s, My.Resources.TITLE_FILE_ASSOCIATIONS_CHANGED, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ' When the associations could not be changed from here, the registration helper in
                ' the application folder is run with administrator rights.
                Dim bChangesWereMade = RegistryUtil.setFileAssociations()
                If Not bChangesWereMade Then
                    Dim sFilenameAndPath As String = AssemblyUtil.Instance.getApplicationDirectory() & "\SynergyRegisterExtensions.exe"
                    BootCommon.Instance.runAsAdmin(sFilenameAndPath)
                End If
            End If

            ' Flash on the greeting news at startup as desired 
            Dim bSkipNetworkContextCheck As Boolean = settings.getValue("Startup", "bSkipNetworkContextCheck", False)
            Dim bShowNews As Boolean = settings.getValue("Startup", "bShowNews", True)
            Dim bShowTips As Boolean = settings.getValue("Startup", "bShowTips", True)

            'UpdateUserContext method is presened here at the action level to bypass some hangs.
            UpdateUserContext()

            ' News opens at startup only for a valid login, when the news setting is on and it has
            ' not already been shown.
            If LoginUtil.Instance.Context = LoginUtil.LoginContext.CONTEXT_VALID_LOGIN AndAlso (frmNewsOnce And bShowNews) Then
                frmNewsOnce = False
                Me.ShowForm(New frmNews)
            End If

            ' frmTipsOnce is cleared when Home is opened from the Help menu, so this startup
            ' display happens at most once.
            If frmTipsOnce And bShowTips Then
                frmTipsOnce = False
                Me.ShowForm(New frmTips)
            End If

            ' SHOW MESSAGE OF THE DAY
            Dim msg As New frmMessageOfTheDay
            ' At startup the dialog appears only when NewMessages reports something new. The Help
            ' menu entry shows it unconditionally.
            If msg.NewMessages() Then
                msg.ShowDialog(Me)
            End If
            msg.Dispose()

            ' Usage timing starts only after the startup dialogs above have closed.
            startUsageTimeCounter()

            'Assign the static property for the Portfolio save as dialog to use for the common 
            '   file select dialog boxes
            pluginAPI.MyPortfolioSaveAsDialog.PortfolioProvider = frmProjects.Instance()
            pluginAPI.MyPortfolioOpenDialog.PortfolioProvider = frmProjects.Instance()

            'start all the plugins that want to be started when the application starts
            Dim pluginManager As pluginAPI.SynergyPluginManager = pluginAPI.SynergyPluginManager.getInstance()
            Dim plugins As pluginAPI.SynergyPlugin() = pluginManager.getPlugins()
            For Each p As pluginAPI.SynergyPlugin In plugins
                ' A plugin opens a window at startup only if it is auto-started, enabled, visible
                ' and passes its own license check.
                If p.isPluginAutoStarted() AndAlso p.isPluginEnabled() AndAlso p.isPluginVisible() AndAlso p.checkLicensing() Then
                    Dim sf As pluginAPI.SynergyForm = p.openNewForm(Nothing, Nothing)
                    If Not sf Is Nothing Then
                        sf.Activate()
                    End If
                End If
            Next

            'load any files that had been opened with Synergy and were not actually opened.
            Me.processImportQueueFiles()
        End If
    End Sub
#End Region

#Region "  Public File Open Code  "
    '/***************************************************************************************************/
    '// Common routine to open a given Portfolio project
    '/***************************************************************************************************/
    Friend Sub ShowMyPortfolio(Optional ByVal strFilename As String = Nothing)
        ' The portfolio window is a single shared instance. Its Tag holds the file path it works
        ' on.
        Dim frmProject As frmProjects = frmProjects.Instance

        ' Do a reopen of the existing form to set the file we want if not opened already
        If (modCommon.CounterProject < 1) Then
            ' Set the new filename in the Tag variable of the form before opening it
            If Not strFilename Is Nothing Then
                ' Only the first call sets the file, from the argument or else the stored default.
                ' Later calls ignore strFilename and just bring the window forward.
                frmProject.Tag = strFilename
            Else
                frmProject.Tag = settings.getValue("MyPortfolio", "MyPortfolioDefault", Nothing)
            End If

            ' The title shows the path, in the form "My Portfolio -- " followed by the Tag.
            frmProject.Text = "My Portfolio -- " & frmProject.Tag

            frmProject.Refresh()    ' Refresh so button text box above displays new value
            ' Raising the counter marks the portfolio as opened, which stops the open dialog and
            ' later calls from retargeting it.
            modCommon.CounterProject += 1
        End If
        Me.ShowForm(frmProject)
        ' Activates the window even when it was already open, so it comes to the front.
        frmProject.Activate()
    End Sub
#End Region


#Region "  Common File Create Code  "

    Private Sub GenerateNewPortfolio()
        Dim MyMsgBoxResult As MsgBoxResult
        Dim myPortfolioRoot As pluginAPI.MyPortfolioRoot


        'Set the properties for the dialog box
        SaveFileDialog1.Title = "Create New Synergy 'My Portfolio' As"
        SaveFileDialog1.Filter = "CLV files (*.clv)|*.clv"
        SaveFileDialog1.AddExtension = True
        SaveFileDialog1.OverwritePrompt = True
        SaveFileDialog1.FileName = ""

        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim frmLocal As frmProjects = frmProjects.Instance
            Dim strNewLocation As String = SaveFileDialog1.FileName

            ' Set or new location of the file and set the title window for proper reference
            frmLocal.Tag = strNewLocation
            frmLocal.Text = "My Portfolio -- " & frmLocal.Tag

            ' Make sure the save doesn't happen at first during the "New Portfolio" option show
            ' as no node presents in that instance. Therefore set a None node into it to force it.
            myPortfolioRoot = pluginAPI.MyPortfolioNodeFactory.Instance.createNewPortfolio()
            ' An empty portfolio is written as zipped XML before the window shows it, so the file
            ' exists when the portfolio form reads it.
            modXmlUtil.Save_Zipped_XML(strNewLocation, myPortfolioRoot.toXML(""))

            ' The new file already matches what is on screen, so saving is disabled.
            frmLocal.btnSave.Enabled = False

            ' Give a change for the user to set it to default since they changed it thus
            ' acknowledging that they probably only wanted that file as the defaultin any case
            ' unless using showMyProjects()' calls that refer to other file names, there

            Dim strMsg As String = "Would you like to set '" & strNewLocation & "'" & vbCrLf & "as the default Synergy 'My Portfolio'?"
            MyMsgBoxResult = MsgBoxResult.No
            MyMsgBoxResult = MsgBox(strMsg, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Set Default Synergy 'My Portfolio'?")

            ' Set the default portfolio now if the user desired to
            If (MyMsgBoxResult = MsgBoxResult.Yes) Then
                ' Only a Yes answer makes the new file the default, and it is saved immediately.
                settings.setValue("MyPortfolio", "MyPortfolioDefault", strNewLocation)
                settings.save()
            End If

            ' Show it up now as the new portfolio
            Me.ShowMyPortfolio(strNewLocation)
            Me.Refresh()
        End If
    End Sub

    '/******************************************************/
    '// Common routine to show a form inside the main window
    '/******************************************************/
    Public Sub ShowForm(ByVal theForm As Form)

        ' After Load switches to DockingMdi, this branch is taken only if the style is set back to
        ' SystemMdi.
        If (Me.pnlMainWnd.DocumentStyle = DocumentStyle.SystemMdi) Then
            'if the form is a normal MDI window, just show with out the docking code.
            theForm.MdiParent = Me
            theForm.Show()

        ElseIf (theForm.GetType().IsSubclassOf(GetType(SynergyForm))) Then
            ' IsSubclassOf is false for SynergyForm itself, so only derived plugin forms take this
            ' branch. It is tested before the DockContent case so plugin forms always get this
            ' wiring.
            Dim frm As pluginAPI.SynergyForm = theForm
            'handle a Plugin form with special Command Bar and Menu Dynamic Menu Items
            AddHandler frm.mnuCloseAllButThis.Click, New EventHandler(AddressOf Me.mnuCloseAllButThis_Click)
            AddHandler frm.mnuCloseAllTabs.Click, New EventHandler(AddressOf Me.mnuCloseAllTabs_Click)
            ' The closed handler removes the form from lstOpenPluginForms, so idle notifications
            ' stop reaching closed windows.
            AddHandler frm.FormClosed, New Windows.Forms.FormClosedEventHandler(AddressOf Me.pluginFormClosed)

            'keep track of all open plugin forms
            Me.lstOpenPluginForms.Add(frm)
            ' Tracked before it is shown, so the form gets idle notifications from the start.
            frm.Show(pnlMainWnd)

        ElseIf (theForm.GetType().IsSubclassOf(GetType(WeifenLuo.WinFormsUI.Docking.DockContent))) Then
            'handle regular dock content
            Dim dc As WeifenLuo.WinFormsUI.Docking.DockContent = theForm
            dc.Show(pnlMainWnd)

        Else
            ' Any other form is shown as an owned window of the dock panel.
            theForm.Show(pnlMainWnd)
        End If
    End Sub

    Private Sub closeTabs(Optional ByVal frmExceptThis As Form = Nothing)
        If (Me.pnlMainWnd.DocumentStyle = DocumentStyle.SystemMdi) Then
            'if the form is a normal MDI window, just close them.
            Dim frm As Form
            For Each frm In MdiChildren
                ' A Nothing exception closes every MDI child.
                If (frmExceptThis Is Nothing) Or (Not frm Is frmExceptThis) Then
                    frm.Close()
                End If
            Next
        Else
            Dim myDoc As WeifenLuo.WinFormsUI.Docking.DockContent = Nothing
            If (Not frmExceptThis Is Nothing) AndAlso (frmExceptThis.GetType().IsSubclassOf(GetType(WeifenLuo.WinFormsUI.Docking.DockContent))) Then
                myDoc = frmExceptThis
            End If

            Dim idx As Integer
            ' Walks backward because each close removes the item from Contents, which keeps the
            ' lower indexes valid.
            For idx = Me.pnlMainWnd.ActiveDocumentPane.Contents.Count - 1 To 0 Step -1
                Dim doc As WeifenLuo.WinFormsUI.Docking.DockContent = Me.pnlMainWnd.ActiveDocumentPane.Contents(idx)
                If (frmExceptThis Is Nothing) Or (Not doc Is myDoc) Then
                    doc.DockHandler.Close()
                End If
            Next
        End If
    End Sub

    Private Sub pluginFormClosed(ByVal sender As Object, ByVal e As System.EventArgs)
        'remove the closed form from our list.
        If Not sender Is Nothing AndAlso sender.GetType().IsSubclassOf(GetType(SynergyForm)) Then
            ' Guarded by Contains, so a form that was never tracked is ignored.
            If (Me.lstOpenPluginForms.Contains(sender)) Then
                Me.lstOpenPluginForms.Remove(sender)
            End If
        End If
    End Sub

#End Region

    Public Sub EasterEggLockUpdated()
        ' Shows the designers group on the command bar only while EasterEggUnlocked is set.
        Me.frmCommandBarPane.cgpnlDesigners.Visible = EasterEggUnlocked
    End Sub

    '/***************************************************************************************************/
    '/// This routine does the main work of the Detection of usercontext
    '/// and possibly a call to login from the Help option of the master menu
    '/// which was positioned here now for the given behavoir as designed.
    '/// The call to the LoginUtil object getContextAndLogin() object now
    '/// displays whether the context was proper for identifying with Network
    '/// but not forcing presece or absense of behavior incorporated into this call.
    '/***************************************************************************************************/
    Private Sub SetUserContext()

        ' The status text is set and painted before the blocking login check, so the user sees it
        ' while waiting.
        ToolStripStatusLabel2.Text = "User Context Detected: Checking.  Please be patient."
        Me.Refresh()

        Dim bSkipNetworkContextCheck As Boolean = settings.getValue("Startup", "bSkipNetworkContextCheck", False)
        ' The stored skip flag is passed on, and the status bar is refreshed afterwards from the
        ' context that results.
        LoginUtil.Instance.getContextAndLogin(bSkipNetworkContextCheck)
        UpdateUserContext()

    End Sub

    Private Sub UpdateUserContext()
        ToolStripStatusLabel1.Text = "Copyright © 2009  GaldaLor Inc.  All rights reserved.                    "
        ' Shows the context text that LoginUtil holds after the last detection.
        ToolStripStatusLabel2.Text = "User Context Detected: " & LoginUtil.Instance.ContextString
        Me.Refresh()

        ' News and the environments library, on both the menu and the command bar, are usable only
        ' with a valid login and are disabled otherwise.
        If LoginUtil.Instance.Context = LoginUtil.LoginContext.CONTEXT_VALID_LOGIN Then
            NewsToolStripMenuItem.Enabled = True
            EnvironmentsLibraryToolStripMenuItem.Enabled = True
            frmCommandBarPane.clEnvLibrary.Enabled = True
        Else
            NewsToolStripMenuItem.Enabled = False
            EnvironmentsLibraryToolStripMenuItem.Enabled = False
            frmCommandBarPane.clEnvLibrary.Enabled = False
        End If
    End Sub

    Friend Sub clearStatusMessage()
        setStatusMessage(Nothing)
    End Sub

    Friend Sub setStatusMessage(ByVal strMessage As String)
        ' Nothing and the empty string both become "Ready", which is also how clearStatusMessage
        ' resets the label.
        If strMessage Is Nothing Then
            strMessage = "Ready"
        ElseIf strMessage.Length <= 0 Then
            strMessage = "Ready"
        End If

        ToolStripStatusLabel3.Text = strMessage
        ' Refreshing the strip paints the text immediately, even inside a long-running call on the
        ' UI thread.
        StatusStrip1.Refresh()
    End Sub

    Friend Sub addFilenameToImportQueue(ByVal strFilename As String)
        SyncLock objLockProcessFiles
            ' Nothing is ignored. The same name can be queued more than once and will then be
            ' processed more than once.
            If strFilename IsNot Nothing Then
                arrImportQueueFiles.Add(strFilename)
            End If
        End SyncLock
    End Sub

    Friend Sub processImportQueueFiles()

        SyncLock objLockProcessFiles
            ' An empty queue does nothing, so calling this repeatedly is harmless.
            If arrImportQueueFiles.Count > 0 Then
                Dim strSublotProject As String

                'make sure we are out front so that we can see them open if we choose not to.
                Me.BringToFront()
                ' Brings the main window to the front before opening the files, so the user sees
                ' them open.
                Me.Activate()

                ' The portfolio must be open, because each queued file is handed to the portfolio
                ' window.
                Me.ShowMyPortfolio()
                For Each strSublotProject In arrImportQueueFiles
                    frmProjects.Instance.processCommandLineFile(strSublotProject)
                Next

                ' Cleared while the lock is still held, so a name added during processing waits
                ' and is not lost.
                arrImportQueueFiles.Clear()
            End If
        End SyncLock
    End Sub

#Region "  Usage Time Counter Methods  "

    Private Sub startUsageTimeCounter()
        ' Starts the counter before the detector's first tick.
        Me.usageCounter.start(False)

        bgwIdleDetector = New System.ComponentModel.BackgroundWorker()
        ' Must be True, because ReportProgress throws InvalidOperationException otherwise.
        bgwIdleDetector.WorkerReportsProgress = True
        bgwIdleDetector.RunWorkerAsync()
    End Sub

    Private Sub bgwIdleDetector_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwIdleDetector.DoWork
        ' Set here, on the worker thread, so the loop runs until FormClosed clears it.
        bCheckIdleTime = True

        While (bCheckIdleTime)
            ' ReportProgress raises ProgressChanged on the thread that created the worker, here
            ' the UI thread, so each one-second tick can read window state safely.
            bgwIdleDetector.ReportProgress(1)
            System.Threading.Thread.Sleep(1000) ' sleep for 1 second between idle reprot progress signal
        End While
    End Sub

    Private Sub bgwIdleDetector_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwIdleDetector.ProgressChanged
        ' Both readings are taken each tick and compared with the previous tick's values, which
        ' are stored at the end of this handler.
        Dim lIdleTime As Long = modWinUtil.GetSystemIdleTime()
        Dim bForeground As Boolean = modWinUtil.IsForegroundWindow(Me)


        '  if we are currently idle, check if we have become active.  If were currently active
        '       check if we have become idle
        If (usageCounter.IsIdle) Then
            If (bForeground) Then
                ' An idle counter is ended when the window has just come to the front, when the
                ' idle reading fell (meaning input happened), or when it reads zero. Going from
                ' 45000 to 200 between ticks, for example, counts as activity.
                If (Not bLastForeground) Or (lIdleTime < Me.lLastIdleTime) Or (lIdleTime = 0) Then
                    '  Possible reset occured.  Stop the idle count
                    handleIdleChanged(False, 0)
                End If
            End If
        ElseIf (Not bForeground) Or (lIdleTime >= lIdleThreshold) Then
            ' not in foreground current application or exceeded idle threshold
            handleIdleChanged(True, lIdleTime)
        End If

        ' Stored every tick so the next tick can detect resets and foreground changes.
        lLastIdleTime = lIdleTime
        bLastForeground = bForeground
    End Sub

    Private Sub handleIdleChanged(ByVal bIdle As Boolean, ByVal lIdleTime As Long)
        ' The division gives a Double that is rounded back to Long. With 31600 ms idle, for
        ' example, plugins receive 32 seconds.
        Dim lSeconds As Long = lIdleTime / 1000
        Dim idler As pluginAPI.SynergyForm

        If usageCounter.handleIdleChanged(bIdle, lSeconds) AndAlso (modCommon.bDeveloperFlag) Then
            Console.WriteLine(String.Format("{0}   {1}   total idle:  {2}", DateTime.Now.ToLongTimeString(), IIf(usageCounter.IsIdle, "Idle", "Active"), usageCounter.TotalIdleTime))
        End If


        'notify all plugin windows that the idle state has changed.
        For Each idler In Me.lstOpenPluginForms
            ' Every tracked plugin window is told about the change with the same seconds value.
            idler.IdleStateChanged(bIdle, lSeconds)
        Next

    End Sub

    Friend Function getUsageMetricsData() As String
        ' Returns the counter's metrics string for whoever reports usage.
        Return Me.usageCounter.getMetricsValue()
    End Function
#End Region

    Private Sub addPlugin(plugin As pluginAPI.SynergyPlugin)
        If Not plugin Is Nothing Then
            ' Every plugin gets a command link with its own click handler, even when it is not
            ' visible and gets no menu item.
            Dim cl As CommandLink = frmCommandBarPane.AddCommandLink(plugin)
            AddHandler cl.Click, plugin.getCommandLinkHandler()

            If plugin.isPluginVisible() Then
                Dim mItem As ToolStripItem = Nothing

                Dim pluginCat As pluginAPI.SynergyPluginCategory = plugin.getMenuItemCategory()
                ' The category picks the menu that receives the plugin's item. A category not
                ' listed here adds no menu item, and mItem stays Nothing.
                Select Case pluginCat
                    Case pluginAPI.SynergyPluginCategory.PLANNING
                        mItem = Me.PlanningToolStripMenuItem.DropDownItems.Add(plugin.getMenuItemText(), plugin.getMenuItemBitmap(), plugin.getMenuItemHandler())

                    Case pluginAPI.SynergyPluginCategory.MODELING
                        mItem = Me.ModelingToolStripMenuItem1.DropDownItems.Add(plugin.getMenuItemText(), plugin.getMenuItemBitmap(), plugin.getMenuItemHandler())

                    Case pluginAPI.SynergyPluginCategory.MODELING_CAPACITY
                        mItem = Me.CapacityModelingToolStripMenuItem.DropDownItems.Add(plugin.getMenuItemText(), plugin.getMenuItemBitmap(), plugin.getMenuItemHandler())

                    Case pluginAPI.SynergyPluginCategory.MODELING_PERFORMANCE
                        mItem = Me.PerformanceSizingToolStripMenuItem.DropDownItems.Add(plugin.getMenuItemText(), plugin.getMenuItemBitmap(), plugin.getMenuItemHandler())

                    Case pluginAPI.SynergyPluginCategory.MODELING_ENVIRONMETAL
                        mItem = Me.EnvironmentalModelingToolStripMenuItem1.DropDownItems.Add(plugin.getMenuItemText(), plugin.getMenuItemBitmap(), plugin.getMenuItemHandler())

                    Case pluginAPI.SynergyPluginCategory.DESIGNERS
                        mItem = Me.DesignersToolStripMenuItem.DropDownItems.Add(plugin.getMenuItemText(), plugin.getMenuItemBitmap(), plugin.getMenuItemHandler())

                    Case pluginAPI.SynergyPluginCategory.REPORTS
                        mItem = Me.ReportsToolStripMenuItem.DropDownItems.Add(plugin.getMenuItemText(), plugin.getMenuItemBitmap(), plugin.getMenuItemHandler())

                    Case pluginAPI.SynergyPluginCategory.REFERENCE
                        mItem = Me.ReferenceToolStripMenuItem.DropDownItems.Add(plugin.getMenuItemText(), plugin.getMenuItemBitmap(), plugin.getMenuItemHandler())

                    Case pluginAPI.SynergyPluginCategory.TOOLS
                        mItem = Me.ToolsToolStripMenuItem.DropDownItems.Add(plugin.getMenuItemText(), plugin.getMenuItemBitmap(), plugin.getMenuItemHandler())

                End Select

                'if the item could not be created in the defined area, don't bother with the navbar item.
                If Not mItem Is Nothing Then
                    ' A plugin that is visible but disabled keeps its menu item, greyed out.
                    mItem.Enabled = plugin.isPluginEnabled()
                End If
            End If
        End If
    End Sub

    Private Sub restoreWindowPosition()
        Const DEFAULT_OFFSET As Integer = 20

        ' Expects the "left,top,width,height" string written by FormClosing. Anything missing or
        ' malformed leaves the values at -1, which picks the defaults below.
        Dim sBounds As String = settings.getValue("Startup", "Position", Nothing)
        Dim rScreen As Rectangle = Screen.FromControl(Me).WorkingArea
        Dim nOffset As Integer = DEFAULT_OFFSET

        Dim nWidth As Integer = -1
        Dim nHeight As Integer = -1
        Dim nLeft As Integer = -1
        Dim nTop As Integer = -1

        If Not sBounds Is Nothing Then
            Dim vals As String() = sBounds.Split(New Char() {","c})

            If (vals.Length = 4) Then
                Int32.TryParse(vals(0), nLeft)
                Int32.TryParse(vals(1), nTop)
                Int32.TryParse(vals(2), nWidth)
                Int32.TryParse(vals(3), nHeight)
            End If
        End If

        If nWidth <= 0 Then
            ' With no saved width, the form uses the working area less 20 pixels on each side, or
            ' its own width if that is larger. A 1280-wide area gives 1240. A saved width wider
            ' than the area is cut down to it.
            nWidth = Math.Max(Me.Size.Width, rScreen.Width - (nOffset * 2))

        ElseIf nWidth > rScreen.Width Then
            nWidth = rScreen.Width
        End If

        If nHeight <= 0 Then
            nHeight = Math.Max(Me.Size.Height, rScreen.Height - (nOffset * 2))

        ElseIf nHeight > rScreen.Height Then
            nHeight = rScreen.Height
        End If

        If nLeft <= 0 Then
            ' A missing or non-positive left edge centres the window. With 1280 and 1240 this
            ' gives 20. A window that would run past the right edge is moved back so it fits.
            nLeft = Math.Max(0, (rScreen.Width - nWidth) / 2)

        ElseIf (nLeft + nWidth) > rScreen.Width Then
            nLeft = rScreen.Width - nWidth
        End If

        If nTop <= 0 Then
            nTop = Math.Max(0, (rScreen.Height - nHeight) / 2)

        ElseIf (nTop + nHeight) > rScreen.Height Then
            nTop = rScreen.Height - nHeight
        End If

        ' Applied in one call so the size and position take effect together.
        Me.SetDesktopBounds(nLeft, nTop, nWidth, nHeight)

        'restore the state of the commandBar
        Dim nState As Integer = settings.getValue("CommandBar", "nDockState", -1)
        ' A negative value, including the -1 default, or Unknown falls back to docking on the
        ' left.
        If (nState >= 0) And (nState <> DockState.Unknown) Then
            Me.frmCommandBarPane.DockState = nState
        Else
            Me.frmCommandBarPane.DockState = DockState.DockLeft
        End If


        Dim sKeys As String() = settings.getSectionKeys("CommandBar")
        If Not sKeys Is Nothing Then

            For Each sKey As String In sKeys
                ' CompareTo returns nonzero for any key other than "DockState", and VB converts
                ' nonzero to True. Every such key in the section is read, but only values of
                ' "open" or "closed" affect a group panel.
                If (sKey.CompareTo("DockState")) Then
                    Dim sVal As String = settings.getValue("CommandBar", sKey, Nothing)

                    If Not sVal Is Nothing Then
                        If (StringComparer.InvariantCultureIgnoreCase.Compare(sVal, "open") = 0) Then
                            ' The key is the group panel's Name, as saved in FormClosing. The
                            ' match on "open" or "closed" ignores case.
                            frmCommandBarPane.SetGroupPanelExpandState(sKey, True)
                        ElseIf (StringComparer.InvariantCultureIgnoreCase.Compare(sVal, "closed") = 0) Then
                            frmCommandBarPane.SetGroupPanelExpandState(sKey, False)
                        End If
                    End If
                End If
            Next
        End If

        ' The visibility saved at closing is applied last, after the dock state and group layout.
        Dim bShowCommandBar As Boolean = settings.getValue("CommandBar", "bShowCommandBar", True)
        If Not bShowCommandBar Then
            frmCommandBarPane.Hide()
        End If
    End Sub

    Private Sub MessageOfTheDayToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MessageOfTheDayToolStripMenuItem.Click
        Dim frm = New frmMessageOfTheDay
        ' The menu entry always shows the dialog, unlike startup, which first checks NewMessages.
        frm.ShowDialog(Me)
        frm.Dispose()
    End Sub

End Class
