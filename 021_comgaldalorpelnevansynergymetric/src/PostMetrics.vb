' Builds an XML report from the license state and the encrypted metrics log, posts it over HTTP,
' and turns the signed reply into an object that decides whether the application may keep running.
' SynergyMetricsPost assembles the whole payload in its constructor; postData sends it, and on
' success clears the log, records a success code and saves the raw reply to the data directory.
' SynergyMetricsResponse accepts a reply only when its Hash checks out against its Data, whether
' it is read from a string, a file or the default file. SynergyMetricsValidator ties these
' together: it skips posting while the stored reply is recent, then re-reads the stored reply and
' maps its status and age to a pass or fail and a message box.
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Web
Imports System.Windows.Forms
Imports com.galdalor.pelnevan.synergy.common.modCommon

''' <summary>
''' The payload is fixed when the object is built, so metrics logged after construction are not part
''' of this post.
''' </summary>
Public Class SynergyMetricsPost
    Private Const DEFAULT_URL As String = "http://metrics.example/PostMetrics/PostMetrics.ashx"
    Private strData As String = Nothing
    ''' <summary>
    ''' Stays Nothing until postData gets a reply that parses and passes the hash check.
    ''' </summary>
    Private smrResponse As SynergyMetricsResponse = Nothing

    Public Sub New(ByVal licAdapter As common.LicensingAdaptor)

        ' Each key becomes its own LicenseKey element; an empty list simply produces none.
        Dim alKeys As ArrayList = licAdapter.getLicenseKeys

        Dim strActKey As String = String.Empty
        ' The whole log file at the log's FileName is encrypted here, at construction time, not
        ' when postData runs.
        Dim strEncMetrics As String = bootstrap.Crypto.Instance.encryptFileForMCL(SynergyMetricsLog.Instance.FileName)
        ' When not activated, the ActivationKey element is written empty.
        If licAdapter.isSynergyActivated Then strActKey = licAdapter.getActivationKey

        Dim strXML As String = "<?xml version=""1.0"" encoding=""utf-8""?>" + vbCrLf
        strXML += "<SynergyMetricsPost>" + vbCrLf
        strXML += String.Format("   <ApplicationVersion>{0}</ApplicationVersion>{1}", bootstrap.AssemblyUtil.Instance.getSynergyFrameworkVersion.ToString(), vbCrLf)
        strXML += String.Format("   <UserName>{0}</UserName>{1}", licAdapter.getLicenseUser, vbCrLf)
        strXML += String.Format("   <DeveloperMode>{0}</DeveloperMode>{1}", bDeveloperFlag.ToString, vbCrLf)
        strXML += String.Format("   <ActivationKey>{0}</ActivationKey>{1}", strActKey, vbCrLf)

        Dim strLicKey As String
        For Each strLicKey In alKeys
            strXML += String.Format("   <LicenseKey>{0}</LicenseKey>{1}", strLicKey, vbCrLf)
        Next

        ' The encrypted metrics are URL-encoded so they can sit as plain element text.
        strXML += String.Format("   <Metrics>{0}</Metrics>{1}", HttpUtility.UrlEncode(strEncMetrics), vbCrLf)
        strXML += "</SynergyMetricsPost>" + vbCrLf
        strData = strXML

    End Sub

    Public ReadOnly Property Data() As String
        Get
            Return strData
        End Get
    End Property

    Public ReadOnly Property Response() As SynergyMetricsResponse
        Get
            Return smrResponse
        End Get
    End Property

    ''' <summary>
    ''' Returns True only when the request was written and a response body was read; any exception,
    ''' including an HTTP error status raised by GetResponse, is swallowed and gives False. The log
    ''' is updated only when a metricsLog is passed in.
    ''' </summary>
    Public Function postData( _
                    Optional ByVal metricsLog As SynergyMetricsLog = Nothing, _
                    Optional ByVal strURL As String = DEFAULT_URL _
                ) As Boolean

        Dim bSuccess As Boolean = False
        Try
            Dim req As WebRequest = WebRequest.Create(strURL)
            ' ContentLength must be the UTF-8 byte count, not the character count, because
            ' non-ASCII characters in a user name take more than one byte.
            Dim byte1() As Byte = Encoding.UTF8.GetBytes(strData)
            Dim nLen As Integer = byte1.Length

            req.Credentials = CredentialCache.DefaultCredentials
            req.Method = "POST"
            req.ContentLength = nLen
            req.ContentType = "text/xml; charset=utf-8"

            ' The body must be written and the request stream closed before GetResponse is called.
            Dim newsStream As Stream = req.GetRequestStream
            newsStream.Write(byte1, 0, nLen)
            newsStream.Close()

            Dim resp As WebResponse = req.GetResponse
            newsStream = resp.GetResponseStream
            Dim sreader As StreamReader = New StreamReader(newsStream, Encoding.UTF8)
            Dim strResultStream = sreader.ReadToEnd

            sreader.Close()
            resp.Close()

            ' createFromString returns Nothing for a reply that fails parsing or the hash check,
            ' yet bSuccess still becomes True, so success here means only that the server
            ' answered.
            smrResponse = SynergyMetricsResponse.createFromString(strResultStream)
            bSuccess = True

        Catch excPost As Exception
        End Try

        If metricsLog IsNot Nothing Then
            If bSuccess Then
                ' Clearing first keeps already-sent entries out of the next post, and the success
                ' record then starts the fresh log.
                metricsLog.clearLog()
                metricsLog.log("com.galdalor.pelnevan.synergy.SynergyApp", MetricCode.MetricsPostSucceeded)
                ' Only a reply that passed validation is saved; the validator reads this file back
                ' afterwards.
                If smrResponse IsNot Nothing Then smrResponse.saveToDefaultFile()
            Else
                Dim strStatus As String = String.Empty
                ' Carries the status of a parsed reply into the failure record when there is one;
                ' otherwise the record's data field is empty.
                If smrResponse IsNot Nothing Then strStatus = String.Format("{0} | {1}", smrResponse.StatusCode, smrResponse.StatusMessage)
                metricsLog.log("com.galdalor.pelnevan.synergy.SynergyApp", MetricCode.MetricsPostFailed, 0, strStatus)
            End If
        End If

        Return bSuccess

    End Function
