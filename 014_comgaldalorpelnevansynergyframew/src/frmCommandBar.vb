Imports com.galdalor.pelnevan.synergy.common
Imports com.galdalor.pelnevan.synergy.pluginAPI
Imports ICreate.Controls.Bars

''' <summary>
''' Callers first let initializeForm build the controls, then call AddCommandLink once per plugin,
''' then call AdjustCollapsingGroupPanels so the added links are sorted, stacked and counted for
''' each panel's height.
''' </summary>
Public Class frmCommandBar
    Inherits SynergyForm

#Region "Constructor"
    Public Sub New()
        MyBase.New(Nothing, Nothing)
    End Sub

#End Region

    ''' <summary>
    ''' The Expand and Collapse calls after InitializeComponent set the starting state at run time,
    ''' so the first three panels open and the rest close, whatever the designer's Collapsed values
    ''' say.
    ''' </summary>
    Protected Overrides Sub initializeForm()
        InitializeComponent()
        Me.cgpnlPortfolio.Expand()
        Me.cgpnlPlanning.Expand()
        Me.cgpnlModeling.Expand()
        Me.cgpnPerformanceSizing.Collapse()
        Me.cgpnlEnvironmental.Collapse()
        Me.cgpnlDesigners.Collapse()
        Me.cgpnlReports.Collapse()
        Me.cgpnlReference.Collapse()
        Me.cgpnlTools.Collapse()
    End Sub

    ''' <summary>
    ''' Builds a link from the plugin's image, text, order and enabled flag, with layout copied from
    ''' clPortfolioProjects. Its Y of 99999 plus the plugin order (order 3 gives 100002) sorts it
    ''' after the designer links at 34 and 80. A category with no matching Case leaves the link in
    ''' no panel, but it is still returned.
    ''' </summary>
    Public Function AddCommandLink(ByVal plugin As SynergyPlugin) As CommandLink

        Dim newCollapsingGroupPanel As CollapsingGroupPanel = Nothing

        '========================================================================
        ' Take the public Plugin interface implemented and setup the CommandLink
        '========================================================================
        Dim newLink As New CommandLink()


        'Make the dimensions, animation action, image action, and text action of new link copied from the default
        newLink.AutomaticHeight = False
        newLink.AutomaticSize = False
        newLink.Animate = Me.clPortfolioProjects.Animate

        ' AutomaticHeight is off, so this copied height is the one AdjustCollapsingGroupPanel adds
        ' to the panel's stacked height.
        newLink.Height = Me.clPortfolioProjects.Height


        newLink.ImageAlign = Me.clPortfolioProjects.ImageAlign
        newLink.TextAlign = Me.clPortfolioProjects.TextAlign

        ' Get the logo for this plugin

        newLink.Image = plugin.getCommandLinkBitmap()


        'Make each link order at the bottom of the CollapsingGroupPanel
        'The 99999 ensures this link will order after all of the normal links. 
        'If a lot of command links exist, it should be displayed last 
        'if we "go off screen" due to too many command links
        newLink.Location = New Point(0, 99999 + plugin.getCommandLinkOrder())

        'Set other display properties from the plugin
        newLink.Text = plugin.getCommandLinkText()
        newLink.Enabled = plugin.isPluginEnabled()
        'Add to the appropriate category
        Select Case plugin.getCommandLinkCategory()

            Case SynergyPluginCategory.Portfolio
                newCollapsingGroupPanel = Me.cgpnlPortfolio

            Case SynergyPluginCategory.Planning
                newCollapsingGroupPanel = Me.cgpnlPlanning

            Case SynergyPluginCategory.CapacityModeling
                newCollapsingGroupPanel = Me.cgpnlModeling

            Case SynergyPluginCategory.PerformanceModeling
                newCollapsingGroupPanel = Me.cgpnPerformanceSizing

            Case SynergyPluginCategory.EnvironmentalModeling
                newCollapsingGroupPanel = Me.cgpnlEnvironmental

            Case SynergyPluginCategory.Designers
                newCollapsingGroupPanel = Me.cgpnlDesigners

            Case SynergyPluginCategory.Reports
                newCollapsingGroupPanel = Me.cgpnlReports

            Case SynergyPluginCategory.Reference
                newCollapsingGroupPanel = Me.cgpnlReference

            Case SynergyPluginCategory.Tools
                newCollapsingGroupPanel = Me.cgpnlTools

        End Select

        ' Without a matched category nothing is added, so newLink has no parent panel.
        If newCollapsingGroupPanel IsNot Nothing Then

            'Add the link to the command bar
            newCollapsingGroupPanel.Controls.Add(newLink)

            ' A hidden link stays in the panel's Controls. The SetInvisible flag is what
            ' AdjustCollapsingGroupPanel reads through GetInvisible to skip it when stacking.
            If Not plugin.isPluginVisible Then
                'Hide the link
                newCollapsingGroupPanel.SetInvisible(newLink, True)
            End If

        End If


        'Return the new command link
        Return newLink

    End Function

    ''' <summary>
    ''' The panel is looked up by control Name (e.g. "cgpnlTools"). A Nothing or unmatched name does
    ''' nothing.
    ''' </summary>
    Public Sub SetGroupPanelExpandState(ByVal strPanelName As String, ByVal bExpanded As Boolean)

        Dim newCollapsingGroupPanel As CollapsingGroupPanel = FindGroupPanel(strPanelName)

        If newCollapsingGroupPanel IsNot Nothing Then
            If (bExpanded) Then
                newCollapsingGroupPanel.Expand()

            Else
                newCollapsingGroupPanel.Collapse()

            End If
        End If

    End Sub

    Private Function FindGroupPanel(ByVal strPanelName As String) As CollapsingGroupPanel

        Dim newCollapsingGroupPanel As CollapsingGroupPanel = Nothing

        If (strPanelName IsNot Nothing) Then
            For Each itm As Control In pnlCommandBar.Controls
                ' CompareTo is case-sensitive, and only direct children of pnlCommandBar are
                ' searched, so the name must match exactly.
                If (itm.Name.CompareTo(strPanelName) = 0) Then
                    If TypeOf (itm) Is CollapsingGroupPanel Then
                        newCollapsingGroupPanel = itm
                        Exit For
                    End If
                End If
            Next
        End If

        Return newCollapsingGroupPanel

    End Function

    Public Sub AdjustCollapsingGroupPanels()
        AdjustCollapsingGroupPanel(cgpnlPortfolio)
        AdjustCollapsingGroupPanel(cgpnlPlanning)
        AdjustCollapsingGroupPanel(cgpnlModeling)
        AdjustCollapsingGroupPanel(cgpnPerformanceSizing)
        AdjustCollapsingGroupPanel(cgpnlEnvironmental)
        AdjustCollapsingGroupPanel(cgpnlDesigners)
        AdjustCollapsingGroupPanel(cgpnlReports)
        AdjustCollapsingGroupPanel(cgpnlReference)
        AdjustCollapsingGroupPanel(cgpnlTools)
    End Sub

    ''' <summary>
    ''' Sorts the panel's controls by current Y, then stacks visible ones from 34 down at full
    ''' client width and sets ExpandedHeight. With no controls the array is empty, so the height
    ''' becomes 38 and the panel is hidden.
    ''' </summary>
    Private Sub AdjustCollapsingGroupPanel(ByVal cgPanel As CollapsingGroupPanel)
        If cgPanel IsNot Nothing Then
            'get the Width of the Clientrectangle of the cgPanel
            Dim newWidth As Integer = cgPanel.ClientRectangle.Width
            'set the Initialheight
            Dim newHeight As Integer = 34
            'set the number of controls of the cgPanel
            Dim intControlCount As Integer = cgPanel.Controls.Count
            'Setup an array for better handling
            Dim controlArray(intControlCount - 1) As System.Windows.Forms.Control
            For i As Integer = 0 To intControlCount - 1
                controlArray(i) = cgPanel.Controls(i)
            Next
            'sort the Array by Locations
            Dim x, min As Integer
            Dim temp As Control
            Dim intCollapsedCount, intVisibleCount As Integer
            ' Selection sort: each pass finds the smallest remaining Y and swaps it into slot x,
            ' giving ascending Y order.
            For x = 0 To intControlCount - 1
                min = x
                For y As Integer = x + 1 To intControlCount - 1
                    If controlArray(y).Location.Y < controlArray(min).Location.Y Then
                        min = y
                    End If
                Next y

                If min <> x Then
                    temp = controlArray(x)
                    controlArray(x) = controlArray(min)
                    controlArray(min) = temp
                End If
            Next x
            'bring all Objects in Place and adjust the ExpandedHeight of the cgPanel
            intCollapsedCount = 0
            intVisibleCount = 0
            For Each itm As Control In controlArray
                ' A hidden link takes no height. It goes one or more pixels below the current
                ' stack top (two hidden after a 52-high link at 34 land at 87 and 88), so the sort
                ' can place it on later runs. The counter restarts after each visible link.
                If cgPanel.GetInvisible(itm) Then
                    intCollapsedCount += 1
                    itm.Location = New System.Drawing.Point(0, newHeight + intCollapsedCount)
                Else
                    itm.Location = New System.Drawing.Point(0, newHeight)
                    itm.Width = newWidth
                    newHeight += itm.Size.Height
                    intCollapsedCount = 0
                    intVisibleCount += 1
                End If
            Next itm
            ' Four pixels are added below the last link. Links of 52 and 42 give 34+52+42+4 = 132.
            cgPanel.ExpandedHeight = newHeight + 4
            'hide the CGPanel if it has no visible CL
            If intVisibleCount <= 0 Then
                ' Visible is only ever set to False here, so a panel hidden once is not shown
                ' again by this method.
                cgPanel.Visible = False
            End If
        End If
    End Sub

End Class
