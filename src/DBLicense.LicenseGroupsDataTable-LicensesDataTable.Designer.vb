Namespace NorriVik
Partial Public Class DBLicense
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LicenseGroupsDataTable
        Inherits Global.System.Data.TypedTableBase(Of LicenseGroupsRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            ' Columns are added in this order, which fixes their ordinal positions. Code reading
            ' the columns by index depends on this sequence.
            Me.columnLicenseGroupId = New Global.System.Data.DataColumn("LicenseGroupId", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLicenseGroupId)
            Me.columnContactPersonId = New Global.System.Data.DataColumn("ContactPersonId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContactPersonId)
            Me.columnOrgId = New Global.System.Data.DataColumn("OrgId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrgId)
            Me.columnGroupName = New Global.System.Data.DataColumn("GroupName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGroupName)
            Me.columnPrimaryProductId = New Global.System.Data.DataColumn("PrimaryProductId", GetType(Global.System.Guid), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrimaryProductId)
            Me.columnPrimaryProductIntId = New Global.System.Data.DataColumn("PrimaryProductIntId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrimaryProductIntId)
            Me.columnFlags = New Global.System.Data.DataColumn("Flags", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlags)
            Me.columnCreatedBy = New Global.System.Data.DataColumn("CreatedBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreatedBy)
            Me.columnCreateDate = New Global.System.Data.DataColumn("CreateDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreateDate)
            Me.columnAlteredBy = New Global.System.Data.DataColumn("AlteredBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAlteredBy)
            Me.columnAlterDate = New Global.System.Data.DataColumn("AlterDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAlterDate)
            ' The True argument makes this unique constraint the table's primary key on
            ' LicenseGroupId. Adding a second row with an existing id fails with a
            ' ConstraintException.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnLicenseGroupId}, true))
            ' Every column in this table disallows DBNull, and none is given a default value. A
            ' row from NewLicenseGroupsRow therefore needs every field set before Rows.Add, or
            ' NoNullAllowedException is raised.
            Me.columnLicenseGroupId.AllowDBNull = false
            Me.columnLicenseGroupId.Unique = true
            Me.columnContactPersonId.AllowDBNull = false
            ' String limits are enforced when a value is assigned. ContactPersonId, OrgId,
            ' CreatedBy and AlteredBy accept at most 50 characters, so a 51-character value is
            ' rejected. GroupName accepts up to 255.
            Me.columnContactPersonId.MaxLength = 50
            Me.columnOrgId.AllowDBNull = false
            Me.columnOrgId.MaxLength = 50
            Me.columnGroupName.AllowDBNull = false
            Me.columnGroupName.MaxLength = 255
            Me.columnPrimaryProductId.AllowDBNull = false
            Me.columnPrimaryProductIntId.AllowDBNull = false
            Me.columnFlags.AllowDBNull = false
            Me.columnCreatedBy.AllowDBNull = false
            Me.columnCreatedBy.MaxLength = 50
            Me.columnCreateDate.AllowDBNull = false
            Me.columnAlteredBy.AllowDBNull = false
            Me.columnAlteredBy.MaxLength = 50
            Me.columnAlterDate.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewLicenseGroupsRow() As LicenseGroupsRow
            ' NewRow goes through NewRowFromBuilder below, which is why this cast to
            ' LicenseGroupsRow succeeds. The new row stays detached until it is added to Rows.
            Return CType(Me.NewRow,LicenseGroupsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' The table builds its rows through this override. Returning any other row type would
            ' make the typed casts in the accessors and events throw InvalidCastException.
            Return New LicenseGroupsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' This must name the same type that NewRowFromBuilder creates, or typed row arrays
            ' would not match the rows actually stored.
            Return GetType(LicenseGroupsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base handler runs first, so plain DataTable RowChanged handlers see the change
            ' before the typed event does. The typed event is raised only when it has subscribers.
            MyBase.OnRowChanged(e)
            If (Not (Me.LicenseGroupsRowChangedEvent) Is Nothing) Then
                RaiseEvent LicenseGroupsRowChanged(Me, New LicenseGroupsRowChangeEvent(CType(e.Row,LicenseGroupsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base call comes first here as well. An exception thrown by any RowChanging
            ' handler propagates out of this method and cancels the pending change.
            MyBase.OnRowChanging(e)
            If (Not (Me.LicenseGroupsRowChangingEvent) Is Nothing) Then
                RaiseEvent LicenseGroupsRowChanging(Me, New LicenseGroupsRowChangeEvent(CType(e.Row,LicenseGroupsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' By the time this runs, the row is in the Deleted state. Handlers can read the
            ' action, but reading its current field values throws DeletedRowInaccessibleException.
            MyBase.OnRowDeleted(e)
            If (Not (Me.LicenseGroupsRowDeletedEvent) Is Nothing) Then
                RaiseEvent LicenseGroupsRowDeleted(Me, New LicenseGroupsRowChangeEvent(CType(e.Row,LicenseGroupsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The row's values are still readable here. Throwing from a handler stops the
            ' deletion.
            MyBase.OnRowDeleting(e)
            If (Not (Me.LicenseGroupsRowDeletingEvent) Is Nothing) Then
                RaiseEvent LicenseGroupsRowDeleting(Me, New LicenseGroupsRowChangeEvent(CType(e.Row,LicenseGroupsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveLicenseGroupsRow(ByVal row As LicenseGroupsRow)
            ' Rows.Remove takes the row out immediately instead of marking it Deleted. No pending
            ' deletion is left behind for a later update to send.
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Supplies the XML schema type for this table when it is serialized. The returned complex
        ''' type is a wrapper: an optional run of inline XML Schema elements followed by one
        ''' diffgram element. The data set's own schema is added to xs at most once per matching
        ''' copy, so repeated calls for several tables do not stack duplicate schemas in the same
        ''' set.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' A fresh DBLicense is built only to read its Namespace and serializable schema. No
            ' rows are involved.
            Dim ds As DBLicense = New DBLicense()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' The schema namespace with MinOccurs 0 and an unbounded maximum allows zero or more
            ' inline schema elements ahead of the data. Lax processing validates them only where a
            ' declaration is available.
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' MinOccurs 1 makes the diffgram element required. Its maximum is left at the default
            ' of one.
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            ' These fixed attributes carry the data set namespace and the table's type name into
            ' the schema. Renaming LicenseGroupsDataTable without changing this string would leave
            ' the schema naming a type that no longer exists.
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "LicenseGroupsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' When the set holds nothing under this target namespace, no comparison is needed and
            ' the schema goes straight to xs.Add below.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    ' Several schemas can share one target namespace. Each one is compared against
                    ' this data set's schema until one matches.
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' s2 is reused for every candidate schema. Truncating it first stops bytes
                        ' from the previous candidate from lingering, which would corrupt the
                        ' length test. For example, a 900-byte schema followed by an 800-byte one
                        ' would otherwise still report 900.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Lengths are compared first, because serializations of different size
                        ' cannot match. Equal length also means s2 cannot run out before s1 during
                        ' the byte walk, so ReadByte never returns -1 there.
                        If (s1.Length = s2.Length) Then
                            ' Write left both streams positioned at their ends, so both are
                            ' rewound before the comparison reads from byte 0.
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Walks both streams in step while bytes agree. The loop stops at the
                            ' first differing byte or when s1 runs out. If s1's position then
                            ' equals its length, the candidate counts as already present, and
                            ' xs.Add is skipped.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' The Finally block runs on the early Return inside the loop as well, so both
                    ' memory streams are closed on every exit path.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' This line is reached when the namespace is absent or no candidate compared equal.
            ' The schema is then added, and later calls will find it.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class LicensesDataTable
        Inherits Global.System.Data.TypedTableBase(Of LicensesRow)
        
        ''' <summary>
        ''' Each column field below backs a read-only property of the same name ending in Column.
        ''' These properties return the DataColumn objects themselves, not row values.
        ''' </summary>
        Private columnLicenseId As Global.System.Data.DataColumn
        
        Private columnLicenseGroupId As Global.System.Data.DataColumn
        
        Private columnProductId As Global.System.Data.DataColumn
        
        Private columnProductIntId As Global.System.Data.DataColumn
        
        Private columnOrgId As Global.System.Data.DataColumn
        
        Private columnPurchaseOrgId As Global.System.Data.DataColumn
        
        Private columnCreatedByOrgId As Global.System.Data.DataColumn
        
        Private columnServerCount As Global.System.Data.DataColumn
        
        Private columnWorkstationCount As Global.System.Data.DataColumn
        
        Private columnServersToUpgrade As Global.System.Data.DataColumn
        
        Private columnWorkstationsToUpgrade As Global.System.Data.DataColumn
        
        Private columnExpiration As Global.System.Data.DataColumn
        
        Private columnHash As Global.System.Data.DataColumn
        
        Private columnComment As Global.System.Data.DataColumn
        
        Private columnLicOptions As Global.System.Data.DataColumn
        
        Private columnFlags As Global.System.Data.DataColumn
        
        Private columnIsTrial As Global.System.Data.DataColumn
        
        Private columnIsValid As Global.System.Data.DataColumn
        
        Private columnActivationRequired As Global.System.Data.DataColumn
        
        Private columnUpgraded As Global.System.Data.DataColumn
        
        Private columnHoldUpgrade As Global.System.Data.DataColumn
        
        Private columnTempLicenseDays As Global.System.Data.DataColumn
        
        Private columnTempActivationDays As Global.System.Data.DataColumn
        
        Private columnLimit1Total As Global.System.Data.DataColumn
        
        Private columnLimit1Each As Global.System.Data.DataColumn
        
        Private columnLimit2Total As Global.System.Data.DataColumn
        
        Private columnLimit2Each As Global.System.Data.DataColumn
        
        Private columnLimit3Total As Global.System.Data.DataColumn
        
        Private columnLimit3Each As Global.System.Data.DataColumn
        
        Private columnSOPNumber As Global.System.Data.DataColumn
        
        Private columnSOPType As Global.System.Data.DataColumn
        
        Private columnCreatedBy As Global.System.Data.DataColumn
        
        Private columnCreateDate As Global.System.Data.DataColumn
        
        Private columnAlteredBy As Global.System.Data.DataColumn
        
        Private columnAlterDate As Global.System.Data.DataColumn
        
        Private columnServersUpgraded As Global.System.Data.DataColumn
        
        Private columnWorkstationsUpgraded As Global.System.Data.DataColumn
        
        Private columnLicenseType As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            ' Column and constraint setup is bracketed by BeginInit and EndInit. The table is
            ' therefore only finalized once InitClass has added everything.
            MyBase.New
            Me.TableName = "Licenses"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' This constructor copies CaseSensitive, Locale and Namespace only when they differ from
        ''' those of the owning data set, so matching values stay inherited rather than pinned.
        ''' table must belong to a DataSet, because table.DataSet is dereferenced without a check.
        ''' Columns and rows are not copied. Neither InitClass nor InitVars runs here, so the column
        ''' fields remain Nothing after this constructor.
        ''' </summary>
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
        
        ''' <summary>
        ''' The base constructor restores the table state from the serialized data. InitVars runs
        ''' only after that restoration.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property LicenseIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLicenseId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property LicenseGroupIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLicenseGroupId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ProductIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProductId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ProductIntIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProductIntId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property OrgIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrgId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PurchaseOrgIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPurchaseOrgId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CreatedByOrgIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreatedByOrgId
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ServersToUpgradeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnServersToUpgrade
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property WorkstationsToUpgradeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWorkstationsToUpgrade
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
        Public ReadOnly Property HashColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHash
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CommentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property LicOptionsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLicOptions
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
        Public ReadOnly Property IsTrialColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsTrial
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
        Public ReadOnly Property ActivationRequiredColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnActivationRequired
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property UpgradedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpgraded
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property HoldUpgradeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHoldUpgrade
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TempLicenseDaysColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTempLicenseDays
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TempActivationDaysColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTempActivationDays
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Limit1TotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLimit1Total
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Limit1EachColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLimit1Each
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Limit2TotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLimit2Total
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Limit2EachColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLimit2Each
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Limit3TotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLimit3Total
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Limit3EachColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLimit3Each
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SOPNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOPNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SOPTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOPType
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
        Public ReadOnly Property CreateDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreateDate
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
        Public ReadOnly Property LicenseTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLicenseType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Rows.Count includes rows marked Deleted that have not yet been accepted. For
                ' example, with 10 rows of which 2 were deleted but not accepted, Count is still
                ' 10.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As LicensesRow
            Get
                ' The index is zero-based over the same collection that Count reports, so it can
                ' return a row in the Deleted state. An index outside 0 to Count minus 1 throws
                ' from the row collection.
                Return CType(Me.Rows(index),LicensesRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Handlers receive the row already cast to LicensesRow together with the DataRowAction.
        ''' This saves subscribers from casting e.Row themselves.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event LicensesRowChanging As LicensesRowChangeEventHandler
        
        ''' <summary>
        ''' This event is raised after a change has been applied. Handlers receive the typed row and
        ''' its action.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event LicensesRowChanged As LicensesRowChangeEventHandler
        
    End Class
    
End Class
End Namespace