End Class

''' <summary>
''' Instances come only from the Shared factory methods, because the constructor is private;
''' parseData fills the fields.
''' </summary>
Public Class SynergyMetricsResponse
    Private Const ResponseFileName As String = "SynergyMetricsResponse.dat"
    ''' <summary>
    ''' Keeps the reply exactly as received, so saveToDefaultFile writes text that can be reparsed
    ''' and rechecked later.
    ''' </summary>
    Private strEncodedData As String = Nothing
    Private strHashValue As String = Nothing
    Private strActivationKey As String = Nothing
    Private arrLicenseKeys() As String = Nothing
    Private arrRevokedKeys() As String = Nothing
    Private strStatusCode As String = Nothing
    Private strStatusMessage As String = Nothing
    ''' <summary>
    ''' Left at Date's default when no valid TimeStamp is present, which makes the reply look very
    ''' old to the validator.
    ''' </summary>
    Private dateTimeStamp As Date = Nothing

    Private Sub New()
    End Sub

    Public ReadOnly Property HashValue() As String
        Get
            Return strHashValue
        End Get
    End Property

    Public ReadOnly Property ActivationKey() As String
        Get
            Return strActivationKey
        End Get
    End Property

    Public ReadOnly Property LicenseKeys() As String()
        Get
            Return arrLicenseKeys
        End Get
    End Property

    Public ReadOnly Property RevokedKeys() As String()
        Get
            Return arrRevokedKeys
        End Get
    End Property

    Public ReadOnly Property StatusCode() As String
        Get
            Return strStatusCode
        End Get
    End Property

    Public ReadOnly Property StatusMessage() As String
        Get
            Return strStatusMessage
        End Get
    End Property

    Public ReadOnly Property TimeStamp() As Date
        Get
            Return dateTimeStamp
        End Get
    End Property

    ''' <summary>
    ''' Looks in the current data directory first, then moves a file found only in the old
    ''' directory. If the copy fails, it reads the old file in place. If neither file exists,
    ''' createFromFile fails to open the path and returns Nothing.
    ''' </summary>
    Public Shared Function createFromDefaultFile() As SynergyMetricsResponse
        Dim sttgs As common.SynergySettings = common.SynergySettings.Instance
        Dim strFileName As String = String.Format("{0}{1}{2}", sttgs.DataDirectory, Path.DirectorySeparatorChar, ResponseFileName)
        'copy from old directory if necessary:
        If Not File.Exists(strFileName) Then
            Dim strOldFile As String = String.Format("{0}{1}{2}", sttgs.OldDataDirectory, Path.DirectorySeparatorChar, ResponseFileName)
            If File.Exists(strOldFile) Then
                Try
                    File.Copy(strOldFile, strFileName)
                    ' The old file is deleted only after the copy is confirmed to exist, so a
                    ' failed copy never loses the reply.
                    If File.Exists(strFileName) Then File.Delete(strOldFile)
                Catch
                End Try

                If Not File.Exists(strFileName) Then strFileName = strOldFile
            End If
        End If

        Return createFromFile(strFileName)
    End Function

    ''' <summary>
    ''' Returns Nothing for a null name and for any open, read or parse failure.
    ''' </summary>
    Public Shared Function createFromFile(ByVal strFileName As String) As SynergyMetricsResponse
        Dim smr As SynergyMetricsResponse = Nothing

        If strFileName IsNot Nothing Then
            Try
                Dim fs As New FileStream(strFileName, FileMode.Open, FileAccess.Read, FileShare.Read)
                Dim sr As New StreamReader(fs)
                Dim strData As String = sr.ReadToEnd

                sr.Close()

                smr = createFromString(strData)
            Catch ex As Exception
                smr = Nothing
            End Try
        End If

        Return smr
    End Function

    ''' <summary>
    ''' Never throws: malformed XML, a missing Hash or Data element, or a failed hash check all give
    ''' Nothing.
    ''' </summary>
    Public Shared Function createFromString(ByVal strData As String) As SynergyMetricsResponse
        Dim smr As SynergyMetricsResponse = Nothing

        Try
            Dim xmlDoc As Xml.XmlDocument = New Xml.XmlDocument
            ' With no resolver, external DTDs and entities in the reply are not fetched.
            xmlDoc.XmlResolver = Nothing
            xmlDoc.LoadXml(strData)

            smr = createFromXML(xmlDoc)
            ' Set only after validation succeeds, so saveToDefaultFile writes the reply that was
            ' checked.
            If smr IsNot Nothing Then smr.strEncodedData = strData

        Catch ex As Exception

        End Try

        Return smr
    End Function

    ''' <summary>
    ''' Expects a root element with Hash and Data children. The hash bytes are URL-decoded, but they
    ''' are checked against the Data text as it stands, still encoded, before parseData decodes it.
    ''' </summary>
    Private Shared Function createFromXML(ByVal xmlDoc As Xml.XmlDocument) As SynergyMetricsResponse
        Dim smr As SynergyMetricsResponse = Nothing
        If xmlDoc IsNot Nothing Then
            Dim xmlNdResp As Xml.XmlNode = xmlDoc.DocumentElement
            Dim strHash As String = common.modXmlUtil.Get_Child_Element_Text(xmlNdResp, "Hash", False)
            Dim strData As String = common.modXmlUtil.Get_Child_Element_Text(xmlNdResp, "Data", False)
            If strHash IsNot Nothing And strData IsNot Nothing Then
                'Only consider this response if it is hashed against a certificate whose public key is in our DLL:
                Dim arrHashValue() As Byte = HttpUtility.UrlDecodeToBytes(strHash)
                If bootstrap.Crypto.Instance.validateHashFromCCL(strData, arrHashValue) Then
                    smr = New SynergyMetricsResponse
                    smr.parseData(strData)
                End If
            End If
        End If

        Return smr
    End Function

    ''' <summary>
    ''' Overwrites the file in the current data directory, never the old one; file errors are not
    ''' caught here and reach postData's caller.
    ''' </summary>
    Public Sub saveToDefaultFile()
        Dim strFileName As String = String.Format("{0}{1}{2}", common.SynergySettings.Instance.DataDirectory, Path.DirectorySeparatorChar, ResponseFileName)
        Dim fs As New FileStream(strFileName, FileMode.Create, FileAccess.Write, FileShare.None)
        Dim sw As New StreamWriter(fs)
        sw.Write(strEncodedData)
        sw.Close()
    End Sub

    ''' <summary>
    ''' A missing ActivationKey leaves that field Nothing, while missing LicenseKey or RevokedKey
    ''' elements give empty arrays rather than Nothing. All lookups are direct children of the
    ''' decoded root.
    ''' </summary>
    Public Sub parseData(ByVal strEncData As String)

        If strEncData IsNot Nothing Then
            Dim strData As String = HttpUtility.UrlDecode(strEncData)
            Dim xmlDoc As New Xml.XmlDocument
            xmlDoc.XmlResolver = Nothing
            xmlDoc.LoadXml(strData)
            Dim xmlNdData As Xml.XmlNode = xmlDoc.DocumentElement
            Dim xmlNdACT As Xml.XmlNode = xmlNdData.SelectSingleNode("ActivationKey")
            Dim xmlNdsLIC As Xml.XmlNodeList = xmlNdData.SelectNodes("LicenseKey")
            Dim lstKeys As New List(Of String)

            If xmlNdACT IsNot Nothing Then strActivationKey = xmlNdACT.InnerText

            Dim xmlNdLIC As Xml.XmlNode
            For Each xmlNdLIC In xmlNdsLIC
                lstKeys.Add(xmlNdLIC.InnerText)
            Next
            arrLicenseKeys = lstKeys.ToArray()

            xmlNdsLIC = xmlNdData.SelectNodes("RevokedKey")
            ' Reusing the list is fine because ToArray already copied its contents into
            ' arrLicenseKeys.
            lstKeys.Clear()

            For Each xmlNdLIC In xmlNdsLIC
                lstKeys.Add(xmlNdLIC.InnerText)
            Next
            arrRevokedKeys = lstKeys.ToArray()

            strStatusCode = common.modXmlUtil.Get_Child_Element_Text(xmlNdData, "StatusCode", False)
            strStatusMessage = common.modXmlUtil.Get_Child_Element_Text(xmlNdData, "StatusMessage", False)

            ' TimeStamp is Unix seconds in UTC; for example, 86400 becomes January 2nd, 1970 at
            ' 00:00 UTC. Text that is missing, non-numeric or outside Integer range leaves the
            ' stamp unset.
            Dim strUnixTime As String = common.modXmlUtil.Get_Child_Element_Text(xmlNdData, "TimeStamp", False)
            Dim nUnixTime As Integer = 0
            If Integer.TryParse(strUnixTime, nUnixTime) Then
                Dim objTime0 As New Date(1970, 1, 1, 0, 0, 0, DateTimeKind.Utc)
                Me.dateTimeStamp = objTime0.AddSeconds(nUnixTime)
            End If

        End If
    End Sub
End Class

''' <summary>
''' A single shared validator, created on first access to Instance.
''' </summary>
Public Class SynergyMetricsValidator

    Private Shared smvInstance As SynergyMetricsValidator = Nothing
    Private Shared lckInstance As New Object

    Public Shared ReadOnly Property Instance() As SynergyMetricsValidator
        Get
            ' The lock makes sure concurrent first callers all get the same instance.
            SyncLock lckInstance
                If smvInstance Is Nothing Then smvInstance = New SynergyMetricsValidator
                Return smvInstance
            End SyncLock
        End Get
    End Property

    Private Sub New()
    End Sub


    ''' <summary>
    ''' Returns True when the stored reply is not revoked, not more than 3 hours in the future and
    ''' at most 14 days old. For example, a reply 9 days old passes with a mild warning, 12 days
    ''' passes with a harsh warning, and 15 days fails.
    ''' </summary>
    Public Function validateMetrics(ByVal frmOwner As Form, ByVal licAdapter As common.LicensingAdaptor) As Boolean
        Dim smrCurrent As SynergyMetricsResponse = SynergyMetricsResponse.createFromDefaultFile
        Dim bCanPost As Boolean = True
        Dim bPostSucceeded As Boolean = False
        Dim bValidated As Boolean

        If smrCurrent IsNot Nothing Then
            ' Positive when the stamp lies in the past. A stamp 30 hours old is under 48, so
            ' posting is skipped; a stamp 4 hours in the future gives -240 minutes, so a post is
            ' made. A missing stamp yields a huge interval, so a post is made.
            Dim tsPostInterval As TimeSpan = DateTime.UtcNow - smrCurrent.TimeStamp
            If tsPostInterval.TotalMinutes < -180 Then ' If server time is more than 3 hours ahead, most likely a compromise, unless we need to revoke
                bCanPost = True
            ElseIf tsPostInterval.TotalHours < 48 Then
                bCanPost = False
            End If
        End If

        If bCanPost Then
            Dim slog As SynergyMetricsLog = SynergyMetricsLog.Instance
            Dim smpost As New SynergyMetricsPost(licAdapter)
            bPostSucceeded = smpost.postData(slog, "http://metrics.example/PostMetrics/PostMetrics.ashx")
            If bPostSucceeded Then
                Dim smrPosted As SynergyMetricsResponse = smpost.Response
                ' Revocations are applied only from the reply to this post; revoked keys in an
                ' older stored reply are not reapplied.
                If smrPosted IsNot Nothing AndAlso smrPosted.RevokedKeys IsNot Nothing Then
                    licAdapter.revokeKeys(smrPosted.RevokedKeys)
                End If
            End If
        End If

        ' Re-reading the file means that, after a failed post, the last stored reply is judged,
        ' and that a fresh reply goes through the same checks.
        smrCurrent = SynergyMetricsResponse.createFromDefaultFile
        bValidated = False
        Dim strMessageTitle As String = Nothing
        Dim strMessageText As String = Nothing
        Dim nMessageIcon As MessageBoxIcon = MessageBoxIcon.None

        If smrCurrent IsNot Nothing Then
            ' A revoked activation fails regardless of age. It shows its own HTML message and
            ' leaves the title Nothing, so the generic box below is skipped.
            If smrCurrent.StatusCode = "ERR_ACTIVATION_REVOKED" Then
                bValidated = False
                common.HtmlMessageBox.ShowMessage(frmOwner, My.Resources.TITLE_ACTIVATION_REVOKED, My.Resources.MSG_ACTIVATION_REVOKED, Nothing, 0)
            Else
                Dim tsDiff As TimeSpan = DateTime.UtcNow - smrCurrent.TimeStamp
                ' Allows up to 3 hours of clock difference in the server's favour before treating
                ' local time as wrong.
                If tsDiff.TotalMinutes < -180 Then 'Show error if server time is more than 3 hours ahead of local time
                    bValidated = False
                    strMessageTitle = My.Resources.TITLE_TIME_INCORRECT
                    strMessageText = My.Resources.MSG_TIME_INCORRECT
                    nMessageIcon = MessageBoxIcon.Error
                ElseIf tsDiff.TotalDays > 14 Then
                    bValidated = False
                    strMessageTitle = My.Resources.TITLE_SYNERGY_DISABLED
                    strMessageText = My.Resources.MSG_SYNERGY_DISABLED
                    nMessageIcon = MessageBoxIcon.Error
                ElseIf tsDiff.TotalDays > 11 Then
                    bValidated = True
                    strMessageTitle = My.Resources.TITLE_WARNING
                    strMessageText = My.Resources.MSG_HARSH_WARNING
                    nMessageIcon = MessageBoxIcon.Warning
                ElseIf tsDiff.TotalDays > 7 Then
                    bValidated = True
                    strMessageTitle = My.Resources.TITLE_WARNING
                    strMessageText = My.Resources.MSG_MILD_WARNING
                    nMessageIcon = MessageBoxIcon.Warning
                Else
                    bValidated = True
                End If

            End If

        Else
            ' With no valid stored reply at all, validation fails.
            bValidated = False
            strMessageTitle = My.Resources.TITLE_RESPONSE_INVALID
            strMessageText = My.Resources.MSG_RESPONSE_INVALID
            nMessageIcon = MessageBoxIcon.Error
        End If

        ' Nothing is shown for a reply up to 7 days old, since that branch sets no message.
        If (strMessageTitle IsNot Nothing) And (strMessageText IsNot Nothing) Then
            frmOwner.BringToFront()
            MessageBox.Show(frmOwner, strMessageText, strMessageTitle, MessageBoxButtons.OK, nMessageIcon)
        End If

        Return bValidated
    End Function
End Class
