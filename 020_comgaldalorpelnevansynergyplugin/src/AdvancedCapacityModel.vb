Imports System.Xml

''' <summary>Kinds of disk drive the workbench keeps in separate pools.</summary>
Public Enum DriveType
    Unknown
    FibreChannel
    SAS
    SATA
End Enum

''' <summary>Kinds of storage container the workbench provisions.</summary>
Public Enum ContainerType
    TraditionalVol
    Aggregate
    FlexVol
    LUN
    MetaLUN
End Enum

Public Enum RAIDType
    RAID_4
    RAID_DP
End Enum

''' <summary>Drive counts by role: total, unallocated (hot spares), data, parity and dual parity.</summary>
Public Class DriveTotals
    Public nTotal As Integer
    Public nUnallocated As Integer
    Public nData As Integer
    Public nParity As Integer
    Public nDualParity As Integer

    Public Sub New()
    End Sub

    Public Sub New(ByVal dt As DriveTotals)
        Add(dt)
    End Sub

    Public Sub Add(ByVal dt As DriveTotals)
        nTotal += dt.nTotal
        nUnallocated += dt.nUnallocated
        nData += dt.nData
        nParity += dt.nParity
        nDualParity += dt.nDualParity
    End Sub
End Class

''' <summary>A quantity of one catalogue drive, in the platform's pool or in a container.</summary>
Public Class DriveInfo
    Public xmlDrive As XmlNode
    Public dtTotals As New DriveTotals
    Public bInContainer As Boolean

    Public Sub New(ByVal bInContainer As Boolean)
        Me.bInContainer = bInContainer
    End Sub

    ' The container dialog enables its allocate buttons only for list texts holding a tab.
    Public Overrides Function ToString() As String
        Return String.Format("{0}{1}{2}", dtTotals.nTotal, vbTab, com.galdalor.pelnevan.synergy.common.modXmlUtil.Get_Child_Element_Text(xmlDrive, "text", False))
    End Function
End Class

''' <summary>A traditional vol, aggregate, FlexVol, LUN or MetaLUN with its drives and children.</summary>
Public Class ProvisioningContainer
    Public nType As ContainerType
    Public strName As String
    Public strContents As String
    Public nRAID As RAIDType
    Public arrFCDrives As New ArrayList
    Public arrSASDrives As New ArrayList
    Public arrSATADrives As New ArrayList
    Public arrChildren As New ArrayList

    ' A container's tree node carries the container as its Tag; the tree's right-click matches
    ' that Tag against node keys such as "nodeAggregate".
    Public Shared Operator =(ByVal pc As ProvisioningContainer, ByVal strKey As String) As Boolean
        Return strKey = "node" & pc.nType.ToString()
    End Operator

    Public Shared Operator <>(ByVal pc As ProvisioningContainer, ByVal strKey As String) As Boolean
        Return Not pc = strKey
    End Operator
End Class

''' <summary>The workbench: one platform, its drive pools and its containers.</summary>
Public Class AdvancedCapacityData
    Public xmlVendor As XmlNode
    Public xmlOS As XmlNode
    Public xmlPlatform As XmlNode
    Public arrFCDrives As New ArrayList
    Public arrSASDrives As New ArrayList
    Public arrSATADrives As New ArrayList
    Public arrTradVols As New ArrayList
    Public arrAggregates As New ArrayList
    Public arrLUNs As New ArrayList
    Public arrMetaLUNs As New ArrayList

    Public ReadOnly Property arrAllDriveLists() As ArrayList()
        Get
            Return New ArrayList() {arrFCDrives, arrSASDrives, arrSATADrives}
        End Get
    End Property
End Class

''' <summary>A combo box entry showing a text and carrying the object it stands for.</summary>
Public Class ComboBoxDataItem
    Public ReadOnly Text As String
    Public ReadOnly Data As Object

    Public Sub New(ByVal text As String, ByVal data As Object)
        Me.Text = text
        Me.Data = data
    End Sub

    Public Overrides Function ToString() As String
        Return Text
    End Function
End Class
