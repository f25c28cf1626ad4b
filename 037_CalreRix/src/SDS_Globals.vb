Option Strict Off
Option Explicit On

''' <summary>
''' Holds process-wide state and constants for the plugin: a settings dictionary keyed by the
''' ASPENKey string constants, two feature flags, the hardware and customer datasets, the plugin
''' handle and the list of opened projects. Because this is a Module, every member is shared, so all
''' callers read and write the same single instance of each dataset and collection. The enums supply
''' numeric codes for tree node types, tabs, disk connectivity, port modes and speeds, PCI card
''' kinds and default controller options. ASPEN_Settings is read through the key constants, and
''' ASPEN_ErrWarn ties one warning or error to the object it concerns.
''' </summary>
Public Module SDS_Globals

    ' =======================================================
    ' Global Variables for SDS plugin
    ' =======================================================

    Public ASPEN_Settings As New Dictionary(Of String, Object)
    ''' <summary>
    ''' Both flags start False and this module never changes them, so any code reading them before
    ''' they are set sees neither feature enabled.
    ''' </summary>
    Public Feature_Advanced As Boolean = False
    Public Feature_Lite As Boolean = False

    ' HardwareDS holds data for datasheets and A&PEN outputs.
    Public WithEvents HardwareDS As New CalreRix.HardwareDataSet
    ''' <summary>
    ''' Both datasets are created when the module is first touched and live for the whole process;
    ''' WithEvents lets handlers in this module attach to their events with Handles clauses.
    ''' </summary>
    Public WithEvents CustomerDS As New CalreRix.CustomerDataSet

    ''' <summary>
    ''' Declared without New, so it is Nothing until assigned, and any use before that throws a
    ''' NullReferenceException.
    ''' </summary>
    Public myPlugin As com.galdalor.pelnevan.synergy.pluginAPI.SynergyPlugin
    ''' <summary>
    ''' An untyped ArrayList, so entries come back as Object and need a cast; it starts empty and
    ''' duplicates are not rejected here.
    ''' </summary>
    Public arrOpenedProject As New ArrayList
    ''' <summary>
    ''' A Long that defaults to 0 until written.
    ''' </summary>
    Public addTreeLoadMilliSec As Long

    ''' <summary>
    ''' Populate is 0, so an OpenMode variable that is never assigned behaves as Populate.
    ''' </summary>
    Enum OpenMode
        Populate = 0
        AddItem = 1
        DoNothing = 2
    End Enum

    ' .NET plugin menu setting keys
    Public Const ASPENKey_PartnerVersion As String = "PartnerVersion"
    ''' <summary>
    ''' Settings are looked up by these string values, not by the constant names, and Dictionary
    ''' keys compare case-sensitively by default, so a setting stored as
    ''' "optionautosizevolumecontainer" would not be found.
    ''' </summary>
    Public Const ASPENKey_OptionAutoSizeVolumeContainer As String = "OptionAutoSizeVolumeContainer"
    Public Const ASPENKey_OptionApplyDefaultContainerNames As String = "OptionApplyDefaultContainerNames"
    Public Const ASPENKey_OptionShowEOAPlatforms As String = "OptionShowEOAPlatforms"

    ' .NET plugin custom setting keys
    Public Const ASPENKey_PrefixController As String = "PrefixController"
    Public Const ASPENKey_PrefixAggregate As String = "PrefixAggregate"
    Public Const ASPENKey_PrefixVolume As String = "PrefixVolume"
    Public Const ASPENKey_PrefixQtree As String = "PrefixQtree"
    Public Const ASPENKey_PrefixLUN As String = "PrefixLUN"
    Public Const ASPENKey_PrefixHBA As String = "PrefixHBA"

    Public Const ASPENKey_EngineerName As String = "EngineerName"
    Public Const ASPENKey_EngineerEmail As String = "EngineerEmail"
    Public Const ASPENKey_EngineerPhone As String = "EngineerPhone"
    Public Const ASPENKey_WarningAggregateCapacity As String = "WarningAggregateCapacity"
    Public Const ASPENKey_DefaultSpaceForLUNChanges As String = "DefaultSpaceForLUNChanges"
    Public Const ASPENKey_DefaultSnapReserveSyncMirrorAggregate As String = "DefaultSnapReserveSyncMirrorAggregate"
    Public Const ASPENKey_DefaultSnapReserveVolume As String = "DefaultSnapReserveVolume"
    Public Const ASPENKey_DefaultSnapReserveAggr As String = "DefaultSnapReserveAggr"
    Public Const ASPENKey_OutputPath As String = "OutputPath"
    ''' <summary>
    ''' The identifier begins in lower case but the key it holds is "DefaultOutputLanguage", so
    ''' lookups depend on the string value only.
    ''' </summary>
    Public Const ASPENKey_defaultOutputLanguage As String = "DefaultOutputLanguage"

    ' Limits
    Public Const MaxDisksAllowedForFMC As Integer = 504


    ' Options manage embedded data in filers.
    Public Const ASPENKey_OptionAutoIncreaseShelfRU As String = "OptionAutoIncreaseShelfRU"
    ''' <summary>
    ''' Values in ASPEN_Settings are typed as Object, so numeric options such as an offset or
    ''' interval must be converted by the caller.
    ''' </summary>
    Public Const ASPENKey_OptionCabinetStartOffset As String = "OptionCabinetStartOffset"
    Public Const ASPENKey_OptionAutoSaveProjectIntervals As String = "OptionAutoSaveProjectIntervals"
    Public Const ASPENKey_OptionSnapMirrorPostfix As String = "OptionSnapMirrorPostfix"
    Public Const ASPENKey_OptionSnapVaultPostfix As String = "OptionSnapVaultPostfix"
    Public Const ASPENKey_OptionSortCLIOutput As String = "OptionSortCLIOutput"
    Public Const ASPENKey_OptionSortWordOutput As String = "OptionSortWordOutput"

    ''' <summary>
    ''' Reading a key that was never added through the Dictionary indexer throws
    ''' KeyNotFoundException, so callers should check the key or use TryGetValue.
    ''' </summary>
    Public Const ASPENKey_SDSProjectMigrated As String = "SDSProjectMigrated"
    Public Const ASPENKey_DeleteCIFSDefaultHomeShare As String = "DeleteCIFSDefaultHomeShare"
    '========================================================
    ' tab in Project
    '========================================================
    Public Enum TabName
        ''' <summary>
        ''' These numbers are separate from the TabName_ string constants below;
        ''' TabName.DiskShelves.ToString() gives "DiskShelves", while TabName_DiskShelves is "Disk
        ''' Shelves" with a space, so the two cannot be swapped directly.
        ''' </summary>
        ProjectDetails = 0
        Controllers = 1
        DiskShelves = 2
        DiskShelvesLite = 3
        DiskShelves_v3 = 4
        DiskAllocation = 5
        Aggregates = 6
        Flexvols = 7
        Qtrees = 8
        LUNs = 9
        Hosts = 10
        iGroups = 11
        NetworkInterfaces = 12
        CIFS = 13
        NFS = 14
        Options = 15
        SnapMirror = 16
        Multistore = 17
        FCSwitches = 18
        Zoning = 19
        Assessment = 20
    End Enum


    Public Const SNAPDRIVE_VERSION5 As String = "SnapDrive for Windows 5"
    Public Const SNAPDRIVE_VERSION6 As String = "SnapDrive for Windows 6"

    Public Const VolSpaceGuarantee_Volume As String = "volume"
    Public Const VolSpaceGuarantee_None As String = "none"

    Public Const LUN_Preset_SnapDriveWindows As String = "SDW"
    Public Const LUN_Preset_SnapDriveWindowsClustered As String = "SDW_Cluster"
    Public Const LUN_Preset_SnapDriveUnix As String = "SDU"
    Public Const LUN_Preset_iGroup As String = "iGroup"
    ''' <summary>
    ''' The strings are independent of the TabName enum; TabName_iGroup is "iGroup" while
    ''' TabName.iGroups.ToString() is "iGroups".
    ''' </summary>
    Public Const TabName_Controllers As String = "Controllers"
    Public Const TabName_DiskShelves As String = "Disk Shelves"
    Public Const TabName_Disk As String = "Disks"
    Public Const TabName_Flexvol As String = "Flexvols"
    Public Const TabName_Qtree As String = "Qtrees"
    Public Const TabName_LUN As String = "LUNs"
    Public Const TabName_SnapMirror As String = "SnapMirror"
    Public Const TabName_iGroup As String = "iGroup"
    Public Const TabName_Host As String = "Hosts"
    Public Const TabName_CIFS As String = "CIFS"
    Public Const TabName_NFS As String = "NFS"
    Public Const TabName_Options As String = "Options"
    Public Const TabName_Multistore As String = "Multistore"
    Public Const TabName_Switches As String = "Switches"


    '========================================================
    ' Enum's
    '========================================================

    'Location: SDSProjects --> CoreDesign --> DiskAllocation
    Public Enum NodeType
        'CORE DESIGN
        Cluster = 1
        ''' <summary>
        ''' Values are grouped in ranges per category and are not contiguous; no member is 0, so an
        ''' unassigned NodeType field, such as ObjectType in a new ASPEN_ErrWarn, matches no member.
        ''' </summary>
        Controller = 2
        Aggregate = 3
        FlexVolume = 4
        Qtree = 5
        LUN = 6
        TradVolume = 7

        vFiler = 50             'Multistore.

        'DISK SHELVES
        Shelf = 201
        ''' <summary>
        ''' DiskLoop is 200 but is declared after Shelf at 201, so declaration order does not follow
        ''' numeric order.
        ''' </summary>
        DiskLoop = 200
        ShelfStack = 206

        'PORTS
        FCPort_Initiator = 202
        FCPort_Target = 203
        FCLoop = 204
        FCPort = 205
        EthPort = 300
        IPSpace = 301
        VIF = 302
        VLANTagged = 303
        RLMPort = 304

        VIF_Single = 351
        VIF_Multi = 352
        VIF_LACP = 353
        FCVIPort = 361

        'Assessment
        Host = 400
        HBA = 401
        iGroup = 410
        iGroupMember = 411
        CIFSShare = 450
        CIFSACL = 451

        Switch = 500
        SwitchPort = 501
        SwitchModule = 502
        Zone = 600
        ZoneSet = 601
        VSAN = 602
        ZoneMember = 603

        Application = 700

        'Project
        Customer = 101
        Project = 102

        Other = 999

    End Enum
    ' The types a switch port takes when it is cabled to a controller's own FC port (DataSet_Fixes).
    Public Enum ItemTypeConstants
        Filer = NodeType.FCPort_Initiator
        OntapSystem = NodeType.FCPort_Target
        Controller = NodeType.FCPort
    End Enum

    ''' <summary>
    ''' Starts at 1, so the default value 0 of an unassigned variable is not a named connectivity
    ''' type.
    ''' </summary>
    Public Enum DiskConnectivityType
        ATA = 1
        FC = 2
        SAS = 3
    End Enum

    Public Enum PortMode
        ''' <summary>
        ''' Initiator is 0, so an unassigned PortMode reads as Initiator.
        ''' </summary>
        Initiator = 0
        Target = 1
    End Enum

    Public Enum PCICardType
        EthernetCard = 0
        FibreChannelCard = 1
        NVRAMCard = 2
        OtherCard = 3
        ''' <summary>
        ''' ClusterCard and SASAdapterCard come after OtherCard in value, so a range check such as
        ''' "value &lt;= OtherCard" would leave them out.
        ''' </summary>
        ClusterCard = 4
        SASAdapterCard = 5
    End Enum


    Public Enum FCPortType
        ''' <summary>
        ''' Each nonzero member is a distinct power of two, so values can be OR-ed together, for
        ''' example F_Port Or FL_Port gives 5; Auto is 0 and adds no bit.
        ''' </summary>
        F_Port = 1
        N_Port = 2
        FL_Port = 4
        NL_Port = 8
        E_Port = 16
        EX_Port = 32
        TE_Port = 64
        G_Port = 128
        L_Port = 256
        U_Port = 512
        Auto = 0
    End Enum

    Public Enum FCPortSpeed
        ''' <summary>
        ''' Most members equal their gigabit figure, but Speed_10Gb is 128 and Auto is 1024, so
        ''' CInt(Speed_10Gb) gives 128, not 10.
        ''' </summary>
        Auto = 1024
        Speed_1Gb = 1
        Speed_2Gb = 2
        Speed_4Gb = 4
        Speed_8Gb = 8
        Speed_10Gb = 128
    End Enum

    '========================================================
    ' Structure
    '========================================================

    ' TROUBLESHOOTING - Models to store data results.
    Public Structure ASPEN_ErrWarn
        ''' <summary>
        ''' As a Structure this is a value type, so adding it to a collection or passing it ByVal
        ''' copies it, and changes to the copy do not reach the original.
        ''' </summary>
        Dim Description As String    'description of the warning/error.
        Dim ObjectType As NodeType   'type of obejct warning applies to.
        Dim ObjectID As Long         'DB ID number of the Object.
        Dim ObjectName As String    'name of the Object
        Dim ObjectController As String      'controller name
    End Structure


    Public Enum DefaultOptions
        ''' <summary>
        ''' Members have no explicit values, so they number from 0 in declaration order; adding one
        ''' in the middle shifts the number of every member after it, which matters wherever these
        ''' values are stored as integers.
        ''' </summary>
        autosupport_enable
        autosupport_from
        autosupport_mailhost
        autosupport_minimal_subject_id
        autosupport_partner_to
        autosupport_support_enable
        autosupport_support_proxy
        autosupport_support_to
        autosupport_support_transport
        cifs_audit_enable
        cifs_home__dir__namestyle
        cifs_home__dirs__public__for__admin
        cifs_max__mpx
        cifs_netbios__aliases
        cifs_nfs__root__ignore__acl
        cifs_per__client__stats_enable
        cifs_perm__check__ro__del__ok
        cifs_show__dotfiles
        cifs_show__snapshot
        cifs_shutdown__msg__level
        cifs_snapshot__file__folding_enable
        disk_auto__assign
        dns_cache_enable
        dns_domainname
        dns_enable
        fcp_enable
        flexcache_enable
        fpolicy_enable
        ip_v6_enable
        iscsi_enable
        nfs_export_allow__provisional__access
        nfs_export_auto___update
        nfs_hide__snapshot
        nfs_per__client__stats_enable
        nfs_tcp_enable
        nfs_tcp_recvwindowsize
        nfs_udp_enable
        nfs_udp_xfersize
        nfs_v3_enable
        nfs_v4_acl_enable
        nfs_v4_enable
        nfs_v4_id_domain
        nfs_v4_read__delegation
        nfs_v4_write__delegation
        nis_domainname
        nis_enable
        nis_servers
        raid_background__disk__fw__update_enable
        raid_disk_copy_auto_enable
        raid_media__scrub_enable
        raid_media__scrub_rate
        raid_media__scrub_spares_enable
        raid_min__spare__count
        raid_mirror__read__plex__pref
        raid_reconstruct_perf__impact
        raid_reconstruct_wafliron_enable
        raid_resync_perf__impact
        raid_scrub_duration
        raid_scrub_enable
        raid_scrub_perf__impact
        raid_scrub_schedule
        raid_timeout
        replication_throttle_enable
        replication_throttle_incoming_max__kbs
        replication_throttle_outgoing_max__kbs
        rsh_enable
        snapmirror_enable
        snapmirror_log_enable
        snapvault_enable
        snmp_access
        snmp_enable
        ssh_access
        telnet_access
        telnet_distinct_enable
        telnet_enable
        timed_enable
        timed_log
        timed_max__skew
        timed_min__skew
        timed_proto
        timed_sched
        timed_servers
        timed_window
        trusted_hosts
        wafl_default__nt__user
        wafl_default__qtree__mode
        wafl_default__security__style
        wafl_default__unix__user
        wafl_maxdirsize
        wafl_nt__admin__priv__map__to__root
        wafl_root__only__chown
        wafl_wcc__minutes__valid
    End Enum


End Module
