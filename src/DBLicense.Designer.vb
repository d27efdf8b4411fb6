Option Strict Off
Option Explicit On

Imports MELRADEXStdBaseLib

Namespace NorriVik
'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DBLicense"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DBLicense
    Inherits Global.System.Data.DataSet
    
    Private tableProducts As ProductsDataTable
    
    Private tableLicensePackages As LicensePackagesDataTable
    
    Private tableLicenseGroups As LicenseGroupsDataTable
    
    Private tableLicenses As LicensesDataTable
    
    Private tableActivations As ActivationsDataTable
    
    Private tableLicensePackageContents As LicensePackageContentsDataTable
    
    Private tableProducts_SummaryForOrgId As Products_SummaryForOrgIdDataTable
    
    Private tableLicenseRequest As LicenseRequestDataTable
    
    Private relationFK_LicenseGroups_Products_SummaryForOrgId As Global.System.Data.DataRelation
    
    Private relationFK_LicensePackages_LicenseGroups As Global.System.Data.DataRelation
    
    Private relationFK_Licenses_LicenseGroups As Global.System.Data.DataRelation
    
    Private relationFK_Licenses_Products As Global.System.Data.DataRelation
    
    Private relationFK_Activations_Licenses As Global.System.Data.DataRelation
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Products")) Is Nothing) Then
                MyBase.Tables.Add(New ProductsDataTable(ds.Tables("Products")))
            End If
            If (Not (ds.Tables("LicensePackages")) Is Nothing) Then
                MyBase.Tables.Add(New LicensePackagesDataTable(ds.Tables("LicensePackages")))
            End If
            If (Not (ds.Tables("LicenseGroups")) Is Nothing) Then
                MyBase.Tables.Add(New LicenseGroupsDataTable(ds.Tables("LicenseGroups")))
            End If
            If (Not (ds.Tables("Licenses")) Is Nothing) Then
                MyBase.Tables.Add(New LicensesDataTable(ds.Tables("Licenses")))
            End If
            If (Not (ds.Tables("Activations")) Is Nothing) Then
                MyBase.Tables.Add(New ActivationsDataTable(ds.Tables("Activations")))
            End If
            If (Not (ds.Tables("LicensePackageContents")) Is Nothing) Then
                MyBase.Tables.Add(New LicensePackageContentsDataTable(ds.Tables("LicensePackageContents")))
            End If
            If (Not (ds.Tables("Products_SummaryForOrgId")) Is Nothing) Then
                MyBase.Tables.Add(New Products_SummaryForOrgIdDataTable(ds.Tables("Products_SummaryForOrgId")))
            End If
            If (Not (ds.Tables("LicenseRequest")) Is Nothing) Then
                MyBase.Tables.Add(New LicenseRequestDataTable(ds.Tables("LicenseRequest")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Products() As ProductsDataTable
        Get
            Return Me.tableProducts
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LicensePackages() As LicensePackagesDataTable
        Get
            Return Me.tableLicensePackages
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LicenseGroups() As LicenseGroupsDataTable
        Get
            Return Me.tableLicenseGroups
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Licenses() As LicensesDataTable
        Get
            Return Me.tableLicenses
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Activations() As ActivationsDataTable
        Get
            Return Me.tableActivations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LicensePackageContents() As LicensePackageContentsDataTable
        Get
            Return Me.tableLicensePackageContents
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Products_SummaryForOrgId() As Products_SummaryForOrgIdDataTable
        Get
            Return Me.tableProducts_SummaryForOrgId
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LicenseRequest() As LicenseRequestDataTable
        Get
            Return Me.tableLicenseRequest
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DBLicense = CType(MyBase.Clone,DBLicense)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("Products")) Is Nothing) Then
                MyBase.Tables.Add(New ProductsDataTable(ds.Tables("Products")))
            End If
            If (Not (ds.Tables("LicensePackages")) Is Nothing) Then
                MyBase.Tables.Add(New LicensePackagesDataTable(ds.Tables("LicensePackages")))
            End If
            If (Not (ds.Tables("LicenseGroups")) Is Nothing) Then
                MyBase.Tables.Add(New LicenseGroupsDataTable(ds.Tables("LicenseGroups")))
            End If
            If (Not (ds.Tables("Licenses")) Is Nothing) Then
                MyBase.Tables.Add(New LicensesDataTable(ds.Tables("Licenses")))
            End If
            If (Not (ds.Tables("Activations")) Is Nothing) Then
                MyBase.Tables.Add(New ActivationsDataTable(ds.Tables("Activations")))
            End If
            If (Not (ds.Tables("LicensePackageContents")) Is Nothing) Then
                MyBase.Tables.Add(New LicensePackageContentsDataTable(ds.Tables("LicensePackageContents")))
            End If
            If (Not (ds.Tables("Products_SummaryForOrgId")) Is Nothing) Then
                MyBase.Tables.Add(New Products_SummaryForOrgIdDataTable(ds.Tables("Products_SummaryForOrgId")))
            End If
            If (Not (ds.Tables("LicenseRequest")) Is Nothing) Then
                MyBase.Tables.Add(New LicenseRequestDataTable(ds.Tables("LicenseRequest")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableProducts = CType(MyBase.Tables("Products"),ProductsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableProducts) Is Nothing) Then
                Me.tableProducts.InitVars
            End If
        End If
        Me.tableLicensePackages = CType(MyBase.Tables("LicensePackages"),LicensePackagesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLicensePackages) Is Nothing) Then
                Me.tableLicensePackages.InitVars
            End If
        End If
        Me.tableLicenseGroups = CType(MyBase.Tables("LicenseGroups"),LicenseGroupsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLicenseGroups) Is Nothing) Then
                Me.tableLicenseGroups.InitVars
            End If
        End If
        Me.tableLicenses = CType(MyBase.Tables("Licenses"),LicensesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLicenses) Is Nothing) Then
                Me.tableLicenses.InitVars
            End If
        End If
        Me.tableActivations = CType(MyBase.Tables("Activations"),ActivationsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableActivations) Is Nothing) Then
                Me.tableActivations.InitVars
            End If
        End If
        Me.tableLicensePackageContents = CType(MyBase.Tables("LicensePackageContents"),LicensePackageContentsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLicensePackageContents) Is Nothing) Then
                Me.tableLicensePackageContents.InitVars
            End If
        End If
        Me.tableProducts_SummaryForOrgId = CType(MyBase.Tables("Products_SummaryForOrgId"),Products_SummaryForOrgIdDataTable)
        If (initTable = true) Then
            If (Not (Me.tableProducts_SummaryForOrgId) Is Nothing) Then
                Me.tableProducts_SummaryForOrgId.InitVars
            End If
        End If
        Me.tableLicenseRequest = CType(MyBase.Tables("LicenseRequest"),LicenseRequestDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLicenseRequest) Is Nothing) Then
                Me.tableLicenseRequest.InitVars
            End If
        End If
        Me.relationFK_LicenseGroups_Products_SummaryForOrgId = Me.Relations("FK_LicenseGroups_Products_SummaryForOrgId")
        Me.relationFK_LicensePackages_LicenseGroups = Me.Relations("FK_LicensePackages_LicenseGroups")
        Me.relationFK_Licenses_LicenseGroups = Me.Relations("FK_Licenses_LicenseGroups")
        Me.relationFK_Licenses_Products = Me.Relations("FK_Licenses_Products")
        Me.relationFK_Activations_Licenses = Me.Relations("FK_Activations_Licenses")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DBLicense"
        Me.Prefix = ""
        Me.Namespace = "http://NorriVik.BravaDor.com/DBLicense.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableProducts = New ProductsDataTable()
        MyBase.Tables.Add(Me.tableProducts)
        Me.tableLicensePackages = New LicensePackagesDataTable()
        MyBase.Tables.Add(Me.tableLicensePackages)
        Me.tableLicenseGroups = New LicenseGroupsDataTable()
        MyBase.Tables.Add(Me.tableLicenseGroups)
        Me.tableLicenses = New LicensesDataTable()
        MyBase.Tables.Add(Me.tableLicenses)
        Me.tableActivations = New ActivationsDataTable()
        MyBase.Tables.Add(Me.tableActivations)
        Me.tableLicensePackageContents = New LicensePackageContentsDataTable()
        MyBase.Tables.Add(Me.tableLicensePackageContents)
        Me.tableProducts_SummaryForOrgId = New Products_SummaryForOrgIdDataTable()
        MyBase.Tables.Add(Me.tableProducts_SummaryForOrgId)
        Me.tableLicenseRequest = New LicenseRequestDataTable()
        MyBase.Tables.Add(Me.tableLicenseRequest)
        Dim fkc As Global.System.Data.ForeignKeyConstraint
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_LicenseGroups_Products_SummaryForOrgId", New Global.System.Data.DataColumn() {Me.tableLicenseGroups.LicenseGroupIdColumn}, New Global.System.Data.DataColumn() {Me.tableProducts_SummaryForOrgId.LicenseGroupIdColumn})
        Me.tableProducts_SummaryForOrgId.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        Me.relationFK_LicenseGroups_Products_SummaryForOrgId = New Global.System.Data.DataRelation("FK_LicenseGroups_Products_SummaryForOrgId", New Global.System.Data.DataColumn() {Me.tableLicenseGroups.LicenseGroupIdColumn}, New Global.System.Data.DataColumn() {Me.tableProducts_SummaryForOrgId.LicenseGroupIdColumn}, false)
        Me.Relations.Add(Me.relationFK_LicenseGroups_Products_SummaryForOrgId)
        Me.relationFK_LicensePackages_LicenseGroups = New Global.System.Data.DataRelation("FK_LicensePackages_LicenseGroups", New Global.System.Data.DataColumn() {Me.tableLicenseGroups.LicenseGroupIdColumn}, New Global.System.Data.DataColumn() {Me.tableLicensePackages.LicenseGroupIdColumn}, false)
        Me.Relations.Add(Me.relationFK_LicensePackages_LicenseGroups)
        Me.relationFK_Licenses_LicenseGroups = New Global.System.Data.DataRelation("FK_Licenses_LicenseGroups", New Global.System.Data.DataColumn() {Me.tableLicenseGroups.LicenseGroupIdColumn}, New Global.System.Data.DataColumn() {Me.tableLicenses.LicenseGroupIdColumn}, false)
        Me.Relations.Add(Me.relationFK_Licenses_LicenseGroups)
        Me.relationFK_Licenses_Products = New Global.System.Data.DataRelation("FK_Licenses_Products", New Global.System.Data.DataColumn() {Me.tableProducts.ProductIdColumn}, New Global.System.Data.DataColumn() {Me.tableLicenses.ProductIdColumn}, false)
        Me.Relations.Add(Me.relationFK_Licenses_Products)
        Me.relationFK_Activations_Licenses = New Global.System.Data.DataRelation("FK_Activations_Licenses", New Global.System.Data.DataColumn() {Me.tableLicenses.LicenseIdColumn}, New Global.System.Data.DataColumn() {Me.tableActivations.LicenseIdColumn}, false)
        Me.Relations.Add(Me.relationFK_Activations_Licenses)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeProducts() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeLicensePackages() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeLicenseGroups() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeLicenses() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeActivations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeLicensePackageContents() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeProducts_SummaryForOrgId() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeLicenseRequest() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As DBLicense = New DBLicense()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
    
    '''<summary>
    '''Row class for table Activations.
    '''</summary>
    Partial Public Class ActivationsRow
        Inherits Global.System.Data.DataRow
        
        Private tableActivations As ActivationsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableActivations = CType(Me.Table,ActivationsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ActivationId() As Global.System.Guid
            Get
                Dim ColumnValue As Object = MyBase.Item(Me.tableActivations.ActivationIdColumn)
                If (ColumnValue Is Nothing) Then
                    Return New Global.System.Guid()
                Else
                    Return CType(ColumnValue,Global.System.Guid)
                End If
            End Get
            Set
                Me(Me.tableActivations.ActivationIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property LicenseId() As Global.System.Guid
            Get
                Dim ColumnValue As Object = MyBase.Item(Me.tableActivations.LicenseIdColumn)
                If (ColumnValue Is Nothing) Then
                    Return New Global.System.Guid()
                Else
                    Return CType(ColumnValue,Global.System.Guid)
                End If
            End Get
            Set
                Me(Me.tableActivations.LicenseIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property IsValid() As Boolean
            Get
                Return CType(Me(Me.tableActivations.IsValidColumn),Boolean)
            End Get
            Set
                Me(Me.tableActivations.IsValidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ServerCount() As Short
            Get
                Return CType(Me(Me.tableActivations.ServerCountColumn),Short)
            End Get
            Set
                Me(Me.tableActivations.ServerCountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property WorkstationCount() As Short
            Get
                Return CType(Me(Me.tableActivations.WorkstationCountColumn),Short)
            End Get
            Set
                Me(Me.tableActivations.WorkstationCountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SystemId1() As Short
            Get
                Return CType(Me(Me.tableActivations.SystemId1Column),Short)
            End Get
            Set
                Me(Me.tableActivations.SystemId1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SystemId2() As Short
            Get
                Return CType(Me(Me.tableActivations.SystemId2Column),Short)
            End Get
            Set
                Me(Me.tableActivations.SystemId2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SystemId3() As Short
            Get
                Return CType(Me(Me.tableActivations.SystemId3Column),Short)
            End Get
            Set
                Me(Me.tableActivations.SystemId3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SystemId4() As Short
            Get
                Return CType(Me(Me.tableActivations.SystemId4Column),Short)
            End Get
            Set
                Me(Me.tableActivations.SystemId4Column) = value
            End Set
        End Property
        
        Public ReadOnly Property DeactivationDate As DateTime
            Get
                If Me.IsValid Then
                    Return MELRADEXBase.DBDateZero
                Else
                    Return Me.AlterDate
                End If
            End Get
        End Property

        Public ReadOnly Property ActDeactDateDisplay As String
            Get
                If Me.IsValid Then
                    Return $"{ActivationDate:d}"
                Else
                    Return $"Deact: {AlterDate:d}"
                End If
            End Get
        End Property
        
    End Class
    
End Class
End Namespace
