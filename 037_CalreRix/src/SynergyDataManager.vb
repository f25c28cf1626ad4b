Imports System.Data
Imports com.galdalor.pelnevan.synergy.dbapi20

''' <summary>
''' Singleton pattern implementation for CalreRix
''' </summary>
Public Class SynergyDataManager
    ''' <summary>
    ''' Guards the first creation of the shared instance, so concurrent callers cannot build two
    ''' instances and load the catalogue twice.
    ''' </summary>
    Private Shared lckInstance As New Object
    Private Shared lckLog As New Object

    Private myDataManagerBasics As DataManagerBasics

    ''' <summary>
    ''' Created on first use by getInstance and then kept for the rest of the process.
    ''' </summary>
    Private Shared smlInstance As SynergyDataManager = Nothing

    Public Shared ReadOnly Property getInstance() As SynergyDataManager
        Get
            SyncLock lckInstance
                If smlInstance Is Nothing Then
                    'Create a new instance if not created yet
                    smlInstance = New SynergyDataManager()
                End If
                Return smlInstance
            End SyncLock
        End Get
    End Property

    ''' <summary>
    ''' Private, so getInstance is the only way to get an instance. The catalogue is loaded once
    ''' here and shared by every later lookup.
    ''' </summary>
    Private Sub New()
        ' load the DataManagerBasics
        myDataManagerBasics = ResourceLoader.LoadDataManagerBasics()
    End Sub

    ''' <summary>
    ''' Get the DataManagerBasics instance
    ''' </summary>
    Public Function getDataManagerBasics() As DataManagerBasics
        Return myDataManagerBasics
    End Function

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' DataView needed by FLEX_Provisioning 
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

    ''' <summary>
    ''' Get a DataView which contains Disk Drive records
    ''' </summary>
    Public Function getDiskDriveDataView(ByVal includeSASDrive As Boolean, ByVal includeFCDrive As Boolean, ByVal includeATADrive As Boolean) As DataView
        ' Starts from enabled drives only. Each excluded type then adds an "And" clause to that
        ' base filter, so the clauses build up in order.
        Dim dv As New DataView(myDataManagerBasics.Drive)
        dv.RowFilter = "SDS_IsEnabled='yes'"
        If includeSASDrive = False Then
            dv.RowFilter = dv.RowFilter + " And driveType<>'SAS'"
        End If
        If includeFCDrive = False Then
            dv.RowFilter = dv.RowFilter + " And driveType<>'FC'"
        End If
        If includeATADrive = False Then
            ' ATA drives are stored under the type SATA.
            dv.RowFilter = dv.RowFilter + " And driveType<>'SATA'"
        End If
        ' Groups drives by type and lists names in descending order within each type.
        dv.Sort = "driveType ASC,SDS_DriveName DESC"
        Return dv
    End Function

    Public Function getDiskDrive(ByVal DiskSize As String) As DataManagerBasics.DriveRow
        Dim dds() As DataManagerBasics.DriveRow
        ' Single quotes are doubled so that a name containing one stays a valid filter literal.
        dds = CType(myDataManagerBasics.Drive.Select("SDS_DriveName = '" & Replace(DiskSize, "'", "''") & "'"), DataManagerBasics.DriveRow())
        ' A missing name and a duplicate name both report an error and return Nothing, so callers
        ' must check for Nothing before using the row.
        If dds.Length = 0 Then
            ASPEN_Util.HandleEx("Cannot find Disk Size " & DiskSize & " in DiskDrives table.", True)
            Return Nothing
        End If
        If dds.Length > 1 Then
            ASPEN_Util.HandleEx("Duplicate Disk Size " & DiskSize & " are found in DiskDrives table.", True)
            Return Nothing
        End If
        Return dds(0)
    End Function

#Region "DataManager Related APIs"
    ''' <summary>
    ''' Find PlatformGroup for the given modelname
    ''' </summary>
    Public Function getPlatformGroup(ByVal modelname As String) As String
        ' Find PlatformModel of type 'controller' from the GaldaLor Synergy DataManager
        Dim myModelRow As DataManagerBasics.PlatformModelRow = getGaldaLorPlatform(modelname)
        ' An unknown model gives an empty string; otherwise the name is read through the model's
        ' family and then its group.
        If myModelRow Is Nothing Then Return ""
        Return myModelRow.PlatformFamilyRow.PlatformGroupRow.Name
    End Function

    ''' <summary>
    ''' Find GaldaLor PlatformModel from the GaldaLor Synergy DataManager
    ''' </summary>
    Public Function getGaldaLorPlatform(ByVal modelname As String) As DataManagerBasics.PlatformModelRow
        ' The vendor row is looked up by the name fixed in code and the model by name within it.
        ' Only DatabaseException is caught, and it yields Nothing after a report.
        Try
            Dim myVendorRow As DataManagerBasics.VendorRow = myDataManagerBasics.Vendor("GaldaLor")
            Dim myModelRow As DataManagerBasics.PlatformModelRow = myVendorRow.Platforms(modelname)
            Return myModelRow
        Catch ex As DatabaseException
            ASPEN_Util.HandleEx("Unable to load model: " & modelname & " from DataManager. Please report this error to GaldaLor Synergy team!", False)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    '''  Find FC SwitchModel on DataManager Database
    ''' </summary>
    Public Function getFCSwitch(ByVal modelname As String) As DataManagerBasics.SwitchRow

        Try
            Dim myModelRows() As DataManagerBasics.SwitchRow
            myModelRows = CType(myDataManagerBasics.Switch.Select("SDS_ModelName = '" & Replace(modelname, "'", "''") & "'"), DataManagerBasics.SwitchRow())
            ' No match returns Nothing without any message. A duplicate shows a message box and
            ' also returns Nothing, so callers cannot tell the two apart.
            Select Case myModelRows.Length
                Case 0 : Return Nothing
                Case 1 : Return myModelRows(0)
                Case Else : MsgBox("Duplicate Switch " & modelname & " are found in Switch table.") : Return Nothing
            End Select
        Catch ex As DatabaseException
            ASPEN_Util.HandleEx("Unable to load model: " & modelname & " from DataManager. Please report this error to GaldaLor Synergy team!", False)
            Return Nothing
        End Try
    End Function

    Public Function getPCIDataView() As DataView
        ' Every card model is included, sorted by model name, with no filter.
        Dim dv As New DataView(myDataManagerBasics.SDSCardModel)

        dv.Sort = "SDSCardModel ASC"
        Return dv
    End Function
#End Region

End Class
