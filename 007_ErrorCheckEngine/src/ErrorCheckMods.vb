Option Explicit On

Module ErrorCheck_iGroups
    ''' <summary>
    ''' Walks every iGroup row in FilerDS and adds at most one row per iGroup to ErrDS.List. FilerDS
    ''' is only read. Each added row holds the iGroup ID, the message, the owning controller's
    ''' hostname, the tab name, the iGroup name and a severity string.
    ''' </summary>
    Friend Sub Check_iGroups(ByVal FilerDS As CalreRix.FilerDataSet, ByRef ErrDS As CalreRix.ErrorList)
        'Checks for errors in igroups
        Dim strHostname As String
        Dim strErrorString As String
        Dim DBHelper As New CalreRix.DBHelper(FilerDS)
        Dim iGroup As CalreRix.FilerDataSet.iGroupRow
        Dim GUITabRef As String

        For Each iGroup In FilerDS.iGroup
            ' The hostname is looked up from the FilerID once per iGroup, so every row added for
            ' that iGroup is grouped under the controller that owns it.
            strHostname = DBHelper.GetHostnamebyFilerID(CStr(iGroup.FilerID))  'Get the hostname for this iGroup
            GUITabRef = "iGroups"

            'Sanity check #1
            'iGroups must have initiators
            If FilerDS.iGroupMember.Select("iGroupID = " & iGroup.iGroupID).Length = 0 Then
                ' An iGroup with no initiators is an Error only when at least one LUN on the same
                ' filer is mapped to it by name; otherwise it is a Warning. Single quotes are
                ' doubled because DataTable.Select parses the filter as an expression with quoted
                ' string literals, so a name a'b becomes 'a''b'.
                If FilerDS.LUN.Select("MappedTo = '" & Replace(iGroup.Name, "'", "''") & "' AND FilerID = " & iGroup.FilerID).Length > 0 Then
                    'Error case
                    strErrorString = "iGroup " & iGroup.Name & " contains no initiators"
                    'Report the error
                    ErrDS.List.AddListRow(iGroup.iGroupID, strErrorString, strHostname, GUITabRef, iGroup.Name, "Error")
                Else
                    'Warning case
                    strErrorString = "iGroup " & iGroup.Name & " contains no initiators"
                    'Report the Warning
                    ErrDS.List.AddListRow(iGroup.iGroupID, strErrorString, strHostname, GUITabRef, iGroup.Name, "Warning")
                End If
            End If

        Next iGroup
    End Sub

End Module


Friend Module ErrorCheck_LUNs
    ''' <summary>
    ''' Runs four independent checks on each LUN, so one LUN can add several rows to ErrDS.List.
    ''' Checks 2 to 4 branch on PresetValue: "SDW", "SDW_Cluster" and "iGroup" are treated
    ''' differently, and any other value gets only the size check and the unmapped check.
    ''' </summary>
    Friend Sub Check_LUNs(ByVal FilerDS As CalreRix.FilerDataSet, ByRef ErrDS As CalreRix.ErrorList)
        'Checks for errors in LUNs
        Dim strHostname As String
        Dim strErrorString As String
        Dim lun As CalreRix.FilerDataSet.LUNRow
        Dim hostRow As CalreRix.FilerDataSet.HostRow
        Dim rowArray() As DataRow
        Dim iGroupArray() As DataRow
        Dim i As Integer
        Dim DBHelper As New CalreRix.DBHelper(FilerDS)
        Dim GUITabRef As String

        For Each lun In FilerDS.LUN
            'Get the hostname for this LUN
            strHostname = DBHelper.GetHostnamebyFilerID(CStr(lun.FilerID))
            GUITabRef = "LUN"
            'Sanity check #1
            'LUNs must have a size greater than 0
            If lun.Size = 0 Then
                'Error case
                strErrorString = "LUN size for " & lun.expFullPath & " is 0 " & lun.Unit
                'Report the error
                ErrDS.List.AddListRow(lun.LUNID, strErrorString, strHostname, GUITabRef, lun.Name, "Error")
            End If
            'Sanity check #2
            'All LUNs must be mapped to either an iGroup or a host (assuming the tool has data for the filer in question)
            If lun.MappedTo = "" Then
                'Error case
                If CalreRix.SDS_Globals.Feature_Advanced Then
                    ' An unmapped LUN is reported only while the Feature_Advanced global flag is
                    ' on, and then as a Warning.
                    strErrorString = "LUN " & lun.expFullPath & " is not mapped to a host or igroup."

                    'Report the Warning
                    ErrDS.List.AddListRow(lun.LUNID, strErrorString, strHostname, GUITabRef, lun.Name, "Warning")
                End If
            Else
                'Check for shared LUNs
                If lun.PresetValue = "SDW" Then
                    'Get rows that match the host in question
                    rowArray = FilerDS.Host.Select("Hostname = '" & Replace(CStr(lun.MappedTo), "'", "''") & "'")
                    'Check that each host in the array has at least one HBA
                    For i = 0 To rowArray.Length - 1
                        ' For an SDW LUN, MappedTo holds a hostname rather than an iGroup name, so
                        ' every Host row with that hostname is checked. If no Host row matches,
                        ' the loop runs zero times and nothing is reported.
                        hostRow = CType(rowArray(i), CalreRix.FilerDataSet.HostRow)
                        ' This row is filed against the host (its HostID, the "Host" tab and its
                        ' hostname), not against the LUN. A host without HBAs is therefore
                        ' reported once for each SDW LUN mapped to it.
                        If FilerDS.HBA.Select("HostID = " & hostRow.HostID).Length = 0 Then
                            'Error case
                            strErrorString = "LUN " & lun.expFullPath & " is mapped to " & hostRow.Hostname & ".  This host has no HBAs defined."
                            'Report the Warning
                            ErrDS.List.AddListRow(hostRow.HostID, strErrorString, hostRow.Hostname, "Host", hostRow.Hostname, "Warning")
                        End If
                    Next i
                ElseIf lun.PresetValue = "iGroup" Then
                    'Get rows that match the iGroup in question
                    iGroupArray = FilerDS.iGroup.Select("Name = '" & Replace(lun.MappedTo, "'", "''") & "' AND FilerID = " & lun.FilerID)
                    ' The lookup needs both the name and the LUN's FilerID to match, so an iGroup
                    ' with the same name on another filer does not satisfy it. This row takes its
                    ' hostname from the LUN's filer row and uses the LUN's full path, not its
                    ' name, as the item.
                    If iGroupArray.Length = 0 Then
                        'Error case
                        strErrorString = "LUN " & lun.expFullPath & " is mapped to a non-existant iGroup (" & lun.MappedTo & ") on this controller."
                        'Report the error
                        ErrDS.List.AddListRow(lun.LUNID, strErrorString, lun.FilerRow.Hostname, "LUN", lun.expFullPath, "Error")
                    End If

                Else
                    'ignore VMedia and RawDisk
                End If
            End If


            'Sanity check #3
            'SDW or QSP and SnapDrive (2k or later) LUNs must have a VMP or DL assigned

            If lun.MountPoint = "" Then
                ' Unmapped LUNs are left to check 2, so an unmapped LUN never gets the missing
                ' drive letter error. Among mapped LUNs, only the SDW and SDW_Cluster presets need
                ' a mount point.
                If lun.MappedTo <> "" Then
                    If lun.PresetValue = "SDW" Or lun.PresetValue = "SDW_Cluster" Then
                        'Error case
                        strErrorString = "LUN " & lun.expFullPath & " does not have a drive letter or VMP assigned."
                        'Report the error
                        ErrDS.List.AddListRow(lun.LUNID, strErrorString, strHostname, GUITabRef, lun.Name, "Error")
                    End If
                End If
            End If

            'Sanity check #4
            'LUNs must have a type (windows, solaris, etc..) assigned
            If lun.Type = "" Then
                ' Only iGroup-preset LUNs must have a type. An SDW or other preset with an empty
                ' Type passes.
                If lun.PresetValue = "iGroup" Then
                    'Error case
                    strErrorString = "LUN " & lun.expFullPath & " does not have a LUN type defined."
                    'Report the error
                    ErrDS.List.AddListRow(lun.LUNID, strErrorString, strHostname, GUITabRef, lun.Name, "Error")
                End If
            End If
        Next lun
    End Sub

