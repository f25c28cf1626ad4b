Option Strict Off
Option Explicit On

Partial Public Class FilerDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QtreeRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuotaUnit() As String
            Get
                Try 
                    Return CType(Me(Me.tableQtree.QuotaUnitColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuotaUnit' in table 'Qtree' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQtree.QuotaUnitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExistingObject() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableQtree.ExistingObjectColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExistingObject' in table 'Qtree' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQtree.ExistingObjectColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CalculatedSizeKB() As Long
            Get
                Try 
                    Return CType(Me(Me.tableQtree.CalculatedSizeKBColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CalculatedSizeKB' in table 'Qtree' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQtree.CalculatedSizeKBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Notes() As String
            Get
                If Me.IsNotesNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableQtree.NotesColumn),String)
                End If
            End Get
            Set
                Me(Me.tableQtree.NotesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property expPath() As String
            Get
                Try 
                    Return CType(Me(Me.tableQtree.expPathColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'expPath' in table 'Qtree' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQtree.expPathColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property expController() As String
            Get
                Try 
                    Return CType(Me(Me.tableQtree.expControllerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'expController' in table 'Qtree' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQtree.expControllerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property expVolume() As String
            Get
                Try 
                    Return CType(Me(Me.tableQtree.expVolumeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'expVolume' in table 'Qtree' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQtree.expVolumeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SnapMirrorId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQtree.SnapMirrorIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SnapMirrorId' in table 'Qtree' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQtree.SnapMirrorIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SnapVaultId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQtree.SnapVaultIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SnapVaultId' in table 'Qtree' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQtree.SnapVaultIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FlexVolRow() As FlexVolRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_FlexVol_Qtree")),FlexVolRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_FlexVol_Qtree"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FilerRow() As FilerRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Filer_Qtree")),FilerRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Filer_Qtree"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFilerIDNull() As Boolean
            Return Me.IsNull(Me.tableQtree.FilerIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFilerIDNull()
            Me(Me.tableQtree.FilerIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVolumeIDNull() As Boolean
            Return Me.IsNull(Me.tableQtree.VolumeIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVolumeIDNull()
            Me(Me.tableQtree.VolumeIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableQtree.NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tableQtree.NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSecurityStyleNull() As Boolean
            Return Me.IsNull(Me.tableQtree.SecurityStyleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSecurityStyleNull()
            Me(Me.tableQtree.SecurityStyleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuotaNull() As Boolean
            Return Me.IsNull(Me.tableQtree.QuotaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuotaNull()
            Me(Me.tableQtree.QuotaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuotaUnitNull() As Boolean
            Return Me.IsNull(Me.tableQtree.QuotaUnitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuotaUnitNull()
            Me(Me.tableQtree.QuotaUnitColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExistingObjectNull() As Boolean
            Return Me.IsNull(Me.tableQtree.ExistingObjectColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExistingObjectNull()
            Me(Me.tableQtree.ExistingObjectColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCalculatedSizeKBNull() As Boolean
            Return Me.IsNull(Me.tableQtree.CalculatedSizeKBColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCalculatedSizeKBNull()
            Me(Me.tableQtree.CalculatedSizeKBColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNotesNull() As Boolean
            Return Me.IsNull(Me.tableQtree.NotesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNotesNull()
            Me(Me.tableQtree.NotesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexpPathNull() As Boolean
            Return Me.IsNull(Me.tableQtree.expPathColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexpPathNull()
            Me(Me.tableQtree.expPathColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexpControllerNull() As Boolean
            Return Me.IsNull(Me.tableQtree.expControllerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexpControllerNull()
            Me(Me.tableQtree.expControllerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexpVolumeNull() As Boolean
            Return Me.IsNull(Me.tableQtree.expVolumeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexpVolumeNull()
            Me(Me.tableQtree.expVolumeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSnapMirrorIdNull() As Boolean
            Return Me.IsNull(Me.tableQtree.SnapMirrorIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSnapMirrorIdNull()
            Me(Me.tableQtree.SnapMirrorIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSnapVaultIdNull() As Boolean
            Return Me.IsNull(Me.tableQtree.SnapVaultIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSnapVaultIdNull()
            Me(Me.tableQtree.SnapVaultIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetSnapMirrorRows() As SnapMirrorRow()
            If (Me.Table.ChildRelations("FK_Qtree_SnapMirror") Is Nothing) Then
                Return New SnapMirrorRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Qtree_SnapMirror")),SnapMirrorRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetNFSExportRows() As NFSExportRow()
            If (Me.Table.ChildRelations("Qtree_NFSExport") Is Nothing) Then
                Return New NFSExportRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Qtree_NFSExport")),NFSExportRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetCIFSShareRows() As CIFSShareRow()
            If (Me.Table.ChildRelations("Qtree_CIFSShare") Is Nothing) Then
                Return New CIFSShareRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Qtree_CIFSShare")),CIFSShareRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetLUNRows() As LUNRow()
            If (Me.Table.ChildRelations("FK_Qtree_LUN") Is Nothing) Then
                Return New LUNRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Qtree_LUN")),LUNRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetSnapVaultRows() As SnapVaultRow()
            If (Me.Table.ChildRelations("FK_Qtree_SnapVault") Is Nothing) Then
                Return New SnapVaultRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Qtree_SnapVault")),SnapVaultRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class VIFRow
        Inherits Global.System.Data.DataRow
        
        Private tableVIF As VIFDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVIF = CType(Me.Table,VIFDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VIF_ID() As Integer
            Get
                Return CType(Me(Me.tableVIF.VIF_IDColumn),Integer)
            End Get
            Set
                Me(Me.tableVIF.VIF_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FilerID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVIF.FilerIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FilerID' in table 'VIF' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIF.FilerIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIF.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name' in table 'VIF' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIF.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IPSpaceID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVIF.IPSpaceIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IPSpaceID' in table 'VIF' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIF.IPSpaceIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IPAddress() As String
            Get
                If Me.IsIPAddressNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableVIF.IPAddressColumn),String)
                End If
            End Get
            Set
                Me(Me.tableVIF.IPAddressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Netmask() As String
            Get
                If Me.IsNetmaskNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableVIF.NetmaskColumn),String)
                End If
            End Get
            Set
                Me(Me.tableVIF.NetmaskColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DefaultRoute() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIF.DefaultRouteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DefaultRoute' in table 'VIF' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIF.DefaultRouteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VIFType() As String
            Get
                If Me.IsVIFTypeNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableVIF.VIFTypeColumn),String)
                End If
            End Get
            Set
                Me(Me.tableVIF.VIFTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Level() As Short
            Get
                Try 
                    Return CType(Me(Me.tableVIF.LevelColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Level' in table 'VIF' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIF.LevelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ParentVIFID() As Short
            Get
                Try 
                    Return CType(Me(Me.tableVIF.ParentVIFIDColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ParentVIFID' in table 'VIF' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIF.ParentVIFIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VLANTag() As Short
            Get
                Try 
                    Return CType(Me(Me.tableVIF.VLANTagColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VLANTag' in table 'VIF' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIF.VLANTagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PartnerAddress() As String
            Get
                If Me.IsPartnerAddressNull Then
                    Return "(Empty)"
                Else
                    Return CType(Me(Me.tableVIF.PartnerAddressColumn),String)
                End If
            End Get
            Set
                Me(Me.tableVIF.PartnerAddressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Notes() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIF.NotesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Notes' in table 'VIF' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIF.NotesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property expController() As String
            Get
                Try 
                    Return CType(Me(Me.tableVIF.expControllerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'expController' in table 'VIF' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVIF.expControllerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FilerRow() As FilerRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Filer_VIF")),FilerRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Filer_VIF"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IPSpaceRow() As IPSpaceRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("IPSpace_VIF")),IPSpaceRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("IPSpace_VIF"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFilerIDNull() As Boolean
            Return Me.IsNull(Me.tableVIF.FilerIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFilerIDNull()
            Me(Me.tableVIF.FilerIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableVIF.NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tableVIF.NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIPSpaceIDNull() As Boolean
            Return Me.IsNull(Me.tableVIF.IPSpaceIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIPSpaceIDNull()
            Me(Me.tableVIF.IPSpaceIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIPAddressNull() As Boolean
            Return Me.IsNull(Me.tableVIF.IPAddressColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIPAddressNull()
            Me(Me.tableVIF.IPAddressColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNetmaskNull() As Boolean
            Return Me.IsNull(Me.tableVIF.NetmaskColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNetmaskNull()
            Me(Me.tableVIF.NetmaskColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDefaultRouteNull() As Boolean
            Return Me.IsNull(Me.tableVIF.DefaultRouteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDefaultRouteNull()
            Me(Me.tableVIF.DefaultRouteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVIFTypeNull() As Boolean
            Return Me.IsNull(Me.tableVIF.VIFTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVIFTypeNull()
            Me(Me.tableVIF.VIFTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLevelNull() As Boolean
            Return Me.IsNull(Me.tableVIF.LevelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLevelNull()
            Me(Me.tableVIF.LevelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsParentVIFIDNull() As Boolean
            Return Me.IsNull(Me.tableVIF.ParentVIFIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetParentVIFIDNull()
            Me(Me.tableVIF.ParentVIFIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVLANTagNull() As Boolean
            Return Me.IsNull(Me.tableVIF.VLANTagColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVLANTagNull()
            Me(Me.tableVIF.VLANTagColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPartnerAddressNull() As Boolean
            Return Me.IsNull(Me.tableVIF.PartnerAddressColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPartnerAddressNull()
            Me(Me.tableVIF.PartnerAddressColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNotesNull() As Boolean
            Return Me.IsNull(Me.tableVIF.NotesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNotesNull()
            Me(Me.tableVIF.NotesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexpControllerNull() As Boolean
            Return Me.IsNull(Me.tableVIF.expControllerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexpControllerNull()
            Me(Me.tableVIF.expControllerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetNetworkInterfaceRows() As NetworkInterfaceRow()
            If (Me.Table.ChildRelations("VIF_NetworkInterface") Is Nothing) Then
                Return New NetworkInterfaceRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("VIF_NetworkInterface")),NetworkInterfaceRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class NetworkInterfaceRow
        Inherits Global.System.Data.DataRow
        
        Private tableNetworkInterface As NetworkInterfaceDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableNetworkInterface = CType(Me.Table,NetworkInterfaceDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IfaceID() As Integer
            Get
                Return CType(Me(Me.tableNetworkInterface.IfaceIDColumn),Integer)
            End Get
            Set
                Me(Me.tableNetworkInterface.IfaceIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FilerID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableNetworkInterface.FilerIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FilerID' in table 'NetworkInterface' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNetworkInterface.FilerIDColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
