Option Strict Off
Option Explicit On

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
    Partial Public Class LicensesTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Shared Function CreateAdapter() As LicensesTableAdapter
            Dim adapter As New LicensesTableAdapter()
            Dim connection As Global.System.Data.SqlClient.SqlConnection = adapter.Connection
            If Environment.MachineName.ToUpperInvariant() = "PRODHOST" OrElse Environment.MachineName.ToUpperInvariant() = "ACCTHOST" Then
                connection.ConnectionString = connection.ConnectionString.Replace("prodhost.corp.example\sql", "prodhost\sql")
            Else
                connection.ConnectionString = connection.ConnectionString.Replace("prodhost\sql", "prodhost.corp.example\sql")
            End If
            Dim builder As Global.System.Data.SqlClient.SqlConnectionStringBuilder
            If MELRADEXCommonSource.cMELRADEX.cMELRADEXLog.LogIsActive Then
                builder = New Global.System.Data.SqlClient.SqlConnectionStringBuilder(connection.ConnectionString)
                MELRADEXCommonSource.cMELRADEX.cMELRADEXLog.InsertMsg(String.Format("LicensesTableAdapter DataSource={0}, InitialCatalog={1}, IntegratedSecurity={2}", builder.DataSource, builder.InitialCatalog, builder.IntegratedSecurity), True, True)
            End If
            For Each command As Global.System.Data.SqlClient.SqlCommand In adapter.CommandCollection
                command.Connection = connection
            Next
            Return adapter
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Licenses"
            tableMapping.ColumnMappings.Add("LicenseId", "LicenseId")
            tableMapping.ColumnMappings.Add("LicenseGroupId", "LicenseGroupId")
            tableMapping.ColumnMappings.Add("ProductId", "ProductId")
            tableMapping.ColumnMappings.Add("ProductIntId", "ProductIntId")
            tableMapping.ColumnMappings.Add("OrgId", "OrgId")
            tableMapping.ColumnMappings.Add("PurchaseOrgId", "PurchaseOrgId")
            tableMapping.ColumnMappings.Add("CreatedByOrgId", "CreatedByOrgId")
            tableMapping.ColumnMappings.Add("ServerCount", "ServerCount")
            tableMapping.ColumnMappings.Add("WorkstationCount", "WorkstationCount")
            tableMapping.ColumnMappings.Add("ServersToUpgrade", "ServersToUpgrade")
            tableMapping.ColumnMappings.Add("WorkstationsToUpgrade", "WorkstationsToUpgrade")
            tableMapping.ColumnMappings.Add("Expiration", "Expiration")
            tableMapping.ColumnMappings.Add("Hash", "Hash")
            tableMapping.ColumnMappings.Add("Comment", "Comment")
            tableMapping.ColumnMappings.Add("LicOptions", "LicOptions")
            tableMapping.ColumnMappings.Add("Flags", "Flags")
            tableMapping.ColumnMappings.Add("IsTrial", "IsTrial")
            tableMapping.ColumnMappings.Add("IsValid", "IsValid")
            tableMapping.ColumnMappings.Add("ActivationRequired", "ActivationRequired")
            tableMapping.ColumnMappings.Add("Upgraded", "Upgraded")
            tableMapping.ColumnMappings.Add("HoldUpgrade", "HoldUpgrade")
            tableMapping.ColumnMappings.Add("TempLicenseDays", "TempLicenseDays")
            tableMapping.ColumnMappings.Add("TempActivationDays", "TempActivationDays")
            tableMapping.ColumnMappings.Add("Limit1Total", "Limit1Total")
            tableMapping.ColumnMappings.Add("Limit1Each", "Limit1Each")
            tableMapping.ColumnMappings.Add("Limit2Total", "Limit2Total")
            tableMapping.ColumnMappings.Add("Limit2Each", "Limit2Each")
            tableMapping.ColumnMappings.Add("Limit3Total", "Limit3Total")
            tableMapping.ColumnMappings.Add("Limit3Each", "Limit3Each")
            tableMapping.ColumnMappings.Add("SOPNumber", "SOPNumber")
            tableMapping.ColumnMappings.Add("SOPType", "SOPType")
            tableMapping.ColumnMappings.Add("CreatedBy", "CreatedBy")
            tableMapping.ColumnMappings.Add("CreateDate", "CreateDate")
            tableMapping.ColumnMappings.Add("AlteredBy", "AlteredBy")
            tableMapping.ColumnMappings.Add("AlterDate", "AlterDate")
            tableMapping.ColumnMappings.Add("ServersUpgraded", "ServersUpgraded")
            tableMapping.ColumnMappings.Add("WorkstationsUpgraded", "WorkstationsUpgraded")
            tableMapping.ColumnMappings.Add("LicenseType", "LicenseType")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [Licenses] WHERE (([LicenseId] = @Original_LicenseId))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_LicenseId", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LicenseId", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [Licenses] ([LicenseId], [LicenseGroupId], [ProductId], [ProductIntId]"& _ 
                ", [OrgId], [PurchaseOrgId], [CreatedByOrgId], [ServerCount], [WorkstationCount],"& _ 
                " [ServersToUpgrade], [WorkstationsToUpgrade], [Expiration], [Hash], [Comment], ["& _ 
                "LicOptions], [Flags], [IsTrial], [IsValid], [ActivationRequired], [Upgraded], [H"& _ 
                "oldUpgrade], [TempLicenseDays], [TempActivationDays], [Limit1Total], [Limit1Each"& _ 
                "], [Limit2Total], [Limit2Each], [Limit3Total], [Limit3Each], [SOPNumber], [SOPTy"& _ 
                "pe], [CreatedBy], [CreateDate], [AlteredBy], [AlterDate], [ServersUpgraded], [Wo"& _ 
                "rkstationsUpgraded], [LicenseType]) VALUES (@LicenseId, @LicenseGroupId, @Produc"& _ 
                "tId, @ProductIntId, @OrgId, @PurchaseOrgId, @CreatedByOrgId, @ServerCount, @Work"& _ 
                "stationCount, @ServersToUpgrade, @WorkstationsToUpgrade, @Expiration, @Hash, @Co"& _ 
                "mment, @LicOptions, @Flags, @IsTrial, @IsValid, @ActivationRequired, @Upgraded, "& _ 
                "@HoldUpgrade, @TempLicenseDays, @TempActivationDays, @Limit1Total, @Limit1Each, "& _ 
                "@Limit2Total, @Limit2Each, @Limit3Total, @Limit3Each, @SOPNumber, @SOPType, @Cr"& _ 
                "eatedBy, @CreateDate, @AlteredBy, @AlterDate, @ServersUpgraded, @WorkstationsUpg"& _ 
                "raded, @LicenseType)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LicenseId", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LicenseId", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LicenseGroupId", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LicenseGroupId", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ProductId", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ProductId", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ProductIntId", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ProductIntId", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@OrgId", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "OrgId", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PurchaseOrgId", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PurchaseOrgId", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CreatedByOrgId", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CreatedByOrgId", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ServerCount", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ServerCount", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@WorkstationCount", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "WorkstationCount", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ServersToUpgrade", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ServersToUpgrade", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@WorkstationsToUpgrade", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "WorkstationsToUpgrade", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Expiration", Global.System.Data.SqlDbType.SmallDateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Expiration", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Hash", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Hash", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Comment", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Comment", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LicOptions", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LicOptions", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Flags", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Flags", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsTrial", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "IsTrial", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsValid", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "IsValid", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ActivationRequired", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ActivationRequired", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Upgraded", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Upgraded", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@HoldUpgrade", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "HoldUpgrade", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TempLicenseDays", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TempLicenseDays", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TempActivationDays", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TempActivationDays", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Limit1Total", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Limit1Total", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Limit1Each", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Limit1Each", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Limit2Total", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Limit2Total", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Limit2Each", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Limit2Each", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Limit3Total", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Limit3Total", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Limit3Each", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Limit3Each", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SOPNumber", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SOPNumber", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SOPType", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SOPType", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CreatedBy", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CreatedBy", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CreateDate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CreateDate", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AlteredBy", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "AlteredBy", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AlterDate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "AlterDate", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ServersUpgraded", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ServersUpgraded", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@WorkstationsUpgraded", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "WorkstationsUpgraded", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LicenseType", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LicenseType", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [Licenses] SET [LicenseId] = @LicenseId, [LicenseGroupId] = @LicenseGroupI"& _ 
                "d, [ProductId] = @ProductId, [ProductIntId] = @ProductIntId, [OrgId] = @OrgId, ["& _ 
                "PurchaseOrgId] = @PurchaseOrgId, [CreatedByOrgId] = @CreatedByOrgId, [ServerCoun"& _ 
                "t] = @ServerCount, [WorkstationCount] = @WorkstationCount, [ServersToUpgrade] = "& _ 
                "@ServersToUpgrade, [WorkstationsToUpgrade] = @WorkstationsToUpgrade, [Expiration"& _ 
                "] = @Expiration, [Hash] = @Hash, [Comment] = @Comment, [LicOptions] = @LicOption"& _ 
                "s, [Flags] = @Flags, [IsTrial] = @IsTrial, [IsValid] = @IsValid, [ActivationRequ"& _ 
                "ired] = @ActivationRequired, [Upgraded] = @Upgraded, [HoldUpgrade] = @HoldUpgrad"& _ 
                "e, [TempLicenseDays] = @TempLicenseDays, [TempActivationDays] = @TempActivationD"& _ 
                "ays, [Limit1Total] = @Limit1Total, [Limit1Each] = @Limit1Each, [Limit2Total] = @"& _ 
                "Limit2Total, [Limit2Each] = @Limit2Each, [Limit3Total] = @Limit3Total, [Limit3Ea"& _ 
                "ch] = @Limit3Each, [SOPNumber] = @SOPNumber, [SOPType] = @SOPType, [CreatedBy] ="& _ 
                " @CreatedBy, [CreateDate] = @CreateDate, [AlteredBy] = @AlteredBy, [AlterDate] ="& _ 
                " @AlterDate, [ServersUpgraded] = @ServersUpgraded, [WorkstationsUpgraded] = @Wor"& _ 
                "kstationsUpgraded, [LicenseType] = @LicenseType WHERE (([LicenseId] = @Original_"& _ 
                "LicenseId))"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LicenseId", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LicenseId", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LicenseGroupId", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LicenseGroupId", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ProductId", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ProductId", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ProductIntId", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ProductIntId", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@OrgId", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "OrgId", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PurchaseOrgId", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PurchaseOrgId", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CreatedByOrgId", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CreatedByOrgId", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ServerCount", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ServerCount", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@WorkstationCount", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "WorkstationCount", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ServersToUpgrade", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ServersToUpgrade", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@WorkstationsToUpgrade", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "WorkstationsToUpgrade", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Expiration", Global.System.Data.SqlDbType.SmallDateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Expiration", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Hash", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Hash", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Comment", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Comment", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LicOptions", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LicOptions", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Flags", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Flags", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsTrial", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "IsTrial", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsValid", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "IsValid", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ActivationRequired", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ActivationRequired", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Upgraded", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Upgraded", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@HoldUpgrade", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "HoldUpgrade", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TempLicenseDays", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TempLicenseDays", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TempActivationDays", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TempActivationDays", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Limit1Total", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Limit1Total", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Limit1Each", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Limit1Each", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Limit2Total", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Limit2Total", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Limit2Each", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Limit2Each", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Limit3Total", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Limit3Total", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Limit3Each", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Limit3Each", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SOPNumber", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SOPNumber", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SOPType", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SOPType", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CreatedBy", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CreatedBy", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CreateDate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CreateDate", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AlteredBy", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "AlteredBy", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AlterDate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "AlterDate", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ServersUpgraded", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ServersUpgraded", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@WorkstationsUpgraded", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "WorkstationsUpgraded", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LicenseType", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LicenseType", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_LicenseId", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LicenseId", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = My.MySettings.Default.MELRADEXLicenseConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(3) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT LicenseId, LicenseGroupId, ProductId, ProductIntId, OrgId, PurchaseOrgId, C"& _ 
                "reatedByOrgId, ServerCount, WorkstationCount, ServersToUpgrade, WorkstationsToUp"& _ 
                "grade, Expiration, Hash, Comment, LicOptions, Flags, IsTrial, IsValid, Activatio"& _ 
                "nRequired, Upgraded, HoldUpgrade, TempLicenseDays, TempActivationDays, Limit1Tot"& _ 
                "al, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"           Limit1Each, Limit2Total, Limit2Each, Limit3Total, Limit3Each, SOPNumber, SOPT"& _ 
                "ype, CreatedBy, CreateDate, AlteredBy, AlterDate, ServersUpgraded, WorkstationsUp"& _ 
                "graded, LicenseType"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM   Licenses"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = New Global.System.Data.SqlClient.SqlConnection(My.MySettings.Default.MELRADEXLicenseConnectionString)
            Me._commandCollection(1).CommandText = "dbo.Licenses_ForLicenseGroupId"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.StoredProcedure
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@RETURN_VALUE", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.ReturnValue, 10, 0, Nothing, Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LicenseGroupId", Global.System.Data.SqlDbType.UniqueIdentifier, 16, Global.System.Data.ParameterDirection.Input, 0, 0, Nothing, Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(2) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(2).Connection = New Global.System.Data.SqlClient.SqlConnection(My.MySettings.Default.MELRADEXLicenseConnectionString)
            Me._commandCollection(2).CommandText = "dbo.Licenses_ForOrgId"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.StoredProcedure
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@RETURN_VALUE", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.ReturnValue, 10, 0, Nothing, Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@OrgId", Global.System.Data.SqlDbType.NVarChar, 50, Global.System.Data.ParameterDirection.Input, 0, 0, Nothing, Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(3) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(3).Connection = New Global.System.Data.SqlClient.SqlConnection(My.MySettings.Default.MELRADEXLicenseConnectionString)
            Me._commandCollection(3).CommandText = "dbo.Licenses_DeleteExpired"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.StoredProcedure
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@RETURN_VALUE", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.ReturnValue, 10, 0, Nothing, Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DBLicense.LicensesDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function Fill_ForLicenseGroupId(ByVal dataTable As DBLicense.LicensesDataTable, ByVal LicenseGroupId As Global.System.Nullable(Of Global.System.Guid)) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (LicenseGroupId.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(LicenseGroupId.Value,System.Guid)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetData_ForLicenseGroupId(ByVal LicenseGroupId As Global.System.Nullable(Of Global.System.Guid)) As DBLicense.LicensesDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (LicenseGroupId.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(LicenseGroupId.Value,System.Guid)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            Dim dataTable As DBLicense.LicensesDataTable = New DBLicense.LicensesDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function Fill_ForOrgId(ByVal dataTable As DBLicense.LicensesDataTable, ByVal OrgId As String) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetData_ForOrgId(ByVal OrgId As String) As DBLicense.LicensesDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            If (OrgId Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(OrgId,String)
            End If
            Dim dataTable As DBLicense.LicensesDataTable = New DBLicense.LicensesDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As DBLicense.LicensesDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As DBLicense) As Integer
            Return Me.Adapter.Update(dataSet, "Licenses")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, true)>  _
        Public Overloads Overridable Function Delete(ByVal Original_LicenseId As Global.System.Guid) As Integer
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_LicenseId,System.Guid)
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal LicenseId As Global.System.Guid, ByVal LicenseGroupId As Global.System.Guid, ByVal ProductId As Global.System.Guid, ByVal ProductIntId As Integer, ByVal OrgId As String, ByVal PurchaseOrgId As String, ByVal CreatedByOrgId As String, ByVal ServerCount As Integer, ByVal WorkstationCount As Integer, ByVal ServersToUpgrade As Integer, ByVal WorkstationsToUpgrade As Integer, ByVal Expiration As Date, ByVal Hash As String, ByVal Comment As String, ByVal LicOptions As Integer, ByVal Flags As Integer, ByVal IsTrial As Boolean, ByVal IsValid As Boolean, ByVal ActivationRequired As Boolean, ByVal Upgraded As Boolean, ByVal HoldUpgrade As Boolean, ByVal TempLicenseDays As Short, ByVal TempActivationDays As Short, ByVal Limit1Total As Decimal, ByVal Limit1Each As Decimal, ByVal Limit2Total As Decimal, ByVal Limit2Each As Decimal, ByVal Limit3Total As Decimal, ByVal Limit3Each As Decimal, ByVal SOPNumber As String, ByVal SOPType As Short, ByVal CreatedBy As String, ByVal CreateDate As Date, ByVal AlteredBy As String, ByVal AlterDate As Date, ByVal ServersUpgraded As Global.System.Nullable(Of Integer), ByVal WorkstationsUpgraded As Global.System.Nullable(Of Integer), ByVal LicenseType As Global.System.Nullable(Of Integer)) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(LicenseId,System.Guid)
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(LicenseGroupId,System.Guid)
            Me.Adapter.InsertCommand.Parameters(2).Value = CType(ProductId,System.Guid)
            Me.Adapter.InsertCommand.Parameters(3).Value = CType(ProductIntId,Integer)
            If (OrgId Is Nothing) Then
                Throw New Global.System.ArgumentNullException("OrgId")
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(OrgId,String)
            End If
            If (PurchaseOrgId Is Nothing) Then
                Throw New Global.System.ArgumentNullException("PurchaseOrgId")
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(PurchaseOrgId,String)
            End If
            If (CreatedByOrgId Is Nothing) Then
                Throw New Global.System.ArgumentNullException("CreatedByOrgId")
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(CreatedByOrgId,String)
            End If
            Me.Adapter.InsertCommand.Parameters(7).Value = CType(ServerCount,Integer)
            Me.Adapter.InsertCommand.Parameters(8).Value = CType(WorkstationCount,Integer)
            Me.Adapter.InsertCommand.Parameters(9).Value = CType(ServersToUpgrade,Integer)
            Me.Adapter.InsertCommand.Parameters(10).Value = CType(WorkstationsToUpgrade,Integer)
            Me.Adapter.InsertCommand.Parameters(11).Value = CType(Expiration,Date)
            If (Hash Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Hash")
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(Hash,String)
            End If
            If (Comment Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Comment")
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(Comment,String)
            End If
            Me.Adapter.InsertCommand.Parameters(14).Value = CType(LicOptions,Integer)
            Me.Adapter.InsertCommand.Parameters(15).Value = CType(Flags,Integer)
            Me.Adapter.InsertCommand.Parameters(16).Value = CType(IsTrial,Boolean)
            Me.Adapter.InsertCommand.Parameters(17).Value = CType(IsValid,Boolean)
            Me.Adapter.InsertCommand.Parameters(18).Value = CType(ActivationRequired,Boolean)
            Me.Adapter.InsertCommand.Parameters(19).Value = CType(Upgraded,Boolean)
            Me.Adapter.InsertCommand.Parameters(20).Value = CType(HoldUpgrade,Boolean)
            Me.Adapter.InsertCommand.Parameters(21).Value = CType(TempLicenseDays,Short)
            Me.Adapter.InsertCommand.Parameters(22).Value = CType(TempActivationDays,Short)
            Me.Adapter.InsertCommand.Parameters(23).Value = CType(Limit1Total,Decimal)
            Me.Adapter.InsertCommand.Parameters(24).Value = CType(Limit1Each,Decimal)
            Me.Adapter.InsertCommand.Parameters(25).Value = CType(Limit2Total,Decimal)
            Me.Adapter.InsertCommand.Parameters(26).Value = CType(Limit2Each,Decimal)
            Me.Adapter.InsertCommand.Parameters(27).Value = CType(Limit3Total,Decimal)
            Me.Adapter.InsertCommand.Parameters(28).Value = CType(Limit3Each,Decimal)
            If (SOPNumber Is Nothing) Then
                Throw New Global.System.ArgumentNullException("SOPNumber")
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(SOPNumber,String)
            End If
            Me.Adapter.InsertCommand.Parameters(30).Value = CType(SOPType,Short)
            If (CreatedBy Is Nothing) Then
                Throw New Global.System.ArgumentNullException("CreatedBy")
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(CreatedBy,String)
            End If
            Me.Adapter.InsertCommand.Parameters(32).Value = CType(CreateDate,Date)
            If (AlteredBy Is Nothing) Then
                Throw New Global.System.ArgumentNullException("AlteredBy")
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(AlteredBy,String)
            End If
            Me.Adapter.InsertCommand.Parameters(34).Value = CType(AlterDate,Date)
            If (ServersUpgraded.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(ServersUpgraded.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (WorkstationsUpgraded.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(WorkstationsUpgraded.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (LicenseType.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(LicenseType.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal LicenseId As Global.System.Guid, ByVal LicenseGroupId As Global.System.Guid, ByVal ProductId As Global.System.Guid, ByVal ProductIntId As Integer, ByVal OrgId As String, ByVal PurchaseOrgId As String, ByVal CreatedByOrgId As String, ByVal ServerCount As Integer, ByVal WorkstationCount As Integer, ByVal ServersToUpgrade As Integer, ByVal WorkstationsToUpgrade As Integer, ByVal Expiration As Date, ByVal Hash As String, ByVal Comment As String, ByVal LicOptions As Integer, ByVal Flags As Integer, ByVal IsTrial As Boolean, ByVal IsValid As Boolean, ByVal ActivationRequired As Boolean, ByVal Upgraded As Boolean, ByVal HoldUpgrade As Boolean, ByVal TempLicenseDays As Short, ByVal TempActivationDays As Short, ByVal Limit1Total As Decimal, ByVal Limit1Each As Decimal, ByVal Limit2Total As Decimal, ByVal Limit2Each As Decimal, ByVal Limit3Total As Decimal, ByVal Limit3Each As Decimal, ByVal SOPNumber As String, ByVal SOPType As Short, ByVal CreatedBy As String, ByVal CreateDate As Date, ByVal AlteredBy As String, ByVal AlterDate As Date, ByVal ServersUpgraded As Global.System.Nullable(Of Integer), ByVal WorkstationsUpgraded As Global.System.Nullable(Of Integer), ByVal LicenseType As Global.System.Nullable(Of Integer), ByVal Original_LicenseId As Global.System.Guid) As Integer
            Me.Adapter.UpdateCommand.Parameters(0).Value = CType(LicenseId,System.Guid)
            Me.Adapter.UpdateCommand.Parameters(1).Value = CType(LicenseGroupId,System.Guid)
            Me.Adapter.UpdateCommand.Parameters(2).Value = CType(ProductId,System.Guid)
            Me.Adapter.UpdateCommand.Parameters(3).Value = CType(ProductIntId,Integer)
            If (OrgId Is Nothing) Then
                Throw New Global.System.ArgumentNullException("OrgId")
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(OrgId,String)
            End If
            If (PurchaseOrgId Is Nothing) Then
                Throw New Global.System.ArgumentNullException("PurchaseOrgId")
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(PurchaseOrgId,String)
            End If
            If (CreatedByOrgId Is Nothing) Then
                Throw New Global.System.ArgumentNullException("CreatedByOrgId")
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(CreatedByOrgId,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(7).Value = CType(ServerCount,Integer)
            Me.Adapter.UpdateCommand.Parameters(8).Value = CType(WorkstationCount,Integer)
            Me.Adapter.UpdateCommand.Parameters(9).Value = CType(ServersToUpgrade,Integer)
            Me.Adapter.UpdateCommand.Parameters(10).Value = CType(WorkstationsToUpgrade,Integer)
            Me.Adapter.UpdateCommand.Parameters(11).Value = CType(Expiration,Date)
            If (Hash Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Hash")
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(Hash,String)
            End If
            If (Comment Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Comment")
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(Comment,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(14).Value = CType(LicOptions,Integer)
            Me.Adapter.UpdateCommand.Parameters(15).Value = CType(Flags,Integer)
            Me.Adapter.UpdateCommand.Parameters(16).Value = CType(IsTrial,Boolean)
            Me.Adapter.UpdateCommand.Parameters(17).Value = CType(IsValid,Boolean)
            Me.Adapter.UpdateCommand.Parameters(18).Value = CType(ActivationRequired,Boolean)
            Me.Adapter.UpdateCommand.Parameters(19).Value = CType(Upgraded,Boolean)
            Me.Adapter.UpdateCommand.Parameters(20).Value = CType(HoldUpgrade,Boolean)
            Me.Adapter.UpdateCommand.Parameters(21).Value = CType(TempLicenseDays,Short)
            Me.Adapter.UpdateCommand.Parameters(22).Value = CType(TempActivationDays,Short)
            Me.Adapter.UpdateCommand.Parameters(23).Value = CType(Limit1Total,Decimal)
            Me.Adapter.UpdateCommand.Parameters(24).Value = CType(Limit1Each,Decimal)
            Me.Adapter.UpdateCommand.Parameters(25).Value = CType(Limit2Total,Decimal)
            Me.Adapter.UpdateCommand.Parameters(26).Value = CType(Limit2Each,Decimal)
            Me.Adapter.UpdateCommand.Parameters(27).Value = CType(Limit3Total,Decimal)
            Me.Adapter.UpdateCommand.Parameters(28).Value = CType(Limit3Each,Decimal)
            If (SOPNumber Is Nothing) Then
                Throw New Global.System.ArgumentNullException("SOPNumber")
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(SOPNumber,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(30).Value = CType(SOPType,Short)
            If (CreatedBy Is Nothing) Then
                Throw New Global.System.ArgumentNullException("CreatedBy")
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(CreatedBy,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(32).Value = CType(CreateDate,Date)
            If (AlteredBy Is Nothing) Then
                Throw New Global.System.ArgumentNullException("AlteredBy")
            Else
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(AlteredBy,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(34).Value = CType(AlterDate,Date)
            If (ServersUpgraded.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(ServersUpgraded.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (WorkstationsUpgraded.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(WorkstationsUpgraded.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (LicenseType.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(LicenseType.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(38).Value = CType(Original_LicenseId,System.Guid)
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal LicenseGroupId As Global.System.Guid, ByVal ProductId As Global.System.Guid, ByVal ProductIntId As Integer, ByVal OrgId As String, ByVal PurchaseOrgId As String, ByVal CreatedByOrgId As String, ByVal ServerCount As Integer, ByVal WorkstationCount As Integer, ByVal ServersToUpgrade As Integer, ByVal WorkstationsToUpgrade As Integer, ByVal Expiration As Date, ByVal Hash As String, ByVal Comment As String, ByVal LicOptions As Integer, ByVal Flags As Integer, ByVal IsTrial As Boolean, ByVal IsValid As Boolean, ByVal ActivationRequired As Boolean, ByVal Upgraded As Boolean, ByVal HoldUpgrade As Boolean, ByVal TempLicenseDays As Short, ByVal TempActivationDays As Short, ByVal Limit1Total As Decimal, ByVal Limit1Each As Decimal, ByVal Limit2Total As Decimal, ByVal Limit2Each As Decimal, ByVal Limit3Total As Decimal, ByVal Limit3Each As Decimal, ByVal SOPNumber As String, ByVal SOPType As Short, ByVal CreatedBy As String, ByVal CreateDate As Date, ByVal AlteredBy As String, ByVal AlterDate As Date, ByVal ServersUpgraded As Global.System.Nullable(Of Integer), ByVal WorkstationsUpgraded As Global.System.Nullable(Of Integer), ByVal LicenseType As Global.System.Nullable(Of Integer), ByVal Original_LicenseId As Global.System.Guid) As Integer
            Return Me.Update(Original_LicenseId, LicenseGroupId, ProductId, ProductIntId, OrgId, PurchaseOrgId, CreatedByOrgId, ServerCount, WorkstationCount, ServersToUpgrade, WorkstationsToUpgrade, Expiration, Hash, Comment, LicOptions, Flags, IsTrial, IsValid, ActivationRequired, Upgraded, HoldUpgrade, TempLicenseDays, TempActivationDays, Limit1Total, Limit1Each, Limit2Total, Limit2Each, Limit3Total, Limit3Each, SOPNumber, SOPType, CreatedBy, CreateDate, AlteredBy, AlterDate, ServersUpgraded, WorkstationsUpgraded, LicenseType, Original_LicenseId)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Licenses_DeleteExpired() As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(3)
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = command.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
    End Class
    
End Namespace
