' Holds a typed in-memory table of records with a self-numbering key, sequence, title, publication
' flag, code, summary and content, plus a typed row class that reads and writes fields of a second
' table through cached column references. The table builds its columns and constraints in
' InitClass, rebinds its column fields through InitVars after cloning, and re-raises the base
' DataTable row events with typed rows. Every column and constraint name is fetched from
' ResourceStrings.GetResourceString by index, so InitClass and InitVars must use the same index
' for each column. Nullable row getters turn the cast failure on DBNull into a
' StrongTypingException.
Option Strict Off
Option Explicit On

Partial Friend Class BibDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class IndNotfaelleDataTable
        Inherits Global.System.Data.TypedTableBase(Of IndNotfallRow)
        
        ''' <summary>
        ''' Each column field is set either by InitClass, when the columns are first created, or by
        ''' InitVars, when they already exist. Typed members then reach a column through the field
        ''' instead of looking it up by name on every access.
        ''' </summary>
        Friend IdColumn As Global.System.Data.DataColumn
        
        Friend SequenceColumn As Global.System.Data.DataColumn
        
        Friend TitleColumn As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Published is the only non-key column besides Title that InitClass marks as not nullable,
        ''' so every added row needs a Boolean here.
        ''' </summary>
        Friend PublishedColumn As Global.System.Data.DataColumn
        
        Friend CodeColumn As Global.System.Data.DataColumn
        
        Friend SummaryColumn As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Content, Code and Summary stay nullable because InitClass sets only MaxLength on them.
        ''' Content's limit is Integer.MaxValue, which in practice places no length limit on it.
        ''' </summary>
        Friend ContentColumn As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ContentColumn2() As Global.System.Data.DataColumn
            Get
                ' Returns the same DataColumn object held in the ContentColumn field. This gives
                ' callers outside the assembly a reference to the column without widening the
                ' field's Friend access.
                Return Me.ContentColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Rows.Count includes rows that Delete has marked but that AcceptChanges has not
                ' yet removed. So this count can be higher than the number of live records.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As IndNotfallRow
            Get
                ' Indexes by position in Rows, not by Id, and an index outside 0 to Count-1
                ' throws. The cast cannot fail for rows this table created, because
                ' NewRowFromBuilder makes every row an IndNotfallRow.
                Return CType(Me.Rows(index),IndNotfallRow)
            End Get
        End Property
        
        ''' <summary>
        ''' These four events shadow the base DataTable events of the same names and carry the row
        ''' already cast to IndNotfallRow. The On... overrides below raise each one after the base
        ''' handlers have run.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shadows Event RowChanging As IndNotfallRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shadows Event RowChanged As IndNotfallRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shadows Event RowDeleting As IndNotfallRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shadows Event RowDeleted As IndNotfallRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddRow(ByVal row As IndNotfallRow)
            ' The row must come from this table's NewRow and must not already belong to a table.
            ' Adding it enforces the constraints from InitClass, so a duplicate Title or Id, or a
            ' null Title or Published, makes Rows.Add throw and leaves the row out.
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddRow(ByVal sequence As Long, ByVal title As String, ByVal published As Boolean, ByVal code As String, ByVal summary As String, ByVal content As String) As IndNotfallRow
            ' NewRow gives a detached row with the auto-incremented Id already filled in. That row
            ' only joins the table at Rows.Add below.
            Dim rowIndNotfallRow As IndNotfallRow = CType(Me.NewRow,IndNotfallRow)
            ' The array positions must follow the column order created in InitClass: Id, Sequence,
            ' Title, Published, Code, Summary, Content. Nothing in the first slot leaves the
            ' auto-incremented Id unchanged. On an empty table, AddRow(1, "A", True, ...) yields
            ' Id -1 and the next call yields Id -2.
            Dim columnValuesArray() As Object = New Object() {Nothing, sequence, title, published, code, summary, content}
            ' Assigning ItemArray checks each value against its column's type and MaxLength. For
            ' example, a title longer than 36 characters throws here, before the row is added.
            rowIndNotfallRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowIndNotfallRow)
            Return rowIndNotfallRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindById(ByVal ID As Long) As IndNotfallRow
            ' Find searches the primary key, which InitClass sets by creating the Id
            ' UniqueConstraint with isPrimaryKey True. When no row has that Id, the method returns
            ' Nothing rather than throwing.
            Return CType(Me.Rows.Find(New Object() {ID}),IndNotfallRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' MyBase.Clone copies the schema and constraints but not the data, and it creates the
            ' new table through CreateInstance. That is why the cast to IndNotfaelleDataTable
            ' holds.
            Dim cln As IndNotfaelleDataTable = CType(MyBase.Clone,IndNotfaelleDataTable)
            ' InitVars rebinds the clone's column fields to the clone's own columns by name.
            ' Without this call, typed access on the clone could use the fields left in whatever
            ' state its constructor produced.
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' The base Clone and Copy methods call CreateInstance to build their result. Returning
            ' this subtype keeps the clone typed instead of a plain DataTable.
            Return New IndNotfaelleDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            ' Looks up existing columns by the same resource indices InitClass used to create them
            ' (5, 190, 151, 191, 35, 20, 192). If an index differed, the name lookup would return
            ' Nothing and the typed accessors would fail.
            Me.IdColumn = MyBase.Columns(Global.ResourceStrings.GetResourceString(5))
            Me.SequenceColumn = MyBase.Columns(Global.ResourceStrings.GetResourceString(190))
            Me.TitleColumn = MyBase.Columns(Global.ResourceStrings.GetResourceString(151))
            Me.PublishedColumn = MyBase.Columns(Global.ResourceStrings.GetResourceString(191))
            Me.CodeColumn = MyBase.Columns(Global.ResourceStrings.GetResourceString(35))
            Me.SummaryColumn = MyBase.Columns(Global.ResourceStrings.GetResourceString(20))
            Me.ContentColumn = MyBase.Columns(Global.ResourceStrings.GetResourceString(192))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            ' Creates the seven columns in a fixed order, and the object array in AddRow depends
            ' on that order. Id and Sequence are Long, Published is Boolean, and the others are
            ' String.
            Me.IdColumn = New Global.System.Data.DataColumn(Global.ResourceStrings.GetResourceString(5), GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.IdColumn)
            Me.SequenceColumn = New Global.System.Data.DataColumn(Global.ResourceStrings.GetResourceString(190), GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.SequenceColumn)
            Me.TitleColumn = New Global.System.Data.DataColumn(Global.ResourceStrings.GetResourceString(151), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.TitleColumn)
            Me.PublishedColumn = New Global.System.Data.DataColumn(Global.ResourceStrings.GetResourceString(191), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.PublishedColumn)
            Me.CodeColumn = New Global.System.Data.DataColumn(Global.ResourceStrings.GetResourceString(35), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.CodeColumn)
            Me.SummaryColumn = New Global.System.Data.DataColumn(Global.ResourceStrings.GetResourceString(20), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.SummaryColumn)
            Me.ContentColumn = New Global.System.Data.DataColumn(Global.ResourceStrings.GetResourceString(192), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.ContentColumn)
            ' Title must be unique, but this constraint is not the primary key (last argument
            ' false). FindById therefore cannot be used for titles, while a duplicate title still
            ' raises a ConstraintException on add or edit.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint(Global.ResourceStrings.GetResourceString(25), New Global.System.Data.DataColumn() {Me.TitleColumn}, false))
            ' Makes Id the primary key (last argument true), which FindById's Rows.Find needs.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint(Global.ResourceStrings.GetResourceString(41), New Global.System.Data.DataColumn() {Me.IdColumn}, true))
            ' With seed -1 and step -1, rows created locally get Ids -1, -2, -3 and so on. These
            ' keys never collide with zero or positive Id values stored in the same column.
            Me.IdColumn.AutoIncrement = true
            Me.IdColumn.AutoIncrementSeed = -1
            Me.IdColumn.AutoIncrementStep = -1
            Me.IdColumn.AllowDBNull = false
            Me.IdColumn.Unique = true
            ' A row without a Title is rejected when it is added.
            Me.TitleColumn.AllowDBNull = false
            Me.TitleColumn.Unique = true
            ' Title is limited to 36 characters and Code to 50, while Summary below is limited to
            ' 250. An assignment longer than the limit throws an ArgumentException at the moment
            ' it is made.
            Me.TitleColumn.MaxLength = 36
            Me.PublishedColumn.AllowDBNull = false
            Me.CodeColumn.MaxLength = 50
            Me.SummaryColumn.MaxLength = 250
            Me.ContentColumn.MaxLength = 2147483647
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shadows Function NewRow() As IndNotfallRow
            ' The returned row is detached and already holds its next negative Id. It becomes part
            ' of the table only after being passed to AddRow.
            Return CType(MyBase.NewRow,IndNotfallRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' Every row the table creates, whether through NewRow, Rows.Add of values, or loading,
            ' comes through here. This is what makes the IndNotfallRow casts in Item and the event
            ' overrides safe.
            Return New IndNotfallRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' Tells the base DataTable which row class the table uses, for example when it builds
            ' typed row arrays.
            Return GetType(IndNotfallRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base call runs first, so base processing and any handlers on the base event
            ' finish before the typed RowChanged event fires. e.Action tells handlers whether the
            ' row was added, changed, committed or rolled back.
            MyBase.OnRowChanged(e)
            RaiseEvent RowChanged(Me, New IndNotfallRowChangeEvent(CType(e.Row,IndNotfallRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Fires before the proposed change takes effect, so a handler still sees the row's
            ' current values alongside the proposed ones.
            MyBase.OnRowChanging(e)
            RaiseEvent RowChanging(Me, New IndNotfallRowChangeEvent(CType(e.Row,IndNotfallRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' When RowDeleted fires, the row is already in the Deleted state. Reading its current
            ' values from a handler throws, while its original version can still be read.
            MyBase.OnRowDeleted(e)
            RaiseEvent RowDeleted(Me, New IndNotfallRowChangeEvent(CType(e.Row,IndNotfallRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' RowDeleting fires while the row's values are still readable, so handlers that need
            ' data from the deleted record must take it here.
            MyBase.OnRowDeleting(e)
            RaiseEvent RowDeleting(Me, New IndNotfallRowChangeEvent(CType(e.Row,IndNotfallRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveRow(ByVal row As IndNotfallRow)
            ' Rows.Remove detaches the row at once and records no pending deletion. A row removed
            ' here is therefore not reported as deleted when changes are read later, unlike one
            ' removed through Delete.
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' Builds the XML schema type that describes this table for serialization. It also
            ' makes sure the dataset's schema appears in the given schema set no more than once,
            ' by comparing bytes with any schema already there for the same namespace.
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' A fresh dataset instance supplies the namespace for the fixed attribute and the
            ' schema that is compared or added below.
            Dim ds As BibDataset = New BibDataset()
            ' The first wildcard is optional and unbounded (MinOccurs 0, MaxOccurs
            ' Decimal.MaxValue), and Lax processing validates only those elements whose schema is
            ' known.
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = Global.ResourceStrings.GetResourceString(26)
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            ' The second wildcard must occur exactly once (MinOccurs 1, MaxOccurs left at its
            ' default of 1), also with lax validation.
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = Global.ResourceStrings.GetResourceString(27)
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            ' Both attributes use FixedValue, so a document that gives them any other value fails
            ' validation against this type.
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = Global.ResourceStrings.GetResourceString(28)
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = Global.ResourceStrings.GetResourceString(29)
            attribute2.FixedValue = Global.ResourceStrings.GetResourceString(193)
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' GetSchemaSerializable produces the dataset's own schema, which is compared against
            ' the set or added to it.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Only when the set already holds schemas under the same target namespace does the
            ' method check for an identical one. Otherwise it falls through and adds the schema.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' The dataset schema is written into s1 only once. Each candidate in the set
                    ' is then written into s2 and compared against it.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' s2 is truncated before each candidate, so bytes from the previous schema
                        ' cannot be left over and distort the length check.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Schemas whose serialized length differs cannot be identical, so they are
                        ' skipped without a byte comparison.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Moves forward one byte from each stream while they match. The loop
                            ' stops at the first differing byte or at the end of s1, and it has no
                            ' body because ReadByte itself does the advancing.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 means every byte matched. An identical schema
                            ' is therefore already in the set, and the type is returned without
                            ' adding a duplicate.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' The Finally block closes both streams on every exit, including the early
                    ' Return inside the loop and any exception from Write.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when the namespace was absent or none of its schemas matched byte for byte.
            ' The dataset schema is added, and the type is returned.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ReiselandRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Rows are built only through the table's DataRowBuilder. Direct construction is limited
        ''' to the assembly by Friend.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The owning table is cast once and cached, so every property below reaches its column
            ' without a repeated cast. If the row belonged to any table that is not a
            ' ReiselaenderDataTable, the cast would throw here.
            Me.TableColumns = CType(Me.Table,ReiselaenderDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UniqueNumber() As Long
            Get
                ' This getter and the others without a Try block, such as UniqueKey, Author and
                ' Published, cast directly. A DBNull value in these columns surfaces as a plain
                ' InvalidCastException rather than a StrongTypingException.
                Return CType(Me(Me.TableColumns.UniqueNumberColumn),Long)
            End Get
            Set
                Me(Me.TableColumns.UniqueNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UniqueKey() As String
            Get
                Return CType(Me(Me.TableColumns.UniqueKeyColumn),String)
            End Get
            Set
                Me(Me.TableColumns.UniqueKeyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Author() As String
            Get
                Return CType(Me(Me.TableColumns.UniqueCodeColumn),String)
            End Get
            Set
                Me(Me.TableColumns.UniqueCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Journal() As String
            Get
                Try 
                    ' A DBNull in the column makes the String cast throw, and the Catch rethrows
                    ' it as a StrongTypingException with a resource message, keeping the cast
                    ' error as its inner exception. Callers should test IsJournalNull first.
                    Return CType(Me(Me.TableColumns.Text80Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.ResourceStrings.GetResourceString(305), e)
                End Try
            End Get
            Set
                Me(Me.TableColumns.Text80Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Notes() As String
            Get
                Try 
                    Return CType(Me(Me.TableColumns.Text80SecondColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.ResourceStrings.GetResourceString(306), e)
                End Try
            End Get
            Set
                Me(Me.TableColumns.Text80SecondColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Pages() As Long
            Get
                Try 
                    ' Pages is read as Long. The setter stores the Long as given, and the column's
                    ' own type decides whether the assignment is accepted.
                    Return CType(Me(Me.TableColumns.NumberColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.ResourceStrings.GetResourceString(307), e)
                End Try
            End Get
            Set
                Me(Me.TableColumns.NumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Volume() As Long
            Get
                Try 
                    ' Like every getter wrapped in Try, Volume reports a null field with a
                    ' StrongTypingException whose message index (308 here) belongs to this
                    ' property alone.
                    Return CType(Me(Me.TableColumns.NumberSecondColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.ResourceStrings.GetResourceString(308), e)
                End Try
            End Get
            Set
                Me(Me.TableColumns.NumberSecondColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Number() As String
            Get
                Try 
                    Return CType(Me(Me.TableColumns.Text50Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.ResourceStrings.GetResourceString(309), e)
                End Try
            End Get
            Set
                Me(Me.TableColumns.Text50Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Chapter() As String
            Get
                Try 
                    Return CType(Me(Me.TableColumns.Text50SecondColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.ResourceStrings.GetResourceString(310), e)
                End Try
            End Get
            Set
                Me(Me.TableColumns.Text50SecondColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Month() As String
            Get
                Try 
                    Return CType(Me(Me.TableColumns.Text50ThirdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.ResourceStrings.GetResourceString(311), e)
                End Try
            End Get
            Set
                Me(Me.TableColumns.Text50ThirdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Address() As String
            Get
                Try 
                    Return CType(Me(Me.TableColumns.Text50FourthColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.ResourceStrings.GetResourceString(312), e)
                End Try
            End Get
            Set
                Me(Me.TableColumns.Text50FourthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NumberThird() As Long
            Get
                Try 
                    ' NumberThird follows the same null rule as the other numeric getters, so a
                    ' row whose field was never set or was cleared with DBNull cannot be read
                    ' without an IsNull check.
                    Return CType(Me(Me.TableColumns.NumberThirdColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.ResourceStrings.GetResourceString(313), e)
                End Try
            End Get
            Set
                Me(Me.TableColumns.NumberThirdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Description() As String
            Get
                Try 
                    Return CType(Me(Me.TableColumns.Text512Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.ResourceStrings.GetResourceString(314), e)
                End Try
            End Get
            Set
                Me(Me.TableColumns.Text512Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Published() As Boolean
            Get
                ' Published has no Try wrapper, so a DBNull in this column reaches the caller as
                ' an InvalidCastException.
                Return CType(Me(Me.TableColumns.FlagColumn),Boolean)
            End Get
            Set
                Me(Me.TableColumns.FlagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NumberFourth() As Long
            Get
                Try 
                    Return CType(Me(Me.TableColumns.NumberFourthColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.ResourceStrings.GetResourceString(315), e)
                End Try
            End Get
            Set
                Me(Me.TableColumns.NumberFourthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NumberFifth() As Long
            Get
                Try 
                    Return CType(Me(Me.TableColumns.NumberFifthColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.ResourceStrings.GetResourceString(316), e)
                End Try
            End Get
            Set
                Me(Me.TableColumns.NumberFifthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NumberSixth() As Long
            Get
                Try 
                    Return CType(Me(Me.TableColumns.NumberSixthColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.ResourceStrings.GetResourceString(317), e)
                End Try
            End Get
            Set
                Me(Me.TableColumns.NumberSixthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Rating() As Long
            Get
                Try 
                    Return CType(Me(Me.TableColumns.NumberSeventhColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.ResourceStrings.GetResourceString(318), e)
                End Try
            End Get
            Set
                Me(Me.TableColumns.NumberSeventhColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Keywords() As String
            Get
                Try 
                    ' Keywords comes from the long text column. Like the other wrapped String
                    ' getters, it throws a StrongTypingException when the field holds DBNull, not
                    ' when it holds an empty string.
                    Return CType(Me(Me.TableColumns.LongTextColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.ResourceStrings.GetResourceString(319), e)
                End Try
            End Get
            Set
                Me(Me.TableColumns.LongTextColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Abstract() As String
            Get
                Try 
                    Return CType(Me(Me.TableColumns.Text20Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.ResourceStrings.GetResourceString(320), e)
                End Try
            End Get
            Set
                Me(Me.TableColumns.Text20Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsJournalNull() As Boolean
            ' DataRow.IsNull tests the row's current value for DBNull. A True result means the
            ' Journal getter would throw.
            Return Me.IsNull(Me.TableColumns.Text80Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetJournalNull()
            ' Writing DBNull clears the field, which then reads as null through IsJournalNull.
            ' After this, the Journal getter throws until a value is assigned again.
            Me(Me.TableColumns.Text80Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNotesNull() As Boolean
            Return Me.IsNull(Me.TableColumns.Text80SecondColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNotesNull()
            Me(Me.TableColumns.Text80SecondColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPagesNull() As Boolean
            ' The Is...Null and Set...Null pairs are the only way to test or clear a numeric field
            ' such as Pages without an exception, because a Long cannot hold DBNull.
            Return Me.IsNull(Me.TableColumns.NumberColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPagesNull()
            Me(Me.TableColumns.NumberColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsVolumeNull() As Boolean
            Return Me.IsNull(Me.TableColumns.NumberSecondColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetVolumeNull()
            ' Clearing Volume marks the row as modified like any other assignment, so the row
            ' raises RowChanging and RowChanged on its table.
            Me(Me.TableColumns.NumberSecondColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNumberNull() As Boolean
            Return Me.IsNull(Me.TableColumns.Text50Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNumberNull()
            Me(Me.TableColumns.Text50Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsChapterNull() As Boolean
            Return Me.IsNull(Me.TableColumns.Text50SecondColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetChapterNull()
            Me(Me.TableColumns.Text50SecondColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsMonthNull() As Boolean
            ' Returns True when the Month field holds DBNull, which is the case in which the Month
            ' getter would throw a StrongTypingException.
            Return Me.IsNull(Me.TableColumns.Text50ThirdColumn)
        End Function
    End Class
    
End Class