End Module


Friend Module ErrorCheck_MultiStore
    ''' <summary>
    ''' Reports two Errors per vFiler row: a missing root volume and an empty protocol set. Rows
    ''' flagged as DR vFilers are exempt from both checks, and the vFiler named vfiler0 is exempt
    ''' from the root check only.
    ''' </summary>
    Friend Sub Check_MultiStore(ByVal FilerDS As CalreRix.FilerDataSet, ByRef ErrDS As CalreRix.ErrorList)
        'Checks for errors in multistores
        Dim strHostname As String
        Dim strErrorString As String
        Dim multistore As CalreRix.FilerDataSet.MultiStoreRow
        Dim DBHelper As New CalreRix.DBHelper(FilerDS)
        Dim GUITabRef As String

        For Each multistore In FilerDS.MultiStore
            'Get the hostname for this vFiler
            strHostname = DBHelper.GetHostnamebyFilerID(CStr(multistore.FilerID))
            GUITabRef = "MultiStore"

            ' Any RootStorageUnitID below zero counts as no root storage unit; zero and above
            ' pass.
            If Not (multistore.RootStorageUnitID >= 0) Then
                'We want to ignore vfiler0
                If Not (multistore.Name = "vfiler0") Then
                    ' IsDRvFilerNull is tested first, and OrElse short-circuits, so DRvFiler is
                    ' read only when the column holds a value. Reading a null column on a strongly
                    ' typed row throws. A null flag is treated the same as False.
                    If multistore.IsDRvFilerNull OrElse Not (multistore.DRvFiler) Then
                        'Error case
                        strErrorString = "vFiler " & multistore.Name & " does not have a root storage unit (flexvol) defined"
                        'Report the error
                        ErrDS.List.AddListRow(multistore.vFilerID, strErrorString, strHostname, GUITabRef, multistore.Name, "Error")
                    End If
                End If
            End If
            'Sanity check #2
            'vFilers must have allowed protocols defined
            If Not (multistore.protoCIFS) AndAlso Not (multistore.protoFTP) _
            AndAlso Not (multistore.protoHTTP) AndAlso Not (multistore.protoiSCSI) _
            AndAlso Not (multistore.protoNFS) AndAlso Not (multistore.protoRSH) Then
                ' The same DR exemption applies here: a DR vFiler with all six protocol flags off
                ' is not reported.
                If multistore.IsDRvFilerNull OrElse Not (multistore.DRvFiler) Then
                    'Error case
                    strErrorString = "vFiler " & multistore.Name & " does not have any allowed protocols"
                    'Report the error
                    ErrDS.List.AddListRow(multistore.vFilerID, strErrorString, strHostname, GUITabRef, multistore.Name, "Error")
                End If
            End If
        Next
    End Sub

End Module


Friend Module ErrorCheck_Network
    ''' <summary>
    ''' Takes no arguments and has an empty body, so calling it adds nothing.
    ''' </summary>
    Friend Sub Check_Network()
        'Checks for errors in Network related issues
    End Sub

