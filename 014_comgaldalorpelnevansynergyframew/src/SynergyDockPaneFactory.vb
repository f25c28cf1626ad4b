Imports WeifenLuo.WinFormsUI.Docking
Imports com.galdalor.pelnevan.synergy.common
Imports com.galdalor.pelnevan.synergy.pluginAPI

''' <summary>
''' Wraps the docking library's default pane factory so that floating panes get an ordinary
''' resizable window with caption buttons, a taskbar entry and the content's icon. Each
''' CreateDockPane overload lets the wrapped factory do the actual creation, then runs
''' FixFloatingDockPane on floating results. When the content is a SynergyForm subclass, its
''' DefaultFloatingSize sets the float window size. This happens either before creation, through the
''' bounds, or after it, by resizing FloatWindow. Docked panes from the alignment overload pass
''' through untouched.
''' </summary>
Public Class SynergyDockPaneFactory
    Implements DockPanelExtender.IDockPaneFactory

#Region "private members"
    ''' <summary>
    ''' The library's default factory, supplied by the constructor; every overload calls it, so it
    ''' must not be Nothing.
    ''' </summary>
    Private myDefaultFactory As DockPanelExtender.IDockPaneFactory = Nothing
#End Region

#Region "constructors"
    Public Sub New(ByVal defaultFactory As DockPanelExtender.IDockPaneFactory)
        myDefaultFactory = defaultFactory
    End Sub
#End Region

    ''' <summary>
    ''' Helper method to set the desirable window appearance for floating dockpanes
    ''' </summary>
    ''' <param name="newPane">The new pane to fix, wrapped inside a Floating Dock window</param>
    ''' <param name="bFixSize">Whether or not the size needs to be recalculated from the default floating size</param>
    ''' <remarks></remarks>
    Private Sub FixFloatingDockPane(ByVal newPane As DockPane, ByVal bFixSize As Boolean)
        ' These settings make the float window behave like a normal top-level window rather than a
        ' bare tool window.
        CType(newPane.FloatWindow, Form).FormBorderStyle = FormBorderStyle.Sizable
        CType(newPane.FloatWindow, Form).ControlBox = True
        CType(newPane.FloatWindow, Form).ShowInTaskbar = True
        CType(newPane.FloatWindow, Form).ShowIcon = True
        CType(newPane.FloatWindow, Form).MaximizeBox = True
        CType(newPane.FloatWindow, Form).MinimizeBox = True

        ' The icon comes from the first content item, which assumes the pane holds at least one
        ' content.
        CType(newPane.FloatWindow, Form).Icon = newPane.Contents.Item(0).DockHandler.Icon

        If bFixSize Then
            Dim smFloatForm As SynergyForm = Nothing
            ' The pane itself is tested first, then its first content. IsSubclassOf is False for
            ' an exact SynergyForm, so only derived forms are resized.
            Dim newPaneForm As Object = newPane
            If newPaneForm.GetType.IsSubclassOf(GetType(SynergyForm)) Then
                smFloatForm = CType(newPaneForm, SynergyForm)
            ElseIf (newPane.Contents IsNot Nothing) AndAlso (newPane.Contents.Count > 0) Then
                Dim contentForm As Object = newPane.Contents.Item(0)
                If contentForm.GetType.IsSubclassOf(GetType(SynergyForm)) Then
                    smFloatForm = CType(contentForm, SynergyForm)
                End If
            End If
            If smFloatForm IsNot Nothing Then
                ' CalculateFormSize gets the float window and the form's DefaultFloatingSize; the
                ' result replaces width and height and leaves the position unchanged.
                Dim szInit As Size = modWinUtil.CalculateFormSize(CType(newPane.FloatWindow, Form), smFloatForm.DefaultFloatingSize)
                CType(newPane.FloatWindow, Control).Width = szInit.Width
                CType(newPane.FloatWindow, Control).Height = szInit.Height
            End If
        End If
    End Sub

#Region "interface"
    ''' <summary>
    ''' Providing method for creating a floating dockpane
    ''' </summary>
    ''' <param name="content">The content of the pane</param>
    ''' <param name="floatWindowBounds">the bounds of the floatwindow</param>
    ''' <param name="show">show indicator</param>
    ''' <returns>A Dockpane containing the content</returns>
    ''' <remarks></remarks>
    Public Function CreateDockPane(ByVal content As WeifenLuo.WinFormsUI.Docking.IDockContent, ByVal floatWindowBounds As System.Drawing.Rectangle, ByVal show As Boolean) As WeifenLuo.WinFormsUI.Docking.DockPane Implements WeifenLuo.WinFormsUI.Docking.DockPanelExtender.IDockPaneFactory.CreateDockPane
        Dim newPane As DockPane = Nothing
        Dim smFloatForm As Object = content
        ' A SynergyForm subclass has its preferred size applied to the requested bounds before
        ' creation, keeping the caller's X and Y. Example: bounds at 100,100 sized 300x200 keep
        ' 100,100 and take the calculated size.
        If smFloatForm.GetType.IsSubclassOf(GetType(SynergyForm)) Then
            Dim smForm As SynergyForm = CType(smFloatForm, SynergyForm)
            Dim szInit As Size = modWinUtil.CalculateFormSize(smForm, smForm.DefaultFloatingSize)
            floatWindowBounds.Width = szInit.Width
            floatWindowBounds.Height = szInit.Height
        End If
        newPane = myDefaultFactory.CreateDockPane(content, floatWindowBounds, show)
        ' Passes True, so the size is calculated again on the created float window after the
        ' bounds were set above.
        FixFloatingDockPane(newPane, True)
        Return newPane
    End Function

    ''' <summary>
    ''' Providing method for creating a new dockpane.
    ''' </summary>
    ''' <param name="content">The content of the pane</param>
    ''' <param name="previousPane">A pane layout used as a reference</param>
    ''' <param name="alignment">The alignement property</param>
    ''' <param name="proportion">A proportion</param>
    ''' <param name="show">Show parameter</param>
    ''' <returns>The appropriate dockpane created</returns>
    ''' <remarks></remarks>
    Public Function CreateDockPane(ByVal content As WeifenLuo.WinFormsUI.Docking.IDockContent, ByVal previousPane As WeifenLuo.WinFormsUI.Docking.DockPane, ByVal alignment As WeifenLuo.WinFormsUI.Docking.DockAlignment, ByVal proportion As Double, ByVal show As Boolean) As WeifenLuo.WinFormsUI.Docking.DockPane Implements WeifenLuo.WinFormsUI.Docking.DockPanelExtender.IDockPaneFactory.CreateDockPane
        Return myDefaultFactory.CreateDockPane(content, previousPane, alignment, proportion, show)
    End Function

    ''' <summary>
    ''' Method for creating a new dockpane. The dockstate specified is the desring state.
    ''' </summary>
    ''' <param name="content">The content of the pane</param>
    ''' <param name="visibleState">The dockstate</param>
    ''' <param name="show">show parameter</param>
    ''' <returns>A newly created dockpane</returns>
    ''' <remarks></remarks>
    Public Function CreateDockPane(ByVal content As WeifenLuo.WinFormsUI.Docking.IDockContent, ByVal visibleState As WeifenLuo.WinFormsUI.Docking.DockState, ByVal show As Boolean) As WeifenLuo.WinFormsUI.Docking.DockPane Implements WeifenLuo.WinFormsUI.Docking.DockPanelExtender.IDockPaneFactory.CreateDockPane
        Dim newPane As DockPane = myDefaultFactory.CreateDockPane(content, visibleState, show)
        ' Only the Float state gets window fixing; a pane in any other state is returned exactly
        ' as the default factory built it.
        If visibleState = DockState.Float Then
            FixFloatingDockPane(newPane, True)
        End If
        Return newPane
    End Function

    ''' <summary>
    ''' Provides the method to create a new dockpane containing the float window parameter
    ''' </summary>
    ''' <param name="content">The content of the pane</param>
    ''' <param name="floatWindow">The window that will be encapsulate in the dockpane</param>
    ''' <param name="show">Show parameter</param>
    ''' <returns>An appropriate dock pane</returns>
    ''' <remarks></remarks>
    Public Function CreateDockPane(ByVal content As WeifenLuo.WinFormsUI.Docking.IDockContent, ByVal floatWindow As WeifenLuo.WinFormsUI.Docking.FloatWindow, ByVal show As Boolean) As WeifenLuo.WinFormsUI.Docking.DockPane Implements WeifenLuo.WinFormsUI.Docking.DockPanelExtender.IDockPaneFactory.CreateDockPane
        Dim newPane As DockPane = Nothing
        Dim smFloatForm As Object = content
        If smFloatForm.GetType.IsSubclassOf(GetType(SynergyForm)) Then
            Dim smForm As SynergyForm = CType(smFloatForm, SynergyForm)
            ' Width comes straight from DefaultFloatingSize without CalculateFormSize, and height
            ' matches the main form's client height; the window is resized before it is handed to
            ' the default factory.
            CType(floatWindow, Control).Width = smForm.DefaultFloatingSize.Width
            CType(floatWindow, Control).Height = frmMainSynergy.Instance.ClientSize.Height
        End If
        newPane = myDefaultFactory.CreateDockPane(content, floatWindow, show)
        ' False keeps the size just set above instead of recalculating it.
        FixFloatingDockPane(newPane, False)
        Return newPane
    End Function
#End Region
End Class
