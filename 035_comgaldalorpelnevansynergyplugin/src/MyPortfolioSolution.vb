' A solution keeps each field listed in FIELDS as a data child of its hidden MetaData container.
' Each child is labelled "Label: value" and holds the raw text, and every typed property reads or
' writes it through getField and setField. Dates are stored as Date.ToBinary text and DevData as
' Boolean text. Saving writes each field, URL-encoded, as a property of the Solution element.
' Loading decodes these properties and sets them back, so the MetaData children, which are marked
' not to persist, are rebuilt from them. The constructor must create every field child before any
' setter runs, because setField expects the child to exist.
Imports System.Web
Imports System.Xml
Imports com.galdalor.pelnevan.synergy.common

''' <summary>
''' A customer solution. Its fields are written as properties of the Solution element and kept
''' in memory as "Field: value" children of its MetaData container, which is not written itself.
''' </summary>
Public Class MyPortfolioSolution
    Inherits MyPortfolioDataContainer

    Friend Const XML_TAG_NAME As String = "Solution"

    ''' <summary>
    ''' Element name written to XML and the label shown for each field, in display order.
    ''' </summary>
    Private Shared ReadOnly FIELDS As String(,) = { _
        {"SolutionID", "Solution ID"}, {"CopiedFromSolutionID", "Copied From Solution ID"}, _
        {"ActivationID", "Activation ID"}, {"FrameworkVersion", "Framework Version"}, _
        {"CreatedBy", "Created By"}, {"CreatedByFullName", "Created By Full Name"}, _
        {"CreatedDate", "Created Date"}, {"CustomerName", "Customer Name"}, _
        {"OpportunityID", "Opportunity ID"}, {"SolutionState", "Solution State"}, _
        {"PublishedBy", "Published By"}, {"PublishedByFullName", "Published By Full Name"}, _
        {"PublisherEmail", "Publisher Email"}, {"PublishedDate", "Published Date"}, _
        {"DevData", "Dev Data"}}

    ''' <summary>
    ''' Created in the constructor and never replaced, so getField and setField use it without a
    ''' check.
    ''' </summary>
    Private mpnMetaData As MyPortfolioDataContainer

    Public Sub New(ByVal nodeParent As MyPortfolioNode)
        MyBase.New(nodeParent, XML_TAG_NAME, SynergyImages.MyPortfolioImage.TriangleBlue)
        mpnMetaData = New MyPortfolioDataContainer(Me, "MetaData", SynergyImages.MyPortfolioImage.Database)
        mpnMetaData.Label = "Metadata"
        mpnMetaData.HideNode = True
        mpnMetaData.Persist = False
        ' Each field's child is created before setField runs for it, since setField looks the
        ' child up by type and then sets its Label; every field starts as an empty string.
        For i As Integer = 0 To FIELDS.GetUpperBound(0)
            Dim mpsd As New MyPortfolioSolutionData(mpnMetaData)
            mpsd.NodeType = FIELDS(i, 0)
            mpsd.ImageIndex = SynergyImages.MyPortfolioImage.Database
            mpsd.SelectedImageIndex = mpsd.ImageIndex
            setField(FIELDS(i, 0), String.Empty)
        Next
        ' These defaults replace the empty start text that the date and DevData getters could not
        ' parse. Nothing as a Date is Date.MinValue, stored as ToBinary text "0" with an empty
        ' shown value, so Published is False for a new solution; DevData becomes "False".
        SolutionState = "Working"
        CreatedDate = Nothing
        PublishedDate = Nothing
        DevData = False
    End Sub

    Public ReadOnly Property MetaData() As MyPortfolioNode
        Get
            Return mpnMetaData
        End Get
    End Property

    Private Function getField(ByVal strField As String) As String
        Return CStr(mpnMetaData.GetChildNodeData(strField))
    End Function

    Private Sub setField(ByVal strField As String, ByVal strValue As String, Optional ByVal strDisplay As String = Nothing)
        ' The child is found by its node type; the loop then looks up the display label for
        ' strField. For example, setField("CustomerName", "X1") gives Label "Customer Name: X1"
        ' and TextData "X1".
        Dim mpn As MyPortfolioNode = mpnMetaData.FindChildNodeByType(strField)
        For i As Integer = 0 To FIELDS.GetUpperBound(0)
            If FIELDS(i, 0) = strField Then
                ' strDisplay, when given, replaces only the shown value; the stored TextData is
                ' always strValue, so a date label shows the readable date while the data keeps
                ' the binary number.
                mpn.Label = String.Format("{0}: {1}", FIELDS(i, 1), IIf(strDisplay Is Nothing, strValue, strDisplay))
            End If
        Next
        mpn.TextData = strValue
    End Sub

    Private Function getDate(ByVal strField As String) As Date
        ' Long.Parse throws on empty or non-numeric text, which is why the constructor stores a
        ' date in both date fields.
        Return Date.FromBinary(Long.Parse(getField(strField)))
    End Function

    Private Sub setDate(ByVal strField As String, ByVal dtValue As Date)
        ' An unset date (Date.MinValue) stores "0" and shows an empty value, as in "Published
        ' Date: "; any other date shows its ToString form.
        setField(strField, dtValue.ToBinary().ToString(), IIf(dtValue = Nothing, String.Empty, dtValue.ToString()))
    End Sub

    Friend Overrides Function getXmlProperties(Optional ByVal strIndent As String = "") As String
        Dim strProperties As String = MyBase.getXmlProperties(strIndent)
        For i As Integer = 0 To FIELDS.GetUpperBound(0)
            ' Values are URL-encoded, for example a space becomes "+" and "&" becomes "%26";
            ' initFromXML applies UrlDecode, so the text comes back as it was. Dates are written
            ' as their binary number and DevData as "True" or "False".
            strProperties &= getXmlProperty(FIELDS(i, 0), HttpUtility.UrlEncode(getField(FIELDS(i, 0))), strIndent)
        Next
        Return strProperties
    End Function

    Friend Overrides Sub initFromXML(ByVal xmlSourceNode As XmlNode)
        MyBase.initFromXML(xmlSourceNode)
        ' A field missing from the XML gives Nothing and keeps the value the constructor set, so
        ' XML that lacks a field still loads with that field's default.
        If (xmlSourceNode IsNot Nothing) Then
            For i As Integer = 0 To FIELDS.GetUpperBound(0)
                Dim strValue As String = modXmlUtil.Get_Child_Element_Text(xmlSourceNode, FIELDS(i, 0), True)
                If (strValue IsNot Nothing) Then
                    strValue = HttpUtility.UrlDecode(strValue)
                    Select Case FIELDS(i, 0)
                        ' Dates go through setDate so that the label shows the readable date;
                        ' Long.Parse throws if a saved date's decoded text is not a number.
                        Case "CreatedDate", "PublishedDate"
                            setDate(FIELDS(i, 0), Date.FromBinary(Long.Parse(strValue)))
                        Case Else
                            setField(FIELDS(i, 0), strValue)
                    End Select
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Gives the solution a new globally unique ID.
    ''' </summary>
    Public Sub updateSolutionID()
        ' setField also rewrites the label, so the Solution ID label shows the new ID as well.
        SolutionID = MyPortfolioNode.generateUniqueID()
    End Sub

    ''' <summary>
    ''' Forgets who published the solution and when, so a copy counts as not yet published.
    ''' </summary>
    Public Sub clearPublishValues()
        ' The creator, customer and CopiedFromSolutionID fields are kept; clearing PublishedDate
        ' makes Published False again.
        PublishedBy = String.Empty
        PublishedByFullName = String.Empty
        PublisherEmail = String.Empty
        PublishedDate = Nothing
        DevData = False
    End Sub

    ''' <summary>
    ''' Each string property below maps to the FIELDS row of the same name and returns the stored
    ''' text, which is empty unless it has been set or loaded; SolutionState starts as "Working".
    ''' </summary>
    Public Property SolutionID() As String
        Get
            Return getField("SolutionID")
        End Get
        Set(ByVal value As String)
            setField("SolutionID", value)
        End Set
    End Property

    Public Property CopiedFromSolutionID() As String
        Get
            Return getField("CopiedFromSolutionID")
        End Get
        Set(ByVal value As String)
            setField("CopiedFromSolutionID", value)
        End Set
    End Property

    Public Property ActivationID() As String
        Get
            Return getField("ActivationID")
        End Get
        Set(ByVal value As String)
            setField("ActivationID", value)
        End Set
    End Property

    Public Property FrameworkVersion() As String
        Get
            Return getField("FrameworkVersion")
        End Get
        Set(ByVal value As String)
            setField("FrameworkVersion", value)
        End Set
    End Property

    Public Property CreatedBy() As String
        Get
            Return getField("CreatedBy")
        End Get
        Set(ByVal value As String)
            setField("CreatedBy", value)
        End Set
    End Property

    Public Property CreatedByFullName() As String
        Get
            Return getField("CreatedByFullName")
        End Get
        Set(ByVal value As String)
            setField("CreatedByFullName", value)
        End Set
    End Property

    ''' <summary>
    ''' Date.MinValue (Nothing) means no date has been set; the getter returns it as stored.
    ''' </summary>
    Public Property CreatedDate() As Date
        Get
            Return getDate("CreatedDate")
        End Get
        Set(ByVal value As Date)
            setDate("CreatedDate", value)
        End Set
    End Property

    Public Property CustomerName() As String
        Get
            Return getField("CustomerName")
        End Get
        Set(ByVal value As String)
            setField("CustomerName", value)
        End Set
    End Property

    Public Property OpportunityID() As String
        Get
            Return getField("OpportunityID")
        End Get
        Set(ByVal value As String)
            setField("OpportunityID", value)
        End Set
    End Property

    ''' <summary>
    ''' "Working", "As Sold" or "As Built".
    ''' </summary>
    Public Property SolutionState() As String
        Get
            Return getField("SolutionState")
        End Get
        Set(ByVal value As String)
            setField("SolutionState", value)
        End Set
    End Property

    Public Property PublishedBy() As String
        Get
            Return getField("PublishedBy")
        End Get
        Set(ByVal value As String)
            setField("PublishedBy", value)
        End Set
    End Property

    Public Property PublishedByFullName() As String
        Get
            Return getField("PublishedByFullName")
        End Get
        Set(ByVal value As String)
            setField("PublishedByFullName", value)
        End Set
    End Property

    Public Property PublisherEmail() As String
        Get
            Return getField("PublisherEmail")
        End Get
        Set(ByVal value As String)
            setField("PublisherEmail", value)
        End Set
    End Property

    ''' <summary>
    ''' Published depends on this field: any date other than Date.MinValue counts as published.
    ''' </summary>
    Public Property PublishedDate() As Date
        Get
            Return getDate("PublishedDate")
        End Get
        Set(ByVal value As Date)
            setDate("PublishedDate", value)
        End Set
    End Property

    Public Property DevData() As Boolean
        Get
            ' Boolean.Parse accepts the "True" or "False" text that the setter writes.
            Return Boolean.Parse(getField("DevData"))
        End Get
        Set(ByVal value As Boolean)
            setField("DevData", value.ToString())
        End Set
    End Property

    ''' <summary>
    ''' A solution counts as published once it has a publish date.
    ''' </summary>
    Public ReadOnly Property Published() As Boolean
        Get
            ' Date comparison uses ticks only, so a loaded binary 0 of any Kind also counts as
            ' unpublished.
            Return PublishedDate <> Nothing
        End Get
    End Property

    ''' <summary>
    ''' True when any data in the solution forbids the "As Sold" state.
    ''' </summary>
    Public ReadOnly Property DenyAsSold() As Boolean
        Get
            Dim alData As New ArrayList
            ' Collects the data root nodes that findDataRootNodes finds from this solution. The
            ' first whose Specifications deny As Sold returns True; an empty list, or no denial,
            ' gives False.
            MyPortfolioUtil.findDataRootNodes(Me, alData, False)
            For Each mpData As MyPortfolioDataRootNode In alData
                If mpData.Specifications.DenySolutionAsSold Then Return True
            Next
            Return False
        End Get
    End Property

    ''' <summary>
    ''' True when any data in the solution forbids the "As Built" state.
    ''' </summary>
    Public ReadOnly Property DenyAsBuilt() As Boolean
        Get
            Dim alData As New ArrayList
            ' Same search as DenyAsSold, checking DenySolutionAsBuilt instead.
            MyPortfolioUtil.findDataRootNodes(Me, alData, False)
            For Each mpData As MyPortfolioDataRootNode In alData
                If mpData.Specifications.DenySolutionAsBuilt Then Return True
            Next
            Return False
        End Get
    End Property

    ' A solution goes under the root or a folder, never inside another solution (as the menus add it).
    Public Overrides ReadOnly Property isValidParent(ByVal parentNode As MyPortfolioNode) As Boolean
        Get
            ' Even a folder is refused when findContainingSolution finds a solution for it, which
            ' keeps solutions from nesting through folders.
            Return (TypeOf parentNode Is MyPortfolioRoot OrElse TypeOf parentNode Is MyPortfolioFolder) AndAlso MyPortfolioUtil.findContainingSolution(parentNode) Is Nothing
        End Get
    End Property

End Class
