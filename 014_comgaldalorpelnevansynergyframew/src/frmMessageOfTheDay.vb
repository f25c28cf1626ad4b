' Shows a series of message-of-the-day pages, read from an XML feed, in an embedded web browser,
' and keeps the form open until every message that requires acknowledgment has been acknowledged.
' loadXml parses the feed into MOTD entries and orders them: messages already seen, then
' unacknowledged required ones, then unseen optional ones. It also picks the starting message,
' which InitMessages turns into currentIndex. navigateTo and the acknowledgment checkbox raise two
' high-water marks, lastAcked and lastOptional, and validateButtons derives closeOk, the button
' states and the instruction text from them. Both marks are read lazily from SynergySettings and
' written back when the form closes.
Imports com.galdalor.pelnevan.synergy.common
Imports com.galdalor.pelnevan.synergy.metrics
Imports System.Xml

Public Class frmMessageOfTheDay
    Private Const INSTRUCTIONS_TEXT_MUST_ACK As String = "This message requires that you that you acknowledge that you have read it. Click the button to indicate that you have read it."
    Private Const INSTRUCTIONS_TEXT_MORE_ACKS As String = "More required messages. Please read all required messages."
    Private Const INSTRUCTIONS_TEXT_MORE_OPTIONAL As String = "More non-required messages exist."
    Private Const INSTRUCTIONS_TEXT_ALL_READ As String = ""

    Private Const LAST_OPTIONAL_KEY As String = "nLastOptional"
    Private Const LAST_ACKED_KEY As String = "nLastAcked"

    ''' <summary>
    ''' Ordered message list built by loadXml. It stays Nothing until the first load, which lets
    ''' InitMessages avoid fetching the feed twice.
    ''' </summary>
    Private motds As ArrayList = Nothing

    ''' <summary>
    ''' -1 means no position yet, so getCurrentIndex seeds it from initialId.
    ''' </summary>
    Private currentIndex As Integer = -1
    ''' <summary>
    ''' Highest acknowledged required id and highest viewed optional id. A value of -1 means not yet
    ''' read from settings (see getLastAcked and getLastOptional).
    ''' </summary>
    Private lastAcked As Integer = -1
    Private lastOptional As Integer = -1
    ''' <summary>
    ''' Highest required and optional ids found in the feed. With no required messages,
    ''' newLastMustAckId stays -1, so lastAcked &gt;= newLastMustAckId holds and closing is allowed.
    ''' </summary>
    Private newLastMustAckId As Integer = -1
    Private newLastOptional As Integer = -1
    ''' <summary>
    ''' Id of the message to open on, chosen by loadXml. It is -1 when the feed is empty.
    ''' </summary>
    Private initialId As Integer = -1
    Private bNewMessages As Boolean = True

    ''' <summary>
    ''' Checked by FormClosing. validateButtons recomputes it, and the Load handler forces it True
    ''' when there is nothing to show.
    ''' </summary>
    Private closeOk As Boolean = False
    Private bLogToMetrics As Boolean = True

    ''' <summary>
    ''' One feed entry, ordered by ascending id so that ArrayList.Sort lists each category lowest id
    ''' first.
    ''' </summary>
    Private Class MOTD : Implements IComparable

        Public url As String
        Public id As Integer
        Public mustack As Boolean

        Public Sub New(ByVal tempUrl As String, ByVal tempId As Integer, ByVal tempMustAck As Boolean)
            url = tempUrl
            id = tempId
            mustack = tempMustAck
        End Sub

        Public Overrides Function toString() As String
            Return url
        End Function

        Function CompareTo(ByVal obj As Object) As Integer Implements System.IComparable.CompareTo
            Dim other As MOTD = CType(obj, MOTD)
            Return id - other.id
        End Function
    End Class

    ''' <summary>
    ''' Determines if new messages exist.
    ''' </summary>
    Public ReadOnly Property NewMessages() As Boolean
        Get
            ' Loads the feed on first access, so reading this property before the form is shown
            ' performs the network fetch.
            InitMessages()
            Return bNewMessages
        End Get
    End Property

#Region " ACKNOWLEDGMENT HANDLING"

    Private Sub ackChanged(ByVal newAckState As Boolean)
        ' lastAcked is a high-water mark, not a set: acknowledging id 7 while it is 4 raises it to
        ' 7, and navigateTo then shows every required message with id up to 7 as acknowledged.
        ' Unchecking never lowers it.
        If newAckState AndAlso getMotd(currentIndex).id > lastAcked Then
            lastAcked = getMotd(currentIndex).id
            If bLogToMetrics Then
                SynergyMetricsLog.logData("com.galdalor.pelnevan.synergy.SynergyApp", 301, 0, CStr(lastAcked))
            End If
        End If
        validateButtons()
    End Sub

    Private Function isAcked() As Boolean
        Return cmdBtnAck.Checked
    End Function

    Private Sub setAckVisible(ByVal visible As Boolean)
        cmdBtnAck.Visible = visible
    End Sub

    Private Sub setAckEnabled(ByVal enabled As Boolean)
        cmdBtnAck.Enabled = enabled
    End Sub

    Private Sub setAcked(ByVal acked As Boolean)
        cmdBtnAck.Checked = acked
    End Sub

    Private Sub ack_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBtnAck.Click
        ackChanged(cmdBtnAck.Checked)
    End Sub

#End Region

    ''' <summary>
    ''' Enables/disables buttons as needed
    ''' </summary>
    Private Sub validateButtons()
        Dim m As MOTD = getMotd(currentIndex)
        ' Example: required ids 3 and 7 with lastAcked 3 gives closeOk False; after id 7 is
        ' checked, lastAcked becomes 7 and Ok is enabled.
        closeOk = lastAcked >= newLastMustAckId

        cmdBtnOk.Enabled = closeOk

        If Not closeOk Then
            ' An unchecked required message on screen takes priority. Otherwise the current page
            ' is done, but other required messages remain.
            If (m.mustack And Not isAcked()) Then
                lblInstructions.Text = INSTRUCTIONS_TEXT_MUST_ACK
            Else
                lblInstructions.Text = INSTRUCTIONS_TEXT_MORE_ACKS
            End If
        ElseIf lastOptional < newLastOptional Then
            lblInstructions.Text = INSTRUCTIONS_TEXT_MORE_OPTIONAL
        Else
            lblInstructions.Text = INSTRUCTIONS_TEXT_ALL_READ
        End If

        If modCommon.bDeveloperFlag Then
            lblDevDebug.Text = "index:" & CStr(currentIndex) & " of " & CStr(motds.Count - 1) & ",id:" & m.id & ",ackd:" & lastAcked & ",ackRq:" & newLastMustAckId & ",lastOpt:" & lastOptional
        End If

        cmdBtnPrevious.Enabled = (currentIndex > 0)
        ' Next is blocked on a required message until it is checked. navigateTo checks the hidden
        ' box on optional pages, so those never block.
        cmdBtnNext.Enabled = (currentIndex < motds.Count - 1 And Not (m.mustack And Not isAcked()))
    End Sub

    ''' <summary>
    ''' Initializes/Reads/Parses the message XML. Gets current and last messages read.
    ''' Resets button and label states.
    ''' </summary>
    Private Sub frmMessageOfTheDay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblDevDebug.Visible = modCommon.bDeveloperFlag

        ' InitMessages returns False both for a feed with no usable messages and for a failed
        ' load. In either case closeOk is set before Close so FormClosing does not cancel it.
        If InitMessages() Then
            navigateTo(currentIndex)
        Else
            closeOk = True
            Console.WriteLine("MOTD no new messages : " & lastAcked & " " & lastOptional)
            Close()
        End If

    End Sub

    Private Sub frmMessageOfTheDay_Closing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Closing is refused while required messages remain unacknowledged. After a failed or
        ' empty load nothing is written, so the stored marks stay as they were.
        e.Cancel = Not closeOk
        If closeOk AndAlso motds IsNot Nothing AndAlso motds.Count > 0 Then
            SynergySettings.Instance.setValue("MessageOfTheDay", LAST_OPTIONAL_KEY, lastOptional)
            SynergySettings.Instance.setValue("MessageOfTheDay", LAST_ACKED_KEY, lastAcked)
        End If
    End Sub

    ''' <summary>
    ''' Checks for a load of the XML for new messages to diplay. If new messages exist then index messages list to display those messages
    ''' </summary>
    Private Function InitMessages() As Boolean
        Dim bReturn As Boolean = False
        Try
            If motds Is Nothing Then
                loadXml()
            End If
            ' An index already set by navigation is kept; only an unset one is seeded from
            ' initialId. If initialId is 0 or -1, getCurrentIndex returns -1 and the next check
            ' moves it to 0.
            currentIndex = getCurrentIndex()
            If currentIndex < 0 Or currentIndex >= motds.Count Then
                currentIndex = 0
            End If

            bReturn = motds.Count > 0

        Catch e As Exception
            ' Any parse or network error ends up here, including the null reference from motds
            ' when loadXml threw before assigning it.
            Console.WriteLine("MOTD load failed : " & e.ToString)
            bNewMessages = False
        End Try

        Return bReturn
    End Function


#Region " WEBBROWSER "

    Private Sub messageDisplay_LoadFinished(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Formatting & creation actions must be done here, as it is called when the loading is complete for the LAST page. 
    ''' </summary>
    Private Sub messageDisplay_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles messageDisplay.DocumentCompleted

    End Sub
