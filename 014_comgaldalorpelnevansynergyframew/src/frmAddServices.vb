Imports com.galdalor.pelnevan.synergy.database
Imports System.Xml

Public Class frmAddServices
    ''' <summary>
    ''' Holds the name as it stood when the form loaded, so a cancelled close can put it back into
    ''' tbServiceName.
    ''' </summary>
    Dim originalText As String
    ''' <summary>
    ''' Starts as True, so closing the window any way other than Save or Enter counts as a cancel
    ''' and restores originalText.
    ''' </summary>
    Dim Cancelled As Boolean = True

    Private Sub frmAddServices_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Runs after the three lists may already have rebuilt tbServiceName through their change
        ' handlers.
        If Cancelled Then
            tbServiceName.Text = originalText
        End If
    End Sub

    Private Sub frmAddServices_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim vendorList As XmlNodeList
        Dim xmlDoc As XmlDocument = GetSynergyXML(False) ' get the xml document for the application
        vendorList = GetVendors(xmlDoc) ' getting the vendor nodes
        For Each node As XmlNode In vendorList
            cbVendor.Items.Add(New SynergyDataItem(node, Nothing))
        Next
        ' Selecting the first vendor fires cbVendor_SelectedIndexChanged, which fills the service
        ' list, then the sub-category list, and builds the first dotted name.
        cbVendor.SelectedIndex = 0 ' By default vendor 0
        'Parse the Service Name into its segments and then update the corresponding UI Object.
        If Len(Trim(tbOriginalServiceName.Text)) > 0 Then
            Me.Text = "Change Services"
            Dim strT As String = tbOriginalServiceName.Text
            ' Splits on the first two dots only: for "Acme.Mail.Hosting" the first idx is 5,
            ' giving vendor "Acme" and the rest "Mail.Hosting", then service "Mail" and
            ' sub-category "Hosting".
            Dim idx As Integer = InStr(tbOriginalServiceName.Text, ".")
            Dim strV As String = Strings.Left(strT, idx - 1)
            ' Vendor must be set before service, and service before sub-category: on these
            ' drop-down lists, each matching selection reloads the next list, so a later list only
            ' holds the right entries once the earlier one is chosen.
            cbVendor.Text = strV
            strT = Mid(strT, idx + 1)
            idx = InStr(strT, ".")
            strV = Strings.Left(strT, idx - 1)
            cbService.Text = strV
            strT = Mid(strT, idx + 1)
            cbServiceSubCategory.Text = strT
        End If
        ' Taken from tbOriginalServiceName, so when adding a new service this is empty.
        originalText = tbOriginalServiceName.Text
    End Sub

    'so pressing enter closes the form
    Private Sub cbVendor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
    Handles cbVendor.KeyPress, cbService.KeyPress, cbServiceSubCategory.KeyPress
        ' Enter closes as a save, leaving Cancelled False.
        If e.KeyChar = ChrW(Keys.Enter) Then doCloseForm()
    End Sub

    'Select vendor drop down list changed refresh the Service listing
    Private Sub cbVendor_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbVendor.SelectedIndexChanged
        cbService.Items.Clear() 'clear out the old contents
        Dim topNode As XmlNode = GetSelectedXmlNode(cbVendor)
        If topNode Is Nothing = False Then
            Dim nodeList As XmlNodeList = GetVendorServices(topNode)
            If nodeList Is Nothing = False Then
                For Each node As XmlNode In nodeList
                    cbService.Items.Add(New SynergyDataItem(node, Nothing))
                Next
            End If
        End If
        If cbService.Items.Count > 0 Then
            'select the inital value
            cbService.SelectedIndex = 0
        Else
            ' With no services, setting SelectedIndex raises no event, so the handler is called
            ' directly to still reset the sub-categories and rebuild the name.
            cbService_SelectedIndexChanged(Me.cbService, Nothing)
        End If
    End Sub

    Private Sub cbService_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbService.SelectedIndexChanged

        ' Read before Clear so a sub-category with the same name can be reselected under the newly
        ' chosen service.
        Dim svcName As String = cbServiceSubCategory.Text 'Save the name of the service subcategory 

        cbServiceSubCategory.Items.Clear() 'clear out the old contents
        Dim node As XmlNode = GetSelectedXmlNode(cbService)
        If node Is Nothing = False Then
            Dim nodeList As XmlNodeList = GetServiceSubCategories(node)
            If nodeList Is Nothing = False Then
                For Each subCategoryNode As XmlNode In nodeList
                    cbServiceSubCategory.Items.Add(New SynergyDataItem(subCategoryNode, Nothing))
                Next
            End If
        End If
        ' If a sub-category doesn't exist add in a default Other sub-category for use.
        If cbServiceSubCategory.Items.Count < 1 Then
            ' Plain string entry rather than a SynergyDataItem, used when the catalogue gives the
            ' service no sub-categories.
            cbServiceSubCategory.Items.Add("Other")
            cbServiceSubCategory.Text = "Other"
        End If

        Dim cidx As Object = -1 'restore the sub-category based on svcName (If possible)
        ' "Other" is never searched for, so it falls through to index 0.
        If Not svcName = "Other" Then cidx = cbServiceSubCategory.FindStringExact(svcName)
        If cidx >= 0 Then
            cbServiceSubCategory.SelectedIndex = cidx
        Else
            If cbServiceSubCategory.Items.Count > 0 Then
                'select the inital value
                cbServiceSubCategory.SelectedIndex = 0
            Else
                cbServiceSubCategory_SelectedIndexChanged(Me.cbServiceSubCategory, Nothing)
            End If
        End If

    End Sub

    'change in sub category set tbServiceName text
    Private Sub cbServiceSubCategory_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbServiceSubCategory.SelectedIndexChanged
        ' Produces names like "Acme.Mail.Hosting", the same three-part shape that the load handler
        ' splits.
        tbServiceName.Text = cbVendor.Text + "." + cbService.Text + "." + cbServiceSubCategory.Text
    End Sub

    Private Sub tbServiceName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbServiceName.TextChanged
        ' tbServiceName is hidden, so this label is where the user sees the built name.
        lblServiceName.Text = tbServiceName.Text
    End Sub

    Private Sub bbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbSave.Click
        doCloseForm()
    End Sub
    Private Sub bbCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbCancel.Click
        doCloseForm(True)
    End Sub

    Private Sub doCloseForm(Optional ByVal bCancelled As Boolean = False)
        ' Set before Close because the FormClosed handler reads it to decide whether to restore
        ' the original name.
        Cancelled = bCancelled
        Me.Close()
    End Sub

End Class
