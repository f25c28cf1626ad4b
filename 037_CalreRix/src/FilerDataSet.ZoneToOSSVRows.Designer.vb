Option Strict Off
Option Explicit On

Partial Public Class FilerDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ZoneRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSwitchIDNull() As Boolean
            Return Me.IsNull(Me.tableZone.SwitchIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSwitchIDNull()
            Me(Me.tableZone.SwitchIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExistingNull() As Boolean
            Return Me.IsNull(Me.tableZone.ExistingColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExistingNull()
            Me(Me.tableZone.ExistingColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsZoneSetIDNull() As Boolean
            Return Me.IsNull(Me.tableZone.ZoneSetIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetZoneSetIDNull()
            Me(Me.tableZone.ZoneSetIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexpSwitchNull() As Boolean
            Return Me.IsNull(Me.tableZone.expSwitchColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexpSwitchNull()
            Me(Me.tableZone.expSwitchColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetZoneMemberRows() As ZoneMemberRow()
            If (Me.Table.ChildRelations("FK_Zone_ZoneMember") Is Nothing) Then
                Return New ZoneMemberRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Zone_ZoneMember")),ZoneMemberRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ZoneMemberRow
        Inherits Global.System.Data.DataRow
        
        Private tableZoneMember As ZoneMemberDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableZoneMember = CType(Me.Table,ZoneMemberDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ZoneMemberID() As Integer
            Get
                Return CType(Me(Me.tableZoneMember.ZoneMemberIDColumn),Integer)
            End Get
            Set
                Me(Me.tableZoneMember.ZoneMemberIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ZoneID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableZoneMember.ZoneIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ZoneID' in table 'ZoneMember' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZoneMember.ZoneIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MemberType() As Short
            Get
                Try 
                    Return CType(Me(Me.tableZoneMember.MemberTypeColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MemberType' in table 'ZoneMember' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZoneMember.MemberTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MemberID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableZoneMember.MemberIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MemberID' in table 'ZoneMember' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZoneMember.MemberIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Existing() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableZoneMember.ExistingColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Existing' in table 'ZoneMember' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableZoneMember.ExistingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ZoneRow() As ZoneRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Zone_ZoneMember")),ZoneRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Zone_ZoneMember"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsZoneIDNull() As Boolean
            Return Me.IsNull(Me.tableZoneMember.ZoneIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetZoneIDNull()
            Me(Me.tableZoneMember.ZoneIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMemberTypeNull() As Boolean
            Return Me.IsNull(Me.tableZoneMember.MemberTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMemberTypeNull()
            Me(Me.tableZoneMember.MemberTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMemberIDNull() As Boolean
            Return Me.IsNull(Me.tableZoneMember.MemberIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMemberIDNull()
            Me(Me.tableZoneMember.MemberIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExistingNull() As Boolean
            Return Me.IsNull(Me.tableZoneMember.ExistingColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExistingNull()
            Me(Me.tableZoneMember.ExistingColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class LicenseRow
        Inherits Global.System.Data.DataRow
        
        Private tableLicense As LicenseDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLicense = CType(Me.Table,LicenseDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LicenseID() As Integer
            Get
                Return CType(Me(Me.tableLicense.LicenseIDColumn),Integer)
            End Get
            Set
                Me(Me.tableLicense.LicenseIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FilerID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLicense.FilerIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FilerID' in table 'License' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLicense.FilerIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LicenseName() As String
            Get
                Try 
                    Return CType(Me(Me.tableLicense.LicenseNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LicenseName' in table 'License' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLicense.LicenseNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LicenseKey() As String
            Get
                If Me.IsLicenseKeyNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableLicense.LicenseKeyColumn),String)
                End If
            End Get
            Set
                Me(Me.tableLicense.LicenseKeyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FilerRow() As FilerRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Filer_License")),FilerRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Filer_License"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFilerIDNull() As Boolean
            Return Me.IsNull(Me.tableLicense.FilerIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFilerIDNull()
            Me(Me.tableLicense.FilerIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLicenseNameNull() As Boolean
            Return Me.IsNull(Me.tableLicense.LicenseNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLicenseNameNull()
            Me(Me.tableLicense.LicenseNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLicenseKeyNull() As Boolean
            Return Me.IsNull(Me.tableLicense.LicenseKeyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLicenseKeyNull()
            Me(Me.tableLicense.LicenseKeyColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class RDS_QuestionaireRow
        Inherits Global.System.Data.DataRow
        
        Private tableRDS_Questionaire As RDS_QuestionaireDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableRDS_Questionaire = CType(Me.Table,RDS_QuestionaireDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Tag() As String
            Get
                Return CType(Me(Me.tableRDS_Questionaire.TagColumn),String)
            End Get
            Set
                Me(Me.tableRDS_Questionaire.TagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value() As String
            Get
                If Me.IsValueNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableRDS_Questionaire.ValueColumn),String)
                End If
            End Get
            Set
                Me(Me.tableRDS_Questionaire.ValueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValueNull() As Boolean
            Return Me.IsNull(Me.tableRDS_Questionaire.ValueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValueNull()
            Me(Me.tableRDS_Questionaire.ValueColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class SnapVaultRow
        Inherits Global.System.Data.DataRow
        
        Private tableSnapVault As SnapVaultDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSnapVault = CType(Me.Table,SnapVaultDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SnapVaultID() As Integer
            Get
                Return CType(Me(Me.tableSnapVault.SnapVaultIDColumn),Integer)
            End Get
            Set
                Me(Me.tableSnapVault.SnapVaultIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SrcFilerID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSnapVault.SrcFilerIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SrcFilerID' in table 'SnapVault' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSnapVault.SrcFilerIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SrcVolumeID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSnapVault.SrcVolumeIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SrcVolumeID' in table 'SnapVault' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSnapVault.SrcVolumeIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SrcQtreeID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSnapVault.SrcQtreeIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SrcQtreeID' in table 'SnapVault' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSnapVault.SrcQtreeIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DestFilerID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSnapVault.DestFilerIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DestFilerID' in table 'SnapVault' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSnapVault.DestFilerIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DestVolumeID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSnapVault.DestVolumeIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DestVolumeID' in table 'SnapVault' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSnapVault.DestVolumeIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DestQtree() As String
            Get
                Try 
                    Return CType(Me(Me.tableSnapVault.DestQtreeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DestQtree' in table 'SnapVault' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSnapVault.DestQtreeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ChangeRate() As Double
            Get
                Try 
                    Return CType(Me(Me.tableSnapVault.ChangeRateColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChangeRate' in table 'SnapVault' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSnapVault.ChangeRateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property expSrcPath() As String
            Get
                Try 
                    Return CType(Me(Me.tableSnapVault.expSrcPathColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'expSrcPath' in table 'SnapVault' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSnapVault.expSrcPathColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property expDestPath() As String
            Get
                Try 
                    Return CType(Me(Me.tableSnapVault.expDestPathColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'expDestPath' in table 'SnapVault' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSnapVault.expDestPathColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FilerRowByFK_Filer_SnapVault1() As FilerRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Filer_SnapVault1")),FilerRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Filer_SnapVault1"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FilerRowByFK_Filer_SnapVault() As FilerRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Filer_SnapVault")),FilerRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Filer_SnapVault"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FlexVolRowByFK_FlexVol_SnapVault1() As FlexVolRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_FlexVol_SnapVault1")),FlexVolRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_FlexVol_SnapVault1"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FlexVolRowByFK_FlexVol_SnapVault() As FlexVolRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_FlexVol_SnapVault")),FlexVolRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_FlexVol_SnapVault"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QtreeRow() As QtreeRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Qtree_SnapVault")),QtreeRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Qtree_SnapVault"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSrcFilerIDNull() As Boolean
            Return Me.IsNull(Me.tableSnapVault.SrcFilerIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSrcFilerIDNull()
            Me(Me.tableSnapVault.SrcFilerIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSrcVolumeIDNull() As Boolean
            Return Me.IsNull(Me.tableSnapVault.SrcVolumeIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSrcVolumeIDNull()
            Me(Me.tableSnapVault.SrcVolumeIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSrcQtreeIDNull() As Boolean
            Return Me.IsNull(Me.tableSnapVault.SrcQtreeIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSrcQtreeIDNull()
            Me(Me.tableSnapVault.SrcQtreeIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDestFilerIDNull() As Boolean
            Return Me.IsNull(Me.tableSnapVault.DestFilerIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDestFilerIDNull()
            Me(Me.tableSnapVault.DestFilerIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDestVolumeIDNull() As Boolean
            Return Me.IsNull(Me.tableSnapVault.DestVolumeIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDestVolumeIDNull()
            Me(Me.tableSnapVault.DestVolumeIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDestQtreeNull() As Boolean
            Return Me.IsNull(Me.tableSnapVault.DestQtreeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDestQtreeNull()
            Me(Me.tableSnapVault.DestQtreeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsChangeRateNull() As Boolean
            Return Me.IsNull(Me.tableSnapVault.ChangeRateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetChangeRateNull()
            Me(Me.tableSnapVault.ChangeRateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexpSrcPathNull() As Boolean
            Return Me.IsNull(Me.tableSnapVault.expSrcPathColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexpSrcPathNull()
            Me(Me.tableSnapVault.expSrcPathColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexpDestPathNull() As Boolean
            Return Me.IsNull(Me.tableSnapVault.expDestPathColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexpDestPathNull()
            Me(Me.tableSnapVault.expDestPathColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class OSSVRow
        Inherits Global.System.Data.DataRow
        
        Private tableOSSV As OSSVDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableOSSV = CType(Me.Table,OSSVDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OSSVID() As Integer
            Get
                Return CType(Me(Me.tableOSSV.OSSVIDColumn),Integer)
            End Get
            Set
                Me(Me.tableOSSV.OSSVIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SrcHostID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableOSSV.SrcHostIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SrcHostID' in table 'OSSV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOSSV.SrcHostIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SrcPath() As String
            Get
                If Me.IsSrcPathNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableOSSV.SrcPathColumn),String)
                End If
            End Get
            Set
                Me(Me.tableOSSV.SrcPathColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DestFilerID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableOSSV.DestFilerIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DestFilerID' in table 'OSSV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOSSV.DestFilerIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DestVolumeID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableOSSV.DestVolumeIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DestVolumeID' in table 'OSSV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOSSV.DestVolumeIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DestQtree() As String
            Get
                Try 
                    Return CType(Me(Me.tableOSSV.DestQtreeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DestQtree' in table 'OSSV' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOSSV.DestQtreeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property expSrcPath() As String
            Get
                If Me.IsexpSrcPathNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableOSSV.expSrcPathColumn),String)
                End If
            End Get
            Set
                Me(Me.tableOSSV.expSrcPathColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
