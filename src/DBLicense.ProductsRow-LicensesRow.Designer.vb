Namespace NorriVik
Partial Public Class DBLicense
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ProductsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AlterDate() As Date
            Get
                Return CType(Me(Me.tableProducts.AlterDateColumn),Date)
            End Get
            Set
                Me(Me.tableProducts.AlterDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GetLicensesRows() As LicensesRow()
            If (Me.Table.ChildRelations("FK_Licenses_Products") Is Nothing) Then
                Return New LicensesRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Licenses_Products")),LicensesRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class LicensePackagesRow
        Inherits Global.System.Data.DataRow
        
        Private tableLicensePackages As LicensePackagesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLicensePackages = CType(Me.Table,LicensePackagesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PackageId() As Global.System.Guid
            Get
                Dim value As Object = Me(Me.tableLicensePackages.PackageIdColumn)
                If (value Is Nothing) Then
                    Return New Global.System.Guid()
                Else
                    Return CType(value,Global.System.Guid)
                End If
            End Get
            Set
                Me(Me.tableLicensePackages.PackageIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property LicenseGroupId() As Global.System.Guid
            Get
                Dim value As Object = Me(Me.tableLicensePackages.LicenseGroupIdColumn)
                If (value Is Nothing) Then
                    Return New Global.System.Guid()
                Else
                    Return CType(value,Global.System.Guid)
                End If
            End Get
            Set
                Me(Me.tableLicensePackages.LicenseGroupIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PkgVersion() As Integer
            Get
                Return CType(Me(Me.tableLicensePackages.PkgVersionColumn),Integer)
            End Get
            Set
                Me(Me.tableLicensePackages.PkgVersionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property OrgId() As String
            Get
                Return CType(Me(Me.tableLicensePackages.OrgIdColumn),String)
            End Get
            Set
                Me(Me.tableLicensePackages.OrgIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property OrgName() As String
            Get
                Return CType(Me(Me.tableLicensePackages.OrgNameColumn),String)
            End Get
            Set
                Me(Me.tableLicensePackages.OrgNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ContactPersonId() As String
            Get
                Return CType(Me(Me.tableLicensePackages.ContactPersonIdColumn),String)
            End Get
            Set
                Me(Me.tableLicensePackages.ContactPersonIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SellerOrgId() As String
            Get
                Return CType(Me(Me.tableLicensePackages.SellerOrgIdColumn),String)
            End Get
            Set
                Me(Me.tableLicensePackages.SellerOrgIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SellerPersonId() As String
            Get
                Return CType(Me(Me.tableLicensePackages.SellerPersonIdColumn),String)
            End Get
            Set
                Me(Me.tableLicensePackages.SellerPersonIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property EMailAddr() As String
            Get
                Return CType(Me(Me.tableLicensePackages.EMailAddrColumn),String)
            End Get
            Set
                Me(Me.tableLicensePackages.EMailAddrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property EMailDate() As Date
            Get
                Return CType(Me(Me.tableLicensePackages.EMailDateColumn),Date)
            End Get
            Set
                Me(Me.tableLicensePackages.EMailDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property EMailFrom() As String
            Get
                Return CType(Me(Me.tableLicensePackages.EMailFromColumn),String)
            End Get
            Set
                Me(Me.tableLicensePackages.EMailFromColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Comment() As String
            Get
                Return CType(Me(Me.tableLicensePackages.CommentColumn),String)
            End Get
            Set
                Me(Me.tableLicensePackages.CommentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CreatedByOrgId() As String
            Get
                Return CType(Me(Me.tableLicensePackages.CreatedByOrgIdColumn),String)
            End Get
            Set
                Me(Me.tableLicensePackages.CreatedByOrgIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CreatedBy() As String
            Get
                Return CType(Me(Me.tableLicensePackages.CreatedByColumn),String)
            End Get
            Set
                Me(Me.tableLicensePackages.CreatedByColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CreateDate() As Date
            Get
                Return CType(Me(Me.tableLicensePackages.CreateDateColumn),Date)
            End Get
            Set
                Me(Me.tableLicensePackages.CreateDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PublicKey() As String
            Get
                Return CType(Me(Me.tableLicensePackages.PublicKeyColumn),String)
            End Get
            Set
                Me(Me.tableLicensePackages.PublicKeyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Flags() As Integer
            Get
                Return CType(Me(Me.tableLicensePackages.FlagsColumn),Integer)
            End Get
            Set
                Me(Me.tableLicensePackages.FlagsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DBDateZero() As Date
            Get
                Try 
                    Return CType(Me(Me.tableLicensePackages.DBDateZeroColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DBDateZero' in table 'LicensePackages' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLicensePackages.DBDateZeroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property LicenseGroupsRow() As LicenseGroupsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_LicensePackages_LicenseGroups")),LicenseGroupsRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_LicensePackages_LicenseGroups"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDBDateZeroNull() As Boolean
            Return Me.IsNull(Me.tableLicensePackages.DBDateZeroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDBDateZeroNull()
            Me(Me.tableLicensePackages.DBDateZeroColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class LicenseGroupsRow
        Inherits Global.System.Data.DataRow
        
        Private tableLicenseGroups As LicenseGroupsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLicenseGroups = CType(Me.Table,LicenseGroupsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property LicenseGroupId() As Global.System.Guid
            Get
                Dim value As Object = Me(Me.tableLicenseGroups.LicenseGroupIdColumn)
                If (value Is Nothing) Then
                    Return New Global.System.Guid()
                Else
                    Return CType(value,Global.System.Guid)
                End If
            End Get
            Set
                Me(Me.tableLicenseGroups.LicenseGroupIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ContactPersonId() As String
            Get
                Return CType(Me(Me.tableLicenseGroups.ContactPersonIdColumn),String)
            End Get
            Set
                Me(Me.tableLicenseGroups.ContactPersonIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property OrgId() As String
            Get
                Return CType(Me(Me.tableLicenseGroups.OrgIdColumn),String)
            End Get
            Set
                Me(Me.tableLicenseGroups.OrgIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property GroupName() As String
            Get
                Return CType(Me(Me.tableLicenseGroups.GroupNameColumn),String)
            End Get
            Set
                Me(Me.tableLicenseGroups.GroupNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PrimaryProductId() As Global.System.Guid
            Get
                Dim value As Object = Me(Me.tableLicenseGroups.PrimaryProductIdColumn)
                If (value Is Nothing) Then
                    Return New Global.System.Guid()
                Else
                    Return CType(value,Global.System.Guid)
                End If
            End Get
            Set
                Me(Me.tableLicenseGroups.PrimaryProductIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PrimaryProductIntId() As Integer
            Get
                Return CType(Me(Me.tableLicenseGroups.PrimaryProductIntIdColumn),Integer)
            End Get
            Set
                Me(Me.tableLicenseGroups.PrimaryProductIntIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Flags() As Integer
            Get
                Return CType(Me(Me.tableLicenseGroups.FlagsColumn),Integer)
            End Get
            Set
                Me(Me.tableLicenseGroups.FlagsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CreatedBy() As String
            Get
                Return CType(Me(Me.tableLicenseGroups.CreatedByColumn),String)
            End Get
            Set
                Me(Me.tableLicenseGroups.CreatedByColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CreateDate() As Date
            Get
                Return CType(Me(Me.tableLicenseGroups.CreateDateColumn),Date)
            End Get
            Set
                Me(Me.tableLicenseGroups.CreateDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AlteredBy() As String
            Get
                Return CType(Me(Me.tableLicenseGroups.AlteredByColumn),String)
            End Get
            Set
                Me(Me.tableLicenseGroups.AlteredByColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property AlterDate() As Date
            Get
                Return CType(Me(Me.tableLicenseGroups.AlterDateColumn),Date)
            End Get
            Set
                Me(Me.tableLicenseGroups.AlterDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GetProducts_SummaryForOrgIdRows() As Products_SummaryForOrgIdRow()
            If (Me.Table.ChildRelations("FK_LicenseGroups_Products_SummaryForOrgId") Is Nothing) Then
                Return New Products_SummaryForOrgIdRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_LicenseGroups_Products_SummaryForOrgId")),Products_SummaryForOrgIdRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GetLicensePackagesRows() As LicensePackagesRow()
            If (Me.Table.ChildRelations("FK_LicensePackages_LicenseGroups") Is Nothing) Then
                Return New LicensePackagesRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_LicensePackages_LicenseGroups")),LicensePackagesRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function GetLicensesRows() As LicensesRow()
            If (Me.Table.ChildRelations("FK_Licenses_LicenseGroups") Is Nothing) Then
                Return New LicensesRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Licenses_LicenseGroups")),LicensesRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class LicensesRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLicenses = CType(Me.Table,LicensesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property LicenseId() As Global.System.Guid
            Get
                Dim value As Object = Me(Me.tableLicenses.LicenseIdColumn)
                If (value Is Nothing) Then
                    Return New Global.System.Guid()
                Else
                    Return CType(value,Global.System.Guid)
                End If
            End Get
            Set
                Me(Me.tableLicenses.LicenseIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property LicenseGroupId() As Global.System.Guid
            Get
                Dim value As Object = Me(Me.tableLicenses.LicenseGroupIdColumn)
                If (value Is Nothing) Then
                    Return New Global.System.Guid()
                Else
                    Return CType(value,Global.System.Guid)
                End If
            End Get
            Set
                Me(Me.tableLicenses.LicenseGroupIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ProductId() As Global.System.Guid
            Get
                Dim value As Object = Me(Me.tableLicenses.ProductIdColumn)
                If (value Is Nothing) Then
                    Return New Global.System.Guid()
                Else
                    Return CType(value,Global.System.Guid)
                End If
            End Get
            Set
                Me(Me.tableLicenses.ProductIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ProductIntId() As Integer
            Get
                Return CType(Me(Me.tableLicenses.ProductIntIdColumn),Integer)
            End Get
            Set
                Me(Me.tableLicenses.ProductIntIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property OrgId() As String
            Get
                Return CType(Me(Me.tableLicenses.OrgIdColumn),String)
            End Get
            Set
                Me(Me.tableLicenses.OrgIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property PurchaseOrgId() As String
            Get
                Return CType(Me(Me.tableLicenses.PurchaseOrgIdColumn),String)
            End Get
            Set
                Me(Me.tableLicenses.PurchaseOrgIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CreatedByOrgId() As String
            Get
                Return CType(Me(Me.tableLicenses.CreatedByOrgIdColumn),String)
            End Get
            Set
                Me(Me.tableLicenses.CreatedByOrgIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ServerCount() As Integer
            Get
                Return CType(Me(Me.tableLicenses.ServerCountColumn),Integer)
            End Get
            Set
                Me(Me.tableLicenses.ServerCountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property WorkstationCount() As Integer
            Get
                Return CType(Me(Me.tableLicenses.WorkstationCountColumn),Integer)
            End Get
            Set
                Me(Me.tableLicenses.WorkstationCountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ServersToUpgrade() As Integer
            Get
                Return CType(Me(Me.tableLicenses.ServersToUpgradeColumn),Integer)
            End Get
            Set
                Me(Me.tableLicenses.ServersToUpgradeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property WorkstationsToUpgrade() As Integer
            Get
                Return CType(Me(Me.tableLicenses.WorkstationsToUpgradeColumn),Integer)
            End Get
            Set
                Me(Me.tableLicenses.WorkstationsToUpgradeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Expiration() As Date
            Get
                Return CType(Me(Me.tableLicenses.ExpirationColumn),Date)
            End Get
            Set
                Me(Me.tableLicenses.ExpirationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Hash() As String
            Get
                Return CType(Me(Me.tableLicenses.HashColumn),String)
            End Get
            Set
                Me(Me.tableLicenses.HashColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Comment() As String
            Get
                Return CType(Me(Me.tableLicenses.CommentColumn),String)
            End Get
            Set
                Me(Me.tableLicenses.CommentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property LicOptions() As Integer
            Get
                Return CType(Me(Me.tableLicenses.LicOptionsColumn),Integer)
            End Get
            Set
                Me(Me.tableLicenses.LicOptionsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Flags() As Integer
            Get
                Return CType(Me(Me.tableLicenses.FlagsColumn),Integer)
            End Get
            Set
                Me(Me.tableLicenses.FlagsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IsTrial() As Boolean
            Get
                Return CType(Me(Me.tableLicenses.IsTrialColumn),Boolean)
            End Get
            Set
                Me(Me.tableLicenses.IsTrialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IsValid() As Boolean
            Get
                Return CType(Me(Me.tableLicenses.IsValidColumn),Boolean)
            End Get
            Set
                Me(Me.tableLicenses.IsValidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ActivationRequired() As Boolean
            Get
                Return CType(Me(Me.tableLicenses.ActivationRequiredColumn),Boolean)
            End Get
            Set
                Me(Me.tableLicenses.ActivationRequiredColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Upgraded() As Boolean
            Get
                Return CType(Me(Me.tableLicenses.UpgradedColumn),Boolean)
            End Get
            Set
                Me(Me.tableLicenses.UpgradedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property HoldUpgrade() As Boolean
            Get
                Return CType(Me(Me.tableLicenses.HoldUpgradeColumn),Boolean)
            End Get
            Set
                Me(Me.tableLicenses.HoldUpgradeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TempLicenseDays() As Short
            Get
                Return CType(Me(Me.tableLicenses.TempLicenseDaysColumn),Short)
            End Get
            Set
                Me(Me.tableLicenses.TempLicenseDaysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property TempActivationDays() As Short
            Get
                Return CType(Me(Me.tableLicenses.TempActivationDaysColumn),Short)
            End Get
            Set
                Me(Me.tableLicenses.TempActivationDaysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Limit1Total() As Decimal
            Get
                Return CType(Me(Me.tableLicenses.Limit1TotalColumn),Decimal)
            End Get
            Set
                Me(Me.tableLicenses.Limit1TotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Limit1Each() As Decimal
            Get
                Return CType(Me(Me.tableLicenses.Limit1EachColumn),Decimal)
            End Get
            Set
                Me(Me.tableLicenses.Limit1EachColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
End Namespace
