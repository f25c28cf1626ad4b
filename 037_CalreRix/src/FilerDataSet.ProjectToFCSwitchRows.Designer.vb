Option Strict Off
Option Explicit On

Partial Public Class FilerDataSet
    Inherits Global.System.Data.DataSet
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ProjectRow
        Inherits Global.System.Data.DataRow
        
        Private tableProject As ProjectDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableProject = CType(Me.Table,ProjectDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProjectID() As Integer
            Get
                Return CType(Me(Me.tableProject.ProjectIDColumn),Integer)
            End Get
            Set
                Me(Me.tableProject.ProjectIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CompanyName() As String
            Get
                Return CType(Me(Me.tableProject.CompanyNameColumn),String)
            End Get
            Set
                Me(Me.tableProject.CompanyNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CompanyAddress() As String
            Get
                If Me.IsCompanyAddressNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableProject.CompanyAddressColumn),String)
                End If
            End Get
            Set
                Me(Me.tableProject.CompanyAddressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CompanyCityStatePostal() As String
            Get
                If Me.IsCompanyCityStatePostalNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableProject.CompanyCityStatePostalColumn),String)
                End If
            End Get
            Set
                Me(Me.tableProject.CompanyCityStatePostalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProjectName() As String
            Get
                Return CType(Me(Me.tableProject.ProjectNameColumn),String)
            End Get
            Set
                Me(Me.tableProject.ProjectNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesOrderNumber() As String
            Get
                If Me.IsSalesOrderNumberNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableProject.SalesOrderNumberColumn),String)
                End If
            End Get
            Set
                Me(Me.tableProject.SalesOrderNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PSAProjectNumber() As String
            Get
                If Me.IsPSAProjectNumberNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableProject.PSAProjectNumberColumn),String)
                End If
            End Get
            Set
                Me(Me.tableProject.PSAProjectNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ConsultantName() As String
            Get
                If Me.IsConsultantNameNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableProject.ConsultantNameColumn),String)
                End If
            End Get
            Set
                Me(Me.tableProject.ConsultantNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ConsultantEmail() As String
            Get
                If Me.IsConsultantEmailNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableProject.ConsultantEmailColumn),String)
                End If
            End Get
            Set
                Me(Me.tableProject.ConsultantEmailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ConsultantPhone() As String
            Get
                If Me.IsConsultantPhoneNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableProject.ConsultantPhoneColumn),String)
                End If
            End Get
            Set
                Me(Me.tableProject.ConsultantPhoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProjectManager() As String
            Get
                If Me.IsProjectManagerNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableProject.ProjectManagerColumn),String)
                End If
            End Get
            Set
                Me(Me.tableProject.ProjectManagerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EngagementSummary() As String
            Get
                If Me.IsEngagementSummaryNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableProject.EngagementSummaryColumn),String)
                End If
            End Get
            Set
                Me(Me.tableProject.EngagementSummaryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SDSVersionNumber() As String
            Get
                If Me.IsSDSVersionNumberNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableProject.SDSVersionNumberColumn),String)
                End If
            End Get
            Set
                Me(Me.tableProject.SDSVersionNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompanyAddressNull() As Boolean
            Return Me.IsNull(Me.tableProject.CompanyAddressColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompanyAddressNull()
            Me(Me.tableProject.CompanyAddressColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompanyCityStatePostalNull() As Boolean
            Return Me.IsNull(Me.tableProject.CompanyCityStatePostalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompanyCityStatePostalNull()
            Me(Me.tableProject.CompanyCityStatePostalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSalesOrderNumberNull() As Boolean
            Return Me.IsNull(Me.tableProject.SalesOrderNumberColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSalesOrderNumberNull()
            Me(Me.tableProject.SalesOrderNumberColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPSAProjectNumberNull() As Boolean
            Return Me.IsNull(Me.tableProject.PSAProjectNumberColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPSAProjectNumberNull()
            Me(Me.tableProject.PSAProjectNumberColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsConsultantNameNull() As Boolean
            Return Me.IsNull(Me.tableProject.ConsultantNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetConsultantNameNull()
            Me(Me.tableProject.ConsultantNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsConsultantEmailNull() As Boolean
            Return Me.IsNull(Me.tableProject.ConsultantEmailColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetConsultantEmailNull()
            Me(Me.tableProject.ConsultantEmailColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsConsultantPhoneNull() As Boolean
            Return Me.IsNull(Me.tableProject.ConsultantPhoneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetConsultantPhoneNull()
            Me(Me.tableProject.ConsultantPhoneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProjectManagerNull() As Boolean
            Return Me.IsNull(Me.tableProject.ProjectManagerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProjectManagerNull()
            Me(Me.tableProject.ProjectManagerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEngagementSummaryNull() As Boolean
            Return Me.IsNull(Me.tableProject.EngagementSummaryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEngagementSummaryNull()
            Me(Me.tableProject.EngagementSummaryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSDSVersionNumberNull() As Boolean
            Return Me.IsNull(Me.tableProject.SDSVersionNumberColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSDSVersionNumberNull()
            Me(Me.tableProject.SDSVersionNumberColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ACLRow
        Inherits Global.System.Data.DataRow
        
        Private tableACL As ACLDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableACL = CType(Me.Table,ACLDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ACL_ID() As Integer
            Get
                Return CType(Me(Me.tableACL.ACL_IDColumn),Integer)
            End Get
            Set
                Me(Me.tableACL.ACL_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CIFSShareID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableACL.CIFSShareIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CIFSShareID' in table 'ACL' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableACL.CIFSShareIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ACLUserGroup() As String
            Get
                Try 
                    Return CType(Me(Me.tableACL.ACLUserGroupColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ACLUserGroup' in table 'ACL' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableACL.ACLUserGroupColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ACLRight() As String
            Get
                Try 
                    Return CType(Me(Me.tableACL.ACLRightColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ACLRight' in table 'ACL' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableACL.ACLRightColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property expCIFSShare() As String
            Get
                Try 
                    Return CType(Me(Me.tableACL.expCIFSShareColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'expCIFSShare' in table 'ACL' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableACL.expCIFSShareColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CIFSShareRow() As CIFSShareRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_CIFSShare_ACL")),CIFSShareRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_CIFSShare_ACL"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCIFSShareIDNull() As Boolean
            Return Me.IsNull(Me.tableACL.CIFSShareIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCIFSShareIDNull()
            Me(Me.tableACL.CIFSShareIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsACLUserGroupNull() As Boolean
            Return Me.IsNull(Me.tableACL.ACLUserGroupColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetACLUserGroupNull()
            Me(Me.tableACL.ACLUserGroupColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsACLRightNull() As Boolean
            Return Me.IsNull(Me.tableACL.ACLRightColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetACLRightNull()
            Me(Me.tableACL.ACLRightColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexpCIFSShareNull() As Boolean
            Return Me.IsNull(Me.tableACL.expCIFSShareColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexpCIFSShareNull()
            Me(Me.tableACL.expCIFSShareColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class OptionsRow
        Inherits Global.System.Data.DataRow
        
        Private tableOptions As OptionsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableOptions = CType(Me.Table,OptionsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OptionID() As Integer
            Get
                Return CType(Me(Me.tableOptions.OptionIDColumn),Integer)
            End Get
            Set
                Me(Me.tableOptions.OptionIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FilerID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableOptions.FilerIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FilerID' in table 'Options' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptions.FilerIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableOptions.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name' in table 'Options' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptions.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Value() As String
            Get
                Try 
                    Return CType(Me(Me.tableOptions.ValueColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Value' in table 'Options' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOptions.ValueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FilerRow() As FilerRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Filer_Options")),FilerRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Filer_Options"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFilerIDNull() As Boolean
            Return Me.IsNull(Me.tableOptions.FilerIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFilerIDNull()
            Me(Me.tableOptions.FilerIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableOptions.NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tableOptions.NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValueNull() As Boolean
            Return Me.IsNull(Me.tableOptions.ValueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValueNull()
            Me(Me.tableOptions.ValueColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class iGroupMemberRow
        Inherits Global.System.Data.DataRow
        
        Private tableiGroupMember As iGroupMemberDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableiGroupMember = CType(Me.Table,iGroupMemberDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property iGroupMemberID() As Integer
            Get
                Return CType(Me(Me.tableiGroupMember.iGroupMemberIDColumn),Integer)
            End Get
            Set
                Me(Me.tableiGroupMember.iGroupMemberIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property iGroupID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableiGroupMember.iGroupIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'iGroupID' in table 'iGroupMember' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableiGroupMember.iGroupIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HBA_ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableiGroupMember.HBA_IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HBA_ID' in table 'iGroupMember' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableiGroupMember.HBA_IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Existing() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableiGroupMember.ExistingColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Existing' in table 'iGroupMember' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableiGroupMember.ExistingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HBADescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableiGroupMember.HBADescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HBADescription' in table 'iGroupMember' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableiGroupMember.HBADescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property expNodeDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableiGroupMember.expNodeDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'expNodeDescription' in table 'iGroupMember' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableiGroupMember.expNodeDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property expIGroup() As String
            Get
                Try 
                    Return CType(Me(Me.tableiGroupMember.expIGroupColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'expIGroup' in table 'iGroupMember' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableiGroupMember.expIGroupColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property iGroupRow() As iGroupRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_iGroup_iGroupMember")),iGroupRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_iGroup_iGroupMember"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HBARow() As HBARow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("HBA_iGroupMember")),HBARow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("HBA_iGroupMember"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsiGroupIDNull() As Boolean
            Return Me.IsNull(Me.tableiGroupMember.iGroupIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetiGroupIDNull()
            Me(Me.tableiGroupMember.iGroupIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHBA_IDNull() As Boolean
            Return Me.IsNull(Me.tableiGroupMember.HBA_IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHBA_IDNull()
            Me(Me.tableiGroupMember.HBA_IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExistingNull() As Boolean
            Return Me.IsNull(Me.tableiGroupMember.ExistingColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExistingNull()
            Me(Me.tableiGroupMember.ExistingColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHBADescriptionNull() As Boolean
            Return Me.IsNull(Me.tableiGroupMember.HBADescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHBADescriptionNull()
            Me(Me.tableiGroupMember.HBADescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexpNodeDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableiGroupMember.expNodeDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexpNodeDescriptionNull()
            Me(Me.tableiGroupMember.expNodeDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexpIGroupNull() As Boolean
            Return Me.IsNull(Me.tableiGroupMember.expIGroupColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexpIGroupNull()
            Me(Me.tableiGroupMember.expIGroupColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class FCSwitchRow
        Inherits Global.System.Data.DataRow
        
        Private tableFCSwitch As FCSwitchDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableFCSwitch = CType(Me.Table,FCSwitchDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SwitchID() As Integer
            Get
                Return CType(Me(Me.tableFCSwitch.SwitchIDColumn),Integer)
            End Get
            Set
                Me(Me.tableFCSwitch.SwitchIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                If Me.IsNameNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableFCSwitch.NameColumn),String)
                End If
            End Get
            Set
                Me(Me.tableFCSwitch.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IPAddress() As String
            Get
                If Me.IsIPAddressNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableFCSwitch.IPAddressColumn),String)
                End If
            End Get
            Set
                Me(Me.tableFCSwitch.IPAddressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Model() As String
            Get
                If Me.IsModelNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableFCSwitch.ModelColumn),String)
                End If
            End Get
            Set
                Me(Me.tableFCSwitch.ModelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Manufacturer() As String
            Get
                If Me.IsManufacturerNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableFCSwitch.ManufacturerColumn),String)
                End If
            End Get
            Set
                Me(Me.tableFCSwitch.ManufacturerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property expPortCount() As String
            Get
                Try 
                    Return CType(Me(Me.tableFCSwitch.expPortCountColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'expPortCount' in table 'FCSwitch' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFCSwitch.expPortCountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cabinet() As String
            Get
                If Me.IsCabinetNull Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableFCSwitch.CabinetColumn),String)
                End If
            End Get
            Set
                Me(Me.tableFCSwitch.CabinetColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