End Module

Friend Module ErrorCheck_SAN
    'Check for errors in SAN related issues
    Friend Sub Check_SAN(ByVal FilerDS As CalreRix.FilerDataSet, ByRef ErrDS As CalreRix.ErrorList)
        Dim strSwitchName As String = ""
        Dim Switch As CalreRix.FilerDataSet.FCSwitchPortRow
        Dim DBHelper As New CalreRix.DBHelper(FilerDS)
        Dim strErrorString As String
        Dim GUITabRef As String

        ' Each port's switch name is resolved and the tab name is set, but the loop adds no rows
        ' to ErrDS, so Check_SAN reports nothing.
        For Each Switch In FilerDS.FCSwitchPort
            strSwitchName = DBHelper.GetSwitchNameBySwitchID(Switch.SwitchID)
            GUITabRef = "Switch"
        Next Switch
    End Sub
    ''' <summary>
    ''' Runs three checks on each zone: members in mixed VSANs, no members at all, and a missing
    ''' initiator or target. The hostname column of every row it adds holds the switch name resolved
    ''' from the zone's SwitchID.
    ''' </summary>
    Friend Sub Check_Zoning(ByVal FilerDS As CalreRix.FilerDataSet, ByRef ErrDS As CalreRix.ErrorList)
        'Check for errors in Zoning
        'Check that the zone has members from at least 1 initiator and at least 1 target
        Dim sError As String
        Dim z As CalreRix.FilerDataSet.ZoneRow
        Dim zMRow As CalreRix.FilerDataSet.ZoneMemberRow
        Dim DBHelper As New CalreRix.DBHelper(FilerDS)
        Dim strFilerType As String
        Dim GUITabRef As String

        'Check that different members in a zone are in the same vsan
        For Each z In FilerDS.Zone
            ' strFilerType receives the switch name, not a filer value, and is passed as the host
            ' column of every row for this zone.
            strFilerType = DBHelper.GetSwitchNameBySwitchID(z.SwitchID)
            GUITabRef = "Zoning"

            'We need to check to ensure that the members of a zone are in the same VSAN
            'To do that, get the members, then for the first instance of that member we compare the VSAN that it is in to the
            'VSAN for the second member.

            Dim membercheck As Long = 0
            Dim characterizer1 As Long
            Dim characterizer2 As Long
            ' Each member's VSAN is compared with the previous member's VSAN, not with the first
            ' member's. Members in VSANs 10, 10, 20, 20 add one Error, at the third member.
            ' Members in 10, 20, 10 add two identical Errors.
            For Each zMRow In FilerDS.ZoneMember.Select("ZoneID = " & z.ZoneID)
                characterizer1 = DBHelper.GetVSAN(zMRow.MemberID, zMRow.MemberType)
                ' membercheck has an initializer, so it restarts at 0 for every zone. This means
                ' the first member of a zone is never compared with whatever characterizer2 still
                ' holds from the previous zone.
                membercheck += 1
                If membercheck > 1 Then
                    If characterizer2 <> characterizer1 Then
                        'throw error
                        sError = "Zone " & z.Name & " has members in different VSANs."
                        ErrDS.List.AddListRow(z.ZoneID, sError, strFilerType, GUITabRef, z.Name, "Error")
                    End If
                End If
                ' GetVSAN is called again for the same member to set the value that the next
                ' member is compared against.
                characterizer2 = DBHelper.GetVSAN(zMRow.MemberID, zMRow.MemberType)
            Next

            'Does the zone have any members?
            'If not, kick out a warning
            If FilerDS.ZoneMember.Select("ZoneID = " & z.ZoneID).Length = 0 Then
                ' A zone with no members gets this Error and also the "empty zone" Error below,
                ' because both of its counts stay zero.
                sError = "Zone " & z.Name & " has no members in the zone."
                ErrDS.List.AddListRow(z.ZoneID, sError, strFilerType, GUITabRef, z.Name, "Error")
            End If

            'check for targets/initiators
            Dim cntZmember_initiators As Long = 0, cntZmember_targets As Long = 0
            For Each zMRow In FilerDS.ZoneMember.Select("ZoneID = " & z.ZoneID)
                ' Only the member type codes listed here are counted. Any other code opens a modal
                ' message box that blocks until it is dismissed, and that member counts as neither
                ' an initiator nor a target.
                Select Case zMRow.MemberType
                    Case 401 'controller initiator
                        cntZmember_initiators += 1
                    Case 205, 203 'Targets
                        cntZmember_targets += 1
                    Case Else
                        MsgBox("ErrorCheckEngine.ErrorCheck_SAN.Check_Zoning(): Got unexpected zone member type (" & zMRow.MemberType & ")")
                End Select
            Next
            'Given the # of target and initiator counts, throw a warning if needed.
            If cntZmember_initiators = 0 AndAlso cntZmember_targets = 0 Then
                sError = "Zone " & z.Name & " is an empty zone."
                ErrDS.List.AddListRow(z.ZoneID, sError, strFilerType, GUITabRef, z.Name, "Error")
            ElseIf cntZmember_initiators = 0 Then
                sError = "Zone " & z.Name & " has no initiators in the zone."
                ErrDS.List.AddListRow(z.ZoneID, sError, strFilerType, GUITabRef, z.Name, "Warning")
            ElseIf cntZmember_targets = 0 Then
                sError = "Zone " & z.Name & " has no targets in the zone."
                ErrDS.List.AddListRow(z.ZoneID, sError, strFilerType, GUITabRef, z.Name, "Warning")
            End If
        Next
    End Sub

    ''' <summary>
    ''' Warns about a controller whose FC target ports are all connected to one switch. The check is
    ''' skipped entirely when the data set has fewer than two switches, and skipped for a controller
    ''' with fewer than two target ports.
    ''' </summary>
    Friend Sub Check_SAN_Connectivity(ByVal FilerDS As CalreRix.FilerDataSet, ByRef ErrDS As CalreRix.ErrorList)
        Dim personal_DBHelper As New CalreRix.DBHelper(FilerDS)
        Dim cnt As Long = 0
        Dim previousSwitchID As Long = 0
        Dim flag As Boolean = False
        Dim currentSwitchID As Long
        Dim f As CalreRix.FilerDataSet.FilerRow
        Dim targetPortCount As Long
        Dim targetPortID As Long
        Dim sError As String

        If FilerDS.FCSwitch.Count < 2 Then
            'There's only 1 switch in the configuration (which is odd for a best practices storage implemenation) but don't bother checking for connectivity
        Else
            For Each f In FilerDS.Filer
                targetPortCount = personal_DBHelper.GetTargetPortCount(f.FilerID)
                If targetPortCount >= 2 Then
                    cnt = 0
                    flag = False
                    ' cnt and flag are reset for each controller, but previousSwitchID is not. The
                    ' cnt >= 2 test skips the first port of each controller, so the value carried
                    ' over from the previous controller is never compared. flag turns True as soon
                    ' as any two consecutive ports are on different switches: switches A, A, B
                    ' pass, while A, A, A warns.
                    For Each targetPortID In personal_DBHelper.GetTargetPortIDList(f.FilerID)
                        'Get the SwitchID for the port
                        cnt += 1
                        ' Each target port's switch is resolved through the switch port it is
                        ' connected to, with the node type given as a target port.
                        currentSwitchID = personal_DBHelper.GetSwitchIDByConnectedPortID(targetPortID, CalreRix.SDS_Globals.NodeType.FCPort_Target)
                        If cnt >= 2 Then
                            If previousSwitchID <> currentSwitchID Then
                                'Good  
                                flag = True
                            End If
                        End If
                        previousSwitchID = currentSwitchID
                    Next
                    If flag = False Then
                        'bad
                        sError = "Controller " & f.Hostname & " has (at least) two target FC ports and they are not configured to two different switches."
                        ErrDS.List.AddListRow(f.FilerID, sError, f.Hostname, "Controllers", f.Hostname, "Warning")
                    End If
                End If
            Next
        End If
    End Sub
