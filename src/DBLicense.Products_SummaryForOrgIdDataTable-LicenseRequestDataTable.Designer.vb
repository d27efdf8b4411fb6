Namespace NorriVik
Partial Public Class DBLicense
    Inherits Global.System.Data.DataSet
    
    Partial Public Class Products_SummaryForOrgIdDataTable
        Inherits Global.System.Data.TypedTableBase(Of Products_SummaryForOrgIdRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property WorkstationsActivatedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWorkstationsActivated
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ServersUpgradedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnServersUpgraded
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property WorkstationsUpgradedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWorkstationsUpgraded
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Limit1UsageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLimit1Usage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Limit2UsageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLimit2Usage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Limit3UsageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLimit3Usage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Limit4UsageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLimit4Usage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As Products_SummaryForOrgIdRow
            Get
                Return CType(Me.Rows(index),Products_SummaryForOrgIdRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddProducts_SummaryForOrgIdRow(ByVal row As Products_SummaryForOrgIdRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddProducts_SummaryForOrgIdRow(ByVal GroupName As String, ByVal parentLicenseGroupsRowByFK_LicenseGroups_Products_SummaryForOrgId As LicenseGroupsRow, ByVal ProductFullName As String, ByVal PrimaryProduct As Boolean, ByVal ProductId As System.Guid, ByVal ProductIntId As Integer, ByVal TotalServers As Integer, ByVal TotalWorkstations As Integer, ByVal TotalTrialServers As Integer, ByVal TotalTrialWorkstations As Integer, ByVal TotalServersToUpgrade As Integer, ByVal TotalWorkstationsToUpgrade As Integer, ByVal NextExpire As Date, ByVal ServersActivated As Integer, ByVal WorkstationsActivated As Integer, ByVal ServersUpgraded As Integer, ByVal WorkstationsUpgraded As Integer, ByVal Limit1Usage As Decimal, ByVal Limit2Usage As Decimal, ByVal Limit3Usage As Decimal, ByVal Limit4Usage As Decimal) As Products_SummaryForOrgIdRow
            Dim rowProducts_SummaryForOrgIdRow As Products_SummaryForOrgIdRow = CType(Me.NewRow,Products_SummaryForOrgIdRow)
            Dim columnValuesArray() As Object = New Object() {GroupName, Nothing, ProductFullName, PrimaryProduct, ProductId, ProductIntId, TotalServers, TotalWorkstations, TotalTrialServers, TotalTrialWorkstations, TotalServersToUpgrade, TotalWorkstationsToUpgrade, NextExpire, ServersActivated, WorkstationsActivated, ServersUpgraded, WorkstationsUpgraded, Limit1Usage, Limit2Usage, Limit3Usage, Limit4Usage}
            If (Not (parentLicenseGroupsRowByFK_LicenseGroups_Products_SummaryForOrgId) Is Nothing) Then
                columnValuesArray(1) = parentLicenseGroupsRowByFK_LicenseGroups_Products_SummaryForOrgId(0)
            End If
            rowProducts_SummaryForOrgIdRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowProducts_SummaryForOrgIdRow)
            Return rowProducts_SummaryForOrgIdRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByProductIdLicenseGroupId(ByVal ProductId As System.Guid, ByVal LicenseGroupId As System.Guid) As Products_SummaryForOrgIdRow
            Return CType(Me.Rows.Find(New Object() {ProductId, LicenseGroupId}),Products_SummaryForOrgIdRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Products_SummaryForOrgIdDataTable = CType(MyBase.Clone,Products_SummaryForOrgIdDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Products_SummaryForOrgIdDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnGroupName = MyBase.Columns("GroupName")
            Me.columnLicenseGroupId = MyBase.Columns("LicenseGroupId")
            Me.columnProductFullName = MyBase.Columns("ProductFullName")
            Me.columnPrimaryProduct = MyBase.Columns("PrimaryProduct")
            Me.columnProductId = MyBase.Columns("ProductId")
            Me.columnProductIntId = MyBase.Columns("ProductIntId")
            Me.columnTotalServers = MyBase.Columns("TotalServers")
            Me.columnTotalWorkstations = MyBase.Columns("TotalWorkstations")
            Me.columnTotalTrialServers = MyBase.Columns("TotalTrialServers")
            Me.columnTotalTrialWorkstations = MyBase.Columns("TotalTrialWorkstations")
            Me.columnTotalServersToUpgrade = MyBase.Columns("TotalServersToUpgrade")
            Me.columnTotalWorkstationsToUpgrade = MyBase.Columns("TotalWorkstationsToUpgrade")
            Me.columnNextExpire = MyBase.Columns("NextExpire")
            Me.columnServersActivated = MyBase.Columns("ServersActivated")
            Me.columnWorkstationsActivated = MyBase.Columns("WorkstationsActivated")
            Me.columnServersUpgraded = MyBase.Columns("ServersUpgraded")
            Me.columnWorkstationsUpgraded = MyBase.Columns("WorkstationsUpgraded")
            Me.columnLimit1Usage = MyBase.Columns("Limit1Usage")
            Me.columnLimit2Usage = MyBase.Columns("Limit2Usage")
            Me.columnLimit3Usage = MyBase.Columns("Limit3Usage")
            Me.columnLimit4Usage = MyBase.Columns("Limit4Usage")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnGroupName = New Global.System.Data.DataColumn("GroupName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGroupName)
            Me.columnLicenseGroupId = New Global.System.Data.DataColumn("LicenseGroupId", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLicenseGroupId)
            Me.columnProductFullName = New Global.System.Data.DataColumn("ProductFullName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProductFullName)
            Me.columnPrimaryProduct = New Global.System.Data.DataColumn("PrimaryProduct", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrimaryProduct)
            Me.columnProductId = New Global.System.Data.DataColumn("ProductId", GetType(System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProductId)
            Me.columnProductIntId = New Global.System.Data.DataColumn("ProductIntId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProductIntId)
            Me.columnTotalServers = New Global.System.Data.DataColumn("TotalServers", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalServers)
            Me.columnTotalWorkstations = New Global.System.Data.DataColumn("TotalWorkstations", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalWorkstations)
            Me.columnTotalTrialServers = New Global.System.Data.DataColumn("TotalTrialServers", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalTrialServers)
            Me.columnTotalTrialWorkstations = New Global.System.Data.DataColumn("TotalTrialWorkstations", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalTrialWorkstations)
            Me.columnTotalServersToUpgrade = New Global.System.Data.DataColumn("TotalServersToUpgrade", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalServersToUpgrade)
            Me.columnTotalWorkstationsToUpgrade = New Global.System.Data.DataColumn("TotalWorkstationsToUpgrade", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalWorkstationsToUpgrade)
            Me.columnNextExpire = New Global.System.Data.DataColumn("NextExpire", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNextExpire)
            Me.columnServersActivated = New Global.System.Data.DataColumn("ServersActivated", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnServersActivated)
            Me.columnWorkstationsActivated = New Global.System.Data.DataColumn("WorkstationsActivated", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWorkstationsActivated)
            Me.columnServersUpgraded = New Global.System.Data.DataColumn("ServersUpgraded", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnServersUpgraded)
            Me.columnWorkstationsUpgraded = New Global.System.Data.DataColumn("WorkstationsUpgraded", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWorkstationsUpgraded)
            Me.columnLimit1Usage = New Global.System.Data.DataColumn("Limit1Usage", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLimit1Usage)
            Me.columnLimit2Usage = New Global.System.Data.DataColumn("Limit2Usage", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLimit2Usage)
            Me.columnLimit3Usage = New Global.System.Data.DataColumn("Limit3Usage", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLimit3Usage)
            Me.columnLimit4Usage = New Global.System.Data.DataColumn("Limit4Usage", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLimit4Usage)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnProductId, Me.columnLicenseGroupId}, true))
            Me.columnGroupName.MaxLength = 255
            Me.columnLicenseGroupId.AllowDBNull = false
            Me.columnProductFullName.AllowDBNull = false
            Me.columnProductFullName.MaxLength = 50
            Me.columnPrimaryProduct.AllowDBNull = false
            Me.columnProductId.AllowDBNull = false
            Me.columnProductIntId.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewProducts_SummaryForOrgIdRow() As Products_SummaryForOrgIdRow
            Return CType(Me.NewRow,Products_SummaryForOrgIdRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Products_SummaryForOrgIdRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Products_SummaryForOrgIdRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Products_SummaryForOrgIdRowChangedEvent) Is Nothing) Then
                RaiseEvent Products_SummaryForOrgIdRowChanged(Me, New Products_SummaryForOrgIdRowChangeEvent(CType(e.Row,Products_SummaryForOrgIdRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Products_SummaryForOrgIdRowChangingEvent) Is Nothing) Then
                RaiseEvent Products_SummaryForOrgIdRowChanging(Me, New Products_SummaryForOrgIdRowChangeEvent(CType(e.Row,Products_SummaryForOrgIdRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Products_SummaryForOrgIdRowDeletedEvent) Is Nothing) Then
                RaiseEvent Products_SummaryForOrgIdRowDeleted(Me, New Products_SummaryForOrgIdRowChangeEvent(CType(e.Row,Products_SummaryForOrgIdRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Products_SummaryForOrgIdRowDeletingEvent) Is Nothing) Then
                RaiseEvent Products_SummaryForOrgIdRowDeleting(Me, New Products_SummaryForOrgIdRowChangeEvent(CType(e.Row,Products_SummaryForOrgIdRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveProducts_SummaryForOrgIdRow(ByVal row As Products_SummaryForOrgIdRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DBLicense = New DBLicense()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "Products_SummaryForOrgIdDataTable"
            type.Attributes.Add(attribute2)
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
        
        Private Sub Products_SummaryForOrgIdDataTable_ColumnChanging(ByVal sender As System.Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles Me.ColumnChanging
            If (e.Column.ColumnName = Me.WorkstationsActivatedColumn.ColumnName) Then
            End If
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class LicenseRequestDataTable
        Inherits Global.System.Data.TypedTableBase(Of LicenseRequestRow)
        
        Private columnRequestType As Global.System.Data.DataColumn
        
        Private columnCultureName As Global.System.Data.DataColumn
        
        Private columnLoginName As Global.System.Data.DataColumn
        
        Private columnLoginPswd As Global.System.Data.DataColumn
        
        Private columnRequestIP As Global.System.Data.DataColumn
        
        Private columnComment As Global.System.Data.DataColumn
        
        Private columnFlags As Global.System.Data.DataColumn
        
        Private columnResultCode As Global.System.Data.DataColumn
        
        Private columnResultMessage As Global.System.Data.DataColumn
        
        Private columnDBDateZero As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "LicenseRequest"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
    End Class
    
End Class
End Namespace
