Imports System.Windows.Forms
Imports System.Windows

Imports com.galdalor.pelnevan.synergy.common
Imports com.galdalor.pelnevan.synergy.database
Imports System.Xml

Public Class frmAddSoftware
    ''' <summary>
    ''' Set at the end of Load to the name the form was opened with, so a cancelled close can put it
    ''' back.
    ''' </summary>
    Private originalText As String
    ''' <summary>
    ''' Starts as True, so any close that does not go through doCloseForm(False), including the
    ''' window's close box, counts as a cancel.
    ''' </summary>
    Private Cancelled As Boolean = True

    Private Sub frmAddSoftware_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' On cancel, the name built from the combo boxes is thrown away and tbSoftwareName again
        ' holds the starting name.
        If Cancelled Then
            tbSoftwareName.Text = originalText
        End If
    End Sub

    Private Sub frmAddSoftware_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim xmlDoc As XmlDocument = modXmlSynergy.GetSynergyXML(False)
        Dim vendorXmlNodeList As XmlNodeList = modXmlSynergy.GetVendors(xmlDoc)
        For Each vendorNode As XmlNode In vendorXmlNodeList
            cbVendor.Items.Add(New SynergyDataItem(vendorNode, Nothing))
        Next

        ' Needs at least one vendor, because setting SelectedIndex to 0 on an empty list throws.
        ' The selection fires the chain of SelectedIndexChanged handlers that fills the solution,
        ' sub category and software boxes.
        cbVendor.SelectedIndex = 0

        ' Splits a name of the form Vendor.Solution.SubCategory.Software. For
        ' "Acme.CRM.Other.Other", InStr finds the first dot at 5, Left takes "Acme", and Mid from
        ' 6 leaves "CRM.Other.Other". The parse needs at least three dots, since a missing dot
        ' gives index 0 and Left with -1 fails.
        If Len(Trim$(tbOriginalSoftwareName.Text)) > 0 Then
            Me.Text = "Change Software"

            Dim subString As String = tbOriginalSoftwareName.Text
            Dim index As Integer = InStr(tbOriginalSoftwareName.Text, ".")

            Dim bit As String = Strings.Left(subString, index - 1)
            ' The boxes must be set in this order. Setting each one fires its handler, which
            ' refills the next box before that box's own Text is set.
            cbVendor.Text = bit

            subString = Mid$(subString, index + 1)
            index = InStr(subString, ".")
            bit = Strings.Left(subString, index - 1)
            cbSoftwareSolution.Text = bit

            subString = Mid$(subString, index + 1)
            index = InStr(subString, ".")
            bit = Strings.Left(subString, index - 1)
            cbSoftwareSolutionSubCategory.Text = bit

            subString = Mid$(subString, index + 1)
            ' Whatever follows the third dot goes here, including any further dots.
            cbSoftware.Text = subString
        End If

        ' The cascades above never change tbOriginalSoftwareName, so the captured value is exactly
        ' what the form was given.
        originalText = tbOriginalSoftwareName.Text
    End Sub

    Private Sub cbVendor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbVendor.KeyPress, cbSoftware.KeyPress, cbSoftwareSolutionSubCategory.KeyPress, cbSoftwareSolution.KeyPress
        ' Pressing Enter in any of the four combo boxes acts like Save.
        If e.KeyChar = Chr(13) Then
            doCloseForm(False)
        End If
    End Sub

    Private Sub cbVendor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbVendor.SelectedIndexChanged
        cbSoftwareSolution.Items.Clear()
        Dim vendorNode As XmlNode = modXmlSynergy.GetSelectedXmlNode(cbVendor)

        If Not vendorNode Is Nothing Then
            Dim softwareSolutions As XmlNodeList = modXmlSynergy.GetVendorSolutions(vendorNode)
            If (Not softwareSolutions Is Nothing) Then
                For Each softwareSolutionNode As XmlNode In softwareSolutions
                    cbSoftwareSolution.Items.Add(New SynergyDataItem(softwareSolutionNode, Nothing))
                Next
            End If
        End If

        If cbSoftwareSolution.Items.Count > 0 Then
            cbSoftwareSolution.SelectedIndex = 0
        Else
            ' An empty list raises no SelectedIndexChanged, so the handler is called directly to
            ' reset the boxes further down.
            cbSoftwareSolution_SelectedIndexChanged(cbSoftwareSolution, Nothing)
        End If
    End Sub

    Private Sub cbSoftwareSolution_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSoftwareSolution.SelectedIndexChanged
        ' The current sub category is kept so that a sub category with the same name stays
        ' selected after switching solution.
        Dim chosenSubCat As String = cbSoftwareSolutionSubCategory.Text

        cbSoftwareSolutionSubCategory.Items.Clear()
        Dim SolutionNode As XmlNode = modXmlSynergy.GetSelectedXmlNode(cbSoftwareSolution)

        If Not SolutionNode Is Nothing Then
            Dim softwareSubCats As XmlNodeList = modXmlSynergy.GetSolutionSubCategories(SolutionNode)
            If (Not softwareSubCats Is Nothing) Then
                For Each softwareSubCatNode As XmlNode In softwareSubCats
                    cbSoftwareSolutionSubCategory.Items.Add(New SynergyDataItem(softwareSubCatNode, Nothing))
                Next
            End If
        End If

        ' This keeps the list from ever being empty.
        If cbSoftwareSolutionSubCategory.Items.Count < 1 Then
            'add an item called other so that user does not have to deal with filling this box.
            cbSoftwareSolutionSubCategory.Items.Add("Other")
            cbSoftwareSolutionSubCategory.Text = "Other"
        End If

        Dim index As Object = -1
        ' "Other" is never looked up, so index stays -1 and the first item is chosen. With
        ' "Databases" chosen and a new solution that also has it, FindStringExact returns its
        ' position and it stays selected.
        If chosenSubCat <> "Other" Then
            index = cbSoftwareSolutionSubCategory.FindStringExact(chosenSubCat)
        End If

        If index >= 0 Then
            cbSoftwareSolutionSubCategory.SelectedIndex = CInt(index)
        ElseIf cbSoftwareSolutionSubCategory.Items.Count > 0 Then
            cbSoftwareSolutionSubCategory.SelectedIndex = 0
        Else
            cbSoftwareSolutionSubCategory_SelectedIndexChanged(cbSoftwareSolutionSubCategory, Nothing)
        End If
    End Sub

    Private Sub cbSoftwareSolutionSubCategory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSoftwareSolutionSubCategory.SelectedIndexChanged
        ' Any sub category change resets the software box to the single entry "Other". Setting
        ' Text selects it, which rebuilds the dotted name.
        cbSoftware.Items.Clear()

        'add item called other so that user does not have to deal with filling this box.
        cbSoftware.Items.Add("Other")
        cbSoftware.Text = "Other"
    End Sub

    Private Sub cbSoftware_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSoftware.SelectedIndexChanged
        ' Builds the same dotted form that Load parses, for example "Acme.CRM.Other.Other".
        tbSoftwareName.Text = cbVendor.Text & "." & cbSoftwareSolution.Text & "." & cbSoftwareSolutionSubCategory.Text & "." & cbSoftware.Text
    End Sub

    Private Sub tbSoftwareName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbSoftwareName.TextChanged
        ' tbSoftwareName is hidden, so this label is where the user sees the built name.
        Me.lblSoftwareName.Text = tbSoftwareName.Text
    End Sub

    Private Sub bbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbSave.Click
        doCloseForm(False)
    End Sub

    Private Sub bbCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bbCancel.Click
        doCloseForm(True)
    End Sub

    Private Sub doCloseForm(ByVal bCancelled As Boolean)
        ' Must be set before Close, because the FormClosed handler reads it.
        Cancelled = bCancelled
        Me.Close()
    End Sub
End Class