End Module


Friend Module ErrorCheck_SnapMirror
    'Check for Snapmirror-related errors 

    Friend Sub Check_SnapMirror(ByVal FilerDS As CalreRix.FilerDataSet, ByRef ErrDS As CalreRix.ErrorList)
        Dim sm As CalreRix.FilerDataSet.SnapMirrorRow
        ' The loop body is empty, so no SnapMirror row is examined and nothing is reported.
        For Each sm In FilerDS.SnapMirror
        Next sm

    End Sub

End Module


Friend Module ErrorCheck_Volumes
    ''' <summary>
    ''' Compares each flexvol's contents with its usable space and flags zero-size volumes. Volumes
    ''' with AutoSize set skip the capacity comparison but still get the zero-size check.
    ''' </summary>
    Friend Sub Check_Volumes(ByVal FilerDS As CalreRix.FilerDataSet, ByRef ErrDS As CalreRix.ErrorList)
        'Checks for errors in volumes
        Dim strHostname As String
        Dim strErrorString As String
        Dim flexvol As CalreRix.FilerDataSet.FlexVolRow
        Dim DBHelper As New CalreRix.DBHelper(FilerDS)
        Dim GUITabRef As String

        Dim currentVolumeLUNsize As Double
        Dim currentVolumeQtreesize As Double
        Dim currentVolumeAllotedUsableSize As Double

        For Each flexvol In FilerDS.FlexVol
            'Get the hostname for this volume
            strHostname = DBHelper.GetHostnamebyFilerID(CStr(flexvol.FilerID))
            GUITabRef = "Flexvol"
            currentVolumeQtreesize = 0
            currentVolumeLUNsize = 0
            ' GetVolumeSubContainerSize is called twice with the volume's FractionalReserve percentage
            ' as a fraction. The result of the True call is stored as the LUN total and the result of
            ' the False call as the qtree total.
            currentVolumeLUNsize = DBHelper.GetVolumeSubContainerSize(flexvol.FlexVolID, flexvol.FractionalReserve / 100, True)
            currentVolumeQtreesize = DBHelper.GetVolumeSubContainerSize(flexvol.FlexVolID, flexvol.FractionalReserve / 100, False)

            If Not flexvol.AutoSize Then
                ' Usable size is the volume size converted to MB, multiplied by (1 - SnapReserve),
                ' so SnapReserve acts as a fraction. If ConvertSize returns 1000 and SnapReserve
                ' is 0.2, the usable size is 800. Both totals are compared with this figure as
                ' they are.
                currentVolumeAllotedUsableSize = CalreRix.WAFL.ConvertSize(CDbl(flexvol.Size), flexvol.Unit, "MB") * (1 - flexvol.SnapReserve)
                ' A LUN overrun is an Error. A qtree overrun is only a Warning, and because of the
                ' ElseIf it is checked only when the LUNs fit, so each volume gets at most one
                ' capacity row.
                If currentVolumeLUNsize > currentVolumeAllotedUsableSize Then
                    'Error case
                    strErrorString = "The contents of Flexvol " & flexvol.Name & " exceed the usable size of the volume."
                    'Report the error
                    ErrDS.List.AddListRow(flexvol.FlexVolID, strErrorString, strHostname, GUITabRef, flexvol.Name, "Error")
                ElseIf currentVolumeQtreesize > currentVolumeAllotedUsableSize Then
                    'Error case
                    strErrorString = "The contents of Flexvol " & flexvol.Name & " exceed the usable size of the volume."
                    'Report the error
                    ErrDS.List.AddListRow(flexvol.FlexVolID, strErrorString, strHostname, GUITabRef, flexvol.Name, "Warning")
                End If
            End If
            ' This check runs regardless of AutoSize. A zero-size volume without AutoSize also has
            ' a usable size of 0, so any positive content triggers the capacity row above as well.
            If flexvol.Size = 0 Then
                'This can only be a warning
                'Error case
                strErrorString = "Flexvol " & flexvol.Name & " is 0 " & flexvol.Unit
                'Report the Warning
                ErrDS.List.AddListRow(flexvol.FlexVolID, strErrorString, strHostname, GUITabRef, flexvol.Name, "Warning")
            End If
        Next
    End Sub

