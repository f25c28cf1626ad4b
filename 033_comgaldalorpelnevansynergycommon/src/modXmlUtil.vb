' Reads, writes and fetches XML files and extracts typed values from them. Load_XML tries the
' gzip-compressed form first and falls back to plain XML, while both save overloads always write
' gzip, so callers need not know which form is on disk. The Get_ helpers take text from child
' elements or attributes, some dropping a leading label up to ": ", and the typed ones pass it to
' the Parse_ functions, which read numbers in a fixed en-US format. GetLatestXML chains a
' throttled server check, a download into a backup folder, a copy over the current file and a
' reload.
Imports System
Imports System.Text
Imports System.IO
Imports System.IO.Compression
Imports System.Xml
Imports System.Drawing
Imports System.Web
Imports System.Net
Imports System.Windows.Forms
Imports System.Globalization

''' <summary>
''' XML Utility module
''' </summary>
Public Module modXmlUtil

    ' When TRUE - skip network checks
    ' used to debug locally
    Public Const bSkipNetworkXML As Boolean = True

    Public Const ContextEmbedded As String = "Embedded"

    Public Const strXmlFilenameExt As String = ".xml"
    ''' <summary>
    ''' These folder paths are relative, so they resolve against the process's current working
    ''' directory, not the executable's folder.
    ''' </summary>
    Public Const strXmlFilenameDir As String = ".\\My Portfolio\\"
    Public Const strXmlUpdateURL As String = "http://203.0.113.10:8787/login.aspx?ReturnUrl=%2flastmod.aspx%3fbaseid%3d13475%26level=1&cusername=int:{0}&password={1}"
    Public Const strXmlHeader As String = "<?xml version=""1.0"" encoding=""utf-8""?>" & vbCrLf
    ''' <summary>
    ''' Used by GetLatestXML as the folder for downloaded files. Path.Combine adds the separator
    ''' before the file name, since this value has no trailing one.
    ''' </summary>
    Private Const strXmlBackupDir As String = ".\\My Portfolio\\xml-backup"
    ''' <summary>
    ''' Measured in seconds, because GetLatestXmlURL compares it with TotalSeconds; 3600 is one
    ''' hour.
    ''' </summary>
    Private Const nXmlUpdateInterval = 3600

    Public Const strDefaultLocale As String = "en-US"
    ''' <summary>
    ''' Module-wide time of the last update check, shared by all callers in the process. Starting at
    ''' MinValue makes the first call to GetLatestXmlURL always contact the server.
    ''' </summary>
    Private lastUpdateCheck As DateTime = DateTime.MinValue
    ''' <summary>
    ''' A fixed culture makes numbers in data files parse the same under any regional setting. For
    ''' example, "1.5" reads as one and a half even where the local decimal separator is a comma.
    ''' </summary>
    Private cultureEnUS As CultureInfo = CultureInfo.GetCultureInfo(strDefaultLocale)
    Public fmtEnUs As NumberFormatInfo = cultureEnUS.NumberFormat
    Public fmtDateEnUs As DateTimeFormatInfo = cultureEnUS.DateTimeFormat
    ''' <summary>
    ''' Allows surrounding spaces, a sign, a decimal point, thousands separators and an exponent,
    ''' but no currency symbol or hex digits. Under en-US, " -1,234 " parses to -1234.
    ''' </summary>
    Public Const fmtStyle As NumberStyles = NumberStyles.AllowLeadingWhite Or _
                                            NumberStyles.AllowTrailingWhite Or _
                                            NumberStyles.AllowLeadingSign Or _
                                            NumberStyles.AllowDecimalPoint Or _
                                            NumberStyles.AllowThousands Or _
                                            NumberStyles.AllowExponent

    ''' <summary>
    ''' Load XML File
    ''' </summary>
    ''' <param name="strFileName">String, filename path</param>
    ''' <returns>XmlDocument if successfully loaded, NULL if failure</returns>
    ''' <remarks>Could handle both compressed and uncompressed files transparently</remarks>
    Public Function Load_XML(ByVal strFileName As String) As XmlDocument

        ' These settings apply only to the plain-file fallback. A document loaded through the gzip
        ' path keeps its comments and processing instructions.
        Dim xmlReaderSettings As New System.Xml.XmlReaderSettings()
        xmlReaderSettings.IgnoreComments = True
        xmlReaderSettings.IgnoreProcessingInstructions = True
        xmlReaderSettings.IgnoreWhitespace = True

        Dim doc As XmlDocument = Nothing

        ' If the file is not gzip, the decompressor throws. If the name is Nothing or the file is
        ' missing, Nothing is returned. In either case the plain reader below gets a turn.
        Try
            doc = Load_Zipped_XML(strFileName)
        Catch ex As Exception
            doc = Nothing
        End Try

        ' If the plain load also fails, for example on a missing file or malformed XML, the
        ' function returns Nothing instead of throwing.
        If (doc Is Nothing) Then
            Try
                Using reader As System.Xml.XmlReader = _
                    System.Xml.XmlReader.Create(strFileName, xmlReaderSettings)
                    doc = New XmlDocument()
                    doc.Load(reader)
                End Using
            Catch ex As Exception
                doc = Nothing
            End Try
        End If

        Return doc

    End Function

    ''' <summary>
    ''' Load COMPRESSED XML from byte array
    ''' </summary>
    Public Function Load_Zipped_XML(ByVal bytes() As Byte) As XmlDocument
        Dim doc As XmlDocument = Nothing
        ' A Nothing array gives Nothing. Invalid gzip data or XML throws to the caller, unlike
        ' Load_XML. The memory stream is opened read-only.
        If (IsNothing(bytes) = False) Then
            Dim inBuffer As New MemoryStream(bytes, False)
            Dim unpack As New GZipStream(inBuffer, _
                                      CompressionMode.Decompress)
            doc = New XmlDocument()
            doc.Load(unpack)
        End If
        Return doc
    End Function
    ''' <summary>
    ''' Load COMPRESSED XML from file
    ''' </summary>
    Public Function Load_Zipped_XML(ByVal strFilename As String) As XmlDocument
        Dim doc As XmlDocument = Nothing
        ' A Nothing name or a missing file gives Nothing without opening anything. A file that
        ' exists but is not valid gzip or XML throws, and Load_XML relies on that throw to fall
        ' back.
        If (IsNothing(strFilename) = False) Then
            If (System.IO.File.Exists(strFilename)) Then
                Using infile As New FileStream(strFilename, _
                                            FileMode.Open, FileAccess.Read)
                    Using unpack As New GZipStream(infile, _
                                          CompressionMode.Decompress)

                        doc = New XmlDocument()
                        doc.Load(unpack)
                    End Using
                End Using

            End If
        End If
        Return doc
    End Function
    ''' <summary>
    ''' Save COMPRESSED XML to file
    ''' </summary>
    Public Sub Save_Zipped_XML(ByVal strFilename As String, ByVal strXML As String)

        ' A Nothing name or Nothing text skips the write silently. FileMode.Create truncates an
        ' existing file, and FileShare.None keeps other readers out until it is closed.
        If ((IsNothing(strFilename) = False) And
            (IsNothing(strXML) = False)) Then
            Using outfile As New FileStream(strFilename, _
                                         FileMode.Create, FileAccess.Write, FileShare.None)
                Dim pack As New GZipStream(outfile, _
                                        CompressionMode.Compress)
                Dim writer As New StreamWriter(pack)
                ' WriteLine appends a line break after the text. Closing the writer also closes
                ' the gzip stream, which writes the gzip trailer before the Using closes the file.
                ' Without that close, Load_Zipped_XML could not read the result.
                writer.WriteLine(strXML)
                writer.Close()
            End Using
        End If

    End Sub
    ''' <summary>
    ''' Save COMPRESSED XML to file
    ''' </summary>
    Public Sub Save_Zipped_XML(ByVal strFilename As String, ByVal xmlDoc As XmlDocument)

        If ((IsNothing(strFilename) = False) And
            (IsNothing(xmlDoc) = False)) Then
            Using outfile As New FileStream(strFilename, _
                                         FileMode.Create, FileAccess.Write, FileShare.None)
                Dim pack As New GZipStream(outfile, _
                                        CompressionMode.Compress)
                xmlDoc.Save(pack)
                ' Closing pack flushes the compressed trailer and also closes outfile, so the
                ' Using's later dispose has nothing left to do.
                pack.Close()
            End Using
        End If

    End Sub

    ''' <summary>
    ''' name is evaluated as an XPath expression relative to node, so a plain name matches the first
    ''' direct child of that name, and InnerText joins all of its descendant text. Returns Nothing
    ''' when node is Nothing or no child matches. With blankIsNull set, an empty child such as
    ''' &lt;x/&gt; also gives Nothing.
    ''' </summary>
    Public Function Get_Child_Element_Text(ByVal node As XmlNode, _
                                           ByVal name As String, _
                                           Optional ByVal blankIsNull As Boolean = False) As String
        Dim value As String = Nothing
        If (Not (node Is Nothing)) Then
            Dim child As XmlNode = node.SelectSingleNode(name)
            If (Not (child Is Nothing)) Then
                value = child.InnerText
                If (blankIsNull And value.Length < 1) Then
                    value = Nothing
                End If
            End If
        End If
        Return value
    End Function

    Public Function Get_Child_Element_Text_Value(ByVal node As XmlNode, _
                                           ByVal name As String, _
                                           Optional ByVal blankIsNull As Boolean = False) As String
        Dim value As String = Get_Child_Element_Text(node, name, blankIsNull)
        If (Not (value Is Nothing)) Then
            ' Drops everything up to and including the first ": ". For example, "Count: 42" has
            ' the pair at index 5, and Substring(7) returns "42". Text without the pair is
            ' returned unchanged.
            Dim i As Integer = value.IndexOf(": ")
            If (i >= 0) Then
                value = value.Substring(i + 2)
            End If
        End If
        Return value
    End Function


    ''' <summary>
    ''' Get XML child element attribute
    ''' </summary>
    ''' <param name="node">XmlNode, element</param>
    ''' <param name="strChildName">String, name of CHILD element to get value from</param>
    ''' <param name="strAttributeName">String, name of requested attrivute within CHILD</param>
    ''' <returns>String value</returns>
    Public Function Get_Child_Element_Attribute_Value(ByVal node As XmlNode,
                                                      ByVal strChildName As String, _
                                                       ByVal strAttributeName As String) As Object
        ' Typed As Object but holds only a String or Nothing. Returns Nothing when any argument is
        ' Nothing or when the child or its attribute is missing.
        Dim strValue As String = Nothing
        If ((Not (node Is Nothing)) And _
            (Not (strChildName Is Nothing)) And
            (Not (strAttributeName Is Nothing))) Then
            Dim child As XmlNode = node.SelectSingleNode(strChildName)
            If (Not (child Is Nothing)) Then
                Dim attr As XmlNode = child.Attributes.GetNamedItem(strAttributeName)
                If (Not (attr Is Nothing)) Then
                    strValue = attr.InnerText
                    ' BUG FIX - the strings type="Double: fixed point" and type="DataSize: byte" 
                    ' cause problems when parsing with ("LengthInBytes: 45203345" OK) 
                    ' must remove anything before colon AND ": "
                    Dim nIndex As Integer = strValue.IndexOf(": ")
                    If (nIndex >= 0) Then
                        strValue = strValue.Substring(nIndex + 2)
                    End If
                End If
            End If
        End If
        Return strValue
    End Function

    Public Function Get_Element_Attribute( _
              ByVal node As XmlNode, _
              ByVal strName As String) As Object
        ' Get element attribute by NAME

        Dim strValue As String = Nothing
        ' Attributes is read without a check, so node must be a non-Nothing element. A missing
        ' attribute gives Nothing.
        Dim attr As XmlNode = node.Attributes.GetNamedItem(strName)
        If (Not (attr Is Nothing)) Then
            strValue = attr.InnerText
        End If
        Return strValue

    End Function

    Public Function Get_Element_Attribute_Value( _
              ByVal node As XmlNode, _
              ByVal strName As String) As Object
        ' Get element attribute by NAME

        ' BUG FIX - the strings type="Double: fixed point" and type="DataSize: byte" 
        ' cause problems when parsing with ("LengthInBytes: 45203345" OK) 
        ' must remove anything before colon AND ": "
        Dim strValue As String = CStr(Get_Element_Attribute(node, strName))
        If (Not (strValue Is Nothing)) Then
            ' Only the first ": " counts, so "Type: kind: sub" becomes "kind: sub".
            Dim nIndex As Integer = strValue.IndexOf(": ")
            If (nIndex >= 0) Then
                strValue = strValue.Substring(nIndex + 2)
            End If
        End If
        Return strValue
    End Function

    ''' <summary>
    ''' Get ELEMENT ATTRIBUTE as integer value
    ''' </summary>
    Public Function Get_Element_Attribute_Integer(ByVal node As XmlNode, _
                                                  ByVal name As String, _
                                                  ByRef result As Integer) As Boolean
        ' Returns False when the attribute is missing or does not parse. In that case result is
        ' left untouched, so callers can preset a default in it.
        Dim strValue As String = CStr(Get_Element_Attribute_Value(node, name))
        Return Parse_Integer(strValue, result)
    End Function

    Public Function Get_Child_Element_Integer(ByVal node As XmlNode, _
                                              ByVal name As String, _
                                              ByRef result As Integer) As Boolean
        ' Parses the raw text, not the label-stripped form, so a value like "Count: 42" fails
        ' here.
        Dim strValue As String = Get_Child_Element_Text(node, name)
        Return Parse_Integer(strValue, result)
    End Function

    Public Function Get_Child_Element_Long(ByVal node As XmlNode, _
                                           ByVal name As String, _
                                           ByRef result As Long) As Boolean
        Dim strValue As String = Get_Child_Element_Text(node, name)
        Return Parse_Long(strValue, result)
    End Function
    Public Function Get_Child_Element_Double(ByVal node As XmlNode, _
                                            ByVal name As String, _
                                            ByRef result As Double) As Boolean
        Dim strValue As String = Get_Child_Element_Text(node, name)
        Return Parse_Double(strValue, result)
    End Function
    Public Function Get_Child_Element_Boolean(ByVal node As XmlNode, _
                                                ByVal name As String, _
                                                ByRef result As Boolean) As Boolean
        Dim strValue As String = Get_Child_Element_Text(node, name)
        Return Parse_Boolean(strValue, result)
    End Function

    Public Function Parse_Integer(ByVal strValue As String, _
                                    ByRef result As Integer, _
                                    Optional ByVal fmtLocale As NumberFormatInfo = Nothing) As Boolean
        Dim done As Boolean = False
        ' A Nothing input returns False without parsing. result is written only on success, so
        ' after a False it keeps whatever the caller stored in it. fmtLocale falls back to en-US
        ' when omitted.
        If (Not (strValue Is Nothing)) Then
            Dim tempResult As Integer = -1
            If (fmtLocale Is Nothing) Then
                fmtLocale = fmtEnUs
            End If
            ' Under en-US, "1,234" gives 1234, while "3000000000" exceeds the Integer range and
            ' returns False.
            done = Integer.TryParse(strValue, _
                                    fmtStyle, _
                                    fmtLocale, _
                                    tempResult)

            If (done) Then
                result = tempResult
            End If
        End If
        Return done
    End Function

    Public Function Parse_Long(ByVal strValue As String, _
                                ByRef result As Long, _
                                Optional ByVal fmtLocale As NumberFormatInfo = Nothing) As Boolean
        Dim done As Boolean = False
        If (Not (strValue Is Nothing)) Then
            Dim tempResult As Long = -1
            If (fmtLocale Is Nothing) Then
                fmtLocale = fmtEnUs
            End If
            ' Same rules as Parse_Integer over the 64-bit range, so "3000000000" succeeds here.
            done = Long.TryParse(strValue, _
                                    fmtStyle, _
                                    fmtLocale, _
                                    tempResult)
            If (done) Then
                result = tempResult
            End If
        End If
        Return done
    End Function

    Public Function Parse_Double(ByVal strValue As String, _
                                ByRef result As Double, _
                                Optional ByVal fmtLocale As NumberFormatInfo = Nothing) As Boolean
        Dim done As Boolean = False
        If (Not (strValue Is Nothing)) Then
            Dim tempResult As Double = -1
            If (fmtLocale Is Nothing) Then
                fmtLocale = fmtEnUs
            End If
            ' Both the exponent and the decimal point are allowed, so "1.5e3" gives 1500.
            done = Double.TryParse(strValue, _
                                    fmtStyle, _
                                    fmtLocale, _
                                    tempResult)
            If (done) Then
                result = tempResult
            End If
        End If
        Return done
    End Function

    Public Function Parse_Boolean(ByVal strValue As String, _
                                  ByRef result As Boolean) As Boolean
        Dim done As Boolean = False
        If (Not (strValue Is Nothing)) Then
            Dim tempResult As Boolean = False
            ' Accepts only "True" or "False", in any letter case and with surrounding spaces.
            ' Values such as "1" or "yes" return False and leave result unchanged.
            done = Boolean.TryParse(strValue, _
                                    tempResult)
            If (done) Then
                result = tempResult
            End If
        End If
        Return done
    End Function
#Region "Archived Functions"

    ' PROCESS - get URL for latest XML file (1hr delay between checks) you need to login
    '           check BACKUP folder for XML
    '           found in folder - load it, return it
    '           not found - get from web, save in folder, load, return it

    ' this function checks with the update server for the latest XML file to download
    Public Function GetLatestXML( _
                                    ByVal strCurrentXmlFilename As String, _
                                    ByVal strUpdateURL As String) As XmlDocument
        ' Always returns what Load_XML gives for strCurrentXmlFilename, so a skipped or failed
        ' check still yields the existing file, or Nothing.
        Dim xmlDoc As XmlDocument = Nothing
        ' Nothing here means the hourly check was skipped or the request failed. Either way, the
        ' code goes straight to loading the current file.
        Dim strLatestXML As String = GetLatestXmlURL(strUpdateURL)
        Dim strLatestFilename As String = Nothing

        If (Not (strLatestXML Is Nothing)) Then
            strLatestXML = strLatestXML.Trim()
            Dim nLastSlash As Integer = strLatestXML.LastIndexOf("/"c)
            ' A slash at index 0 counts as no slash, so the whole string is kept and then fails
            ' the invalid-character test below. For example, "files/list.xml" yields "list.xml".
            If (nLastSlash > 0) Then
                strLatestFilename = strLatestXML.Substring(nLastSlash + 1)
            Else
                strLatestFilename = strLatestXML
            End If
            ' An empty name, or one containing characters that are not allowed in file names,
            ' discards the server's answer.
            If ((strLatestFilename.Length < 1) Or _
                (strLatestFilename.IndexOfAny(Path.GetInvalidFileNameChars()) >= 0)) Then
                strLatestFilename = Nothing
            End If
        End If

        If Not (strLatestFilename Is Nothing) Then
            ' check for file existing in BACKUP folder
            Dim strBackupFilename As String = Path.Combine(strXmlBackupDir, strLatestFilename)
            ' A file already in the backup folder counts as downloaded: nothing is fetched, and
            ' the current file is not replaced.
            If (File.Exists(strBackupFilename) = False) Then
                ' The server's reply is used as the URL of the file itself, fetched with the
                ' default 10-second timeout.
                Dim html = GetPageHTML(strLatestXML)
                If Not (html Is Nothing) Then
                    Dim writer As StreamWriter = New StreamWriter(strBackupFilename)
                    If ((Not (writer Is Nothing))) Then
                        writer.Write(html)
                        writer.Close()

                        ' copy latest file to CURRENT filename 
                        File.Copy(strBackupFilename, strCurrentXmlFilename, True)

                    End If
                End If
            End If

        End If

        ' load CURRENT filename
        xmlDoc = Load_XML(strCurrentXmlFilename)

        Return xmlDoc

    End Function

    ' this function checks with the update server for the latest XML file to download
    Private Function GetLatestXmlURL(ByVal strUpdateURL As String) As String

        ' only check every hour
        Dim nowDate As DateTime = DateTime.Now()
        Dim strLatestXmlURL As String = Nothing
        ' Example: a call 30 minutes after the last check gives 1800 seconds, which is under 3600,
        ' so Nothing is returned without a request. The time is recorded before the request, so a
        ' failed request also waits an hour before the next try.
        If nowDate.Subtract(lastUpdateCheck).TotalSeconds >= nXmlUpdateInterval Then
            lastUpdateCheck = nowDate
            ' Uses a 5-second timeout instead of the default 10.
            strLatestXmlURL = GetPageHTML(strUpdateURL, 5)
        End If
        Return strLatestXmlURL

    End Function
#End Region

    ''' <summary>
    ''' Download content of given URL
    ''' </summary>
    ''' <param name="URL">String of given URL</param>
    ''' <returns> String of URL content </returns>
    Public Function GetPageHTML(ByVal URL As String, _
                                Optional ByVal TimeoutSeconds As Integer = 10) _
                                As String
        Dim strResource As String = Nothing
        Try
            Dim request As WebRequest = WebRequest.Create(URL)
            ' Timeout is in milliseconds, so the default of 10 seconds becomes 10000.
            request.Timeout = TimeoutSeconds * 1000
            Using response As WebResponse = request.GetResponse()
                Dim stream As Stream = response.GetResponseStream()

                ' The body is decoded as UTF-8 whatever character set the server reports.
                Dim enc As Encoding = Encoding.GetEncoding("utf-8")
                Using reader As StreamReader = New StreamReader(stream, enc)
                    strResource = reader.ReadToEnd()
                End Using

                If (Not response Is Nothing) Then
                    ' Closes the response for next use.
                    response.Close()
                End If
            End Using
        Catch ex As Exception
            ' Any failure returns Nothing instead of throwing, whether a malformed URL, a timeout
            ' or an HTTP error status, which GetResponse raises as an exception.
            strResource = Nothing
        End Try

        Return strResource

    End Function

    ''' <summary>
    ''' Escaping &lt; and &gt; makes the browser show the markup as text, and the PRE element keeps
    ''' its line breaks and indentation. All exceptions, including one from a Nothing strXML, are
    ''' swallowed.
    ''' </summary>
    Public Sub SetWebBrowserXML(ByVal wbViewer As WebBrowser, _
                                ByVal strXML As String)
        Dim cdat As String = Nothing
        Try
            ' make sure angle brackets don't show up as HTML formatting
            cdat = strXML.Replace("<", "&lt;")
            cdat = cdat.Replace(">", "&gt;")

            ' Loads an empty page first, so there is a document to write into.
            wbViewer.Navigate("about:blank")
            If wbViewer.Document Is Nothing Then
                ' Mono's WebBrowser has no Document: the same page goes in through DocumentText.
                wbViewer.DocumentText = String.Format("<HTML>{0}<BODY>{0}<PRE>{0}{1}{0}</PRE>{0}</BODY>{0}</HTML>{0}", Environment.NewLine, cdat)
                Return
            End If
            ' Written in three parts that together form the same markup as the DocumentText branch
            ' above.
            wbViewer.Document.Write(String.Format("<HTML>{0}<BODY>{0}<PRE>{0}", Environment.NewLine))
            wbViewer.Document.Write(cdat)
            wbViewer.Document.Write(String.Format("{0}</PRE>{0}</BODY>{0}</HTML>{0}", Environment.NewLine))
        Catch ex As Exception

        End Try
    End Sub

End Module
