Imports zalveLor
Partial Friend Class BibDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class GefaehrdungenDataTable
        Inherits Global.System.Data.TypedTableBase(Of GefaehrdungRow)
        
        Friend _idColumn As Global.System.Data.DataColumn
        
        Friend _numberColumn As Global.System.Data.DataColumn
        
        Friend _keyColumn As Global.System.Data.DataColumn
        
        Friend _codeColumn As Global.System.Data.DataColumn
        
        Friend _kindColumn As Global.System.Data.DataColumn
        
        Friend _titleColumn As Global.System.Data.DataColumn
        
        Friend _authorsColumn As Global.System.Data.DataColumn
        
        Friend _sourceColumn As Global.System.Data.DataColumn
        
        Friend _volumeColumn As Global.System.Data.DataColumn
        
        Friend _pagesColumn As Global.System.Data.DataColumn
        
        Friend _publisherColumn As Global.System.Data.DataColumn
        
        Friend _yearColumn As Global.System.Data.DataColumn
        
        Friend _revisionColumn As Global.System.Data.DataColumn
        
        Friend _changingHandler As GefaehrdungRowChangeEventHandler
        
        Friend _changedHandler As GefaehrdungRowChangeEventHandler
        
        Friend _deletingHandler As GefaehrdungRowChangeEventHandler
        
        Friend _deletedHandler As GefaehrdungRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindById(ByVal id As Long) As GefaehrdungRow
            Return CType(Me.Rows.Find(New Object() {id}),GefaehrdungRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As GefaehrdungenDataTable = CType(MyBase.Clone,GefaehrdungenDataTable)
            cln.InitColumns
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New GefaehrdungenDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitColumns()
            Me._idColumn = MyBase.Columns(Global.ResourceStrings.GetResourceString(5))
            Me._numberColumn = MyBase.Columns(Global.ResourceStrings.GetResourceString(38))
            Me._keyColumn = MyBase.Columns(Global.ResourceStrings.GetResourceString(151))
            Me._codeColumn = MyBase.Columns(Global.ResourceStrings.GetResourceString(152))
            Me._kindColumn = MyBase.Columns(Global.ResourceStrings.GetResourceString(153))
            Me._titleColumn = MyBase.Columns(Global.ResourceStrings.GetResourceString(52))
            Me._authorsColumn = MyBase.Columns(Global.ResourceStrings.GetResourceString(44))
            Me._sourceColumn = MyBase.Columns(Global.ResourceStrings.GetResourceString(154))
            Me._volumeColumn = MyBase.Columns(Global.ResourceStrings.GetResourceString(155))
            Me._pagesColumn = MyBase.Columns(Global.ResourceStrings.GetResourceString(156))
            Me._publisherColumn = MyBase.Columns(Global.ResourceStrings.GetResourceString(136))
            Me._yearColumn = MyBase.Columns(Global.ResourceStrings.GetResourceString(157))
            Me._revisionColumn = MyBase.Columns(Global.ResourceStrings.GetResourceString(158))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub CreateColumns()
            Me._idColumn = New Global.System.Data.DataColumn(Global.ResourceStrings.GetResourceString(5), GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._idColumn)
            Me._numberColumn = New Global.System.Data.DataColumn(Global.ResourceStrings.GetResourceString(38), GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._numberColumn)
            Me._keyColumn = New Global.System.Data.DataColumn(Global.ResourceStrings.GetResourceString(151), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._keyColumn)
            Me._codeColumn = New Global.System.Data.DataColumn(Global.ResourceStrings.GetResourceString(152), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._codeColumn)
            Me._kindColumn = New Global.System.Data.DataColumn(Global.ResourceStrings.GetResourceString(153), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._kindColumn)
            Me._titleColumn = New Global.System.Data.DataColumn(Global.ResourceStrings.GetResourceString(52), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._titleColumn)
            Me._authorsColumn = New Global.System.Data.DataColumn(Global.ResourceStrings.GetResourceString(44), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._authorsColumn)
            Me._sourceColumn = New Global.System.Data.DataColumn(Global.ResourceStrings.GetResourceString(154), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._sourceColumn)
            Me._volumeColumn = New Global.System.Data.DataColumn(Global.ResourceStrings.GetResourceString(155), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._volumeColumn)
            Me._pagesColumn = New Global.System.Data.DataColumn(Global.ResourceStrings.GetResourceString(156), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._pagesColumn)
            Me._publisherColumn = New Global.System.Data.DataColumn(Global.ResourceStrings.GetResourceString(136), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._publisherColumn)
            Me._yearColumn = New Global.System.Data.DataColumn(Global.ResourceStrings.GetResourceString(157), GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._yearColumn)
            Me._revisionColumn = New Global.System.Data.DataColumn(Global.ResourceStrings.GetResourceString(158), GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._revisionColumn)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint(Global.ResourceStrings.GetResourceString(25), New Global.System.Data.DataColumn() {Me._keyColumn}, false))
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint(Global.ResourceStrings.GetResourceString(41), New Global.System.Data.DataColumn() {Me._idColumn}, true))
            Me._idColumn.AutoIncrement = true
            Me._idColumn.AutoIncrementSeed = -1
            Me._idColumn.AutoIncrementStep = -1
            Me._idColumn.AllowDBNull = false
            Me._idColumn.Unique = true
            Me._keyColumn.AllowDBNull = false
            Me._keyColumn.Unique = true
            Me._keyColumn.MaxLength = 36
            Me._codeColumn.MaxLength = 2
            Me._kindColumn.MaxLength = 8
            Me._titleColumn.MaxLength = 100
            Me._authorsColumn.MaxLength = 250
            Me._sourceColumn.MaxLength = 250
            Me._volumeColumn.MaxLength = 80
            Me._pagesColumn.MaxLength = 80
            Me._publisherColumn.MaxLength = 80
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewEntryRow() As GefaehrdungRow
            Return CType(Me.NewRow,GefaehrdungRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New GefaehrdungRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(GefaehrdungRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me._changedHandler) Is Nothing) Then
                Me._changedHandler.Invoke(Me, New GefaehrdungRowChangeEvent(CType(e.Row,GefaehrdungRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me._changingHandler) Is Nothing) Then
                Me._changingHandler.Invoke(Me, New GefaehrdungRowChangeEvent(CType(e.Row,GefaehrdungRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me._deletedHandler) Is Nothing) Then
                Me._deletedHandler.Invoke(Me, New GefaehrdungRowChangeEvent(CType(e.Row,GefaehrdungRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me._deletingHandler) Is Nothing) Then
                Me._deletingHandler.Invoke(Me, New GefaehrdungRowChangeEvent(CType(e.Row,GefaehrdungRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveRow(ByVal row As GefaehrdungRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As BibDataset = New BibDataset()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = Global.ResourceStrings.GetResourceString(26)
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = Global.ResourceStrings.GetResourceString(27)
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = Global.ResourceStrings.GetResourceString(28)
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = Global.ResourceStrings.GetResourceString(29)
            attribute2.FixedValue = Global.ResourceStrings.GetResourceString(159)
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
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class ImpfstoffRow
        Inherits Global.System.Data.DataRow
        
        Friend _table As ImpfstoffeDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._table = CType(Me.Table,ImpfstoffeDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Sequence() As Long
            Get
                Return CType(Me(Me._table.SequenceDataColumn),Long)
            End Get
            Set
                Me(Me._table.SequenceDataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Guid() As String
            Get
                Return CType(Me(Me._table.GuidDataColumn),String)
            End Get
            Set
                Me(Me._table.GuidDataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Reference() As Long
            Get
                Return CType(Me(Me._table.ReferenceDataColumn),Long)
            End Get
            Set
                Me(Me._table.ReferenceDataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Title() As String
            Get
                Return CType(Me(Me._table.TitleDataColumn),String)
            End Get
            Set
                Me(Me._table.TitleDataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Code() As String
            Get
                Try 
                    Return CType(Me(Me._table.CodeDataColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.ResourceStrings.GetResourceString(280), e)
                End Try
            End Get
            Set
                Me(Me._table.CodeDataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ShortCode() As String
            Get
                Return CType(Me(Me._table.ShortCodeDataColumn),String)
            End Get
            Set
                Me(Me._table.ShortCodeDataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Kind() As String
            Get
                Return CType(Me(Me._table.KindDataColumn),String)
            End Get
            Set
                Me(Me._table.KindDataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Count() As Integer
            Get
                Return CType(Me(Me._table.CountDataColumn),Integer)
            End Get
            Set
                Me(Me._table.CountDataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IsActive() As Boolean
            Get
                Return CType(Me(Me._table.IsActiveDataColumn),Boolean)
            End Get
            Set
                Me(Me._table.IsActiveDataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IsDeleted() As Boolean
            Get
                Return CType(Me(Me._table.IsDeletedDataColumn),Boolean)
            End Get
            Set
                Me(Me._table.IsDeletedDataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IsLocked() As Boolean
            Get
                Return CType(Me(Me._table.IsLockedDataColumn),Boolean)
            End Get
            Set
                Me(Me._table.IsLockedDataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IsPublic() As Boolean
            Get
                Return CType(Me(Me._table.IsPublicDataColumn),Boolean)
            End Get
            Set
                Me(Me._table.IsPublicDataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsKeyNull() As Boolean
            Return Me.IsNull(Me._table.CodeDataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetKeyNull()
            Me(Me._table.CodeDataColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ImpfstoffeDataTable
        Inherits Global.System.Data.TypedTableBase(Of ImpfstoffRow)
        
        Friend IdColumn As Global.System.Data.DataColumn
        
        Friend SequenceColumn As Global.System.Data.DataColumn
        
        Friend GuidColumn As Global.System.Data.DataColumn
        
        Friend ReferenceColumn As Global.System.Data.DataColumn
        
        Friend TitleColumn As Global.System.Data.DataColumn
        
        Friend CodeColumn As Global.System.Data.DataColumn
        
        Friend ShortCodeColumn As Global.System.Data.DataColumn
        
        Friend KindColumn As Global.System.Data.DataColumn
        
        Friend CountColumn As Global.System.Data.DataColumn
        
        Friend IsActiveColumn As Global.System.Data.DataColumn
        
        Friend IsDeletedColumn As Global.System.Data.DataColumn
        
        Friend IsLockedColumn As Global.System.Data.DataColumn
        
        Friend IsPublicColumn As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = Global.ResourceStrings.GetResourceString(160)
            Me.BeginInit
            Me.InitColumns2
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitColumns
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IdDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.IdColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SequenceDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.SequenceColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property GuidDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.GuidColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ReferenceDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ReferenceColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TitleDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.TitleColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CodeDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.CodeColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ShortCodeDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.ShortCodeColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KindDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.KindColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CountDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.CountColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IsActiveDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.IsActiveColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IsDeletedDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.IsDeletedColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IsLockedDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.IsLockedColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IsPublicDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.IsPublicColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ImpfstoffRow
            Get
                Return CType(Me.Rows(index),ImpfstoffRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event BibRecordRowChanging As ImpfstoffRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event BibRecordRowChanged As ImpfstoffRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event BibRecordRowDeleting As ImpfstoffRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event BibRecordRowDeleted As ImpfstoffRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddRow(ByVal row As ImpfstoffRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function AddRowWithValues(ByVal sequence As Long, ByVal guid As String, ByVal reference As Long, ByVal title As String, ByVal code As String, ByVal shortCode As String, ByVal kind As String, ByVal count As Integer, ByVal isActive As Boolean, ByVal isDeleted As Boolean, ByVal isLocked As Boolean, ByVal isPublic As Boolean) As ImpfstoffRow
            Dim rowImpfstoffRow As ImpfstoffRow = CType(Me.NewRow,ImpfstoffRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, sequence, guid, reference, title, code, shortCode, kind, count, isActive, isDeleted, isLocked, isPublic}
            rowImpfstoffRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowImpfstoffRow)
            Return rowImpfstoffRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindById(ByVal id As Long) As ImpfstoffRow
            Return CType(Me.Rows.Find(New Object() {id}),ImpfstoffRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ImpfstoffeDataTable = CType(MyBase.Clone,ImpfstoffeDataTable)
            cln.InitColumns
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ImpfstoffeDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitColumns()
            Me.IdColumn = MyBase.Columns(Global.ResourceStrings.GetResourceString(5))
            Me.SequenceColumn = MyBase.Columns(Global.ResourceStrings.GetResourceString(38))
            Me.GuidColumn = MyBase.Columns(Global.ResourceStrings.GetResourceString(151))
            Me.ReferenceColumn = MyBase.Columns(Global.ResourceStrings.GetResourceString(12))
            Me.TitleColumn = MyBase.Columns(Global.ResourceStrings.GetResourceString(161))
            Me.CodeColumn = MyBase.Columns(Global.ResourceStrings.GetResourceString(162))
            Me.ShortCodeColumn = MyBase.Columns(Global.ResourceStrings.GetResourceString(163))
            Me.KindColumn = MyBase.Columns(Global.ResourceStrings.GetResourceString(164))
            Me.CountColumn = MyBase.Columns(Global.ResourceStrings.GetResourceString(165))
            Me.IsActiveColumn = MyBase.Columns(Global.ResourceStrings.GetResourceString(166))
            Me.IsDeletedColumn = MyBase.Columns(Global.ResourceStrings.GetResourceString(167))
            Me.IsLockedColumn = MyBase.Columns(Global.ResourceStrings.GetResourceString(168))
            Me.IsPublicColumn = MyBase.Columns(Global.ResourceStrings.GetResourceString(169))
        End Sub
        
    End Class
    
End Class
