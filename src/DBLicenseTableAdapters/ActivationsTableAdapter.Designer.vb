Option Strict Off
Option Explicit On

Namespace NorriVik.DBLicenseTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner" & _
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class ActivationsTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        Private _clearBeforeFill As Boolean
        
        Public Shared Function CreateAdapter() As ActivationsTableAdapter
            Dim tableAdapter As ActivationsTableAdapter = New ActivationsTableAdapter()
            Dim conn As Global.System.Data.SqlClient.SqlConnection = tableAdapter.Connection
            If (Global.System.Environment.MachineName.ToUpperInvariant() = "PRODSRV") OrElse (Global.System.Environment.MachineName.ToUpperInvariant() = "ACCTSRV") Then
                conn.ConnectionString = conn.ConnectionString.Replace("prodsrv.corp.example\sql", "prodsrv\sql")
            Else
                conn.ConnectionString = conn.ConnectionString.Replace("prodsrv\sql", "prodsrv.corp.example\sql")
            End If
            Dim builder As Global.System.Data.SqlClient.SqlConnectionStringBuilder
            If MELRADEXCommonSource.cMELRADEX.cMELRADEXLog.LogIsActive Then
                builder = New Global.System.Data.SqlClient.SqlConnectionStringBuilder(conn.ConnectionString)
                MELRADEXCommonSource.cMELRADEX.cMELRADEXLog.InsertMsg(String.Format("ActivationsTableAdapter DataSource={0}, InitialCatalog={1}, IntegratedSecurity={2}", builder.DataSource, builder.InitialCatalog, builder.IntegratedSecurity), True, True)
            End If
            Dim commands As Global.System.Data.SqlClient.SqlCommand() = tableAdapter.CommandCollection
            For i As Integer = 0 To commands.Length - 1
                commands(i).Connection = conn
            Next
            Return tableAdapter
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
            tableMapping.DataSetTable = "Activations"
            tableMapping.ColumnMappings.Add("ActivationId", "ActivationId")
            tableMapping.ColumnMappings.Add("LicenseId", "LicenseId")
            tableMapping.ColumnMappings.Add("IsValid", "IsValid")
            tableMapping.ColumnMappings.Add("ServerCount", "ServerCount")
            tableMapping.ColumnMappings.Add("WorkstationCount", "WorkstationCount")
            tableMapping.ColumnMappings.Add("SystemId1", "SystemId1")
            tableMapping.ColumnMappings.Add("SystemId2", "SystemId2")
            tableMapping.ColumnMappings.Add("SystemId3", "SystemId3")
            tableMapping.ColumnMappings.Add("SystemId4", "SystemId4")
            tableMapping.ColumnMappings.Add("SystemId5", "SystemId5")
            tableMapping.ColumnMappings.Add("SystemIdValue1", "SystemIdValue1")
            tableMapping.ColumnMappings.Add("SystemIdValue2", "SystemIdValue2")
            tableMapping.ColumnMappings.Add("SystemIdValue3", "SystemIdValue3")
            tableMapping.ColumnMappings.Add("SystemIdValue4", "SystemIdValue4")
            tableMapping.ColumnMappings.Add("SystemIdValue5", "SystemIdValue5")
            tableMapping.ColumnMappings.Add("Limit1", "Limit1")
            tableMapping.ColumnMappings.Add("Limit2", "Limit2")
            tableMapping.ColumnMappings.Add("Limit3", "Limit3")
            tableMapping.ColumnMappings.Add("ActivationDate", "ActivationDate")
            tableMapping.ColumnMappings.Add("Expiration", "Expiration")
            tableMapping.ColumnMappings.Add("Flags", "Flags")
            tableMapping.ColumnMappings.Add("CreatedBy", "CreatedBy")
            tableMapping.ColumnMappings.Add("AlteredBy", "AlteredBy")
            tableMapping.ColumnMappings.Add("AlterDate", "AlterDate")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [dbo].[Activations] WHERE (([ActivationId] = @Original_ActivationId)"& _ 
                " AND ([LicenseId] = @Original_LicenseId) AND ([IsValid] = @Original_IsValid) AN"& _ 
                "D ([ServerCount] = @Original_ServerCount) AND ([WorkstationCount] = @Original_W"& _ 
                "orkstationCount) AND ([SystemId1] = @Original_SystemId1) AND ([SystemId2] = @Or"& _ 
                "iginal_SystemId2) AND ([SystemId3] = @Original_SystemId3) AND ([SystemId4] = @O"& _ 
                "riginal_SystemId4) AND ([SystemId5] = @Original_SystemId5) AND ([SystemIdValue1"& _ 
                "] = @Original_SystemIdValue1) AND ([SystemIdValue2] = @Original_SystemIdValue2)"& _ 
                " AND ([SystemIdValue3] = @Original_SystemIdValue3) AND ([SystemIdValue4] = @Ori"& _ 
                "ginal_SystemIdValue4) AND ([SystemIdValue5] = @Original_SystemIdValue5) AND ([L"& _ 
                "imit1] = @Original_Limit1) AND ([Limit2] = @Original_Limit2) AND ([Limit3] = @O"& _ 
                "riginal_Limit3) AND ([ActivationDate] = @Original_ActivationDate) AND ([Expirat"& _ 
                "ion] = @Original_Expiration) AND ([Flags] = @Original_Flags) AND ([CreatedBy] ="& _ 
                " @Original_CreatedBy) AND ([AlteredBy] = @Original_AlteredBy) AND ([AlterDate] "& _ 
                "= @Original_AlterDate))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ActivationId", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ActivationId", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_LicenseId", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LicenseId", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_IsValid", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "IsValid", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ServerCount", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ServerCount", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_WorkstationCount", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "WorkstationCount", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SystemId1", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SystemId1", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SystemId2", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SystemId2", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SystemId3", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SystemId3", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SystemId4", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SystemId4", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SystemId5", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SystemId5", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SystemIdValue1", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SystemIdValue1", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SystemIdValue2", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SystemIdValue2", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SystemIdValue3", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SystemIdValue3", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SystemIdValue4", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SystemIdValue4", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SystemIdValue5", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SystemIdValue5", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Limit1", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Limit1", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Limit2", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Limit2", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Limit3", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Limit3", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ActivationDate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ActivationDate", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Expiration", Global.System.Data.SqlDbType.SmallDateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Expiration", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Flags", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Flags", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_CreatedBy", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CreatedBy", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_AlteredBy", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "AlteredBy", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_AlterDate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "AlterDate", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [dbo].[Activations] ([ActivationId], [LicenseId], [IsValid], [Server"& _ 
                "Count], [WorkstationCount], [SystemId1], [SystemId2], [SystemId3], [SystemId4], "& _ 
                "[SystemId5], [SystemIdValue1], [SystemIdValue2], [SystemIdValue3], [SystemIdValu"& _ 
                "e4], [SystemIdValue5], [Limit1], [Limit2], [Limit3], [ActivationDate], [Expirati"& _ 
                "on], [Flags], [CreatedBy], [AlteredBy], [AlterDate]) VALUES (@ActivationId, @Lic"& _ 
                "enseId, @IsValid, @ServerCount, @WorkstationCount, @SystemId1, @SystemId2, @Syst"& _ 
                "emId3, @SystemId4, @SystemId5, @SystemIdValue1, @SystemIdValue2, @SystemIdValue3"& _ 
                ", @SystemIdValue4, @SystemIdValue5, @Limit1, @Limit2, @Limit3, @ActivationDate,"& _ 
                " @Expiration, @Flags, @CreatedBy, @AlteredBy, @AlterDate);"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT"& _ 
                " ActivationId, LicenseId, IsValid, ServerCount, WorkstationCount, SystemId1, Sy"& _ 
                "stemId2, SystemId3, SystemId4, SystemId5, SystemIdValue1, SystemIdValue2, System"& _ 
                "IdValue3, SystemIdValue4, SystemIdValue5, Limit1, Limit2, Limit3, ActivationDate"& _ 
                ", Expiration, Flags, CreatedBy, AlteredBy, AlterDate FROM Activations WHERE (Act"& _ 
                "ivationId = @ActivationId)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ActivationId", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ActivationId", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LicenseId", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LicenseId", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsValid", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "IsValid", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ServerCount", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ServerCount", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@WorkstationCount", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "WorkstationCount", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SystemId1", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SystemId1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SystemId2", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SystemId2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SystemId3", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SystemId3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SystemId4", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SystemId4", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SystemId5", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SystemId5", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SystemIdValue1", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SystemIdValue1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SystemIdValue2", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SystemIdValue2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SystemIdValue3", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SystemIdValue3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SystemIdValue4", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SystemIdValue4", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SystemIdValue5", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SystemIdValue5", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Limit1", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Limit1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Limit2", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Limit2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Limit3", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Limit3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ActivationDate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ActivationDate", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Expiration", Global.System.Data.SqlDbType.SmallDateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Expiration", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Flags", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Flags", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CreatedBy", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CreatedBy", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AlteredBy", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "AlteredBy", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AlterDate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "AlterDate", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [dbo].[Activations] SET [ActivationId] = @ActivationId, [LicenseId] = @Li"& _ 
                "censeId, [IsValid] = @IsValid, [ServerCount] = @ServerCount, [WorkstationCount] "& _ 
                "= @WorkstationCount, [SystemId1] = @SystemId1, [SystemId2] = @SystemId2, [System"& _ 
                "Id3] = @SystemId3, [SystemId4] = @SystemId4, [SystemId5] = @SystemId5, [SystemId"& _ 
                "Value1] = @SystemIdValue1, [SystemIdValue2] = @SystemIdValue2, [SystemIdValue3] "& _ 
                "= @SystemIdValue3, [SystemIdValue4] = @SystemIdValue4, [SystemIdValue5] = @Syste"& _ 
                "mIdValue5, [Limit1] = @Limit1, [Limit2] = @Limit2, [Limit3] = @Limit3, [Activati"& _ 
                "onDate] = @ActivationDate, [Expiration] = @Expiration, [Flags] = @Flags, [Create"& _ 
                "dBy] = @CreatedBy, [AlteredBy] = @AlteredBy, [AlterDate] = @AlterDate WHERE (([A"& _ 
                "ctivationId] = @Original_ActivationId) AND ([LicenseId] = @Original_LicenseId) A"& _ 
                "ND ([IsValid] = @Original_IsValid) AND ([ServerCount] = @Original_ServerCount) A"& _ 
                "ND ([WorkstationCount] = @Original_WorkstationCount) AND ([SystemId1] = @Origina"& _ 
                "l_SystemId1) AND ([SystemId2] = @Original_SystemId2) AND ([SystemId3] = @Origina"& _ 
                "l_SystemId3) AND ([SystemId4] = @Original_SystemId4) AND ([SystemId5] = @Origina"& _ 
                "l_SystemId5) AND ([SystemIdValue1] = @Original_SystemIdValue1) AND ([SystemIdVal"& _ 
                "ue2] = @Original_SystemIdValue2) AND ([SystemIdValue3] = @Original_SystemIdValue"& _ 
                "3) AND ([SystemIdValue4] = @Original_SystemIdValue4) AND ([SystemIdValue5] = @Or"& _ 
                "iginal_SystemIdValue5) AND ([Limit1] = @Original_Limit1) AND ([Limit2] = @Origin"& _ 
                "al_Limit2) AND ([Limit3] = @Original_Limit3) AND ([ActivationDate] = @Original_A"& _ 
                "ctivationDate) AND ([Expiration] = @Original_Expiration) AND ([Flags] = @Origina"& _ 
                "l_Flags) AND ([CreatedBy] = @Original_CreatedBy) AND ([AlteredBy] = @Original_Al"& _ 
                "teredBy) AND ([AlterDate] = @Original_AlterDate));"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT ActivationId,"& _ 
                " LicenseId, IsValid, ServerCount, WorkstationCount, SystemId1, SystemId2, System"& _ 
                "Id3, SystemId4, SystemId5, SystemIdValue1, SystemIdValue2, SystemIdValue3, Syste"& _ 
                "mIdValue4, SystemIdValue5, Limit1, Limit2, Limit3, ActivationDate, Expiration, F"& _ 
                "lags, CreatedBy, AlteredBy, AlterDate FROM Activations WHERE (ActivationId = @Ac"& _ 
                "tivationId)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ActivationId", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ActivationId", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LicenseId", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LicenseId", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsValid", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "IsValid", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ServerCount", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ServerCount", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@WorkstationCount", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "WorkstationCount", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SystemId1", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SystemId1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SystemId2", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SystemId2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SystemId3", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SystemId3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SystemId4", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SystemId4", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SystemId5", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SystemId5", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SystemIdValue1", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SystemIdValue1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SystemIdValue2", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SystemIdValue2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SystemIdValue3", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SystemIdValue3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SystemIdValue4", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SystemIdValue4", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SystemIdValue5", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SystemIdValue5", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Limit1", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Limit1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Limit2", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Limit2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Limit3", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Limit3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ActivationDate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ActivationDate", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Expiration", Global.System.Data.SqlDbType.SmallDateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Expiration", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Flags", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Flags", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CreatedBy", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CreatedBy", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AlteredBy", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "AlteredBy", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AlterDate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "AlterDate", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ActivationId", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ActivationId", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_LicenseId", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "LicenseId", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_IsValid", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "IsValid", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ServerCount", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ServerCount", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_WorkstationCount", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "WorkstationCount", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SystemId1", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SystemId1", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SystemId2", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SystemId2", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SystemId3", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SystemId3", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SystemId4", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SystemId4", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SystemId5", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SystemId5", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SystemIdValue1", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SystemIdValue1", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SystemIdValue2", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SystemIdValue2", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SystemIdValue3", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SystemIdValue3", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SystemIdValue4", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SystemIdValue4", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SystemIdValue5", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SystemIdValue5", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Limit1", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Limit1", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Limit2", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Limit2", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Limit3", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Limit3", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ActivationDate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ActivationDate", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Expiration", Global.System.Data.SqlDbType.SmallDateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Expiration", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Flags", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Flags", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_CreatedBy", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CreatedBy", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_AlteredBy", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "AlteredBy", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_AlterDate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "AlterDate", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = Global.My.MySettings.Default.MELRADEXLicenseConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(2) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT ActivationId, LicenseId, IsValid, ServerCount, WorkstationCount, SystemId"& _ 
                "1, SystemId2, SystemId3, SystemId4, SystemId5, SystemIdValue1, SystemIdValue2, S"& _ 
                "ystemIdValue3, SystemIdValue4, SystemIdValue5, Limit1, Limit2, Limit3, Activatio"& _ 
                "nDate, Expiration, Flags, CreatedBy, AlteredBy, AlterDate FROM dbo.Activations"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "dbo.Activations_ForLicenseGroupId"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.StoredProcedure
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@RETURN_VALUE", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.ReturnValue, 10, 0, Nothing, Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LicenseGroupId", Global.System.Data.SqlDbType.UniqueIdentifier, 16, Global.System.Data.ParameterDirection.Input, 0, 0, Nothing, Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(2) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "dbo.Activations_ForOrgId"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.StoredProcedure
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@RETURN_VALUE", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.ReturnValue, 10, 0, Nothing, Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@OrgId", Global.System.Data.SqlDbType.NVarChar, 50, Global.System.Data.ParameterDirection.Input, 0, 0, Nothing, Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DBLicense.ActivationsDataTable) As Integer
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
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As DBLicense.ActivationsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As DBLicense.ActivationsDataTable = New DBLicense.ActivationsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function Fill_ForLicenseGroupId(ByVal dataTable As DBLicense.ActivationsDataTable, ByVal LicenseGroupId As Global.System.Nullable(Of Global.System.Guid)) As Integer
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
        Public Overloads Overridable Function GetData_ForLicenseGroupId(ByVal LicenseGroupId As Global.System.Nullable(Of Global.System.Guid)) As DBLicense.ActivationsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (LicenseGroupId.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(LicenseGroupId.Value,System.Guid)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            Dim dataTable As DBLicense.ActivationsDataTable = New DBLicense.ActivationsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function Fill_ForOrgId(ByVal dataTable As DBLicense.ActivationsDataTable, ByVal OrgId As String) As Integer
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
        Public Overloads Overridable Function GetData_ForOrgId(ByVal OrgId As String) As DBLicense.ActivationsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            If (OrgId Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(OrgId,String)
            End If
            Dim dataTable As DBLicense.ActivationsDataTable = New DBLicense.ActivationsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As DBLicense.ActivationsDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As DBLicense) As Integer
            Return Me.Adapter.Update(dataSet, "Activations")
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
        Public Overloads Overridable Function Delete(ByVal Original_ActivationId As System.Guid, ByVal Original_LicenseId As System.Guid, ByVal Original_IsValid As Boolean, ByVal Original_ServerCount As Short, ByVal Original_WorkstationCount As Short, ByVal Original_SystemId1 As Short, ByVal Original_SystemId2 As Short, ByVal Original_SystemId3 As Short, ByVal Original_SystemId4 As Short, ByVal Original_SystemId5 As Short, ByVal Original_SystemIdValue1 As String, ByVal Original_SystemIdValue2 As String, ByVal Original_SystemIdValue3 As String, ByVal Original_SystemIdValue4 As String, ByVal Original_SystemIdValue5 As String, ByVal Original_Limit1 As Decimal, ByVal Original_Limit2 As Decimal, ByVal Original_Limit3 As Decimal, ByVal Original_ActivationDate As Date, ByVal Original_Expiration As Date, ByVal Original_Flags As Integer, ByVal Original_CreatedBy As String, ByVal Original_AlteredBy As String, ByVal Original_AlterDate As Date) As Integer
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_ActivationId,System.Guid)
            Me.Adapter.DeleteCommand.Parameters(1).Value = CType(Original_LicenseId,System.Guid)
            Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_IsValid,Boolean)
            Me.Adapter.DeleteCommand.Parameters(3).Value = CType(Original_ServerCount,Short)
            Me.Adapter.DeleteCommand.Parameters(4).Value = CType(Original_WorkstationCount,Short)
            Me.Adapter.DeleteCommand.Parameters(5).Value = CType(Original_SystemId1,Short)
            Me.Adapter.DeleteCommand.Parameters(6).Value = CType(Original_SystemId2,Short)
            Me.Adapter.DeleteCommand.Parameters(7).Value = CType(Original_SystemId3,Short)
            Me.Adapter.DeleteCommand.Parameters(8).Value = CType(Original_SystemId4,Short)
            Me.Adapter.DeleteCommand.Parameters(9).Value = CType(Original_SystemId5,Short)
            If (Original_SystemIdValue1 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_SystemIdValue1")
            Else
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(Original_SystemIdValue1,String)
            End If
            If (Original_SystemIdValue2 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_SystemIdValue2")
            Else
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(Original_SystemIdValue2,String)
            End If
            If (Original_SystemIdValue3 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_SystemIdValue3")
            Else
                Me.Adapter.DeleteCommand.Parameters(12).Value = CType(Original_SystemIdValue3,String)
            End If
            If (Original_SystemIdValue4 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_SystemIdValue4")
            Else
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(Original_SystemIdValue4,String)
            End If
            If (Original_SystemIdValue5 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_SystemIdValue5")
            Else
                Me.Adapter.DeleteCommand.Parameters(14).Value = CType(Original_SystemIdValue5,String)
            End If
            Me.Adapter.DeleteCommand.Parameters(15).Value = CType(Original_Limit1,Decimal)
            Me.Adapter.DeleteCommand.Parameters(16).Value = CType(Original_Limit2,Decimal)
            Me.Adapter.DeleteCommand.Parameters(17).Value = CType(Original_Limit3,Decimal)
            Me.Adapter.DeleteCommand.Parameters(18).Value = CType(Original_ActivationDate,Date)
            Me.Adapter.DeleteCommand.Parameters(19).Value = CType(Original_Expiration,Date)
            Me.Adapter.DeleteCommand.Parameters(20).Value = CType(Original_Flags,Integer)
            If (Original_CreatedBy Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_CreatedBy")
            Else
                Me.Adapter.DeleteCommand.Parameters(21).Value = CType(Original_CreatedBy,String)
            End If
            If (Original_AlteredBy Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_AlteredBy")
            Else
                Me.Adapter.DeleteCommand.Parameters(22).Value = CType(Original_AlteredBy,String)
            End If
            Me.Adapter.DeleteCommand.Parameters(23).Value = CType(Original_AlterDate,Date)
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
        Public Overloads Overridable Function Insert(ByVal ActivationId As System.Guid, ByVal LicenseId As System.Guid, ByVal IsValid As Boolean, ByVal ServerCount As Short, ByVal WorkstationCount As Short, ByVal SystemId1 As Short, ByVal SystemId2 As Short, ByVal SystemId3 As Short, ByVal SystemId4 As Short, ByVal SystemId5 As Short, ByVal SystemIdValue1 As String, ByVal SystemIdValue2 As String, ByVal SystemIdValue3 As String, ByVal SystemIdValue4 As String, ByVal SystemIdValue5 As String, ByVal Limit1 As Decimal, ByVal Limit2 As Decimal, ByVal Limit3 As Decimal, ByVal ActivationDate As Date, ByVal Expiration As Date, ByVal Flags As Integer, ByVal CreatedBy As String, ByVal AlteredBy As String, ByVal AlterDate As Date) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(ActivationId,System.Guid)
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(LicenseId,System.Guid)
            Me.Adapter.InsertCommand.Parameters(2).Value = CType(IsValid,Boolean)
            Me.Adapter.InsertCommand.Parameters(3).Value = CType(ServerCount,Short)
            Me.Adapter.InsertCommand.Parameters(4).Value = CType(WorkstationCount,Short)
            Me.Adapter.InsertCommand.Parameters(5).Value = CType(SystemId1,Short)
            Me.Adapter.InsertCommand.Parameters(6).Value = CType(SystemId2,Short)
            Me.Adapter.InsertCommand.Parameters(7).Value = CType(SystemId3,Short)
            Me.Adapter.InsertCommand.Parameters(8).Value = CType(SystemId4,Short)
            Me.Adapter.InsertCommand.Parameters(9).Value = CType(SystemId5,Short)
            If (SystemIdValue1 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("SystemIdValue1")
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(SystemIdValue1,String)
            End If
            If (SystemIdValue2 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("SystemIdValue2")
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(SystemIdValue2,String)
            End If
            If (SystemIdValue3 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("SystemIdValue3")
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(SystemIdValue3,String)
            End If
            If (SystemIdValue4 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("SystemIdValue4")
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(SystemIdValue4,String)
            End If
            If (SystemIdValue5 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("SystemIdValue5")
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(SystemIdValue5,String)
            End If
            Me.Adapter.InsertCommand.Parameters(15).Value = CType(Limit1,Decimal)
            Me.Adapter.InsertCommand.Parameters(16).Value = CType(Limit2,Decimal)
            Me.Adapter.InsertCommand.Parameters(17).Value = CType(Limit3,Decimal)
            Me.Adapter.InsertCommand.Parameters(18).Value = CType(ActivationDate,Date)
            Me.Adapter.InsertCommand.Parameters(19).Value = CType(Expiration,Date)
            Me.Adapter.InsertCommand.Parameters(20).Value = CType(Flags,Integer)
            If (CreatedBy Is Nothing) Then
                Throw New Global.System.ArgumentNullException("CreatedBy")
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(CreatedBy,String)
            End If
            If (AlteredBy Is Nothing) Then
                Throw New Global.System.ArgumentNullException("AlteredBy")
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(AlteredBy,String)
            End If
            Me.Adapter.InsertCommand.Parameters(23).Value = CType(AlterDate,Date)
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
        Public Overloads Overridable Function Update(ByVal ActivationId As System.Guid, ByVal LicenseId As System.Guid, ByVal IsValid As Boolean, ByVal ServerCount As Short, ByVal WorkstationCount As Short, ByVal SystemId1 As Short, ByVal SystemId2 As Short, ByVal SystemId3 As Short, ByVal SystemId4 As Short, ByVal SystemId5 As Short, ByVal SystemIdValue1 As String, ByVal SystemIdValue2 As String, ByVal SystemIdValue3 As String, ByVal SystemIdValue4 As String, ByVal SystemIdValue5 As String, ByVal Limit1 As Decimal, ByVal Limit2 As Decimal, ByVal Limit3 As Decimal, ByVal ActivationDate As Date, ByVal Expiration As Date, ByVal Flags As Integer, ByVal CreatedBy As String, ByVal AlteredBy As String, ByVal AlterDate As Date, ByVal Original_ActivationId As System.Guid, ByVal Original_LicenseId As System.Guid, ByVal Original_IsValid As Boolean, ByVal Original_ServerCount As Short, ByVal Original_WorkstationCount As Short, ByVal Original_SystemId1 As Short, ByVal Original_SystemId2 As Short, ByVal Original_SystemId3 As Short, ByVal Original_SystemId4 As Short, ByVal Original_SystemId5 As Short, ByVal Original_SystemIdValue1 As String, ByVal Original_SystemIdValue2 As String, ByVal Original_SystemIdValue3 As String, ByVal Original_SystemIdValue4 As String, ByVal Original_SystemIdValue5 As String, ByVal Original_Limit1 As Decimal, ByVal Original_Limit2 As Decimal, ByVal Original_Limit3 As Decimal, ByVal Original_ActivationDate As Date, ByVal Original_Expiration As Date, ByVal Original_Flags As Integer, ByVal Original_CreatedBy As String, ByVal Original_AlteredBy As String, ByVal Original_AlterDate As Date) As Integer
            Me.Adapter.UpdateCommand.Parameters(0).Value = CType(ActivationId,System.Guid)
            Me.Adapter.UpdateCommand.Parameters(1).Value = CType(LicenseId,System.Guid)
            Me.Adapter.UpdateCommand.Parameters(2).Value = CType(IsValid,Boolean)
            Me.Adapter.UpdateCommand.Parameters(3).Value = CType(ServerCount,Short)
            Me.Adapter.UpdateCommand.Parameters(4).Value = CType(WorkstationCount,Short)
            Me.Adapter.UpdateCommand.Parameters(5).Value = CType(SystemId1,Short)
            Me.Adapter.UpdateCommand.Parameters(6).Value = CType(SystemId2,Short)
            Me.Adapter.UpdateCommand.Parameters(7).Value = CType(SystemId3,Short)
            Me.Adapter.UpdateCommand.Parameters(8).Value = CType(SystemId4,Short)
            Me.Adapter.UpdateCommand.Parameters(9).Value = CType(SystemId5,Short)
            If (SystemIdValue1 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("SystemIdValue1")
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(SystemIdValue1,String)
            End If
            If (SystemIdValue2 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("SystemIdValue2")
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(SystemIdValue2,String)
            End If
            If (SystemIdValue3 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("SystemIdValue3")
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(SystemIdValue3,String)
            End If
            If (SystemIdValue4 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("SystemIdValue4")
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(SystemIdValue4,String)
            End If
            If (SystemIdValue5 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("SystemIdValue5")
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(SystemIdValue5,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(15).Value = CType(Limit1,Decimal)
            Me.Adapter.UpdateCommand.Parameters(16).Value = CType(Limit2,Decimal)
            Me.Adapter.UpdateCommand.Parameters(17).Value = CType(Limit3,Decimal)
            Me.Adapter.UpdateCommand.Parameters(18).Value = CType(ActivationDate,Date)
            Me.Adapter.UpdateCommand.Parameters(19).Value = CType(Expiration,Date)
            Me.Adapter.UpdateCommand.Parameters(20).Value = CType(Flags,Integer)
            If (CreatedBy Is Nothing) Then
                Throw New Global.System.ArgumentNullException("CreatedBy")
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(CreatedBy,String)
            End If
            If (AlteredBy Is Nothing) Then
                Throw New Global.System.ArgumentNullException("AlteredBy")
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(AlteredBy,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(23).Value = CType(AlterDate,Date)
            Me.Adapter.UpdateCommand.Parameters(24).Value = CType(Original_ActivationId,System.Guid)
            Me.Adapter.UpdateCommand.Parameters(25).Value = CType(Original_LicenseId,System.Guid)
            Me.Adapter.UpdateCommand.Parameters(26).Value = CType(Original_IsValid,Boolean)
            Me.Adapter.UpdateCommand.Parameters(27).Value = CType(Original_ServerCount,Short)
            Me.Adapter.UpdateCommand.Parameters(28).Value = CType(Original_WorkstationCount,Short)
            Me.Adapter.UpdateCommand.Parameters(29).Value = CType(Original_SystemId1,Short)
            Me.Adapter.UpdateCommand.Parameters(30).Value = CType(Original_SystemId2,Short)
            Me.Adapter.UpdateCommand.Parameters(31).Value = CType(Original_SystemId3,Short)
            Me.Adapter.UpdateCommand.Parameters(32).Value = CType(Original_SystemId4,Short)
            Me.Adapter.UpdateCommand.Parameters(33).Value = CType(Original_SystemId5,Short)
            If (Original_SystemIdValue1 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_SystemIdValue1")
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(Original_SystemIdValue1,String)
            End If
            If (Original_SystemIdValue2 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_SystemIdValue2")
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(Original_SystemIdValue2,String)
            End If
            If (Original_SystemIdValue3 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_SystemIdValue3")
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(Original_SystemIdValue3,String)
            End If
            If (Original_SystemIdValue4 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_SystemIdValue4")
            Else
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(Original_SystemIdValue4,String)
            End If
            If (Original_SystemIdValue5 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_SystemIdValue5")
            Else
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(Original_SystemIdValue5,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(39).Value = CType(Original_Limit1,Decimal)
            Me.Adapter.UpdateCommand.Parameters(40).Value = CType(Original_Limit2,Decimal)
            Me.Adapter.UpdateCommand.Parameters(41).Value = CType(Original_Limit3,Decimal)
            Me.Adapter.UpdateCommand.Parameters(42).Value = CType(Original_ActivationDate,Date)
            Me.Adapter.UpdateCommand.Parameters(43).Value = CType(Original_Expiration,Date)
            Me.Adapter.UpdateCommand.Parameters(44).Value = CType(Original_Flags,Integer)
            If (Original_CreatedBy Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_CreatedBy")
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(Original_CreatedBy,String)
            End If
            If (Original_AlteredBy Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_AlteredBy")
            Else
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(Original_AlteredBy,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(47).Value = CType(Original_AlterDate,Date)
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
        Public Overloads Overridable Function Update(ByVal LicenseId As System.Guid, ByVal IsValid As Boolean, ByVal ServerCount As Short, ByVal WorkstationCount As Short, ByVal SystemId1 As Short, ByVal SystemId2 As Short, ByVal SystemId3 As Short, ByVal SystemId4 As Short, ByVal SystemId5 As Short, ByVal SystemIdValue1 As String, ByVal SystemIdValue2 As String, ByVal SystemIdValue3 As String, ByVal SystemIdValue4 As String, ByVal SystemIdValue5 As String, ByVal Limit1 As Decimal, ByVal Limit2 As Decimal, ByVal Limit3 As Decimal, ByVal ActivationDate As Date, ByVal Expiration As Date, ByVal Flags As Integer, ByVal CreatedBy As String, ByVal AlteredBy As String, ByVal AlterDate As Date, ByVal Original_ActivationId As System.Guid, ByVal Original_LicenseId As System.Guid, ByVal Original_IsValid As Boolean, ByVal Original_ServerCount As Short, ByVal Original_WorkstationCount As Short, ByVal Original_SystemId1 As Short, ByVal Original_SystemId2 As Short, ByVal Original_SystemId3 As Short, ByVal Original_SystemId4 As Short, ByVal Original_SystemId5 As Short, ByVal Original_SystemIdValue1 As String, ByVal Original_SystemIdValue2 As String, ByVal Original_SystemIdValue3 As String, ByVal Original_SystemIdValue4 As String, ByVal Original_SystemIdValue5 As String, ByVal Original_Limit1 As Decimal, ByVal Original_Limit2 As Decimal, ByVal Original_Limit3 As Decimal, ByVal Original_ActivationDate As Date, ByVal Original_Expiration As Date, ByVal Original_Flags As Integer, ByVal Original_CreatedBy As String, ByVal Original_AlteredBy As String, ByVal Original_AlterDate As Date) As Integer
            Return Me.Update(Original_ActivationId, LicenseId, IsValid, ServerCount, WorkstationCount, SystemId1, SystemId2, SystemId3, SystemId4, SystemId5, SystemIdValue1, SystemIdValue2, SystemIdValue3, SystemIdValue4, SystemIdValue5, Limit1, Limit2, Limit3, ActivationDate, Expiration, Flags, CreatedBy, AlteredBy, AlterDate, Original_ActivationId, Original_LicenseId, Original_IsValid, Original_ServerCount, Original_WorkstationCount, Original_SystemId1, Original_SystemId2, Original_SystemId3, Original_SystemId4, Original_SystemId5, Original_SystemIdValue1, Original_SystemIdValue2, Original_SystemIdValue3, Original_SystemIdValue4, Original_SystemIdValue5, Original_Limit1, Original_Limit2, Original_Limit3, Original_ActivationDate, Original_Expiration, Original_Flags, Original_CreatedBy, Original_AlteredBy, Original_AlterDate)
        End Function
    End Class
    
End Namespace