End Module


Namespace My.Resources
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
Friend Module Resources

    ''' <summary>
    ''' Stays empty until ResourceManager is first read, then holds the manager for every later
    ''' lookup.
    ''' </summary>
    Private resourceMan As Global.System.Resources.ResourceManager

    ''' <summary>
    ''' Stays Nothing until Culture is set. A Nothing culture makes ResourceManager lookups use the
    ''' current thread's UI culture.
    ''' </summary>
    Private resourceCulture As Global.System.Globalization.CultureInfo

    '<summary>
    '  Returns the cached ResourceManager instance used by this class.
    '</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
        Get
            ' The manager is built from the base name ErrorCheckEngine.Resources in this assembly
            ' only when none is cached yet. Later reads return the cached instance.
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("ErrorCheckEngine.Resources", GetType(Resources).Assembly)
                resourceMan = temp
            End If
            Return resourceMan
        End Get
    End Property

    '<summary>
    '  Overrides the current thread's CurrentUICulture property for all
    '  resource lookups using this strongly typed resource class.
    '</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Friend Property Culture() As Global.System.Globalization.CultureInfo
        Get
            Return resourceCulture
        End Get
        Set(ByVal value As Global.System.Globalization.CultureInfo)
            resourceCulture = value
        End Set
    End Property
