Option Strict Off
Option Explicit On

Namespace NorriVik
Partial Public Class DBLicense
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LicensesRow
        Inherits Global.System.Data.DataRow
        
        Private tableLicenses As LicensesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Limit2Total() As Decimal
            Get
                Return CType(Me(Me.tableLicenses.Limit2TotalColumn),Decimal)
            End Get
            Set
                Me(Me.tableLicenses.Limit2TotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Limit2Each() As Decimal
            Get
                Return CType(Me(Me.tableLicenses.Limit2EachColumn),Decimal)
            End Get
            Set
                Me(Me.tableLicenses.Limit2EachColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Limit3Total() As Decimal
            Get
                Return CType(Me(Me.tableLicenses.Limit3TotalColumn),Decimal)
            End Get
            Set
                Me(Me.tableLicenses.Limit3TotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Limit3Each() As Decimal
            Get
                Return CType(Me(Me.tableLicenses.Limit3EachColumn),Decimal)
            End Get
            Set
                Me(Me.tableLicenses.Limit3EachColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SOPNumber() As String
            Get
                Return CType(Me(Me.tableLicenses.SOPNumberColumn),String)
            End Get
            Set
                Me(Me.tableLicenses.SOPNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SOPType() As Short
            Get
                Return CType(Me(Me.tableLicenses.SOPTypeColumn),Short)
            End Get
            Set
                Me(Me.tableLicenses.SOPTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CreatedBy() As String
            Get
                Return CType(Me(Me.tableLicenses.CreatedByColumn),String)
            End Get
            Set
                Me(Me.tableLicenses.CreatedByColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CreateDate() As Date
            Get
                Return CType(Me(Me.tableLicenses.CreateDateColumn),Date)
            End Get
            Set
                Me(Me.tableLicenses.CreateDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AlteredBy() As String
            Get
                Return CType(Me(Me.tableLicenses.AlteredByColumn),String)
            End Get
            Set
                Me(Me.tableLicenses.AlteredByColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AlterDate() As Date
            Get
                Return CType(Me(Me.tableLicenses.AlterDateColumn),Date)
            End Get
            Set
                Me(Me.tableLicenses.AlterDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ServersUpgraded() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLicenses.ServersUpgradedColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ServersUpgraded' in table 'Licenses' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLicenses.ServersUpgradedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property WorkstationsUpgraded() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLicenses.WorkstationsUpgradedColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WorkstationsUpgraded' in table 'Licenses' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLicenses.WorkstationsUpgradedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property LicenseType() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLicenses.LicenseTypeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LicenseType' in table 'Licenses' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLicenses.LicenseTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property LicenseGroupsRow() As LicenseGroupsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Licenses_LicenseGroups")),LicenseGroupsRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Licenses_LicenseGroups"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ProductsRow() As ProductsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Licenses_Products")),ProductsRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Licenses_Products"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsServersUpgradedNull() As Boolean
            Return Me.IsNull(Me.tableLicenses.ServersUpgradedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetServersUpgradedNull()
            Me(Me.tableLicenses.ServersUpgradedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsWorkstationsUpgradedNull() As Boolean
            Return Me.IsNull(Me.tableLicenses.WorkstationsUpgradedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetWorkstationsUpgradedNull()
            Me(Me.tableLicenses.WorkstationsUpgradedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsLicenseTypeNull() As Boolean
            Return Me.IsNull(Me.tableLicenses.LicenseTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetLicenseTypeNull()
            Me(Me.tableLicenses.LicenseTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GetActivationsRows() As ActivationsRow()
            If (Me.Table.ChildRelations("FK_Activations_Licenses") Is Nothing) Then
                Return New ActivationsRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Activations_Licenses")),ActivationsRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class LicensePackageContentsRow
        Inherits Global.System.Data.DataRow
        
        Private tableLicensePackageContents As LicensePackageContentsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLicensePackageContents = CType(Me.Table,LicensePackageContentsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PackageId() As Global.System.Guid
            Get
                Return CType(Me(Me.tableLicensePackageContents.PackageIdColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableLicensePackageContents.PackageIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PackageContents() As String
            Get
                Try 
                    Return CType(Me(Me.tableLicensePackageContents.PackageContentsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PackageContents' in table 'LicensePackageContents' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLicensePackageContents.PackageContentsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property EmailAddr() As String
            Get
                Return CType(Me(Me.tableLicensePackageContents.EmailAddrColumn),String)
            End Get
            Set
                Me(Me.tableLicensePackageContents.EmailAddrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PackageDate() As Date
            Get
                Return CType(Me(Me.tableLicensePackageContents.PackageDateColumn),Date)
            End Get
            Set
                Me(Me.tableLicensePackageContents.PackageDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsPackageContentsNull() As Boolean
            Return Me.IsNull(Me.tableLicensePackageContents.PackageContentsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetPackageContentsNull()
            Me(Me.tableLicensePackageContents.PackageContentsColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class Products_SummaryForOrgIdRow
        Inherits Global.System.Data.DataRow
        
        Private tableProducts_SummaryForOrgId As Products_SummaryForOrgIdDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableProducts_SummaryForOrgId = CType(Me.Table,Products_SummaryForOrgIdDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property GroupName() As String
            Get
                Try 
                    Return CType(Me(Me.tableProducts_SummaryForOrgId.GroupNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GroupName' in table 'Products_SummaryForOrgId' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProducts_SummaryForOrgId.GroupNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property LicenseGroupId() As Global.System.Guid
            Get
                Return CType(Me(Me.tableProducts_SummaryForOrgId.LicenseGroupIdColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableProducts_SummaryForOrgId.LicenseGroupIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ProductFullName() As String
            Get
                Return CType(Me(Me.tableProducts_SummaryForOrgId.ProductFullNameColumn),String)
            End Get
            Set
                Me(Me.tableProducts_SummaryForOrgId.ProductFullNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PrimaryProduct() As Boolean
            Get
                Return CType(Me(Me.tableProducts_SummaryForOrgId.PrimaryProductColumn),Boolean)
            End Get
            Set
                Me(Me.tableProducts_SummaryForOrgId.PrimaryProductColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ProductId() As Global.System.Guid
            Get
                Return CType(Me(Me.tableProducts_SummaryForOrgId.ProductIdColumn),Global.System.Guid)
            End Get
            Set
                Me(Me.tableProducts_SummaryForOrgId.ProductIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ProductIntId() As Integer
            Get
                Return CType(Me(Me.tableProducts_SummaryForOrgId.ProductIntIdColumn),Integer)
            End Get
            Set
                Me(Me.tableProducts_SummaryForOrgId.ProductIntIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TotalServers() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableProducts_SummaryForOrgId.TotalServersColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalServers' in table 'Products_SummaryForOrgId' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableProducts_SummaryForOrgId.TotalServersColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TotalWorkstations() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableProducts_SummaryForOrgId.TotalWorkstationsColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalWorkstations' in table 'Products_SummaryForOrgId' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProducts_SummaryForOrgId.TotalWorkstationsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TotalTrialServers() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableProducts_SummaryForOrgId.TotalTrialServersColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalTrialServers' in table 'Products_SummaryForOrgId' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProducts_SummaryForOrgId.TotalTrialServersColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TotalTrialWorkstations() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableProducts_SummaryForOrgId.TotalTrialWorkstationsColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalTrialWorkstations' in table 'Products_SummaryForOrgId'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProducts_SummaryForOrgId.TotalTrialWorkstationsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TotalServersToUpgrade() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableProducts_SummaryForOrgId.TotalServersToUpgradeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalServersToUpgrade' in table 'Products_SummaryForOrgId'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProducts_SummaryForOrgId.TotalServersToUpgradeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TotalWorkstationsToUpgrade() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableProducts_SummaryForOrgId.TotalWorkstationsToUpgradeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalWorkstationsToUpgrade' in table 'Products_SummaryForOrg"& _ 
                            "Id' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProducts_SummaryForOrgId.TotalWorkstationsToUpgradeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property NextExpire() As Date
            Get
                Try 
                    Return CType(Me(Me.tableProducts_SummaryForOrgId.NextExpireColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NextExpire' in table 'Products_SummaryForOrgId' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProducts_SummaryForOrgId.NextExpireColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ServersActivated() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableProducts_SummaryForOrgId.ServersActivatedColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ServersActivated' in table 'Products_SummaryForOrgId' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableProducts_SummaryForOrgId.ServersActivatedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property WorkstationsActivated() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableProducts_SummaryForOrgId.WorkstationsActivatedColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WorkstationsActivated' in table 'Products_SummaryForOrgId' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProducts_SummaryForOrgId.WorkstationsActivatedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ServersUpgraded() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableProducts_SummaryForOrgId.ServersUpgradedColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ServersUpgraded' in table 'Products_SummaryForOrgId' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableProducts_SummaryForOrgId.ServersUpgradedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property WorkstationsUpgraded() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableProducts_SummaryForOrgId.WorkstationsUpgradedColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WorkstationsUpgraded' in table 'Products_SummaryForOrgId' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProducts_SummaryForOrgId.WorkstationsUpgradedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Limit1Usage() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableProducts_SummaryForOrgId.Limit1UsageColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Limit1Usage' in table 'Products_SummaryForOrgId' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableProducts_SummaryForOrgId.Limit1UsageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Limit2Usage() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableProducts_SummaryForOrgId.Limit2UsageColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Limit2Usage' in table 'Products_SummaryForOrgId' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableProducts_SummaryForOrgId.Limit2UsageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Limit3Usage() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableProducts_SummaryForOrgId.Limit3UsageColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Limit3Usage' in table 'Products_SummaryForOrgId' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableProducts_SummaryForOrgId.Limit3UsageColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
End Namespace
