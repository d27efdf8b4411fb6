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
    Public Class ProductsTableAdapter
        Inherits Global.System.ComponentModel.Component

        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter

        Private _connection As Global.System.Data.SqlClient.SqlConnection

        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand

        Private _clearBeforeFill As Boolean

        Public Shared Function CreateAdapter() As ProductsTableAdapter
            Dim tableAdapter As New ProductsTableAdapter
            Dim dbConnection As SqlClient.SqlConnection = tableAdapter.Connection
            If System.Environment.MachineName.ToUpperInvariant = "DBSERVER" OrElse System.Environment.MachineName.ToUpperInvariant = "ACCTSERVER" Then
                dbConnection.ConnectionString = dbConnection.ConnectionString.Replace("dbserver.example\sql", "dbserver\sql")
            Else
                dbConnection.ConnectionString = dbConnection.ConnectionString.Replace("dbserver\sql", "dbserver.example\sql")
            End If
            If MELRADEXCommonSource.cMELRADEX.cMELRADEXLog.LogIsActive Then
                Dim builder As New Data.SqlClient.SqlConnectionStringBuilder(dbConnection.ConnectionString)
                MELRADEXCommonSource.cMELRADEX.cMELRADEXLog.InsertMsg($"ProductsTableAdapter DataSource={builder.DataSource}, InitialCatalog={builder.InitialCatalog}, IntegratedSecurity={builder.IntegratedSecurity}", True, True)
            End If
            For Each command As SqlClient.SqlCommand In tableAdapter.CommandCollection
                command.Connection = dbConnection
            Next
            Return tableAdapter
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub New()
            MyBase.New()
            Me.ClearBeforeFill = True
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Private ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter()
                End If
                Return Me._adapter
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection()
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection()
                End If
                Return Me._commandCollection
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Products"
            tableMapping.ColumnMappings.Add("ProductId", "ProductId")
            tableMapping.ColumnMappings.Add("ProductIntId", "ProductIntId")
            tableMapping.ColumnMappings.Add("ProductName", "ProductName")
            tableMapping.ColumnMappings.Add("ProductFullName", "ProductFullName")
            tableMapping.ColumnMappings.Add("PartNumPrefix", "PartNumPrefix")
            tableMapping.ColumnMappings.Add("TempActivationDays", "TempActivationDays")
            tableMapping.ColumnMappings.Add("ActivationRequired", "ActivationRequired")
            tableMapping.ColumnMappings.Add("UsesLimit1", "UsesLimit1")
            tableMapping.ColumnMappings.Add("UsesLimit2", "UsesLimit2")
            tableMapping.ColumnMappings.Add("UsesLimit3", "UsesLimit3")
            tableMapping.ColumnMappings.Add("PrimaryProduct", "PrimaryProduct")
            tableMapping.ColumnMappings.Add("Flags", "Flags")
            tableMapping.ColumnMappings.Add("Limit1Name", "Limit1Name")
            tableMapping.ColumnMappings.Add("Limit2Name", "Limit2Name")
            tableMapping.ColumnMappings.Add("Limit3Name", "Limit3Name")
            tableMapping.ColumnMappings.Add("CreatedBy", "CreatedBy")
            tableMapping.ColumnMappings.Add("CreateDate", "CreateDate")
            tableMapping.ColumnMappings.Add("AlteredBy", "AlteredBy")
            tableMapping.ColumnMappings.Add("AlterDate", "AlterDate")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [dbo].[Products] WHERE (([ProductId] = @Original_ProductId) AND (["& _ 
                "ProductIntId] = @Original_ProductIntId) AND ([ProductName] = @Original_ProductN"& _ 
                "ame) AND ([ProductFullName] = @Original_ProductFullName) AND ([PartNumPrefix] = "& _ 
                "@Original_PartNumPrefix) AND ([TempActivationDays] = @Original_TempActivationDay"& _ 
                "s) AND ([ActivationRequired] = @Original_ActivationRequired) AND ([UsesLimit1] ="& _ 
                " @Original_UsesLimit1) AND ([UsesLimit2] = @Original_UsesLimit2) AND ([UsesLimit"& _ 
                "3] = @Original_UsesLimit3) AND ([PrimaryProduct] = @Original_PrimaryProduct) AND"& _ 
                " ([Flags] = @Original_Flags) AND ([Limit1Name] = @Original_Limit1Name) AND ([Lim"& _ 
                "it2Name] = @Original_Limit2Name) AND ([Limit3Name] = @Original_Limit3Name) AND ("& _ 
                "[CreatedBy] = @Original_CreatedBy) AND ([CreateDate] = @Original_CreateDate) AND"& _ 
                " ([AlteredBy] = @Original_AlteredBy) AND ([AlterDate] = @Original_AlterDate))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ProductId", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ProductId", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ProductIntId", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ProductIntId", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ProductName", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ProductName", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ProductFullName", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ProductFullName", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_PartNumPrefix", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PartNumPrefix", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TempActivationDays", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TempActivationDays", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ActivationRequired", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ActivationRequired", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_UsesLimit1", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "UsesLimit1", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_UsesLimit2", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "UsesLimit2", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_UsesLimit3", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "UsesLimit3", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_PrimaryProduct", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PrimaryProduct", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Flags", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Flags", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Limit1Name", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Limit1Name", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Limit2Name", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Limit2Name", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Limit3Name", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Limit3Name", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_CreatedBy", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CreatedBy", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_CreateDate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CreateDate", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_AlteredBy", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "AlteredBy", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_AlterDate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "AlterDate", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [dbo].[Products] ([ProductId], [ProductIntId], [ProductName], [Produ"& _ 
                "ctFullName], [PartNumPrefix], [TempActivationDays], [ActivationRequired], [UsesL"& _ 
                "imit1], [UsesLimit2], [UsesLimit3], [PrimaryProduct], [Flags], [Limit1Name], [Li"& _ 
                "mit2Name], [Limit3Name], [CreatedBy], [CreateDate], [AlteredBy], [AlterDate]) VA"& _ 
                "LUES (@ProductId, @ProductIntId, @ProductName, @ProductFullName, @PartNumPrefix,"& _ 
                " @TempActivationDays, @ActivationRequired, @UsesLimit1, @UsesLimit2, @UsesLimit3"& _ 
                ", @PrimaryProduct, @Flags, @Limit1Name, @Limit2Name, @Limit3Name, @CreatedBy, @C"& _ 
                "reateDate, @AlteredBy, @AlterDate);"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT ProductId, ProductI"& _ 
                "ntId, ProductName, ProductFullName, PartNumPrefix, TempActivationDays, Activatio"& _ 
                "nRequired, UsesLimit1, UsesLimit2, UsesLimit3, PrimaryProduct, Flags, Limit1Name"& _ 
                ", Limit2Name, Limit3Name, CreatedBy, CreateDate, AlteredBy, AlterDate FROM Produ"& _ 
                "cts WHERE (ProductId = @ProductId)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ProductId", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ProductId", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ProductIntId", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ProductIntId", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ProductName", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ProductName", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ProductFullName", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ProductFullName", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PartNumPrefix", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PartNumPrefix", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TempActivationDays", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TempActivationDays", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ActivationRequired", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ActivationRequired", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@UsesLimit1", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "UsesLimit1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@UsesLimit2", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "UsesLimit2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@UsesLimit3", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "UsesLimit3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PrimaryProduct", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PrimaryProduct", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Flags", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Flags", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Limit1Name", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Limit1Name", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Limit2Name", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Limit2Name", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Limit3Name", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Limit3Name", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CreatedBy", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CreatedBy", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CreateDate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CreateDate", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AlteredBy", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "AlteredBy", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AlterDate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "AlterDate", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [dbo].[Products] SET [ProductId] = @ProductId, [ProductIntId] = @ProductI"& _ 
                "ntId, [ProductName] = @ProductName, [ProductFullName] = @ProductFullName, [PartN"& _ 
                "umPrefix] = @PartNumPrefix, [TempActivationDays] = @TempActivationDays, [Activat"& _ 
                "ionRequired] = @ActivationRequired, [UsesLimit1] = @UsesLimit1, [UsesLimit2] = @"& _ 
                "UsesLimit2, [UsesLimit3] = @UsesLimit3, [PrimaryProduct] = @PrimaryProduct, [Fla"& _ 
                "gs] = @Flags, [Limit1Name] = @Limit1Name, [Limit2Name] = @Limit2Name, [Limit3Nam"& _ 
                "e] = @Limit3Name, [CreatedBy] = @CreatedBy, [CreateDate] = @CreateDate, [AlteredB"& _ 
                "y] = @AlteredBy, [AlterDate] = @AlterDate WHERE (([ProductId] = @Original_Product"& _ 
                "Id) AND ([ProductIntId] = @Original_ProductIntId) AND ([ProductName] = @Original"& _ 
                "_ProductName) AND ([ProductFullName] = @Original_ProductFullName) AND ([PartNumP"& _ 
                "refix] = @Original_PartNumPrefix) AND ([TempActivationDays] = @Original_TempActi"& _ 
                "vationDays) AND ([ActivationRequired] = @Original_ActivationRequired) AND ([Uses"& _ 
                "Limit1] = @Original_UsesLimit1) AND ([UsesLimit2] = @Original_UsesLimit2) AND (["& _ 
                "UsesLimit3] = @Original_UsesLimit3) AND ([PrimaryProduct] = @Original_PrimaryPro"& _ 
                "duct) AND ([Flags] = @Original_Flags) AND ([Limit1Name] = @Original_Limit1Name) "& _ 
                "AND ([Limit2Name] = @Original_Limit2Name) AND ([Limit3Name] = @Original_Limit3Na"& _ 
                "me) AND ([CreatedBy] = @Original_CreatedBy) AND ([CreateDate] = @Original_CreateD"& _ 
                "ate) AND ([AlteredBy] = @Original_AlteredBy) AND ([AlterDate] = @Original_AlterDa"& _ 
                "te));"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT ProductId, ProductIntId, ProductName, ProductFullName, Pa"& _ 
                "rtNumPrefix, TempActivationDays, ActivationRequired, UsesLimit1, UsesLimit2, Use"& _ 
                "sLimit3, PrimaryProduct, Flags, Limit1Name, Limit2Name, Limit3Name, CreatedBy, C"& _ 
                "reateDate, AlteredBy, AlterDate FROM Products WHERE (ProductId = @ProductId)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ProductId", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ProductId", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ProductIntId", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ProductIntId", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ProductName", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ProductName", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ProductFullName", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ProductFullName", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PartNumPrefix", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PartNumPrefix", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TempActivationDays", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TempActivationDays", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ActivationRequired", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ActivationRequired", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@UsesLimit1", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "UsesLimit1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@UsesLimit2", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "UsesLimit2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@UsesLimit3", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "UsesLimit3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PrimaryProduct", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PrimaryProduct", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Flags", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Flags", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Limit1Name", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Limit1Name", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Limit2Name", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Limit2Name", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Limit3Name", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Limit3Name", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CreatedBy", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CreatedBy", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CreateDate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CreateDate", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AlteredBy", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "AlteredBy", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@AlterDate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "AlterDate", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ProductId", Global.System.Data.SqlDbType.UniqueIdentifier, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ProductId", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ProductIntId", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ProductIntId", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ProductName", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ProductName", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ProductFullName", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ProductFullName", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_PartNumPrefix", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PartNumPrefix", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TempActivationDays", Global.System.Data.SqlDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TempActivationDays", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_ActivationRequired", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ActivationRequired", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_UsesLimit1", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "UsesLimit1", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_UsesLimit2", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "UsesLimit2", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_UsesLimit3", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "UsesLimit3", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_PrimaryProduct", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "PrimaryProduct", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Flags", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Flags", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Limit1Name", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Limit1Name", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Limit2Name", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Limit2Name", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Limit3Name", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Limit3Name", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_CreatedBy", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CreatedBy", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_CreateDate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CreateDate", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_AlteredBy", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "AlteredBy", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_AlterDate", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "AlterDate", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection
            Me._connection.ConnectionString = My.MySettings.Default.MELRADEXLicenseConnectionString
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(2) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT ProductId, ProductIntId, ProductName, ProductFullName, PartNumPrefix, Tem"& _ 
                "pActivationDays, ActivationRequired, UsesLimit1, UsesLimit2, UsesLimit3, Primary"& _ 
                "Product, Flags, Limit1Name, Limit2Name, Limit3Name, CreatedBy, CreateDate, Alter"& _ 
                "edBy, AlterDate FROM dbo.Products"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "dbo.Products_Primary"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.StoredProcedure
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@RETURN_VALUE", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.ReturnValue, 10, 0, Nothing, Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(2) = New Global.System.Data.SqlClient.SqlCommand
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "dbo.Products_UseActivation"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.StoredProcedure
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@RETURN_VALUE", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.ReturnValue, 10, 0, Nothing, Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)> _
        Public Overloads Overridable Function Fill(ByVal dataTable As DBLicense.ProductsDataTable) As Integer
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
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)> _
        Public Overloads Overridable Function GetData() As DBLicense.ProductsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As DBLicense.ProductsDataTable = New DBLicense.ProductsDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)> _
        Public Overloads Overridable Function Fill_ForPrimaryProducts(ByVal dataTable As DBLicense.ProductsDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)> _
        Public Overloads Overridable Function GetData_ForPrimaryProducts() As DBLicense.ProductsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Dim dataTable As DBLicense.ProductsDataTable = New DBLicense.ProductsDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)> _
        Public Overloads Overridable Function GetData_UseActivation() As DBLicense.ProductsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Dim dataTable As DBLicense.ProductsDataTable = New DBLicense.ProductsDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overloads Overridable Function Update(ByVal dataTable As DBLicense.ProductsDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overloads Overridable Function Update(ByVal dataSet As DBLicense) As Integer
            Return Me.Adapter.Update(dataSet, "Products")
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, true)> _
        Public Overloads Overridable Function Delete(ByVal Original_ProductId As System.Guid, ByVal Original_ProductIntId As Integer, ByVal Original_ProductName As String, ByVal Original_ProductFullName As String, ByVal Original_PartNumPrefix As String, ByVal Original_TempActivationDays As Short, ByVal Original_ActivationRequired As Boolean, ByVal Original_UsesLimit1 As Boolean, ByVal Original_UsesLimit2 As Boolean, ByVal Original_UsesLimit3 As Boolean, ByVal Original_PrimaryProduct As Boolean, ByVal Original_Flags As Integer, ByVal Original_Limit1Name As String, ByVal Original_Limit2Name As String, ByVal Original_Limit3Name As String, ByVal Original_CreatedBy As String, ByVal Original_CreateDate As Date, ByVal Original_AlteredBy As String, ByVal Original_AlterDate As Date) As Integer
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_ProductId,System.Guid)
            Me.Adapter.DeleteCommand.Parameters(1).Value = CType(Original_ProductIntId,Integer)
            If (Original_ProductName Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_ProductName")
            Else
                Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_ProductName,String)
            End If
            If (Original_ProductFullName Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_ProductFullName")
            Else
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(Original_ProductFullName,String)
            End If
            If (Original_PartNumPrefix Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_PartNumPrefix")
            Else
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(Original_PartNumPrefix,String)
            End If
            Me.Adapter.DeleteCommand.Parameters(5).Value = CType(Original_TempActivationDays,Short)
            Me.Adapter.DeleteCommand.Parameters(6).Value = CType(Original_ActivationRequired,Boolean)
            Me.Adapter.DeleteCommand.Parameters(7).Value = CType(Original_UsesLimit1,Boolean)
            Me.Adapter.DeleteCommand.Parameters(8).Value = CType(Original_UsesLimit2,Boolean)
            Me.Adapter.DeleteCommand.Parameters(9).Value = CType(Original_UsesLimit3,Boolean)
            Me.Adapter.DeleteCommand.Parameters(10).Value = CType(Original_PrimaryProduct,Boolean)
            Me.Adapter.DeleteCommand.Parameters(11).Value = CType(Original_Flags,Integer)
            If (Original_Limit1Name Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Limit1Name")
            Else
                Me.Adapter.DeleteCommand.Parameters(12).Value = CType(Original_Limit1Name,String)
            End If
            If (Original_Limit2Name Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Limit2Name")
            Else
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(Original_Limit2Name,String)
            End If
            If (Original_Limit3Name Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Limit3Name")
            Else
                Me.Adapter.DeleteCommand.Parameters(14).Value = CType(Original_Limit3Name,String)
            End If
            If (Original_CreatedBy Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_CreatedBy")
            Else
                Me.Adapter.DeleteCommand.Parameters(15).Value = CType(Original_CreatedBy,String)
            End If
            Me.Adapter.DeleteCommand.Parameters(16).Value = CType(Original_CreateDate,Date)
            If (Original_AlteredBy Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_AlteredBy")
            Else
                Me.Adapter.DeleteCommand.Parameters(17).Value = CType(Original_AlteredBy,String)
            End If
            Me.Adapter.DeleteCommand.Parameters(18).Value = CType(Original_AlterDate,Date)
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
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)> _
        Public Overloads Overridable Function Insert(ByVal ProductId As System.Guid, ByVal ProductIntId As Integer, ByVal ProductName As String, ByVal ProductFullName As String, ByVal PartNumPrefix As String, ByVal TempActivationDays As Short, ByVal ActivationRequired As Boolean, ByVal UsesLimit1 As Boolean, ByVal UsesLimit2 As Boolean, ByVal UsesLimit3 As Boolean, ByVal PrimaryProduct As Boolean, ByVal Flags As Integer, ByVal Limit1Name As String, ByVal Limit2Name As String, ByVal Limit3Name As String, ByVal CreatedBy As String, ByVal CreateDate As Date, ByVal AlteredBy As String, ByVal AlterDate As Date) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(ProductId,System.Guid)
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(ProductIntId,Integer)
            If (ProductName Is Nothing) Then
                Throw New Global.System.ArgumentNullException("ProductName")
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(ProductName,String)
            End If
            If (ProductFullName Is Nothing) Then
                Throw New Global.System.ArgumentNullException("ProductFullName")
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(ProductFullName,String)
            End If
            If (PartNumPrefix Is Nothing) Then
                Throw New Global.System.ArgumentNullException("PartNumPrefix")
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(PartNumPrefix,String)
            End If
            Me.Adapter.InsertCommand.Parameters(5).Value = CType(TempActivationDays,Short)
            Me.Adapter.InsertCommand.Parameters(6).Value = CType(ActivationRequired,Boolean)
            Me.Adapter.InsertCommand.Parameters(7).Value = CType(UsesLimit1,Boolean)
            Me.Adapter.InsertCommand.Parameters(8).Value = CType(UsesLimit2,Boolean)
            Me.Adapter.InsertCommand.Parameters(9).Value = CType(UsesLimit3,Boolean)
            Me.Adapter.InsertCommand.Parameters(10).Value = CType(PrimaryProduct,Boolean)
            Me.Adapter.InsertCommand.Parameters(11).Value = CType(Flags,Integer)
            If (Limit1Name Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Limit1Name")
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(Limit1Name,String)
            End If
            If (Limit2Name Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Limit2Name")
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(Limit2Name,String)
            End If
            If (Limit3Name Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Limit3Name")
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(Limit3Name,String)
            End If
            If (CreatedBy Is Nothing) Then
                Throw New Global.System.ArgumentNullException("CreatedBy")
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(CreatedBy,String)
            End If
            Me.Adapter.InsertCommand.Parameters(16).Value = CType(CreateDate,Date)
            If (AlteredBy Is Nothing) Then
                Throw New Global.System.ArgumentNullException("AlteredBy")
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(AlteredBy,String)
            End If
            Me.Adapter.InsertCommand.Parameters(18).Value = CType(AlterDate,Date)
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
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)> _
        Public Overloads Overridable Function Update(ByVal ProductId As System.Guid, ByVal ProductIntId As Integer, ByVal ProductName As String, ByVal ProductFullName As String, ByVal PartNumPrefix As String, ByVal TempActivationDays As Short, ByVal ActivationRequired As Boolean, ByVal UsesLimit1 As Boolean, ByVal UsesLimit2 As Boolean, ByVal UsesLimit3 As Boolean, ByVal PrimaryProduct As Boolean, ByVal Flags As Integer, ByVal Limit1Name As String, ByVal Limit2Name As String, ByVal Limit3Name As String, ByVal CreatedBy As String, ByVal CreateDate As Date, ByVal AlteredBy As String, ByVal AlterDate As Date, ByVal Original_ProductId As System.Guid, ByVal Original_ProductIntId As Integer, ByVal Original_ProductName As String, ByVal Original_ProductFullName As String, ByVal Original_PartNumPrefix As String, ByVal Original_TempActivationDays As Short, ByVal Original_ActivationRequired As Boolean, ByVal Original_UsesLimit1 As Boolean, ByVal Original_UsesLimit2 As Boolean, ByVal Original_UsesLimit3 As Boolean, ByVal Original_PrimaryProduct As Boolean, ByVal Original_Flags As Integer, ByVal Original_Limit1Name As String, ByVal Original_Limit2Name As String, ByVal Original_Limit3Name As String, ByVal Original_CreatedBy As String, ByVal Original_CreateDate As Date, ByVal Original_AlteredBy As String, ByVal Original_AlterDate As Date) As Integer
            Me.Adapter.UpdateCommand.Parameters(0).Value = CType(ProductId,System.Guid)
            Me.Adapter.UpdateCommand.Parameters(1).Value = CType(ProductIntId,Integer)
            If (ProductName Is Nothing) Then
                Throw New Global.System.ArgumentNullException("ProductName")
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(ProductName,String)
            End If
            If (ProductFullName Is Nothing) Then
                Throw New Global.System.ArgumentNullException("ProductFullName")
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(ProductFullName,String)
            End If
            If (PartNumPrefix Is Nothing) Then
                Throw New Global.System.ArgumentNullException("PartNumPrefix")
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(PartNumPrefix,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(5).Value = CType(TempActivationDays,Short)
            Me.Adapter.UpdateCommand.Parameters(6).Value = CType(ActivationRequired,Boolean)
            Me.Adapter.UpdateCommand.Parameters(7).Value = CType(UsesLimit1,Boolean)
            Me.Adapter.UpdateCommand.Parameters(8).Value = CType(UsesLimit2,Boolean)
            Me.Adapter.UpdateCommand.Parameters(9).Value = CType(UsesLimit3,Boolean)
            Me.Adapter.UpdateCommand.Parameters(10).Value = CType(PrimaryProduct,Boolean)
            Me.Adapter.UpdateCommand.Parameters(11).Value = CType(Flags,Integer)
            If (Limit1Name Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Limit1Name")
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(Limit1Name,String)
            End If
            If (Limit2Name Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Limit2Name")
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(Limit2Name,String)
            End If
            If (Limit3Name Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Limit3Name")
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(Limit3Name,String)
            End If
            If (CreatedBy Is Nothing) Then
                Throw New Global.System.ArgumentNullException("CreatedBy")
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(CreatedBy,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(16).Value = CType(CreateDate,Date)
            If (AlteredBy Is Nothing) Then
                Throw New Global.System.ArgumentNullException("AlteredBy")
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(AlteredBy,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(18).Value = CType(AlterDate,Date)
            Me.Adapter.UpdateCommand.Parameters(19).Value = CType(Original_ProductId,System.Guid)
            Me.Adapter.UpdateCommand.Parameters(20).Value = CType(Original_ProductIntId,Integer)
            If (Original_ProductName Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_ProductName")
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(Original_ProductName,String)
            End If
            If (Original_ProductFullName Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_ProductFullName")
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(Original_ProductFullName,String)
            End If
            If (Original_PartNumPrefix Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_PartNumPrefix")
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(Original_PartNumPrefix,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(24).Value = CType(Original_TempActivationDays,Short)
            Me.Adapter.UpdateCommand.Parameters(25).Value = CType(Original_ActivationRequired,Boolean)
            Me.Adapter.UpdateCommand.Parameters(26).Value = CType(Original_UsesLimit1,Boolean)
            Me.Adapter.UpdateCommand.Parameters(27).Value = CType(Original_UsesLimit2,Boolean)
            Me.Adapter.UpdateCommand.Parameters(28).Value = CType(Original_UsesLimit3,Boolean)
            Me.Adapter.UpdateCommand.Parameters(29).Value = CType(Original_PrimaryProduct,Boolean)
            Me.Adapter.UpdateCommand.Parameters(30).Value = CType(Original_Flags,Integer)
            If (Original_Limit1Name Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Limit1Name")
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(Original_Limit1Name,String)
            End If
            If (Original_Limit2Name Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Limit2Name")
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(Original_Limit2Name,String)
            End If
            If (Original_Limit3Name Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_Limit3Name")
            Else
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(Original_Limit3Name,String)
            End If
            If (Original_CreatedBy Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_CreatedBy")
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(Original_CreatedBy,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(35).Value = CType(Original_CreateDate,Date)
            If (Original_AlteredBy Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_AlteredBy")
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(Original_AlteredBy,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(37).Value = CType(Original_AlterDate,Date)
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
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)> _
        Public Overloads Overridable Function Update(ByVal ProductIntId As Integer, ByVal ProductName As String, ByVal ProductFullName As String, ByVal PartNumPrefix As String, ByVal TempActivationDays As Short, ByVal ActivationRequired As Boolean, ByVal UsesLimit1 As Boolean, ByVal UsesLimit2 As Boolean, ByVal UsesLimit3 As Boolean, ByVal PrimaryProduct As Boolean, ByVal Flags As Integer, ByVal Limit1Name As String, ByVal Limit2Name As String, ByVal Limit3Name As String, ByVal CreatedBy As String, ByVal CreateDate As Date, ByVal AlteredBy As String, ByVal AlterDate As Date, ByVal Original_ProductId As System.Guid, ByVal Original_ProductIntId As Integer, ByVal Original_ProductName As String, ByVal Original_ProductFullName As String, ByVal Original_PartNumPrefix As String, ByVal Original_TempActivationDays As Short, ByVal Original_ActivationRequired As Boolean, ByVal Original_UsesLimit1 As Boolean, ByVal Original_UsesLimit2 As Boolean, ByVal Original_UsesLimit3 As Boolean, ByVal Original_PrimaryProduct As Boolean, ByVal Original_Flags As Integer, ByVal Original_Limit1Name As String, ByVal Original_Limit2Name As String, ByVal Original_Limit3Name As String, ByVal Original_CreatedBy As String, ByVal Original_CreateDate As Date, ByVal Original_AlteredBy As String, ByVal Original_AlterDate As Date) As Integer
            Return Me.Update(Original_ProductId, ProductIntId, ProductName, ProductFullName, PartNumPrefix, TempActivationDays, ActivationRequired, UsesLimit1, UsesLimit2, UsesLimit3, PrimaryProduct, Flags, Limit1Name, Limit2Name, Limit3Name, CreatedBy, CreateDate, AlteredBy, AlterDate, Original_ProductId, Original_ProductIntId, Original_ProductName, Original_ProductFullName, Original_PartNumPrefix, Original_TempActivationDays, Original_ActivationRequired, Original_UsesLimit1, Original_UsesLimit2, Original_UsesLimit3, Original_PrimaryProduct, Original_Flags, Original_Limit1Name, Original_Limit2Name, Original_Limit3Name, Original_CreatedBy, Original_CreateDate, Original_AlteredBy, Original_AlterDate)
        End Function
    End Class

End Namespace
