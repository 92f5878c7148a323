Option Strict Off
Option Explicit On

Partial Friend Class BibDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReiselandRow
        Inherits Global.System.Data.DataRow
        
        Friend TableColumns As ReiselaenderDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetMonthNull()
            Me(Me.TableColumns.Text50ThirdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAddressNull() As Boolean
            Return Me.IsNull(Me.TableColumns.Text50FourthColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAddressNull()
            Me(Me.TableColumns.Text50FourthColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNumberThirdNull() As Boolean
            Return Me.IsNull(Me.TableColumns.NumberThirdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNumberThirdNull()
            Me(Me.TableColumns.NumberThirdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.TableColumns.Text512Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDescriptionNull()
            Me(Me.TableColumns.Text512Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNumberFourthNull() As Boolean
            Return Me.IsNull(Me.TableColumns.NumberFourthColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNumberFourthNull()
            Me(Me.TableColumns.NumberFourthColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNumberFifthNull() As Boolean
            Return Me.IsNull(Me.TableColumns.NumberFifthColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNumberFifthNull()
            Me(Me.TableColumns.NumberFifthColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNumberSixthNull() As Boolean
            Return Me.IsNull(Me.TableColumns.NumberSixthColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNumberSixthNull()
            Me(Me.TableColumns.NumberSixthColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRatingNull() As Boolean
            Return Me.IsNull(Me.TableColumns.NumberSeventhColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRatingNull()
            Me(Me.TableColumns.NumberSeventhColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsKeywordsNull() As Boolean
            Return Me.IsNull(Me.TableColumns.LongTextColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetKeywordsNull()
            Me(Me.TableColumns.LongTextColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAbstractNull() As Boolean
            Return Me.IsNull(Me.TableColumns.Text20Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAbstractNull()
            Me(Me.TableColumns.Text20Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ReiselaenderDataTable
        Inherits Global.System.Data.TypedTableBase(Of ReiselandRow)
        
        Friend _idColumn As Global.System.Data.DataColumn
        
        Friend _uniqueNumberColumn As Global.System.Data.DataColumn
        
        Friend _uniqueKeyColumn As Global.System.Data.DataColumn
        
        Friend _uniqueCodeColumn As Global.System.Data.DataColumn
        
        Friend _text80Column As Global.System.Data.DataColumn
        
        Friend _text80SecondColumn As Global.System.Data.DataColumn
        
        Friend _numberColumn As Global.System.Data.DataColumn
        
        Friend _numberSecondColumn As Global.System.Data.DataColumn
        
        Friend _text50Column As Global.System.Data.DataColumn
        
        Friend _text50SecondColumn As Global.System.Data.DataColumn
        
        Friend _text50ThirdColumn As Global.System.Data.DataColumn
        
        Friend _text50FourthColumn As Global.System.Data.DataColumn
        
        Friend _numberThirdColumn As Global.System.Data.DataColumn
        
        Friend _text512Column As Global.System.Data.DataColumn
        
        Friend _flagColumn As Global.System.Data.DataColumn
        
        Friend _numberFourthColumn As Global.System.Data.DataColumn
        
        Friend _numberFifthColumn As Global.System.Data.DataColumn
        
        Friend _numberSixthColumn As Global.System.Data.DataColumn
        
        Friend _numberSeventhColumn As Global.System.Data.DataColumn
        
        Friend _longTextColumn As Global.System.Data.DataColumn
        
        Friend _text20Column As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = Global.ResourceStrings.GetResourceString(194)
            Me.BeginInit
            Me.InitClass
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
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me._idColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property UniqueNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me._uniqueNumberColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property UniqueKeyColumn() As Global.System.Data.DataColumn
            Get
                Return Me._uniqueKeyColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property UniqueCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me._uniqueCodeColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Text80Column() As Global.System.Data.DataColumn
            Get
                Return Me._text80Column
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Text80SecondColumn() As Global.System.Data.DataColumn
            Get
                Return Me._text80SecondColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me._numberColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NumberSecondColumn() As Global.System.Data.DataColumn
            Get
                Return Me._numberSecondColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Text50Column() As Global.System.Data.DataColumn
            Get
                Return Me._text50Column
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Text50SecondColumn() As Global.System.Data.DataColumn
            Get
                Return Me._text50SecondColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Text50ThirdColumn() As Global.System.Data.DataColumn
            Get
                Return Me._text50ThirdColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Text50FourthColumn() As Global.System.Data.DataColumn
            Get
                Return Me._text50FourthColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NumberThirdColumn() As Global.System.Data.DataColumn
            Get
                Return Me._numberThirdColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Text512Column() As Global.System.Data.DataColumn
            Get
                Return Me._text512Column
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FlagColumn() As Global.System.Data.DataColumn
            Get
                Return Me._flagColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NumberFourthColumn() As Global.System.Data.DataColumn
            Get
                Return Me._numberFourthColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NumberFifthColumn() As Global.System.Data.DataColumn
            Get
                Return Me._numberFifthColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NumberSixthColumn() As Global.System.Data.DataColumn
            Get
                Return Me._numberSixthColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NumberSeventhColumn() As Global.System.Data.DataColumn
            Get
                Return Me._numberSeventhColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LongTextColumn() As Global.System.Data.DataColumn
            Get
                Return Me._longTextColumn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Text20Column() As Global.System.Data.DataColumn
            Get
                Return Me._text20Column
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ReiselandRow
            Get
                Return CType(Me.Rows(index),ReiselandRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shadows Event RowChanging As ReiselandRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shadows Event RowChanged As ReiselandRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shadows Event RowDeleting As ReiselandRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shadows Event RowDeleted As ReiselandRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddRow(ByVal row As ReiselandRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddNewRow(ByVal uniqueNumber As Long, ByVal uniqueKey As String, ByVal uniqueCode As String, ByVal text80 As String, ByVal text80Second As String, ByVal number As Long, ByVal numberSecond As Long, ByVal text50 As String, ByVal text50Second As String, ByVal text50Third As String, ByVal text50Fourth As String, ByVal numberThird As Long, ByVal text512 As String, ByVal flag As Boolean, ByVal numberFourth As Long, ByVal numberFifth As Long, ByVal numberSixth As Long, ByVal numberSeventh As Long, ByVal longText As String, ByVal text20 As String) As ReiselandRow
            Dim newBibRow As ReiselandRow = CType(Me.NewRow,ReiselandRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, uniqueNumber, uniqueKey, uniqueCode, text80, text80Second, number, numberSecond, text50, text50Second, text50Third, text50Fourth, numberThird, text512, flag, numberFourth, numberFifth, numberSixth, numberSeventh, longText, text20}
            newBibRow.ItemArray = columnValuesArray
            Me.Rows.Add(newBibRow)
            Return newBibRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindById(ByVal id As Long) As ReiselandRow
            Return CType(Me.Rows.Find(New Object() {id}),ReiselandRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ReiselaenderDataTable = CType(MyBase.Clone,ReiselaenderDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ReiselaenderDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me._idColumn = MyBase.Columns(Global.ResourceStrings.GetResourceString(5))
            Me._uniqueNumberColumn = MyBase.Columns(Global.ResourceStrings.GetResourceString(111))
            Me._uniqueKeyColumn = MyBase.Columns(Global.ResourceStrings.GetResourceString(151))
            Me._uniqueCodeColumn = MyBase.Columns(Global.ResourceStrings.GetResourceString(195))
            Me._text80Column = MyBase.Columns(Global.ResourceStrings.GetResourceString(161))
            Me._text80SecondColumn = MyBase.Columns(Global.ResourceStrings.GetResourceString(196))
            Me._numberColumn = MyBase.Columns(Global.ResourceStrings.GetResourceString(197))
            Me._numberSecondColumn = MyBase.Columns(Global.ResourceStrings.GetResourceString(198))
            Me._text50Column = MyBase.Columns(Global.ResourceStrings.GetResourceString(199))
            Me._text50SecondColumn = MyBase.Columns(Global.ResourceStrings.GetResourceString(200))
            Me._text50ThirdColumn = MyBase.Columns(Global.ResourceStrings.GetResourceString(201))
            Me._text50FourthColumn = MyBase.Columns(Global.ResourceStrings.GetResourceString(202))
            Me._numberThirdColumn = MyBase.Columns(Global.ResourceStrings.GetResourceString(203))
            Me._text512Column = MyBase.Columns(Global.ResourceStrings.GetResourceString(204))
            Me._flagColumn = MyBase.Columns(Global.ResourceStrings.GetResourceString(205))
            Me._numberFourthColumn = MyBase.Columns(Global.ResourceStrings.GetResourceString(206))
            Me._numberFifthColumn = MyBase.Columns(Global.ResourceStrings.GetResourceString(207))
            Me._numberSixthColumn = MyBase.Columns(Global.ResourceStrings.GetResourceString(208))
            Me._numberSeventhColumn = MyBase.Columns(Global.ResourceStrings.GetResourceString(209))
            Me._longTextColumn = MyBase.Columns(Global.ResourceStrings.GetResourceString(210))
            Me._text20Column = MyBase.Columns(Global.ResourceStrings.GetResourceString(211))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me._idColumn = New Global.System.Data.DataColumn(Global.ResourceStrings.GetResourceString(5), GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._idColumn)
            Me._uniqueNumberColumn = New Global.System.Data.DataColumn(Global.ResourceStrings.GetResourceString(111), GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._uniqueNumberColumn)
            Me._uniqueKeyColumn = New Global.System.Data.DataColumn(Global.ResourceStrings.GetResourceString(151), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._uniqueKeyColumn)
            Me._uniqueCodeColumn = New Global.System.Data.DataColumn(Global.ResourceStrings.GetResourceString(195), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._uniqueCodeColumn)
            Me._text80Column = New Global.System.Data.DataColumn(Global.ResourceStrings.GetResourceString(161), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._text80Column)
            Me._text80SecondColumn = New Global.System.Data.DataColumn(Global.ResourceStrings.GetResourceString(196), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._text80SecondColumn)
            Me._numberColumn = New Global.System.Data.DataColumn(Global.ResourceStrings.GetResourceString(197), GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._numberColumn)
            Me._numberSecondColumn = New Global.System.Data.DataColumn(Global.ResourceStrings.GetResourceString(198), GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._numberSecondColumn)
            Me._text50Column = New Global.System.Data.DataColumn(Global.ResourceStrings.GetResourceString(199), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._text50Column)
            Me._text50SecondColumn = New Global.System.Data.DataColumn(Global.ResourceStrings.GetResourceString(200), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._text50SecondColumn)
            Me._text50ThirdColumn = New Global.System.Data.DataColumn(Global.ResourceStrings.GetResourceString(201), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._text50ThirdColumn)
            Me._text50FourthColumn = New Global.System.Data.DataColumn(Global.ResourceStrings.GetResourceString(202), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._text50FourthColumn)
            Me._numberThirdColumn = New Global.System.Data.DataColumn(Global.ResourceStrings.GetResourceString(203), GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._numberThirdColumn)
            Me._text512Column = New Global.System.Data.DataColumn(Global.ResourceStrings.GetResourceString(204), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._text512Column)
            Me._flagColumn = New Global.System.Data.DataColumn(Global.ResourceStrings.GetResourceString(205), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._flagColumn)
            Me._numberFourthColumn = New Global.System.Data.DataColumn(Global.ResourceStrings.GetResourceString(206), GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._numberFourthColumn)
            Me._numberFifthColumn = New Global.System.Data.DataColumn(Global.ResourceStrings.GetResourceString(207), GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._numberFifthColumn)
            Me._numberSixthColumn = New Global.System.Data.DataColumn(Global.ResourceStrings.GetResourceString(208), GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._numberSixthColumn)
            Me._numberSeventhColumn = New Global.System.Data.DataColumn(Global.ResourceStrings.GetResourceString(209), GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._numberSeventhColumn)
            Me._longTextColumn = New Global.System.Data.DataColumn(Global.ResourceStrings.GetResourceString(210), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._longTextColumn)
            Me._text20Column = New Global.System.Data.DataColumn(Global.ResourceStrings.GetResourceString(211), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._text20Column)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint(Global.ResourceStrings.GetResourceString(25), New Global.System.Data.DataColumn() {Me._uniqueNumberColumn}, false))
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint(Global.ResourceStrings.GetResourceString(41), New Global.System.Data.DataColumn() {Me._uniqueKeyColumn}, false))
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint(Global.ResourceStrings.GetResourceString(170), New Global.System.Data.DataColumn() {Me._uniqueCodeColumn}, false))
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint(Global.ResourceStrings.GetResourceString(212), New Global.System.Data.DataColumn() {Me._idColumn}, true))
            Me._idColumn.AutoIncrement = true
            Me._idColumn.AutoIncrementSeed = -1
            Me._idColumn.AutoIncrementStep = -1
            Me._idColumn.AllowDBNull = false
            Me._idColumn.Unique = true
            Me._uniqueNumberColumn.AllowDBNull = false
            Me._uniqueNumberColumn.Unique = true
            Me._uniqueKeyColumn.AllowDBNull = false
            Me._uniqueKeyColumn.Unique = true
            Me._uniqueKeyColumn.MaxLength = 36
            Me._uniqueCodeColumn.AllowDBNull = false
            Me._uniqueCodeColumn.Unique = true
            Me._uniqueCodeColumn.MaxLength = 3
            Me._text80Column.MaxLength = 80
            Me._text80SecondColumn.MaxLength = 80
            Me._text50Column.MaxLength = 50
            Me._text50SecondColumn.MaxLength = 50
            Me._text50ThirdColumn.MaxLength = 50
            Me._text50FourthColumn.MaxLength = 50
            Me._text512Column.MaxLength = 512
            Me._flagColumn.AllowDBNull = false
            Me._longTextColumn.MaxLength = 2147483647
            Me._text20Column.MaxLength = 20
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function CreateBibRow() As ReiselandRow
            Return CType(Me.NewRow,ReiselandRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ReiselandRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ReiselandRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.RowChangedEvent) Is Nothing) Then
                RaiseEvent RowChanged(Me, New ReiselandRowChangeEvent(CType(e.Row,ReiselandRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.RowChangingEvent) Is Nothing) Then
                RaiseEvent RowChanging(Me, New ReiselandRowChangeEvent(CType(e.Row,ReiselandRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.RowDeletedEvent) Is Nothing) Then
                RaiseEvent RowDeleted(Me, New ReiselandRowChangeEvent(CType(e.Row,ReiselandRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.RowDeletingEvent) Is Nothing) Then
                RaiseEvent RowDeleting(Me, New ReiselandRowChangeEvent(CType(e.Row,ReiselandRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveRow(ByVal row As ReiselandRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
