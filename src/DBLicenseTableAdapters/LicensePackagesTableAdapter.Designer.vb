Namespace NorriVik.DBLicenseTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class LicensePackagesTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection

        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand

        Private _clearBeforeFill As Boolean

        ' Create TableAdapter with just the relevant connection, rest inherited via default that if build error just from 'normal' changes, check that these two are unchanged from default
        ' Otherwise add the changed line (with if .contains etc) and user setting line
        Public Shared Function CreateAdapter() As LicensePackagesTableAdapter
            Dim newAdapter As LicensePackagesTableAdapter = New LicensePackagesTableAdapter()
            Dim conn As System.Data.SqlClient.SqlConnection = newAdapter.Connection
            If System.Environment.MachineName.ToUpperInvariant() = "SPIPROD" OrElse System.Environment.MachineName.ToUpperInvariant() = "SPIACCT" Then
                conn.ConnectionString = conn.ConnectionString.Replace("spiprod.example\sql", "spiprod\sql")
            Else
                conn.ConnectionString = conn.ConnectionString.Replace("spiprod\sql", "spiprod.example\sql")
            End If
            If MELRADEXCommonSource.cMELRADEX.cMELRADEXLog.LogIsActive Then
                Dim builder As System.Data.SqlClient.SqlConnectionStringBuilder = New System.Data.SqlClient.SqlConnectionStringBuilder(conn.ConnectionString)
                MELRADEXCommonSource.cMELRADEX.cMELRADEXLog.InsertMsg(String.Format("LicensePackagesTableAdapter DataSource={0}, InitialCatalog={1}, IntegratedSecurity={2}", builder.DataSource, builder.InitialCatalog, builder.IntegratedSecurity), True, True)
            End If
            For Each cmd As System.Data.SqlClient.SqlCommand In newAdapter.CommandCollection
                cmd.Connection = conn
            Next
            Return newAdapter
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "LicensePackages"
            tableMapping.ColumnMappings.Add("PackageId", "PackageId")
            tableMapping.ColumnMappings.Add("LicenseGroupId", "LicenseGroupId")
            tableMapping.ColumnMappings.Add("PkgVersion", "PkgVersion")
            tableMapping.ColumnMappings.Add("OrgId", "OrgId")
            tableMapping.ColumnMappings.Add("OrgName", "OrgName")
            tableMapping.ColumnMappings.Add("ContactPersonId", "ContactPersonId")
            tableMapping.ColumnMappings.Add("SellerOrgId", "SellerOrgId")
            tableMapping.ColumnMappings.Add("SellerPersonId", "SellerPersonId")
            tableMapping.ColumnMappings.Add("EMailAddr", "EMailAddr")
            tableMapping.ColumnMappings.Add("EMailDate", "EMailDate")
            tableMapping.ColumnMappings.Add("EMailFrom", "EMailFrom")
            tableMapping.ColumnMappings.Add("Comment", "Comment")
            tableMapping.ColumnMappings.Add("CreatedByOrgId", "CreatedByOrgId")
            tableMapping.ColumnMappings.Add("CreatedBy", "CreatedBy")
            tableMapping.ColumnMappings.Add("CreateDate", "CreateDate")
            tableMapping.ColumnMappings.Add("PublicKey", "PublicKey")
            tableMapping.ColumnMappings.Add("Flags", "Flags")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [dbo].[LicensePackages] WHERE (([PackageId] = @Original_PackageId) AN"& _ 
                "D ([LicenseGroupId] = @Original_LicenseGroupId) AND ([PkgVersion] = @Original_Pk"& _ 
                "gVersion) AND ([OrgId] = @Original_OrgId) AND ([OrgName] = @Original_OrgName) AN"& _ 
                "D ([ContactPersonId] = @Original_ContactPersonId) AND ([SellerOrgId] = @Original_"& _ 
                "SellerOrgId) AND ([SellerPersonId] = @Original_SellerPersonId) AND ([EMailAddr] "& _ 
                "= @Original_EMailAddr) AND ([EMailDate] = @Original_EMailDate) AND ([EMailFrom] "& _ 
                "= @Original_EMailFrom) AND ([Comment] = @Original_Comment) AND ([CreatedByOrgId]"& _ 
                " = @Original_CreatedByOrgId) AND ([CreatedBy] = @Original_CreatedBy) AND ([Create"& _ 
                "Date] = @Original_CreateDate) AND ([PublicKey] = @Original_PublicKey) AND ([Flags"& _ 
                "] = @Original_Flags))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_PackageId", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PackageId", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_LicenseGroupId", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LicenseGroupId", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_PkgVersion", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PkgVersion", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_OrgId", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "OrgId", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_OrgName", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "OrgName", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ContactPersonId", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ContactPersonId", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SellerOrgId", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SellerOrgId", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SellerPersonId", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SellerPersonId", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_EMailAddr", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "EMailAddr", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_EMailDate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "EMailDate", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_EMailFrom", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "EMailFrom", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Comment", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Comment", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_CreatedByOrgId", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CreatedByOrgId", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_CreatedBy", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CreatedBy", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_CreateDate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CreateDate", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_PublicKey", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PublicKey", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Flags", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Flags", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [dbo].[LicensePackages] ([PackageId], [LicenseGroupId], [PkgVersion],"& _ 
                " [OrgId], [OrgName], [ContactPersonId], [SellerOrgId], [SellerPersonId], [EMailA"& _ 
                "ddr], [EMailDate], [EMailFrom], [Comment], [CreatedByOrgId], [CreatedBy], [Creat"& _ 
                "eDate], [PublicKey], [Flags]) VALUES (@PackageId, @LicenseGroupId, @PkgVersion, "& _ 
                "@OrgId, @OrgName, @ContactPersonId, @SellerOrgId, @SellerPersonId, @EMailAddr, @"& _ 
                "EMailDate, @EMailFrom, @Comment, @CreatedByOrgId, @CreatedBy, @CreateDate, @Publ"& _ 
                "icKey, @Flags);"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT PackageId, LicenseGroupId, PkgVersion, OrgId"& _ 
                ", OrgName, ContactPersonId, SellerOrgId, SellerPersonId, EMailAddr, EMailDate, E"& _ 
                "MailFrom, Comment, CreatedByOrgId, CreatedBy, CreateDate, PublicKey, Flags FROM "& _ 
                "LicensePackages WHERE (PackageId = @PackageId)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PackageId", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PackageId", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LicenseGroupId", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LicenseGroupId", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PkgVersion", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PkgVersion", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@OrgId", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "OrgId", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@OrgName", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "OrgName", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ContactPersonId", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ContactPersonId", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SellerOrgId", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SellerOrgId", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SellerPersonId", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SellerPersonId", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@EMailAddr", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "EMailAddr", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@EMailDate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "EMailDate", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@EMailFrom", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "EMailFrom", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Comment", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Comment", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CreatedByOrgId", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CreatedByOrgId", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CreatedBy", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CreatedBy", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CreateDate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CreateDate", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PublicKey", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PublicKey", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Flags", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Flags", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [dbo].[LicensePackages] SET [PackageId] = @PackageId, [LicenseGroupId] = "& _ 
                "@LicenseGroupId, [PkgVersion] = @PkgVersion, [OrgId] = @OrgId, [OrgName] = @OrgN"& _ 
                "ame, [ContactPersonId] = @ContactPersonId, [SellerOrgId] = @SellerOrgId, [Seller"& _ 
                "PersonId] = @SellerPersonId, [EMailAddr] = @EMailAddr, [EMailDate] = @EMailDate,"& _ 
                " [EMailFrom] = @EMailFrom, [Comment] = @Comment, [CreatedByOrgId] = @CreatedByOr"& _ 
                "gId, [CreatedBy] = @CreatedBy, [CreateDate] = @CreateDate, [PublicKey] = @Public"& _ 
                "Key, [Flags] = @Flags WHERE (([PackageId] = @Original_PackageId) AND ([LicenseGr"& _ 
                "oupId] = @Original_LicenseGroupId) AND ([PkgVersion] = @Original_PkgVersion) AND"& _ 
                " ([OrgId] = @Original_OrgId) AND ([OrgName] = @Original_OrgName) AND ([ContactPe"& _ 
                "rsonId] = @Original_ContactPersonId) AND ([SellerOrgId] = @Original_SellerOrgId)"& _ 
                " AND ([SellerPersonId] = @Original_SellerPersonId) AND ([EMailAddr] = @Original_"& _ 
                "EMailAddr) AND ([EMailDate] = @Original_EMailDate) AND ([EMailFrom] = @Original_"& _ 
                "EMailFrom) AND ([Comment] = @Original_Comment) AND ([CreatedByOrgId] = @Original"& _ 
                "_CreatedByOrgId) AND ([CreatedBy] = @Original_CreatedBy) AND ([CreateDate] = @Or"& _ 
                "iginal_CreateDate) AND ([PublicKey] = @Original_PublicKey) AND ([Flags] = @Origi"& _ 
                "nal_Flags));"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT PackageId, LicenseGroupId, PkgVersion, OrgId, Org"& _ 
                "Name, ContactPersonId, SellerOrgId, SellerPersonId, EMailAddr, EMailDate, EMailF"& _ 
                "rom, Comment, CreatedByOrgId, CreatedBy, CreateDate, PublicKey, Flags FROM Licen"& _ 
                "sePackages WHERE (PackageId = @PackageId)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PackageId", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PackageId", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LicenseGroupId", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LicenseGroupId", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PkgVersion", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PkgVersion", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@OrgId", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "OrgId", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@OrgName", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "OrgName", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ContactPersonId", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ContactPersonId", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SellerOrgId", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SellerOrgId", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SellerPersonId", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SellerPersonId", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@EMailAddr", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "EMailAddr", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@EMailDate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "EMailDate", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@EMailFrom", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "EMailFrom", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Comment", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Comment", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CreatedByOrgId", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CreatedByOrgId", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CreatedBy", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CreatedBy", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CreateDate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CreateDate", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PublicKey", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PublicKey", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Flags", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Flags", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_PackageId", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PackageId", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_LicenseGroupId", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LicenseGroupId", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_PkgVersion", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PkgVersion", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_OrgId", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "OrgId", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_OrgName", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "OrgName", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ContactPersonId", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ContactPersonId", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SellerOrgId", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SellerOrgId", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SellerPersonId", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SellerPersonId", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_EMailAddr", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "EMailAddr", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_EMailDate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "EMailDate", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_EMailFrom", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "EMailFrom", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Comment", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Comment", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_CreatedByOrgId", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CreatedByOrgId", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_CreatedBy", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CreatedBy", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_CreateDate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CreateDate", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_PublicKey", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PublicKey", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Flags", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Flags", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = My.MySettings.Default.MELRADEXLicenseConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT PackageId, LicenseGroupId, PkgVersion, OrgId, OrgName, ContactPersonId, Se"& _ 
                "llerOrgId, SellerPersonId, EMailAddr, EMailDate, EMailFrom, Comment, CreatedByOr"& _ 
                "gId, CreatedBy, CreateDate, PublicKey, Flags FROM LicensePackages"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "dbo.LicensePackages_ForOrgId"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.StoredProcedure
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@RETURN_VALUE", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.ReturnValue, 10, 0, Nothing, Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@OrgId", Global.System.Data.SqlDbType.NVarChar, 50, Global.System.Data.ParameterDirection.Input, 0, 0, Nothing, Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DBLicense.LicensePackagesDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As DBLicense.LicensePackagesDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As DBLicense.LicensePackagesDataTable = New DBLicense.LicensePackagesDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function Fill_ForOrgId(ByVal dataTable As DBLicense.LicensePackagesDataTable, ByVal OrgId As String) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (OrgId Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(OrgId,String)
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetData_ForOrgId(ByVal OrgId As String) As DBLicense.LicensePackagesDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (OrgId Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(OrgId,String)
            End If
            Dim dataTable As DBLicense.LicensePackagesDataTable = New DBLicense.LicensePackagesDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As DBLicense.LicensePackagesDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As DBLicense) As Integer
            Return Me.Adapter.Update(dataSet, "LicensePackages")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, true)>  _
        Public Overloads Overridable Function Delete(ByVal Original_PackageId As System.Guid, ByVal Original_LicenseGroupId As System.Guid, ByVal Original_PkgVersion As Integer, ByVal Original_OrgId As String, ByVal Original_OrgName As String, ByVal Original_ContactPersonId As String, ByVal Original_SellerOrgId As String, ByVal Original_SellerPersonId As String, ByVal Original_EMailAddr As String, ByVal Original_EMailDate As Date, ByVal Original_EMailFrom As String, ByVal Original_Comment As String, ByVal Original_CreatedByOrgId As String, ByVal Original_CreatedBy As String, ByVal Original_CreateDate As Date, ByVal Original_PublicKey As String, ByVal Original_Flags As Integer) As Integer
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_PackageId,System.Guid)
            Me.Adapter.DeleteCommand.Parameters(1).Value = CType(Original_LicenseGroupId,System.Guid)
            Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_PkgVersion,Integer)
            If (Original_OrgId Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_OrgId")
            Else
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(Original_OrgId,String)
            End If
            If (Original_OrgName Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_OrgName")
            Else
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(Original_OrgName,String)
            End If
            If (Original_ContactPersonId Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_ContactPersonId")
            Else
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(Original_ContactPersonId,String)
            End If
            If (Original_SellerOrgId Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_SellerOrgId")
            Else
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(Original_SellerOrgId,String)
            End If
            If (Original_SellerPersonId Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_SellerPersonId")
            Else
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(Original_SellerPersonId,String)
            End If
            If (Original_EMailAddr Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_EMailAddr")
            Else
                Me.Adapter.DeleteCommand.Parameters(8).Value = CType(Original_EMailAddr,String)
            End If
            Me.Adapter.DeleteCommand.Parameters(9).Value = CType(Original_EMailDate,Date)
            If (Original_EMailFrom Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_EMailFrom")
            Else
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(Original_EMailFrom,String)
            End If
            If (Original_Comment Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Comment")
            Else
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(Original_Comment,String)
            End If
            If (Original_CreatedByOrgId Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_CreatedByOrgId")
            Else
                Me.Adapter.DeleteCommand.Parameters(12).Value = CType(Original_CreatedByOrgId,String)
            End If
            If (Original_CreatedBy Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_CreatedBy")
            Else
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(Original_CreatedBy,String)
            End If
            Me.Adapter.DeleteCommand.Parameters(14).Value = CType(Original_CreateDate,Date)
            If (Original_PublicKey Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_PublicKey")
            Else
                Me.Adapter.DeleteCommand.Parameters(15).Value = CType(Original_PublicKey,String)
            End If
            Me.Adapter.DeleteCommand.Parameters(16).Value = CType(Original_Flags,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
            If ((Me.Adapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.DeleteCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.DeleteCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal PackageId As System.Guid, ByVal LicenseGroupId As System.Guid, ByVal PkgVersion As Integer, ByVal OrgId As String, ByVal OrgName As String, ByVal ContactPersonId As String, ByVal SellerOrgId As String, ByVal SellerPersonId As String, ByVal EMailAddr As String, ByVal EMailDate As Date, ByVal EMailFrom As String, ByVal Comment As String, ByVal CreatedByOrgId As String, ByVal CreatedBy As String, ByVal CreateDate As Date, ByVal PublicKey As String, ByVal Flags As Integer) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(PackageId,System.Guid)
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(LicenseGroupId,System.Guid)
            Me.Adapter.InsertCommand.Parameters(2).Value = CType(PkgVersion,Integer)
            If (OrgId Is Nothing) Then
                Throw New Global.System.ArgumentNullException("OrgId")
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(OrgId,String)
            End If
            If (OrgName Is Nothing) Then
                Throw New Global.System.ArgumentNullException("OrgName")
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(OrgName,String)
            End If
            If (ContactPersonId Is Nothing) Then
                Throw New Global.System.ArgumentNullException("ContactPersonId")
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(ContactPersonId,String)
            End If
            If (SellerOrgId Is Nothing) Then
                Throw New Global.System.ArgumentNullException("SellerOrgId")
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(SellerOrgId,String)
            End If
            If (SellerPersonId Is Nothing) Then
                Throw New Global.System.ArgumentNullException("SellerPersonId")
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(SellerPersonId,String)
            End If
            If (EMailAddr Is Nothing) Then
                Throw New Global.System.ArgumentNullException("EMailAddr")
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(EMailAddr,String)
            End If
            Me.Adapter.InsertCommand.Parameters(9).Value = CType(EMailDate,Date)
            If (EMailFrom Is Nothing) Then
                Throw New Global.System.ArgumentNullException("EMailFrom")
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(EMailFrom,String)
            End If
            If (Comment Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Comment")
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(Comment,String)
            End If
            If (CreatedByOrgId Is Nothing) Then
                Throw New Global.System.ArgumentNullException("CreatedByOrgId")
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(CreatedByOrgId,String)
            End If
            If (CreatedBy Is Nothing) Then
                Throw New Global.System.ArgumentNullException("CreatedBy")
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(CreatedBy,String)
            End If
            Me.Adapter.InsertCommand.Parameters(14).Value = CType(CreateDate,Date)
            If (PublicKey Is Nothing) Then
                Throw New Global.System.ArgumentNullException("PublicKey")
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(PublicKey,String)
            End If
            Me.Adapter.InsertCommand.Parameters(16).Value = CType(Flags,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal PackageId As System.Guid, ByVal LicenseGroupId As System.Guid, ByVal PkgVersion As Integer, ByVal OrgId As String, ByVal OrgName As String, ByVal ContactPersonId As String, ByVal SellerOrgId As String, ByVal SellerPersonId As String, ByVal EMailAddr As String, ByVal EMailDate As Date, ByVal EMailFrom As String, ByVal Comment As String, ByVal CreatedByOrgId As String, ByVal CreatedBy As String, ByVal CreateDate As Date, ByVal PublicKey As String, ByVal Flags As Integer, ByVal Original_PackageId As System.Guid, ByVal Original_LicenseGroupId As System.Guid, ByVal Original_PkgVersion As Integer, ByVal Original_OrgId As String, ByVal Original_OrgName As String, ByVal Original_ContactPersonId As String, ByVal Original_SellerOrgId As String, ByVal Original_SellerPersonId As String, ByVal Original_EMailAddr As String, ByVal Original_EMailDate As Date, ByVal Original_EMailFrom As String, ByVal Original_Comment As String, ByVal Original_CreatedByOrgId As String, ByVal Original_CreatedBy As String, ByVal Original_CreateDate As Date, ByVal Original_PublicKey As String, ByVal Original_Flags As Integer) As Integer
            Me.Adapter.UpdateCommand.Parameters(0).Value = CType(PackageId,System.Guid)
            Me.Adapter.UpdateCommand.Parameters(1).Value = CType(LicenseGroupId,System.Guid)
            Me.Adapter.UpdateCommand.Parameters(2).Value = CType(PkgVersion,Integer)
            If (OrgId Is Nothing) Then
                Throw New Global.System.ArgumentNullException("OrgId")
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(OrgId,String)
            End If
            If (OrgName Is Nothing) Then
                Throw New Global.System.ArgumentNullException("OrgName")
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(OrgName,String)
            End If
            If (ContactPersonId Is Nothing) Then
                Throw New Global.System.ArgumentNullException("ContactPersonId")
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(ContactPersonId,String)
            End If
            If (SellerOrgId Is Nothing) Then
                Throw New Global.System.ArgumentNullException("SellerOrgId")
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(SellerOrgId,String)
            End If
            If (SellerPersonId Is Nothing) Then
                Throw New Global.System.ArgumentNullException("SellerPersonId")
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(SellerPersonId,String)
            End If
            If (EMailAddr Is Nothing) Then
                Throw New Global.System.ArgumentNullException("EMailAddr")
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(EMailAddr,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(9).Value = CType(EMailDate,Date)
            If (EMailFrom Is Nothing) Then
                Throw New Global.System.ArgumentNullException("EMailFrom")
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(EMailFrom,String)
            End If
            If (Comment Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Comment")
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(Comment,String)
            End If
            If (CreatedByOrgId Is Nothing) Then
                Throw New Global.System.ArgumentNullException("CreatedByOrgId")
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(CreatedByOrgId,String)
            End If
            If (CreatedBy Is Nothing) Then
                Throw New Global.System.ArgumentNullException("CreatedBy")
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(CreatedBy,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(14).Value = CType(CreateDate,Date)
            If (PublicKey Is Nothing) Then
                Throw New Global.System.ArgumentNullException("PublicKey")
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(PublicKey,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(16).Value = CType(Flags,Integer)
            Me.Adapter.UpdateCommand.Parameters(17).Value = CType(Original_PackageId,System.Guid)
            Me.Adapter.UpdateCommand.Parameters(18).Value = CType(Original_LicenseGroupId,System.Guid)
            Me.Adapter.UpdateCommand.Parameters(19).Value = CType(Original_PkgVersion,Integer)
            If (Original_OrgId Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_OrgId")
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(Original_OrgId,String)
            End If
            If (Original_OrgName Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_OrgName")
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(Original_OrgName,String)
            End If
            If (Original_ContactPersonId Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_ContactPersonId")
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(Original_ContactPersonId,String)
            End If
            If (Original_SellerOrgId Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_SellerOrgId")
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(Original_SellerOrgId,String)
            End If
            If (Original_SellerPersonId Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_SellerPersonId")
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(Original_SellerPersonId,String)
            End If
            If (Original_EMailAddr Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_EMailAddr")
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(Original_EMailAddr,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(26).Value = CType(Original_EMailDate,Date)
            If (Original_EMailFrom Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_EMailFrom")
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(Original_EMailFrom,String)
            End If
            If (Original_Comment Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Comment")
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(Original_Comment,String)
            End If
            If (Original_CreatedByOrgId Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_CreatedByOrgId")
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(Original_CreatedByOrgId,String)
            End If
            If (Original_CreatedBy Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_CreatedBy")
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(Original_CreatedBy,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(31).Value = CType(Original_CreateDate,Date)
            If (Original_PublicKey Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_PublicKey")
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(Original_PublicKey,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(33).Value = CType(Original_Flags,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal LicenseGroupId As System.Guid, ByVal PkgVersion As Integer, ByVal OrgId As String, ByVal OrgName As String, ByVal ContactPersonId As String, ByVal SellerOrgId As String, ByVal SellerPersonId As String, ByVal EMailAddr As String, ByVal EMailDate As Date, ByVal EMailFrom As String, ByVal Comment As String, ByVal CreatedByOrgId As String, ByVal CreatedBy As String, ByVal CreateDate As Date, ByVal PublicKey As String, ByVal Flags As Integer, ByVal Original_PackageId As System.Guid, ByVal Original_LicenseGroupId As System.Guid, ByVal Original_PkgVersion As Integer, ByVal Original_OrgId As String, ByVal Original_OrgName As String, ByVal Original_ContactPersonId As String, ByVal Original_SellerOrgId As String, ByVal Original_SellerPersonId As String, ByVal Original_EMailAddr As String, ByVal Original_EMailDate As Date, ByVal Original_EMailFrom As String, ByVal Original_Comment As String, ByVal Original_CreatedByOrgId As String, ByVal Original_CreatedBy As String, ByVal Original_CreateDate As Date, ByVal Original_PublicKey As String, ByVal Original_Flags As Integer) As Integer
            Return Me.Update(Original_PackageId, LicenseGroupId, PkgVersion, OrgId, OrgName, ContactPersonId, SellerOrgId, SellerPersonId, EMailAddr, EMailDate, EMailFrom, Comment, CreatedByOrgId, CreatedBy, CreateDate, PublicKey, Flags, Original_PackageId, Original_LicenseGroupId, Original_PkgVersion, Original_OrgId, Original_OrgName, Original_ContactPersonId, Original_SellerOrgId, Original_SellerPersonId, Original_EMailAddr, Original_EMailDate, Original_EMailFrom, Original_Comment, Original_CreatedByOrgId, Original_CreatedBy, Original_CreateDate, Original_PublicKey, Original_Flags)
        End Function
    End Class
    
End Namespace
