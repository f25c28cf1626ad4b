Imports System.ComponentModel
Imports System.Reflection

''' <summary>
''' Shared helpers only. copyMenuItems walks a menu tree and calls cloneMenuItem for each menu item:
''' cloneMenuItem copies one item's own properties and handlers, and copyMenuItems supplies its
''' children.
''' </summary>
Public Class MenuUtil

    ' Copy a menu from one dropdown to another

    Public Shared Sub copyMenuItems( _
    ByVal objDest As Object, _
    ByVal objSource As Object _
    )

        ' Extract ToolStripItemCollection for both parameters
        Dim tscDest As ToolStripItemCollection = Nothing
        Dim tscSource As ToolStripItemCollection = Nothing
        Dim tsmiSource As ToolStripMenuItem = Nothing

        ' Both arguments accept a ToolStripItemCollection, a ContextMenuStrip or a
        ' ToolStripMenuItem. For the latter two the working collection is Items or DropDownItems,
        ' so copying into a menu item makes the copies its sub-items. Any other type leaves the
        ' collection variable Nothing.
        If TypeOf objDest Is ToolStripItemCollection Then
            tscDest = DirectCast(objDest, ToolStripItemCollection)
        ElseIf TypeOf objDest Is ContextMenuStrip Then
            Dim cmsDest As ContextMenuStrip = DirectCast(objDest, ContextMenuStrip)
            tscDest = cmsDest.Items
        ElseIf TypeOf objDest Is ToolStripMenuItem Then
            Dim tsmiDest As ToolStripMenuItem = DirectCast(objDest, ToolStripMenuItem)
            tscDest = tsmiDest.DropDownItems
        End If

        If TypeOf objSource Is ToolStripItemCollection Then
            tscSource = DirectCast(objSource, ToolStripItemCollection)
        ElseIf TypeOf objSource Is ContextMenuStrip Then
            Dim cmsSource As ContextMenuStrip = DirectCast(objSource, ContextMenuStrip)
            tscSource = cmsSource.Items
        ElseIf TypeOf objSource Is ToolStripMenuItem Then
            Dim tsmiSourceItem As ToolStripMenuItem = DirectCast(objSource, ToolStripMenuItem)
            tscSource = tsmiSourceItem.DropDownItems

            ' Remembering the item itself marks this call as the single-item case below, where the
            ' item is cloned before its children are copied.
            tsmiSource = tsmiSourceItem


        End If

        ' An item source is cloned into the destination, then this method is called again with the
        ' clone as destination and the source's DropDownItems as source. A collection source calls
        ' again once per item. Example: copying a strip holding File, with Open and Save, adds a
        ' File clone and then clones Open and Save under it. Items of other types, such as
        ' separators, reach neither branch and are skipped.
        If (tscDest IsNot Nothing) Then
            If (tsmiSource IsNot Nothing) Then
                Dim tsmiNew As ToolStripMenuItem = cloneMenuItem(tsmiSource)
                tscDest.Add(tsmiNew)
                copyMenuItems(tsmiNew, tscSource)
            ElseIf (tscSource IsNot Nothing) Then
                For i As Integer = 0 To tscSource.Count - 1
                    copyMenuItems(tscDest, tscSource(i))
                Next
            End If
        End If
    End Sub


    Public Shared Function cloneMenuItem(ByVal tsSource As ToolStripMenuItem) As ToolStripMenuItem
        Dim tsNew As ToolStripMenuItem = Nothing

        ' A Nothing source returns Nothing without creating an item. Child items are not copied
        ' here; copyMenuItems adds them afterwards.
        If (tsSource IsNot Nothing) Then
            tsNew = New ToolStripMenuItem

            ' Copy over events 
            ' The original underlying ToolStripItem code specifies ONLY ToolStripItem events
            ' These are the ONLY event exposed and publicly supported by the underlying ToolStripItem.
            Dim evSourceEvents As PropertyInfo = tsSource.GetType().GetProperty("Events", _
            BindingFlags.NonPublic Or BindingFlags.Instance)
            Dim evDestEvents As PropertyInfo = tsNew.GetType().GetProperty("Events", _
            BindingFlags.NonPublic Or BindingFlags.Instance)
            ' Events is the non-public EventHandlerList that every Component keeps. AddHandlers
            ' appends each delegate from the source under the same event key, so handlers such as
            ' Click on the original also run for the clone, with the clone passed as sender.
            If ((evSourceEvents IsNot Nothing) And (evDestEvents IsNot Nothing)) Then
                Dim evSourceList As Object = evSourceEvents.GetValue(tsSource, Nothing)
                Dim evDestList As Object = evDestEvents.GetValue(tsNew, Nothing)
                If ((TypeOf (evSourceList) Is EventHandlerList) And _
                (TypeOf (evDestList) Is EventHandlerList)) Then
                    Dim ehSourceList As EventHandlerList = CType(evSourceList, EventHandlerList)
                    Dim ehDestList As EventHandlerList = CType(evDestList, EventHandlerList)
                    ehDestList.AddHandlers(ehSourceList)
                End If
            End If


            ' Copy all public properties
            tsNew.AccessibleName = tsSource.AccessibleName
            tsNew.AccessibleRole = tsSource.AccessibleRole
            tsNew.Alignment = tsSource.Alignment
            tsNew.AllowDrop = tsSource.AllowDrop
            tsNew.Anchor = tsSource.Anchor
            tsNew.AutoSize = tsSource.AutoSize
            tsNew.AutoToolTip = tsSource.AutoToolTip
            tsNew.BackColor = tsSource.BackColor
            tsNew.BackgroundImage = tsSource.BackgroundImage
            tsNew.BackgroundImageLayout = tsSource.BackgroundImageLayout
            tsNew.Checked = tsSource.Checked
            tsNew.CheckOnClick = tsSource.CheckOnClick
            ' CheckState is assigned after Checked so an Indeterminate state survives; Checked
            ' alone can only give Checked or Unchecked.
            tsNew.CheckState = tsSource.CheckState
            tsNew.DisplayStyle = tsSource.DisplayStyle
            tsNew.Dock = tsSource.Dock
            tsNew.DoubleClickEnabled = tsSource.DoubleClickEnabled
            tsNew.Enabled = tsSource.Enabled
            tsNew.Font = tsSource.Font
            tsNew.ForeColor = tsSource.ForeColor
            tsNew.Image = tsSource.Image
            tsNew.ImageAlign = tsSource.ImageAlign
            tsNew.ImageScaling = tsSource.ImageScaling
            tsNew.ImageTransparentColor = tsSource.ImageTransparentColor
            tsNew.Margin = tsSource.Margin
            tsNew.MergeAction = tsSource.MergeAction
            tsNew.MergeIndex = tsSource.MergeIndex
            tsNew.Name = tsSource.Name
            tsNew.Overflow = tsSource.Overflow
            tsNew.Padding = tsSource.Padding
            tsNew.RightToLeft = tsSource.RightToLeft
            tsNew.ShortcutKeys = tsSource.ShortcutKeys
            tsNew.ShowShortcutKeys = tsSource.ShowShortcutKeys
            tsNew.Tag = tsSource.Tag
            tsNew.Text = tsSource.Text
            tsNew.TextAlign = tsSource.TextAlign
            tsNew.TextDirection = tsSource.TextDirection
            tsNew.TextImageRelation = tsSource.TextImageRelation
            tsNew.ToolTipText = tsSource.ToolTipText
            tsNew.Available = tsSource.Available
            ' Size is copied only for fixed-size items, because with AutoSize on the item computes
            ' its own size from its content and an assigned size would not hold.
            If (tsSource.AutoSize = False) Then
                tsNew.Size = tsSource.Size
            End If
        End If

        Return tsNew
    End Function


End Class