#End Region

#Region " WINDOW CONTROLS "

    Private Sub browseNext()
        ' Wraps from the last message to the first, although validateButtons disables Next on the
        ' last index.
        currentIndex = currentIndex + 1
        If currentIndex >= motds.Count Then
            currentIndex = 0
        End If
        navigateTo(currentIndex)
    End Sub

    Private Sub browsePrevious()
        currentIndex = currentIndex - 1
        If currentIndex < 0 Then
            currentIndex = motds.Count - 1
        End If
        navigateTo(currentIndex)
    End Sub

    Private Sub navigateTo(ByVal index As Integer)
        Dim m As MOTD = CType(motds(index), MOTD)
        messageDisplay.Navigate(m.url)

        ' A required message at or below lastAcked shows its checkbox checked and disabled, so its
        ' acknowledgment cannot be undone there.
        If m.mustack Then
            setAckVisible(True)
            If m.id > lastAcked Then
                setAckEnabled(True)
                setAcked(False)
            Else
                setAckEnabled(False)
                setAcked(True)
            End If
        Else
            ' An optional message counts as read as soon as it is shown. Its hidden checkbox is
            ' checked so Next is not blocked, and lastOptional is raised to its id.
            setAckVisible(False)
            setAcked(True)
            If m.id > lastOptional Then
                lastOptional = m.id
                If bLogToMetrics Then
                    SynergyMetricsLog.logData("com.galdalor.pelnevan.synergy.SynergyApp", 301, 0, CStr(lastOptional))
                End If
            End If
        End If

        validateButtons()
    End Sub

    Private Sub closeFrm()
        ' Saved before Close. FormClosing saves the same values again, because Ok is only enabled
        ' while closeOk holds.
        SynergySettings.Instance.setValue("MessageOfTheDay", LAST_OPTIONAL_KEY, lastOptional)
        SynergySettings.Instance.setValue("MessageOfTheDay", LAST_ACKED_KEY, lastAcked)

        ' Closed before disposing: under Mono a modal dialog that only disposes itself leaves its owner disabled.
        Close()
        Dispose()
    End Sub

    Private Sub cmdBtnPrevious_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBtnPrevious.Click
        browsePrevious()
    End Sub

    Private Sub cmdBtnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBtnNext.Click
        browseNext()
    End Sub

    Private Sub cmdBtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBtnOk.Click
        closeFrm()
    End Sub

