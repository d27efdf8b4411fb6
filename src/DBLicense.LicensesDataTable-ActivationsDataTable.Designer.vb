Option Strict Off
Option Explicit On

Namespace NorriVik
Partial Public Class DBLicense
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LicensesDataTable
        Inherits Global.System.Data.TypedTableBase(Of LicensesRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event LicensesRowDeleting As LicensesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event LicensesRowDeleted As LicensesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddLicensesRow(ByVal row As LicensesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddLicensesRow( _
                    ByVal LicenseId As System.Guid,  _
                    ByVal parentLicenseGroupsRowByFK_Licenses_LicenseGroups As LicenseGroupsRow,  _
                    ByVal parentProductsRowByFK_Licenses_Products As ProductsRow,  _
                    ByVal ProductIntId As Integer,  _
                    ByVal OrgId As String,  _
                    ByVal PurchaseOrgId As String,  _
                    ByVal CreatedByOrgId As String,  _
                    ByVal ServerCount As Integer,  _
                    ByVal WorkstationCount As Integer,  _
                    ByVal ServersToUpgrade As Integer,  _
                    ByVal WorkstationsToUpgrade As Integer,  _
                    ByVal Expiration As Date,  _
                    ByVal Hash As String,  _
                    ByVal Comment As String,  _
                    ByVal LicOptions As Integer,  _
                    ByVal Flags As Integer,  _
                    ByVal IsTrial As Boolean,  _
                    ByVal IsValid As Boolean,  _
                    ByVal ActivationRequired As Boolean,  _
                    ByVal Upgraded As Boolean,  _
                    ByVal HoldUpgrade As Boolean,  _
                    ByVal TempLicenseDays As Short,  _
                    ByVal TempActivationDays As Short,  _
                    ByVal Limit1Total As Decimal,  _
                    ByVal Limit1Each As Decimal,  _
                    ByVal Limit2Total As Decimal,  _
                    ByVal Limit2Each As Decimal,  _
                    ByVal Limit3Total As Decimal,  _
                    ByVal Limit3Each As Decimal,  _
                    ByVal SOPNumber As String,  _
                    ByVal SOPType As Short,  _
                    ByVal CreatedBy As String,  _
                    ByVal CreateDate As Date,  _
                    ByVal AlteredBy As String,  _
                    ByVal AlterDate As Date,  _
                    ByVal ServersUpgraded As Integer,  _
                    ByVal WorkstationsUpgraded As Integer,  _
                    ByVal LicenseType As Integer) As LicensesRow
            Dim rowLicensesRow As LicensesRow = CType(Me.NewRow,LicensesRow)
            Dim columnValuesArray() As Object = New Object() {LicenseId, Nothing, Nothing, ProductIntId, OrgId, PurchaseOrgId, CreatedByOrgId, ServerCount, WorkstationCount, ServersToUpgrade, WorkstationsToUpgrade, Expiration, Hash, Comment, LicOptions, Flags, IsTrial, IsValid, ActivationRequired, Upgraded, HoldUpgrade, TempLicenseDays, TempActivationDays, Limit1Total, Limit1Each, Limit2Total, Limit2Each, Limit3Total, Limit3Each, SOPNumber, SOPType, CreatedBy, CreateDate, AlteredBy, AlterDate, ServersUpgraded, WorkstationsUpgraded, LicenseType}
            If (Not (parentLicenseGroupsRowByFK_Licenses_LicenseGroups) Is Nothing) Then
                columnValuesArray(1) = parentLicenseGroupsRowByFK_Licenses_LicenseGroups(0)
            End If
            If (Not (parentProductsRowByFK_Licenses_Products) Is Nothing) Then
                columnValuesArray(2) = parentProductsRowByFK_Licenses_Products(0)
            End If
            rowLicensesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowLicensesRow)
            Return rowLicensesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByLicenseId(ByVal LicenseId As System.Guid) As LicensesRow
            Return CType(Me.Rows.Find(New Object() {LicenseId}),LicensesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As LicensesDataTable = CType(MyBase.Clone,LicensesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New LicensesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnLicenseId = MyBase.Columns("LicenseId")
            Me.columnLicenseGroupId = MyBase.Columns("LicenseGroupId")
            Me.columnProductId = MyBase.Columns("ProductId")
            Me.columnProductIntId = MyBase.Columns("ProductIntId")
            Me.columnOrgId = MyBase.Columns("OrgId")
            Me.columnPurchaseOrgId = MyBase.Columns("PurchaseOrgId")
            Me.columnCreatedByOrgId = MyBase.Columns("CreatedByOrgId")
            Me.columnServerCount = MyBase.Columns("ServerCount")
            Me.columnWorkstationCount = MyBase.Columns("WorkstationCount")
            Me.columnServersToUpgrade = MyBase.Columns("ServersToUpgrade")
            Me.columnWorkstationsToUpgrade = MyBase.Columns("WorkstationsToUpgrade")
            Me.columnExpiration = MyBase.Columns("Expiration")
            Me.columnHash = MyBase.Columns("Hash")
            Me.columnComment = MyBase.Columns("Comment")
            Me.columnLicOptions = MyBase.Columns("LicOptions")
            Me.columnFlags = MyBase.Columns("Flags")
            Me.columnIsTrial = MyBase.Columns("IsTrial")
            Me.columnIsValid = MyBase.Columns("IsValid")
            Me.columnActivationRequired = MyBase.Columns("ActivationRequired")
            Me.columnUpgraded = MyBase.Columns("Upgraded")
            Me.columnHoldUpgrade = MyBase.Columns("HoldUpgrade")
            Me.columnTempLicenseDays = MyBase.Columns("TempLicenseDays")
            Me.columnTempActivationDays = MyBase.Columns("TempActivationDays")
            Me.columnLimit1Total = MyBase.Columns("Limit1Total")
            Me.columnLimit1Each = MyBase.Columns("Limit1Each")
            Me.columnLimit2Total = MyBase.Columns("Limit2Total")
            Me.columnLimit2Each = MyBase.Columns("Limit2Each")
            Me.columnLimit3Total = MyBase.Columns("Limit3Total")
            Me.columnLimit3Each = MyBase.Columns("Limit3Each")
            Me.columnSOPNumber = MyBase.Columns("SOPNumber")
            Me.columnSOPType = MyBase.Columns("SOPType")
            Me.columnCreatedBy = MyBase.Columns("CreatedBy")
            Me.columnCreateDate = MyBase.Columns("CreateDate")
            Me.columnAlteredBy = MyBase.Columns("AlteredBy")
            Me.columnAlterDate = MyBase.Columns("AlterDate")
            Me.columnServersUpgraded = MyBase.Columns("ServersUpgraded")
            Me.columnWorkstationsUpgraded = MyBase.Columns("WorkstationsUpgraded")
            Me.columnLicenseType = MyBase.Columns("LicenseType")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnLicenseId = New Global.System.Data.DataColumn("LicenseId", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLicenseId)
            Me.columnLicenseGroupId = New Global.System.Data.DataColumn("LicenseGroupId", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLicenseGroupId)
            Me.columnProductId = New Global.System.Data.DataColumn("ProductId", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProductId)
            Me.columnProductIntId = New Global.System.Data.DataColumn("ProductIntId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProductIntId)
            Me.columnOrgId = New Global.System.Data.DataColumn("OrgId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrgId)
            Me.columnPurchaseOrgId = New Global.System.Data.DataColumn("PurchaseOrgId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPurchaseOrgId)
            Me.columnCreatedByOrgId = New Global.System.Data.DataColumn("CreatedByOrgId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreatedByOrgId)
            Me.columnServerCount = New Global.System.Data.DataColumn("ServerCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnServerCount)
            Me.columnWorkstationCount = New Global.System.Data.DataColumn("WorkstationCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWorkstationCount)
            Me.columnServersToUpgrade = New Global.System.Data.DataColumn("ServersToUpgrade", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnServersToUpgrade)
            Me.columnWorkstationsToUpgrade = New Global.System.Data.DataColumn("WorkstationsToUpgrade", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWorkstationsToUpgrade)
            Me.columnExpiration = New Global.System.Data.DataColumn("Expiration", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExpiration)
            Me.columnHash = New Global.System.Data.DataColumn("Hash", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHash)
            Me.columnComment = New Global.System.Data.DataColumn("Comment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComment)
            Me.columnLicOptions = New Global.System.Data.DataColumn("LicOptions", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLicOptions)
            Me.columnFlags = New Global.System.Data.DataColumn("Flags", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlags)
            Me.columnIsTrial = New Global.System.Data.DataColumn("IsTrial", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsTrial)
            Me.columnIsValid = New Global.System.Data.DataColumn("IsValid", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsValid)
            Me.columnActivationRequired = New Global.System.Data.DataColumn("ActivationRequired", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnActivationRequired)
            Me.columnUpgraded = New Global.System.Data.DataColumn("Upgraded", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpgraded)
            Me.columnHoldUpgrade = New Global.System.Data.DataColumn("HoldUpgrade", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHoldUpgrade)
            Me.columnTempLicenseDays = New Global.System.Data.DataColumn("TempLicenseDays", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTempLicenseDays)
            Me.columnTempActivationDays = New Global.System.Data.DataColumn("TempActivationDays", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTempActivationDays)
            Me.columnLimit1Total = New Global.System.Data.DataColumn("Limit1Total", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLimit1Total)
            Me.columnLimit1Each = New Global.System.Data.DataColumn("Limit1Each", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLimit1Each)
            Me.columnLimit2Total = New Global.System.Data.DataColumn("Limit2Total", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLimit2Total)
            Me.columnLimit2Each = New Global.System.Data.DataColumn("Limit2Each", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLimit2Each)
            Me.columnLimit3Total = New Global.System.Data.DataColumn("Limit3Total", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLimit3Total)
            Me.columnLimit3Each = New Global.System.Data.DataColumn("Limit3Each", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLimit3Each)
            Me.columnSOPNumber = New Global.System.Data.DataColumn("SOPNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOPNumber)
            Me.columnSOPType = New Global.System.Data.DataColumn("SOPType", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOPType)
            Me.columnCreatedBy = New Global.System.Data.DataColumn("CreatedBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreatedBy)
            Me.columnCreateDate = New Global.System.Data.DataColumn("CreateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreateDate)
            Me.columnAlteredBy = New Global.System.Data.DataColumn("AlteredBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAlteredBy)
            Me.columnAlterDate = New Global.System.Data.DataColumn("AlterDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAlterDate)
            Me.columnServersUpgraded = New Global.System.Data.DataColumn("ServersUpgraded", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnServersUpgraded)
            Me.columnWorkstationsUpgraded = New Global.System.Data.DataColumn("WorkstationsUpgraded", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWorkstationsUpgraded)
            Me.columnLicenseType = New Global.System.Data.DataColumn("LicenseType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLicenseType)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnLicenseId}, true))
            Me.columnLicenseId.AllowDBNull = false
            Me.columnLicenseId.Unique = true
            Me.columnLicenseGroupId.AllowDBNull = false
            Me.columnProductId.AllowDBNull = false
            Me.columnProductIntId.AllowDBNull = false
            Me.columnOrgId.AllowDBNull = false
            Me.columnOrgId.MaxLength = 50
            Me.columnPurchaseOrgId.AllowDBNull = false
            Me.columnPurchaseOrgId.MaxLength = 50
            Me.columnCreatedByOrgId.AllowDBNull = false
            Me.columnCreatedByOrgId.MaxLength = 50
            Me.columnServerCount.AllowDBNull = false
            Me.columnWorkstationCount.AllowDBNull = false
            Me.columnServersToUpgrade.AllowDBNull = false
            Me.columnWorkstationsToUpgrade.AllowDBNull = false
            Me.columnExpiration.AllowDBNull = false
            Me.columnHash.AllowDBNull = false
            Me.columnHash.MaxLength = 255
            Me.columnComment.AllowDBNull = false
            Me.columnComment.MaxLength = 255
            Me.columnLicOptions.AllowDBNull = false
            Me.columnFlags.AllowDBNull = false
            Me.columnIsTrial.AllowDBNull = false
            Me.columnIsValid.AllowDBNull = false
            Me.columnActivationRequired.AllowDBNull = false
            Me.columnUpgraded.AllowDBNull = false
            Me.columnHoldUpgrade.AllowDBNull = false
            Me.columnTempLicenseDays.AllowDBNull = false
            Me.columnTempActivationDays.AllowDBNull = false
            Me.columnLimit1Total.AllowDBNull = false
            Me.columnLimit1Each.AllowDBNull = false
            Me.columnLimit2Total.AllowDBNull = false
            Me.columnLimit2Each.AllowDBNull = false
            Me.columnLimit3Total.AllowDBNull = false
            Me.columnLimit3Each.AllowDBNull = false
            Me.columnSOPNumber.AllowDBNull = false
            Me.columnSOPNumber.MaxLength = 50
            Me.columnSOPType.AllowDBNull = false
            Me.columnCreatedBy.AllowDBNull = false
            Me.columnCreatedBy.MaxLength = 50
            Me.columnCreateDate.AllowDBNull = false
            Me.columnAlteredBy.AllowDBNull = false
            Me.columnAlteredBy.MaxLength = 50
            Me.columnAlterDate.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewLicensesRow() As LicensesRow
            Return CType(Me.NewRow,LicensesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LicensesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LicensesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.LicensesRowChangedEvent) Is Nothing) Then
                RaiseEvent LicensesRowChanged(Me, New LicensesRowChangeEvent(CType(e.Row,LicensesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.LicensesRowChangingEvent) Is Nothing) Then
                RaiseEvent LicensesRowChanging(Me, New LicensesRowChangeEvent(CType(e.Row,LicensesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.LicensesRowDeletedEvent) Is Nothing) Then
                RaiseEvent LicensesRowDeleted(Me, New LicensesRowChangeEvent(CType(e.Row,LicensesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.LicensesRowDeletingEvent) Is Nothing) Then
                RaiseEvent LicensesRowDeleting(Me, New LicensesRowChangeEvent(CType(e.Row,LicensesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveLicensesRow(ByVal row As LicensesRow)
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
            attribute2.FixedValue = "LicensesDataTable"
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
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ActivationsDataTable
        Inherits Global.System.Data.TypedTableBase(Of ActivationsRow)
        
        Private columnActivationId As Global.System.Data.DataColumn
        
        Private columnLicenseId As Global.System.Data.DataColumn
        
        Private columnIsValid As Global.System.Data.DataColumn
        
        Private columnServerCount As Global.System.Data.DataColumn
        
        Private columnWorkstationCount As Global.System.Data.DataColumn
        
        Private columnSystemId1 As Global.System.Data.DataColumn
        
        Private columnSystemId2 As Global.System.Data.DataColumn
        
        Private columnSystemId3 As Global.System.Data.DataColumn
        
        Private columnSystemId4 As Global.System.Data.DataColumn
        
        Private columnSystemId5 As Global.System.Data.DataColumn
        
        Private columnSystemIdValue1 As Global.System.Data.DataColumn
        
        Private columnSystemIdValue2 As Global.System.Data.DataColumn
        
        Private columnSystemIdValue3 As Global.System.Data.DataColumn
        
        Private columnSystemIdValue4 As Global.System.Data.DataColumn
        
        Private columnSystemIdValue5 As Global.System.Data.DataColumn
        
        Private columnLimit1 As Global.System.Data.DataColumn
        
        Private columnLimit2 As Global.System.Data.DataColumn
        
        Private columnLimit3 As Global.System.Data.DataColumn
        
        Private columnActivationDate As Global.System.Data.DataColumn
        
        Private columnExpiration As Global.System.Data.DataColumn
        
        Private columnFlags As Global.System.Data.DataColumn
        
        Private columnCreatedBy As Global.System.Data.DataColumn
        
        Private columnAlteredBy As Global.System.Data.DataColumn
        
        Private columnAlterDate As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Activations"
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ActivationIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnActivationId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property LicenseIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLicenseId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IsValidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsValid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ServerCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnServerCount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property WorkstationCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWorkstationCount
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event ActivationsRowChanging As ActivationsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event ActivationsRowChanged As ActivationsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event ActivationsRowDeleting As ActivationsRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event ActivationsRowDeleted As ActivationsRowChangeEventHandler
        
    End Class
    
End Class
End Namespace
