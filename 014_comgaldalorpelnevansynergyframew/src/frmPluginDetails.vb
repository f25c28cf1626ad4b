Imports System.ComponentModel
Imports System.Resources

''' <summary>
''' Pairs with the designer part, which binds grdPluginDetails to the PluginDetails table in
''' dsPluginData; this part fills that table once on load and handles sorting and website clicks.
''' </summary>
Public Class frmPluginDetails

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub

    ''' <summary>
    ''' Builds one table row per listed plugin, then applies an initial ascending sort by name.
    ''' </summary>
    Private Sub frmPluginDetails_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim mgr As pluginAPI.SynergyPluginManager = pluginAPI.SynergyPluginManager.getInstance
        Dim plugins() As pluginAPI.SynergyPlugin = mgr.getPlugins
        ' Tables(0) is tabPluginDetails, the same table the grid displays through its DataMember.
        Dim dtPluginDetails As DataTable = dsPluginData.Tables(0)
        Dim dr As DataRow
        Dim bLicensed As Boolean
        Dim pl As pluginAPI.PluginCertificationLevel
        Dim sCertImage As String

        ' enforce center alignment on some columns
        Me.grdPluginDetails.Columns("colVersion").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.grdPluginDetails.Columns("colCertificationLevel").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.grdPluginDetails.Columns("colCertificationImage").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        Me.grdPluginDetails.Columns("colLicensed").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

        '' collect data for plugin information grid
        For Each plugin As pluginAPI.SynergyPlugin In plugins
            ' Or does not short-circuit, so both isPluginEnabled and isPluginVisible are called
            ' for every plugin; a row is added if either is true.
            If plugin.isPluginEnabled Or plugin.isPluginVisible Then
                dr = dtPluginDetails.NewRow
                ' Reset for each plugin so no value carries over from the previous row.
                bLicensed = False
                sCertImage = My.Resources.Resources.CERT_LEVEL_NONE

                ' Plugin Details
                pl = plugin.getCertificationLevel
                bLicensed = plugin.checkLicensing
                Select Case pl
                    Case pluginAPI.PluginCertificationLevel.LEVEL_BRONZE
                        sCertImage = My.Resources.Resources.CERT_LEVEL_BRONZE
                    Case pluginAPI.PluginCertificationLevel.LEVEL_SILVER
                        sCertImage = My.Resources.Resources.CERT_LEVEL_SILVER
                    Case pluginAPI.PluginCertificationLevel.LEVEL_GOLD
                        sCertImage = My.Resources.Resources.CERT_LEVEL_GOLD
                    Case Else
                        sCertImage = My.Resources.Resources.CERT_LEVEL_NONE
                End Select

                ' No grid column is bound to Plugin, and AutoGenerateColumns is False, so the
                ' object stays hidden but travels with the row through sorting.
                dr.Item("Plugin") = plugin
                dr.Item("Name") = plugin.getPluginName
                dr.Item("Version") = plugin.getPluginVersion.ToString
                ' The grid shows the text Yes or No here rather than a check box.
                dr.Item("Licensed") = IIf(bLicensed, "Yes", "No")
                dr.Item("CertificationLevel") = sCertImage
                dr.Item("CertificationImage") = plugin.getCertificationLevelImage
                dr.Item("Author") = plugin.getPluginAuthor
                dr.Item("Website") = plugin.getPluginWebsite
                dsPluginData.Tables(0).Rows.Add(dr)
            End If
        Next

        ' colName has no Tag yet, so this sorts ascending and stores Ascending in its Tag; the
        ' user's first click on the Name header then sorts descending.
        sortColumn(Me.grdPluginDetails.Columns("colName"))

    End Sub

    ''' <summary>
    ''' Handling the event, even with an empty body, keeps the grid from showing its default error
    ''' dialog when a cell value cannot be displayed.
    ''' </summary>
    Private Sub grdPluginDetails_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles grdPluginDetails.DataError

    End Sub

    Private Sub grdPluginDetails_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdPluginDetails.CellContentClick
        '' Handle click on link cell
        Dim col As DataGridViewColumn = grdPluginDetails.Columns(e.ColumnIndex)
        Dim sValue As String
        If col.Name = "colWebsite" AndAlso e.RowIndex >= 0 Then
            ' The cast is valid only because colWebsite is a link column.
            Dim lc As DataGridViewLinkCell = grdPluginDetails.Rows(e.RowIndex).Cells(e.ColumnIndex)
            sValue = lc.Value.ToString
            If Not sValue Is Nothing Then
                sValue = sValue.Trim
                ' A value of only spaces opens nothing; the untrimmed cell value is what
                ' Process.Start hands to the shell.
                If sValue.Length() > 0 Then
                    Process.Start(lc.Value)
                End If
            End If

        End If
    End Sub

    Private Sub grdPluginDetails_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles grdPluginDetails.ColumnHeaderMouseClick
        Dim column As DataGridViewColumn = grdPluginDetails.Columns(e.ColumnIndex)
        sortColumn(column)
    End Sub

    '' sorting workaround because the DataGridView Sort() method forced the data table sorting to a later time
    Private Sub sortColumn(ByVal column As DataGridViewColumn)
        ' The badge column redirects to the level column, so the sort, the Tag and any glyph all
        ' land on colCertificationLevel.
        If column.Name = "colCertificationImage" Then
            column = grdPluginDetails.Columns("colCertificationLevel")
        End If
        Dim direction As ListSortDirection = ListSortDirection.Ascending
        Dim glyph As SortOrder = SortOrder.Ascending
        ' Each column's Tag remembers its own last direction. Example: Name starts Ascending; one
        ' click gives Descending, the next gives Ascending again. Switching to Author and back
        ' resumes Name's own toggle.
        If TypeOf column.Tag Is ListSortDirection AndAlso _
            CType(column.Tag, ListSortDirection) = ListSortDirection.Ascending Then
            direction = ListSortDirection.Descending
            glyph = SortOrder.Descending
        End If
        grdPluginDetails.Sort(column, direction)
        column.Tag = direction
        ' colCertificationLevel is NotSortable, so its rows are sorted but it never shows a glyph.
        If column.SortMode <> DataGridViewColumnSortMode.NotSortable Then
            column.HeaderCell.SortGlyphDirection = glyph
        End If
    End Sub

End Class
