Option Strict Off
Option Explicit On

Namespace NorriVik
Partial Public Class DBLicense
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ActivationsDataTable
        Inherits Global.System.Data.TypedTableBase(Of ActivationsRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SystemId1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSystemId1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SystemId2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSystemId2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SystemId3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSystemId3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SystemId4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSystemId4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SystemId5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSystemId5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SystemIdValue1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSystemIdValue1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SystemIdValue2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSystemIdValue2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SystemIdValue3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSystemIdValue3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SystemIdValue4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSystemIdValue4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SystemIdValue5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSystemIdValue5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Limit1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLimit1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Limit2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLimit2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Limit3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLimit3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ActivationDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnActivationDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ExpirationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExpiration
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FlagsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlags
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CreatedByColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreatedBy
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AlteredByColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAlteredBy
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AlterDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAlterDate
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ActivationsRow
            Get
                Return CType(Me.Rows(index),ActivationsRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddActivationsRow(ByVal row As ActivationsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddActivationsRow( _
                    ByVal ActivationId As System.Guid,  _
                    ByVal parentLicensesRowByFK_Activations_Licenses As LicensesRow,  _
                    ByVal IsValid As Boolean,  _
                    ByVal ServerCount As Short,  _
                    ByVal WorkstationCount As Short,  _
                    ByVal SystemId1 As Short,  _
                    ByVal SystemId2 As Short,  _
                    ByVal SystemId3 As Short,  _
                    ByVal SystemId4 As Short,  _
                    ByVal SystemId5 As Short,  _
                    ByVal SystemIdValue1 As String,  _
                    ByVal SystemIdValue2 As String,  _
                    ByVal SystemIdValue3 As String,  _
                    ByVal SystemIdValue4 As String,  _
                    ByVal SystemIdValue5 As String,  _
                    ByVal Limit1 As Decimal,  _
                    ByVal Limit2 As Decimal,  _
                    ByVal Limit3 As Decimal,  _
                    ByVal ActivationDate As Date,  _
                    ByVal Expiration As Date,  _
                    ByVal Flags As Integer,  _
                    ByVal CreatedBy As String,  _
                    ByVal AlteredBy As String,  _
                    ByVal AlterDate As Date) As ActivationsRow
            Dim rowActivationsRow As ActivationsRow = CType(Me.NewRow,ActivationsRow)
            Dim columnValuesArray() As Object = New Object() {ActivationId, Nothing, IsValid, ServerCount, WorkstationCount, SystemId1, SystemId2, SystemId3, SystemId4, SystemId5, SystemIdValue1, SystemIdValue2, SystemIdValue3, SystemIdValue4, SystemIdValue5, Limit1, Limit2, Limit3, ActivationDate, Expiration, Flags, CreatedBy, AlteredBy, AlterDate}
            If (Not (parentLicensesRowByFK_Activations_Licenses) Is Nothing) Then
                columnValuesArray(1) = parentLicensesRowByFK_Activations_Licenses(0)
            End If
            rowActivationsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowActivationsRow)
            Return rowActivationsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByActivationId(ByVal ActivationId As System.Guid) As ActivationsRow
            Return CType(Me.Rows.Find(New Object() {ActivationId}),ActivationsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ActivationsDataTable = CType(MyBase.Clone,ActivationsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ActivationsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnActivationId = MyBase.Columns("ActivationId")
            Me.columnLicenseId = MyBase.Columns("LicenseId")
            Me.columnIsValid = MyBase.Columns("IsValid")
            Me.columnServerCount = MyBase.Columns("ServerCount")
            Me.columnWorkstationCount = MyBase.Columns("WorkstationCount")
            Me.columnSystemId1 = MyBase.Columns("SystemId1")
            Me.columnSystemId2 = MyBase.Columns("SystemId2")
            Me.columnSystemId3 = MyBase.Columns("SystemId3")
            Me.columnSystemId4 = MyBase.Columns("SystemId4")
            Me.columnSystemId5 = MyBase.Columns("SystemId5")
            Me.columnSystemIdValue1 = MyBase.Columns("SystemIdValue1")
            Me.columnSystemIdValue2 = MyBase.Columns("SystemIdValue2")
            Me.columnSystemIdValue3 = MyBase.Columns("SystemIdValue3")
            Me.columnSystemIdValue4 = MyBase.Columns("SystemIdValue4")
            Me.columnSystemIdValue5 = MyBase.Columns("SystemIdValue5")
            Me.columnLimit1 = MyBase.Columns("Limit1")
            Me.columnLimit2 = MyBase.Columns("Limit2")
            Me.columnLimit3 = MyBase.Columns("Limit3")
            Me.columnActivationDate = MyBase.Columns("ActivationDate")
            Me.columnExpiration = MyBase.Columns("Expiration")
            Me.columnFlags = MyBase.Columns("Flags")
            Me.columnCreatedBy = MyBase.Columns("CreatedBy")
            Me.columnAlteredBy = MyBase.Columns("AlteredBy")
            Me.columnAlterDate = MyBase.Columns("AlterDate")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnActivationId = New Global.System.Data.DataColumn("ActivationId", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnActivationId)
            Me.columnLicenseId = New Global.System.Data.DataColumn("LicenseId", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLicenseId)
            Me.columnIsValid = New Global.System.Data.DataColumn("IsValid", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsValid)
            Me.columnServerCount = New Global.System.Data.DataColumn("ServerCount", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnServerCount)
            Me.columnWorkstationCount = New Global.System.Data.DataColumn("WorkstationCount", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWorkstationCount)
            Me.columnSystemId1 = New Global.System.Data.DataColumn("SystemId1", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSystemId1)
            Me.columnSystemId2 = New Global.System.Data.DataColumn("SystemId2", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSystemId2)
            Me.columnSystemId3 = New Global.System.Data.DataColumn("SystemId3", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSystemId3)
            Me.columnSystemId4 = New Global.System.Data.DataColumn("SystemId4", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSystemId4)
            Me.columnSystemId5 = New Global.System.Data.DataColumn("SystemId5", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSystemId5)
            Me.columnSystemIdValue1 = New Global.System.Data.DataColumn("SystemIdValue1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSystemIdValue1)
            Me.columnSystemIdValue2 = New Global.System.Data.DataColumn("SystemIdValue2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSystemIdValue2)
            Me.columnSystemIdValue3 = New Global.System.Data.DataColumn("SystemIdValue3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSystemIdValue3)
            Me.columnSystemIdValue4 = New Global.System.Data.DataColumn("SystemIdValue4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSystemIdValue4)
            Me.columnSystemIdValue5 = New Global.System.Data.DataColumn("SystemIdValue5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSystemIdValue5)
            Me.columnLimit1 = New Global.System.Data.DataColumn("Limit1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLimit1)
            Me.columnLimit2 = New Global.System.Data.DataColumn("Limit2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLimit2)
            Me.columnLimit3 = New Global.System.Data.DataColumn("Limit3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLimit3)
            Me.columnActivationDate = New Global.System.Data.DataColumn("ActivationDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnActivationDate)
            Me.columnExpiration = New Global.System.Data.DataColumn("Expiration", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExpiration)
            Me.columnFlags = New Global.System.Data.DataColumn("Flags", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlags)
            Me.columnCreatedBy = New Global.System.Data.DataColumn("CreatedBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreatedBy)
            Me.columnAlteredBy = New Global.System.Data.DataColumn("AlteredBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAlteredBy)
            Me.columnAlterDate = New Global.System.Data.DataColumn("AlterDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAlterDate)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnActivationId}, true))
            Me.columnActivationId.AllowDBNull = false
            Me.columnActivationId.Unique = true
            Me.columnLicenseId.AllowDBNull = false
            Me.columnIsValid.AllowDBNull = false
            Me.columnServerCount.AllowDBNull = false
            Me.columnWorkstationCount.AllowDBNull = false
            Me.columnSystemId1.AllowDBNull = false
            Me.columnSystemId2.AllowDBNull = false
            Me.columnSystemId3.AllowDBNull = false
            Me.columnSystemId4.AllowDBNull = false
            Me.columnSystemId5.AllowDBNull = false
            Me.columnSystemIdValue1.AllowDBNull = false
            Me.columnSystemIdValue1.MaxLength = 255
            Me.columnSystemIdValue2.AllowDBNull = false
            Me.columnSystemIdValue2.MaxLength = 255
            Me.columnSystemIdValue3.AllowDBNull = false
            Me.columnSystemIdValue3.MaxLength = 255
            Me.columnSystemIdValue4.AllowDBNull = false
            Me.columnSystemIdValue4.MaxLength = 255
            Me.columnSystemIdValue5.AllowDBNull = false
            Me.columnSystemIdValue5.MaxLength = 255
            Me.columnLimit1.AllowDBNull = false
            Me.columnLimit2.AllowDBNull = false
            Me.columnLimit3.AllowDBNull = false
            Me.columnActivationDate.AllowDBNull = false
            Me.columnExpiration.AllowDBNull = false
            Me.columnFlags.AllowDBNull = false
            Me.columnCreatedBy.AllowDBNull = false
            Me.columnCreatedBy.MaxLength = 50
            Me.columnAlteredBy.AllowDBNull = false
            Me.columnAlteredBy.MaxLength = 50
            Me.columnAlterDate.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewActivationsRow() As ActivationsRow
            Return CType(Me.NewRow,ActivationsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ActivationsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ActivationsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ActivationsRowChangedEvent) Is Nothing) Then
                RaiseEvent ActivationsRowChanged(Me, New ActivationsRowChangeEvent(CType(e.Row,ActivationsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ActivationsRowChangingEvent) Is Nothing) Then
                RaiseEvent ActivationsRowChanging(Me, New ActivationsRowChangeEvent(CType(e.Row,ActivationsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ActivationsRowDeletedEvent) Is Nothing) Then
                RaiseEvent ActivationsRowDeleted(Me, New ActivationsRowChangeEvent(CType(e.Row,ActivationsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ActivationsRowDeletingEvent) Is Nothing) Then
                RaiseEvent ActivationsRowDeleting(Me, New ActivationsRowChangeEvent(CType(e.Row,ActivationsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveActivationsRow(ByVal row As ActivationsRow)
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
            attribute2.FixedValue = "ActivationsDataTable"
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
    
End Class
End Namespace