End Module
End Namespace


Namespace My
<Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "9.0.0.0"), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
Partial Friend NotInheritable Class MySettings
    Inherits Global.System.Configuration.ApplicationSettingsBase

    ''' <summary>
    ''' Synchronized wraps the single instance so that access from several threads is serialized.
    ''' Every read of Default returns this same object.
    ''' </summary>
    Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        ' Settings are saved at shutdown only when the application's SaveMySettingsOnExit is on.
        ' This handler is attached only if Default was read at least once.
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region

    Public Shared ReadOnly Property [Default]() As MySettings
        Get

#If _MyType = "WindowsForms" Then
                   ' The outer test avoids taking the lock once the handler is attached. The inner
                   ' test, made under SyncLock, ensures that AutoSaveSettings is added to Shutdown
                   ' only once even when threads race here.
                   If Not addedHandler Then
                        SyncLock addedHandlerLockObject
                            If Not addedHandler Then
                                AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                                addedHandler = True
                            End If
                        End SyncLock
                    End If
#End If
            Return defaultInstance
        End Get
    End Property
End Class
End Namespace

Namespace My
<Global.Microsoft.VisualBasic.HideModuleNameAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
Friend Module MySettingsProperty

    <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
    Friend ReadOnly Property Settings() As Global.ErrorCheckEngine.My.MySettings
        Get
            ' My.Settings forwards to MySettings.Default, so reading it also attaches the
            ' auto-save handler in Windows Forms builds.
            Return Global.ErrorCheckEngine.My.MySettings.Default
        End Get
    End Property
End Module
End Namespace
