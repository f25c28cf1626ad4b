' Drives the Synergy framework through its windows with no user present. It covers start-up and
' shutdown, the splash screen, the Options dialog, and the My Portfolio tree with copy, cut,
' paste, save and import of a solution file. It also covers closing the main window, the print
' layout, the message of the day and the opportunity id box. AnswerDialogs runs a timer that
' answers each modal form it finds and records its type name, so code that opens message boxes
' carries on. TempClv writes an empty zipped portfolio to a fresh temp path. The tests share
' singletons such as SynergySettings.Instance, frmProjects.Instance and the main form's instance,
' so values set in one test outlive it.
Imports System.Collections.ObjectModel
Imports com.galdalor.pelnevan.synergy.common
Imports com.galdalor.pelnevan.synergy.framework
Imports com.galdalor.pelnevan.synergy.pluginAPI

' The framework (014): start and shutdown, Options, My Portfolio files.
Public Class FrameworkTests

    ' Answers every modal dialog the code opens (message boxes, NoKeyFoundDialog) with the given result.
    Private Shared Function AnswerDialogs(answer As DialogResult, asked As List(Of String)) As Timer
        ' Ticks arrive through the message loop, and a modal dialog runs its own loop, so the
        ' timer still fires while the code under test waits on a dialog.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ' The open forms are copied with ToList before the loop, so forms
                               ' closing as their DialogResult is set do not change the collection
                               ' being walked; setting DialogResult on a modal form closes it with
                               ' that result.
                               For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                   If f.Modal Then asked.Add(f.GetType().Name) : f.DialogResult = answer
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

    Private Shared Function TempClv(name As String) As String
        ' A new GUID in the name keeps tests and runs from sharing a file.
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), name & Guid.NewGuid().ToString("N") & ".clv")
        ' The file holds a new, empty portfolio as zipped XML, the .clv form the portfolio window
        ' opens.
        modXmlUtil.Save_Zipped_XML(path, MyPortfolioNodeFactory.Instance.createNewPortfolio().toXML(""))
        Return path
    End Function

    <Fact>
    Public Sub Start_OpensMainWindowWithHomePage_AndCloseSavesLayoutAndShutsDown()
        Dim asked As New List(Of String)
        Dim t As Timer = AnswerDialogs(DialogResult.OK, asked)
        Dim fw As New SynergyFramework()
        fw.onInitialize(New ReadOnlyCollection(Of String)(New String() {"-nodev"}))
        ' Tips are switched on so that showing the main window can be checked to open frmTips.
        SynergySettings.Instance.setValue("Startup", "bShowTips", True)
        Dim main As Form = fw.createMainForm()
        ' A second call hands back the same form instead of building another.
        Assert.Same(main, fw.createMainForm())
        main.Show()
        ' DoEvents lets work queued during Show, such as opening the tips window, run before the
        ' checks.
        Application.DoEvents()
        Assert.True(main.Visible)
        Assert.NotNull(Application.OpenForms.OfType(Of frmTips)().FirstOrDefault())
        main.Close()
        t.Stop()
        ' Closing the main window stores its bounds under Startup/Position as four comma-separated
        ' integers, which the pattern checks.
        Assert.Matches("^\d+,\d+,\d+,\d+$", SynergySettings.Instance.getValue("Startup", "Position", ""))
        fw.shutdown(Nothing, EventArgs.Empty)
    End Sub

    ' The splash closes after its 3 s also while a start-up box (answered here after 4 s) holds the message loop.
    <Fact>
    Public Sub Start_SplashClosesByItselfUnderAStartupBox()
        Call New SynergyFramework().onInitialize(New ReadOnlyCollection(Of String)(New String() {"-nodev"}))
        ' Last takes the newest splash in case an earlier test left another one open.
        Dim splash As Form = Application.OpenForms.OfType(Of frmSplashScreen)().Last()
        Dim t As Timer = AnswerDialogs(DialogResult.OK, New List(Of String))
        ' The box is answered only after 4 s, later than the splash's 3 s, so the splash has to
        ' close on its own while the box holds the loop.
        t.Interval = 4000
        MessageBox.Show("The file associations for Synergy files have been changed by another program.")
        t.Stop()
        Assert.True(splash.IsDisposed)
    End Sub

    <Fact>
    Public Sub Options_SaveWritesSettingsFile_AndMissingKeyIsAsked()
        Dim asked As New List(Of String)
        Dim t As Timer = AnswerDialogs(DialogResult.No, asked)
        Dim f As New frmOptions()
        f.Show()
        Dim cb As CheckBox = CType(f.Controls.Find("cbShowNews", True)(0), CheckBox)
        ' Flipping the stored value makes Save write something that differs from what is on disk,
        ' so the reload below proves the file was written.
        cb.Checked = Not CBool(SynergySettings.Instance.getValue("Startup", "bShowNews", True))
        Dim expected As Boolean = cb.Checked
        ' bbSave_Click is private, so it is invoked by reflection with no sender.
        GetType(frmOptions).GetMethod("bbSave_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, New Object() {Nothing, EventArgs.Empty})
        t.Stop()
        ' Either closing or hiding counts as the form being dismissed.
        Assert.True(f.IsDisposed OrElse Not f.Visible)
        ' No core licence key: closing asks through NoKeyFoundDialog, and No turns the result into Cancel.
        Assert.Contains("NoKeyFoundDialog", asked)
        Assert.Equal(DialogResult.Cancel, f.DialogResult)
        ' load rereads the settings file, so the value checked comes from disk; the default Not
        ' expected would fail the check if the key were missing.
        SynergySettings.Instance.load()
        Assert.Equal(expected, CBool(SynergySettings.Instance.getValue("Startup", "bShowNews", Not expected)))
    End Sub

    <Fact>
    Public Sub MyPortfolio_OpensClvAddsFolderSavesAndImportsSolutionFile()
        Dim asked As New List(Of String)
        Dim t As Timer = AnswerDialogs(DialogResult.Yes, asked)
        Dim path As String = TempClv("portfolio")
        ' My Projects holds a solution with an authoritative Capacity Wizard result, Modeling a second one.
        Dim pf As MyPortfolioRoot = MyPortfolioNodeFactory.Instance.createNewPortfolio()
        ' One authoritative Capacity Wizard result goes into a new solution under the first
        ' top-level node and one into the third top-level node.
        For Each parent As MyPortfolioNode In {MyPortfolioNodeFactory.Instance.createSolutionNode(pf.Children(0)), pf.Children(2)}
            Dim result As MyPortfolioDataRootNode = MyPortfolioNodeFactory.Instance.createDataRootNode(New com.galdalor.pelnevan.synergy.plugins.capacityWizard.CapacityWizardPlugin())
            result.Parent = parent
            result.Authoritative = True
        Next
        modXmlUtil.Save_Zipped_XML(path, pf.toXML(""))
        ' frmProjects.Instance is shared, and the path in Tag is the portfolio file it opens when
        ' shown.
        Dim frm As frmProjects = frmProjects.Instance
        frm.Tag = path
        frm.Show()
        Dim root As MyPortfolioRoot = frm.GetMyPortfolioRootNode()
        ' A new portfolio has three top-level nodes, which the indexes 0, 1 and 2 below rely on.
        Assert.Equal(3, root.Children.Count)

        ' Copy of the Modeling result pasted into the solution: asked once, Cancel attaches nothing.
        Dim tv As TreeView = frm.Controls.Find("tvProjects", True)(0)
        Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        ' Selects the tree node for a portfolio node, found from the first root tree node by the
        ' private findTreeNode, then calls the named private context-menu handler as if the menu
        ' had been used.
        Dim onNode = Sub(handler As String, node As MyPortfolioNode)
                         tv.SelectedNode = GetType(frmProjects).GetMethod("findTreeNode", flags).Invoke(frm, New Object() {node, tv.Nodes(0)})
                         GetType(frmProjects).GetMethod(handler, flags).Invoke(frm, New Object() {Nothing, EventArgs.Empty})
                     End Sub
        onNode("handleContextMenuCopyNode", root.Children(2).Children.OfType(Of MyPortfolioDataRootNode)().Single())
        ' The Yes answerer is stopped so the paste's question gets Cancel from its own timer; only
        ' one answering timer runs at a time.
        t.Stop()
        Dim pasteAsked As New List(Of String)
        Dim cancel As Timer = AnswerDialogs(DialogResult.Cancel, pasteAsked)
        onNode("handleContextMenuPasteNode", root.Children(0).Children.OfType(Of MyPortfolioSolution)().Single())
        cancel.Stop()
        t.Start()
        ' Exactly one dialog was shown, so the paste asked its question once.
        Assert.Equal(New String() {"frmSelectAuthoritativeData"}, pasteAsked)
        ' A cut node is pasted once: a second paste elsewhere leaves it where the first one put it.
        Dim moved As MyPortfolioDataRootNode = root.Children(2).Children.OfType(Of MyPortfolioDataRootNode)().Single()
        onNode("handleContextMenuCutNode", moved)
        onNode("handleContextMenuPasteNode", root.Children(0))
        ' This second paste finds nothing to move, because the cut was used up by the first paste.
        onNode("handleContextMenuPasteNode", root.Children(1))
        Assert.Same(root.Children(0), moved.Parent)
        Assert.Empty(root.Children(1).Children.OfType(Of MyPortfolioDataRootNode)())
        ' Constructing the folder with a parent attaches it at once; no separate add call is made.
        Dim folder As New MyPortfolioFolder(root.Children(0), False)
        folder.Label = "Customer A"
        frm.saveMyPortfolio()

        ' A solution file given to a second start lands under Modeling of the open portfolio.
        Dim sol As New MyPortfolioSolution(Nothing)
        sol.Label = "Imported solution"
        ' The solution file sits beside the portfolio, with the .eldata extension.
        Dim eldata As String = IO.Path.ChangeExtension(path, ".eldata")
        IO.File.WriteAllText(eldata, sol.toXML(""))
        modCommon.CounterProject = 1
        Dim args As New ReadOnlyCollection(Of String)(New String() {eldata})
        ' startupNextInstance is the handler a second launch reaches; it gets the file path as its
        ' command line, with bringToForeground False.
        Call New SynergyFramework().startupNextInstance(Nothing, New Microsoft.VisualBasic.ApplicationServices.StartupNextInstanceEventArgs(args, False))
        ' Saved again so the imported solution is in the file reloaded below.
        frm.saveMyPortfolio()
        frm.Close()
        t.Stop()

        ' Reading the file back checks what was written, not the live tree.
        Dim reloaded As MyPortfolioRoot = MyPortfolioNodeFactory.Instance.createFromXmlDocument(path)
        Assert.Contains(reloaded.Children(0).Children.Cast(Of MyPortfolioNode)(), Function(n) n.Label = "Customer A")
        ' The solution still holds exactly one data root: the cancelled paste attached nothing to
        ' it.
        Assert.Single(reloaded.Children(0).Children.OfType(Of MyPortfolioSolution)().Single().Children.OfType(Of MyPortfolioDataRootNode)())
        Dim modeling As MyPortfolioNode = reloaded.Children.Cast(Of MyPortfolioNode)().First(Function(n) n.Label = "Modeling")
        Assert.Contains(modeling.Children.Cast(Of MyPortfolioNode)(), Function(n) TypeOf n Is MyPortfolioSolution AndAlso n.Label = "Imported solution")
    End Sub

    <Fact>
    Public Sub Exit_AsksToSaveThePortfolioChangedInTheMainWindow()
        Dim asked As New List(Of String)
        Dim t As Timer = AnswerDialogs(DialogResult.No, asked)
        ' The main form keeps its instance in a private static field; a disposed one left by an
        ' earlier test is cleared so createMainForm builds a fresh form, and it is cleared again
        ' after closing.
        Dim only As Reflection.FieldInfo = GetType(frmMainSynergy).GetField("frmInstance", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)
        If frmMainSynergy.Instance.IsDisposed Then only.SetValue(Nothing, Nothing)
        Dim fw As New SynergyFramework()
        fw.onInitialize(New ReadOnlyCollection(Of String)(New String() {"-nodev"}))
        Dim main As frmMainSynergy = fw.createMainForm()
        main.Show()
        Dim frm As frmProjects = frmProjects.Instance
        frm.Tag = TempClv("exit")
        main.ShowForm(frm)
        Dim save As Control = frm.Controls.Find("btnSave", True)(0)
        ' Enabling btnSave marks the portfolio as changed, which is what makes closing ask.
        save.Enabled = True
        ' Questions raised during start-up are dropped so only those from closing are counted.
        asked.Clear()
        main.Close()
        t.Stop()
        only.SetValue(Nothing, Nothing)
        ' The docked portfolio closes with the main window and asks about its changes; No ends the question.
        Assert.NotEmpty(asked)
        Assert.False(save.Enabled)
        fw.shutdown(Nothing, EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub PortfolioPrint_ButtonBarSitsAboveTheTree()
        Using f As New frmProjectsPrint()
            f.Show()
            Dim bar As Control = f.Controls.Find("ButtonBar5", True)(0)
            ' The bar stays on top of the page, so Page Setup, Print Preview and Print can be reached.
            Assert.False(bar.Bounds.IntersectsWith(f.Controls.Find("TreeView1", True)(0).Bounds))
        End Using
    End Sub

    ' The message of the day reads the served list; Back and Next step through its messages.
    <Fact>
    Public Sub MessageOfTheDayStepsThroughTheServedMessages()
        ' The first lambda writes the served message list; the second builds and checks the form
        ' against that reply.
        WithProxyServer(Sub(ctx)
                            Dim reply() As Byte = Text.Encoding.UTF8.GetBytes("<MessageOfTheDay><Message><ID>1</ID><MustAcknowledge>No</MustAcknowledge><URL>http://synergy.example/1.html</URL></Message>" &
                                "<Message><ID>2</ID><MustAcknowledge>No</MustAcknowledge><URL>http://synergy.example/2.html</URL></Message></MessageOfTheDay>")
                            ctx.Response.OutputStream.Write(reply, 0, reply.Length)
                        End Sub,
                        Sub()
                            Using f As New frmMessageOfTheDay
                                Assert.True(f.NewMessages)
                                f.Show()
                                Dim back As Button = f.Controls.Find("cmdBtnPrevious", True)(0), nextButton As Button = f.Controls.Find("cmdBtnNext", True)(0)
                                ' The form opens on the first of two messages, so Back starts
                                ' disabled; one Next reaches the last message, which enables Back
                                ' and disables Next.
                                Assert.False(back.Enabled)
                                Assert.Equal("More non-required messages exist.", f.Controls.Find("lblInstructions", True)(0).Text)
                                nextButton.PerformClick()
                                Assert.True(back.Enabled)
                                Assert.False(nextButton.Enabled)
                            End Using
                        End Sub)
    End Sub

    ' Required messages listed out of id order raise no optional count: once every required one is
    ' acknowledged and the only optional one is read, no more non-required messages are reported.
    <Fact>
    Public Sub MessageOfTheDayCountsNoOptionalMessageForARequiredOne()
        Dim settings As SynergySettings = SynergySettings.Instance
        ' The current values are kept and written back in Finally, because the settings instance
        ' is shared with other tests.
        Dim oldAcked As Integer = CInt(settings.getValue("MessageOfTheDay", "nLastAcked", -1)), oldOptional As Integer = CInt(settings.getValue("MessageOfTheDay", "nLastOptional", 0))
        ' The served list puts required 1001 before 1000; with nLastAcked at 1001 and
        ' nLastOptional at 0, the empty instructions show the out-of-order required ids add no
        ' optional count.
        settings.setValue("MessageOfTheDay", "nLastAcked", 1001)
        settings.setValue("MessageOfTheDay", "nLastOptional", 0)
        Try
            WithProxyServer(Sub(ctx)
                                Dim reply() As Byte = Text.Encoding.UTF8.GetBytes("<MessageOfTheDay><Message><ID>1001</ID><MustAcknowledge>Yes</MustAcknowledge><URL>http://synergy.example/1001.html</URL></Message>" &
                                    "<Message><ID>1000</ID><MustAcknowledge>Yes</MustAcknowledge><URL>http://synergy.example/1000.html</URL></Message>" &
                                    "<Message><ID>1</ID><MustAcknowledge>No</MustAcknowledge><URL>http://synergy.example/1.html</URL></Message></MessageOfTheDay>")
                                ctx.Response.OutputStream.Write(reply, 0, reply.Length)
                            End Sub,
                            Sub()
                                Using f As New frmMessageOfTheDay
                                    Assert.True(f.NewMessages)
                                    f.Show()
                                    Assert.Equal("", f.Controls.Find("lblInstructions", True)(0).Text)
                                End Using
                            End Sub)
        Finally
            settings.setValue("MessageOfTheDay", "nLastAcked", oldAcked)
            settings.setValue("MessageOfTheDay", "nLastOptional", oldOptional)
        End Try
    End Sub

    ' A character that the opportunity id refuses is taken out again as it is typed.
    <Fact>
    Public Sub AddSolution_OpportunityIdDropsARefusedCharacter()
        Using f As New frmAddSolution
            f.Show()
            Dim box As TextBox = CType(f.Controls.Find("tbOpportunityID", True)(0), TextBox)
            ' Setting Text runs the box's change handling, which strips the refused '#' and keeps
            ' the other characters in order.
            box.Text = "AB#C"
            Assert.Equal("ABC", box.Text)
        End Using
    End Sub
End Class
