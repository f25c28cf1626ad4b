''' <summary>
''' The contact list is built on the form's first activation, then stays in ListView1 while the
''' buttons only change how it is shown or close the form.
''' </summary>
Public Class frmAddOutlookContact
    ''' <summary>
    ''' Activated fires each time the form regains focus, so this flag limits the Outlook read to
    ''' the first activation; without it the list would be rebuilt whenever the user came back to
    ''' the dialog.
    ''' </summary>
    Dim DoOnce As Boolean = True

    Private Sub frmAddOutlookContact_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated

        Dim objOutlook As Object
        Dim objFolder As Object
        Dim objItems As Object
        Dim objitem As Object
        Dim colitemcount As Integer
        Dim j As Integer
        Dim strname, strEmailaddress, strPhoneNumber, strTitle As String

        If DoOnce Then
            ' Paints the form and its wait labels before the blocking Outlook calls that follow.
            Me.Refresh()

            'Initialize outlook object
            objOutlook = Nothing
            'Try to connect to Outlook.
            Try
                ' Outlook is bound late, so any failure to create the object leaves objOutlook as
                ' Nothing and takes the message branch below.
                objOutlook = CreateObject("Outlook.Application")
            Catch
                objOutlook = Nothing
            End Try

            'Check if connected to Outlook
            If objOutlook Is Nothing Then
                'Not connected to Outlook - display a message
                MessageBox.Show("An error occurred while communicating with Outlook." & Chr(13) & Chr(10) & Chr(13) & Chr(10) & _
                "Please ensure that Microsoft Outlook is installed on your computer.", _
                 "Outlook not found", MessageBoxButtons.OK, _
                 MessageBoxIcon.Error)
            Else
                'Connected to Outlook, set variables
                objFolder = objOutlook.Session.GetDefaultFolder(10)
                objItems = objFolder.Items
                colitemcount = objItems.Count

                'clean up before add new info
                ListView1.BeginUpdate()
                ListView1.Items.Clear()

                ListView1.AllowColumnReorder = True

                'Begin to read in all Outlook contacts
                For j = 1 To colitemcount
                    ' Outlook collections are indexed from 1, hence the loop from 1 to Count; with
                    ' no items the loop never runs and the list stays empty.
                    objitem = objItems(j)

                    Me.Refresh()
                    ' Percent of items read, e.g. item 3 of 12 gives 25; the last item always
                    ' gives 100.
                    ProgressBarAdv1.Value = (j / colitemcount) * 100
                    ProgressBarAdv1.Refresh()
                    Try
                    ' Each missing field gets placeholder text, so every row fills all four
                    ' columns.
                    If Not objitem.FullName Is Nothing Then
                        strname = objitem.FullName.ToString
                    Else
                        strname = "Full Name Not Found"
                    End If
                    If Not objitem.Title Is Nothing Then
                        strTitle = objitem.Title.ToString
                    Else
                        strTitle = "Title Not Found"
                    End If
                    If Not objitem.Email1Address Is Nothing Then
                        strEmailaddress = objitem.Email1Address.ToString
                    Else
                        strEmailaddress = "Email Address Not Found"
                    End If
                    'Get phone number that is available
                    strPhoneNumber = ""
                    ' Available numbers are joined with a type tag, e.g. only a business number
                    ' 123 gives " (b) 123", which Trim below turns into "(b) 123".
                    If Not objitem.PrimaryTelephoneNumber Is Nothing Then
                        strPhoneNumber = "(p) " + objitem.PrimaryTelephoneNumber.ToString
                    End If
                    If Not objitem.BusinessTelephoneNumber Is Nothing Then
                        strPhoneNumber += " (b) " + objitem.BusinessTelephoneNumber.ToString
                    End If
                    If Not objitem.MobileTelephoneNumber Is Nothing Then
                        strPhoneNumber += " (m) " + objitem.MobileTelephoneNumber.ToString
                    End If
                    If strPhoneNumber = "" Then strPhoneNumber = "Phone Number Not Found"
                    strPhoneNumber = Trim(strPhoneNumber)

                    Dim item As New ListViewItem()
                    ' Subitems are added in the designer's column order: Name, Title, Email
                    ' Address, Phone Number.
                    ListView1.Items.Add(item)
                    item.Text = strname
                    item.SubItems.Add(strTitle)
                    item.SubItems.Add(strEmailaddress)
                    item.SubItems.Add(strPhoneNumber)
                    Catch ex As MissingMemberException
                        ' Items other than contacts, such as distribution lists, lack these
                        ' members and are skipped.
                    End Try
                Next

                colitemcount = Nothing
                objItems = Nothing
                objFolder = Nothing
                ListView1.EndUpdate()
                ListView1.View = View.Details
                ' With no custom sorter set, the ListView sorts rows by their Text, which is the
                ' contact's name.
                ListView1.Sorting = SortOrder.Ascending

                Me.Refresh()

                'Make the main listview visible.
                lblReadingMicrosoftOutlookContacts.Visible = False
                ' The labels and progress bar were added to Controls before ListView1, so they sit
                ' above it and must be hidden to reveal the list.
                lblReadingMicrosoftOutlookContacts2.Visible = False
                lblReadingMicrosoftOutlookContacts3.Visible = False
                ProgressBarAdv1.Visible = False
                ListView1.Visible = True
                ListView1.Refresh()
            End If

            ' Set on both branches, so a failed connection is not retried on later activations.
            DoOnce = False
        End If
    End Sub

    Private Sub frmAddOutlookContact_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub bbCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bbCancel.Click
        ListView1.SelectedItems.Clear()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes the form keeping the selection, which the org chart reads; no DialogResult is set here.
    ''' </summary>
    Private Sub bbSelectContact_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bbSelectContact.Click
        Me.Close()
    End Sub

    Private Sub bbSortAscending_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bbSortAscending.Click
        ' Changing Sorting re-sorts the rows by name at once.
        ListView1.Sorting = SortOrder.Ascending
    End Sub

    Private Sub bbSortDescending_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bbSortDescending.Click
        ListView1.Sorting = SortOrder.Descending
    End Sub

    Private Sub bbListView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bbListView.Click
        ' Only the Details view shows the title, e-mail and phone columns; the other views show
        ' just the name.
        ListView1.View = View.List
    End Sub

    Private Sub bbDetailsView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bbDetailsView.Click
        ListView1.View = View.Details
    End Sub

    Private Sub bbSmallIconView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bbSmallIconView.Click
        ListView1.View = View.SmallIcon
    End Sub

    Private Sub bbLargeIconView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bbLargeIconView.Click
        ' Large icons come from ImageList2, while the small icon and list views use ImageList1.
        ListView1.View = View.LargeIcon
    End Sub
End Class