#End Region

    ''' <summary>
    ''' Rebuilds motds from a fresh fetch. newLastMustAckId and newLastOptional are only ever
    ''' raised, so they keep the highest ids seen across loads.
    ''' </summary>
    Private Function checkForNewMessages() As Boolean
        Dim bReturn As Boolean = True
        Try
            loadXml()
            bReturn = bNewMessages
        Catch ex As Exception
            bReturn = False
        End Try
        Return bReturn
    End Function

    Private Sub loadXml()

        'Hierarchical sorted lists of strings by category.
        ' In order of display priority.
        '
        Dim motdsRequiredOld As New ArrayList   'already read
        Dim motdsRequiredNew As New ArrayList   'required, not ack'd
        Dim motdsMsgsNew As New ArrayList       'optional

        Dim xmlDoc As New XmlDocument

        Dim currentNode As XmlNode = Nothing
        Dim motdUrl As String
        ' The developer flag switches to a separate feed.
        If modCommon.bDeveloperFlag Then
            motdUrl = "http://synergy.example/motd/SynergyMessageOfTheDayDev.xml"
        Else
            motdUrl = "http://synergy.example/motd/SynergyMessageOfTheDay.xml"
        End If
        Dim readerSettings As New XmlReaderSettings()
        readerSettings.DtdProcessing = DtdProcessing.Ignore
        Using reader As XmlReader = XmlReader.Create(motdUrl, readerSettings)
            xmlDoc.Load(reader)
        End Using

        'Load all URLs that are desired to be display
        For Each currentNode In xmlDoc.SelectSingleNode("MessageOfTheDay").SelectNodes("Message")

            Dim urlNode As XmlNode = currentNode.SelectSingleNode("URL")
            Dim url As String = urlNode.InnerText

            ' In VB, comparing a String with Nothing treats Nothing as an empty string, so entries
            ' with an empty URL are skipped.
            If url <> Nothing Then
                Dim id As Integer = Integer.Parse(currentNode.SelectSingleNode("ID").InnerText)
                ' The check is case-insensitive; any value other than YES makes the message
                ' optional.
                Dim ack As Boolean = currentNode.SelectSingleNode("MustAcknowledge").InnerText.ToUpper.Equals("YES")
                Dim newMotd As New MOTD(url, id, ack)

                'Sort MOTD into three lists for prioritized display ordering.
                '
                If (ack And id <= getLastAcked()) Or
                    (Not ack And id <= getLastOptional()) Then

                    motdsRequiredOld.Add(newMotd)

                ElseIf ack Then
                    motdsRequiredNew.Add(newMotd)
                Else
                    motdsMsgsNew.Add(newMotd)
                End If

                If ack Then
                    newLastMustAckId = Math.Max(newLastMustAckId, id)
                ElseIf id > newLastOptional Then
                    newLastOptional = id
                End If

            End If

        Next

        motdsRequiredOld.Sort()
        motdsRequiredNew.Sort()
        motdsMsgsNew.Sort()

        ' Already-seen messages come first so Previous can reach them. Unread required messages
        ' come before optional ones.
        motds = New ArrayList()
        motds.AddRange(motdsRequiredOld)
        motds.AddRange(motdsRequiredNew)
        motds.AddRange(motdsMsgsNew)

        Dim m As MOTD
        ' Start on the lowest unread required id, else the lowest unseen optional id, else the
        ' highest already-seen id. Only the first two count as new messages.
        If motdsRequiredNew.Count > 0 Then
            m = CType(motdsRequiredNew.Item(0), MOTD)
            initialId = m.id
            bNewMessages = True
        ElseIf motdsMsgsNew.Count > 0 Then
            m = CType(motdsMsgsNew.Item(0), MOTD)
            initialId = m.id
            bNewMessages = True
        ElseIf motdsRequiredOld.Count > 0 Then
            m = CType(motdsRequiredOld.Item(motdsRequiredOld.Count - 1), MOTD)
            initialId = m.id
            bNewMessages = False
        Else
            initialId = -1
            bNewMessages = False
        End If

    End Sub

    Private Function getMotd(ByVal index As Integer) As MOTD
        Return CType(motds(index), MOTD)
    End Function

    ''' <summary>
    ''' If the current index is less than zero and the initial ID is satisfactory.
    ''' Get the index of the message in the list for display & navigation purposes.
    ''' </summary>
    ''' <returns>The index of the message with current or initial ID</returns>
    Private Function getCurrentIndex() As Integer
        ' Only an initialId above 0 is looked up.
        If currentIndex < 0 And initialId > 0 Then
            currentIndex = getIndexFromId(initialId)
        End If

        Return currentIndex
    End Function

    ''' <summary>
    ''' Returns the index of the last entry with a matching id, or 0 when none matches.
    ''' </summary>
    Private Function getIndexFromId(ByVal id As Integer)
        Dim i As Integer = 0
        Dim j As Integer = 0

        For j = 0 To motds.Count - 1
            If getMotd(j).id = id Then
                i = j
            End If
        Next

        Return i
    End Function

    ''' <summary>
    ''' Load last optional message ID from the settings if not already loaded.
    ''' </summary>
    Private Function getLastOptional() As Integer
        If lastOptional < 0 Then
            ' The defaults differ: optional id 0 counts as seen (0 <= 0), while required id 0
            ' still needs acknowledgment (0 > -1).
            lastOptional = SynergySettings.Instance.getValue("MessageOfTheDay", LAST_OPTIONAL_KEY, 0)
        End If

        Return lastOptional
    End Function

    ''' <summary>
    ''' Load last acknowledged message ID from the settings if not already loaded.
    ''' </summary>
    Private Function getLastAcked() As Integer
        If lastAcked < 0 Then
            ' While the stored value is negative, lastAcked stays below 0 and the settings are
            ' read again on every call.
            lastAcked = SynergySettings.Instance.getValue("MessageOfTheDay", LAST_ACKED_KEY, -1)
        End If

        Return lastAcked
    End Function
End Class
