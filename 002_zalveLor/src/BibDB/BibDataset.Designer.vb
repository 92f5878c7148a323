Option Strict Off
Option Explicit On

Imports zalveLor
'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("BibDataset"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Friend Class BibDataset
    Inherits Global.System.Data.DataSet
    
    Friend _table01 As AbrechnungenDataTable
    
    Friend _table02 As AltergruppenDataTable
    
    Friend _table03 As VersionenDataTable
    
    Friend _table04 As IndBerufeDataTable
    
    Friend _table05 As BibTable05
    
    Friend _table06 As BibTable06
    
    Friend _table07 As ImpfstoffPackungenDataTable
    
    Friend _table08 As ImpfAbstaendeDataTable
    
    Friend _table09 As ImpfempfehlungenDataTable
    
    Friend _table10 As BibTable10
    
    Friend _table11 As BibEntryTable
    
    Friend _table12 As AuthorTable
    
    Friend _table13 As IndikationenDataTable
    
    Friend _table14 As BibTable14
    
    Friend _table15 As ReisezieleDataTable
    
    Friend _table16 As FirmenDataTable
    
    Friend _table17 As AnyContentTable
    
    Friend _table18 As WarnhinweiseDataTable
    
    Friend _table19 As DiagnosenDataTable
    
    Friend _table20 As IndikationRegelnDataTable
    
    Friend _table21 As GefaehrdungenDataTable
    
    Friend _table22 As ImpfstoffeDataTable
    
    Friend _table23 As ImpfungenDataTable
    
    Friend _table24 As BibRecordTable
    
    Friend _table25 As IndNotfaelleDataTable
    
    Friend _table26 As ReiselaenderDataTable
    
    Friend _schemaMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitSchema
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.OnTablesCollectionChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Abrechnungen() As AbrechnungenDataTable
        Get
            Return Me._table01
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Altergruppen() As AltergruppenDataTable
        Get
            Return Me._table02
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Versionen() As VersionenDataTable
        Get
            Return Me._table03
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property IndBerufe() As IndBerufeDataTable
        Get
            Return Me._table04
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property writtenon() As BibTable05
        Get
            Return Me._table05
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property printedin() As BibTable06
        Get
            Return Me._table06
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ImpfstoffPackungen() As ImpfstoffPackungenDataTable
        Get
            Return Me._table07
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ImpfAbstaende() As ImpfAbstaendeDataTable
        Get
            Return Me._table08
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Impfempfehlungen() As ImpfempfehlungenDataTable
        Get
            Return Me._table09
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property bookchapters() As BibTable10
        Get
            Return Me._table10
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property bookchaptersonly() As BibEntryTable
        Get
            Return Me._table11
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property anthologyentries() As AuthorTable
        Get
            Return Me._table12
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Indikationen() As IndikationenDataTable
        Get
            Return Me._table13
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property mtheses() As BibTable14
        Get
            Return Me._table14
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Reiseziele() As ReisezieleDataTable
        Get
            Return Me._table15
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Firmen() As FirmenDataTable
        Get
            Return Me._table16
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property conferencearticles() As AnyContentTable
        Get
            Return Me._table17
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Warnhinweise() As WarnhinweiseDataTable
        Get
            Return Me._table18
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Diagnosen() As DiagnosenDataTable
        Get
            Return Me._table19
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property IndikationRegeln() As IndikationRegelnDataTable
        Get
            Return Me._table20
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Gefaehrdungen() As GefaehrdungenDataTable
        Get
            Return Me._table21
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Impfstoffe() As ImpfstoffeDataTable
        Get
            Return Me._table22
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Impfungen() As ImpfungenDataTable
        Get
            Return Me._table23
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property miscdata() As BibRecordTable
        Get
            Return Me._table24
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property IndNotfaelle() As IndNotfaelleDataTable
        Get
            Return Me._table25
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Reiselaender() As ReiselaenderDataTable
        Get
            Return Me._table26
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaMode
        End Get
        Set
            Me._schemaMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitSchema
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As BibDataset = CType(MyBase.Clone,BibDataset)
        cln.InitTables
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables(Global.ResourceStrings.GetResourceString(4))) Is Nothing) Then
                MyBase.Tables.Add(New AbrechnungenDataTable(ds.Tables(Global.ResourceStrings.GetResourceString(4))))
            End If
            If (Not (ds.Tables(Global.ResourceStrings.GetResourceString(31))) Is Nothing) Then
                MyBase.Tables.Add(New AltergruppenDataTable(ds.Tables(Global.ResourceStrings.GetResourceString(31))))
            End If
            If (Not (ds.Tables(Global.ResourceStrings.GetResourceString(37))) Is Nothing) Then
                MyBase.Tables.Add(New VersionenDataTable(ds.Tables(Global.ResourceStrings.GetResourceString(37))))
            End If
            If (Not (ds.Tables(Global.ResourceStrings.GetResourceString(43))) Is Nothing) Then
                MyBase.Tables.Add(New IndBerufeDataTable(ds.Tables(Global.ResourceStrings.GetResourceString(43))))
            End If
            If (Not (ds.Tables(Global.ResourceStrings.GetResourceString(51))) Is Nothing) Then
                MyBase.Tables.Add(New BibTable05(ds.Tables(Global.ResourceStrings.GetResourceString(51))))
            End If
            If (Not (ds.Tables(Global.ResourceStrings.GetResourceString(58))) Is Nothing) Then
                MyBase.Tables.Add(New BibTable06(ds.Tables(Global.ResourceStrings.GetResourceString(58))))
            End If
            If (Not (ds.Tables(Global.ResourceStrings.GetResourceString(71))) Is Nothing) Then
                MyBase.Tables.Add(New ImpfstoffPackungenDataTable(ds.Tables(Global.ResourceStrings.GetResourceString(71))))
            End If
            If (Not (ds.Tables(Global.ResourceStrings.GetResourceString(81))) Is Nothing) Then
                MyBase.Tables.Add(New ImpfAbstaendeDataTable(ds.Tables(Global.ResourceStrings.GetResourceString(81))))
            End If
            If (Not (ds.Tables(Global.ResourceStrings.GetResourceString(84))) Is Nothing) Then
                MyBase.Tables.Add(New ImpfempfehlungenDataTable(ds.Tables(Global.ResourceStrings.GetResourceString(84))))
            End If
            If (Not (ds.Tables(Global.ResourceStrings.GetResourceString(92))) Is Nothing) Then
                MyBase.Tables.Add(New BibTable10(ds.Tables(Global.ResourceStrings.GetResourceString(92))))
            End If
            If (Not (ds.Tables(Global.ResourceStrings.GetResourceString(99))) Is Nothing) Then
                MyBase.Tables.Add(New BibEntryTable(ds.Tables(Global.ResourceStrings.GetResourceString(99))))
            End If
            If (Not (ds.Tables(Global.ResourceStrings.GetResourceString(103))) Is Nothing) Then
                MyBase.Tables.Add(New AuthorTable(ds.Tables(Global.ResourceStrings.GetResourceString(103))))
            End If
            If (Not (ds.Tables(Global.ResourceStrings.GetResourceString(107))) Is Nothing) Then
                MyBase.Tables.Add(New IndikationenDataTable(ds.Tables(Global.ResourceStrings.GetResourceString(107))))
            End If
            If (Not (ds.Tables(Global.ResourceStrings.GetResourceString(110))) Is Nothing) Then
                MyBase.Tables.Add(New BibTable14(ds.Tables(Global.ResourceStrings.GetResourceString(110))))
            End If
            If (Not (ds.Tables(Global.ResourceStrings.GetResourceString(114))) Is Nothing) Then
                MyBase.Tables.Add(New ReisezieleDataTable(ds.Tables(Global.ResourceStrings.GetResourceString(114))))
            End If
            If (Not (ds.Tables(Global.ResourceStrings.GetResourceString(118))) Is Nothing) Then
                MyBase.Tables.Add(New FirmenDataTable(ds.Tables(Global.ResourceStrings.GetResourceString(118))))
            End If
            If (Not (ds.Tables(Global.ResourceStrings.GetResourceString(130))) Is Nothing) Then
                MyBase.Tables.Add(New AnyContentTable(ds.Tables(Global.ResourceStrings.GetResourceString(130))))
            End If
            If (Not (ds.Tables(Global.ResourceStrings.GetResourceString(136))) Is Nothing) Then
                MyBase.Tables.Add(New WarnhinweiseDataTable(ds.Tables(Global.ResourceStrings.GetResourceString(136))))
            End If
            If (Not (ds.Tables(Global.ResourceStrings.GetResourceString(139))) Is Nothing) Then
                MyBase.Tables.Add(New DiagnosenDataTable(ds.Tables(Global.ResourceStrings.GetResourceString(139))))
            End If
            If (Not (ds.Tables(Global.ResourceStrings.GetResourceString(144))) Is Nothing) Then
                MyBase.Tables.Add(New IndikationRegelnDataTable(ds.Tables(Global.ResourceStrings.GetResourceString(144))))
            End If
            If (Not (ds.Tables(Global.ResourceStrings.GetResourceString(150))) Is Nothing) Then
                MyBase.Tables.Add(New GefaehrdungenDataTable(ds.Tables(Global.ResourceStrings.GetResourceString(150))))
            End If
            If (Not (ds.Tables(Global.ResourceStrings.GetResourceString(160))) Is Nothing) Then
                MyBase.Tables.Add(New ImpfstoffeDataTable(ds.Tables(Global.ResourceStrings.GetResourceString(160))))
            End If
            If (Not (ds.Tables(Global.ResourceStrings.GetResourceString(20))) Is Nothing) Then
                MyBase.Tables.Add(New ImpfungenDataTable(ds.Tables(Global.ResourceStrings.GetResourceString(20))))
            End If
            If (Not (ds.Tables(Global.ResourceStrings.GetResourceString(185))) Is Nothing) Then
                MyBase.Tables.Add(New BibRecordTable(ds.Tables(Global.ResourceStrings.GetResourceString(185))))
            End If
            If (Not (ds.Tables(Global.ResourceStrings.GetResourceString(189))) Is Nothing) Then
                MyBase.Tables.Add(New IndNotfaelleDataTable(ds.Tables(Global.ResourceStrings.GetResourceString(189))))
            End If
            If (Not (ds.Tables(Global.ResourceStrings.GetResourceString(194))) Is Nothing) Then
                MyBase.Tables.Add(New ReiselaenderDataTable(ds.Tables(Global.ResourceStrings.GetResourceString(194))))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitTables
        Else
            Me.ReadXml(reader)
            Me.InitTables
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Sub InitTables()
        Me.ApplyTables(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Sub ApplyTables(ByVal initTable As Boolean)
        Me._table01 = CType(MyBase.Tables(Global.ResourceStrings.GetResourceString(4)),AbrechnungenDataTable)
        If (initTable = true) Then
            If (Not (Me._table01) Is Nothing) Then
                Me._table01.InitVars
            End If
        End If
        Me._table02 = CType(MyBase.Tables(Global.ResourceStrings.GetResourceString(31)),AltergruppenDataTable)
        If (initTable = true) Then
            If (Not (Me._table02) Is Nothing) Then
                Me._table02.InitializeColumns
            End If
        End If
        Me._table03 = CType(MyBase.Tables(Global.ResourceStrings.GetResourceString(37)),VersionenDataTable)
        If (initTable = true) Then
            If (Not (Me._table03) Is Nothing) Then
                Me._table03.InitializeColumns
            End If
        End If
        Me._table04 = CType(MyBase.Tables(Global.ResourceStrings.GetResourceString(43)),IndBerufeDataTable)
        If (initTable = true) Then
            If (Not (Me._table04) Is Nothing) Then
                Me._table04.InitVars
            End If
        End If
        Me._table05 = CType(MyBase.Tables(Global.ResourceStrings.GetResourceString(51)),BibTable05)
        If (initTable = true) Then
            If (Not (Me._table05) Is Nothing) Then
                Me._table05.InitVars
            End If
        End If
        Me._table06 = CType(MyBase.Tables(Global.ResourceStrings.GetResourceString(58)),BibTable06)
        If (initTable = true) Then
            If (Not (Me._table06) Is Nothing) Then
                Me._table06.InitVars
            End If
        End If
        Me._table07 = CType(MyBase.Tables(Global.ResourceStrings.GetResourceString(71)),ImpfstoffPackungenDataTable)
        If (initTable = true) Then
            If (Not (Me._table07) Is Nothing) Then
                Me._table07.InitVars
            End If
        End If
        Me._table08 = CType(MyBase.Tables(Global.ResourceStrings.GetResourceString(81)),ImpfAbstaendeDataTable)
        If (initTable = true) Then
            If (Not (Me._table08) Is Nothing) Then
                Me._table08.InitVars
            End If
        End If
        Me._table09 = CType(MyBase.Tables(Global.ResourceStrings.GetResourceString(84)),ImpfempfehlungenDataTable)
        If (initTable = true) Then
            If (Not (Me._table09) Is Nothing) Then
                Me._table09.InitVars
            End If
        End If
        Me._table10 = CType(MyBase.Tables(Global.ResourceStrings.GetResourceString(92)),BibTable10)
        If (initTable = true) Then
            If (Not (Me._table10) Is Nothing) Then
                Me._table10.InitVars
            End If
        End If
        Me._table11 = CType(MyBase.Tables(Global.ResourceStrings.GetResourceString(99)),BibEntryTable)
        If (initTable = true) Then
            If (Not (Me._table11) Is Nothing) Then
                Me._table11.InitVars
            End If
        End If
        Me._table12 = CType(MyBase.Tables(Global.ResourceStrings.GetResourceString(103)),AuthorTable)
        If (initTable = true) Then
            If (Not (Me._table12) Is Nothing) Then
                Me._table12.InitColumns
            End If
        End If
        Me._table13 = CType(MyBase.Tables(Global.ResourceStrings.GetResourceString(107)),IndikationenDataTable)
        If (initTable = true) Then
            If (Not (Me._table13) Is Nothing) Then
                Me._table13.InitColumns
            End If
        End If
        Me._table14 = CType(MyBase.Tables(Global.ResourceStrings.GetResourceString(110)),BibTable14)
        If (initTable = true) Then
            If (Not (Me._table14) Is Nothing) Then
                Me._table14.InitVars
            End If
        End If
        Me._table15 = CType(MyBase.Tables(Global.ResourceStrings.GetResourceString(114)),ReisezieleDataTable)
        If (initTable = true) Then
            If (Not (Me._table15) Is Nothing) Then
                Me._table15.InitVars
            End If
        End If
        Me._table16 = CType(MyBase.Tables(Global.ResourceStrings.GetResourceString(118)),FirmenDataTable)
        If (initTable = true) Then
            If (Not (Me._table16) Is Nothing) Then
                Me._table16.InitVars
            End If
        End If
        Me._table17 = CType(MyBase.Tables(Global.ResourceStrings.GetResourceString(130)),AnyContentTable)
        If (initTable = true) Then
            If (Not (Me._table17) Is Nothing) Then
                Me._table17.InitVars
            End If
        End If
        Me._table18 = CType(MyBase.Tables(Global.ResourceStrings.GetResourceString(136)),WarnhinweiseDataTable)
        If (initTable = true) Then
            If (Not (Me._table18) Is Nothing) Then
                Me._table18.InitVars
            End If
        End If
        Me._table19 = CType(MyBase.Tables(Global.ResourceStrings.GetResourceString(139)),DiagnosenDataTable)
        If (initTable = true) Then
            If (Not (Me._table19) Is Nothing) Then
                Me._table19.InitVars
            End If
        End If
        Me._table20 = CType(MyBase.Tables(Global.ResourceStrings.GetResourceString(144)),IndikationRegelnDataTable)
        If (initTable = true) Then
            If (Not (Me._table20) Is Nothing) Then
                Me._table20.InitVars
            End If
        End If
        Me._table21 = CType(MyBase.Tables(Global.ResourceStrings.GetResourceString(150)),GefaehrdungenDataTable)
        If (initTable = true) Then
            If (Not (Me._table21) Is Nothing) Then
                Me._table21.InitColumns
            End If
        End If
        Me._table22 = CType(MyBase.Tables(Global.ResourceStrings.GetResourceString(160)),ImpfstoffeDataTable)
        If (initTable = true) Then
            If (Not (Me._table22) Is Nothing) Then
                Me._table22.InitColumns
            End If
        End If
        Me._table23 = CType(MyBase.Tables(Global.ResourceStrings.GetResourceString(20)),ImpfungenDataTable)
        If (initTable = true) Then
            If (Not (Me._table23) Is Nothing) Then
                Me._table23.InitVars
            End If
        End If
        Me._table24 = CType(MyBase.Tables(Global.ResourceStrings.GetResourceString(185)),BibRecordTable)
        If (initTable = true) Then
            If (Not (Me._table24) Is Nothing) Then
                Me._table24.InitVars
            End If
        End If
        Me._table25 = CType(MyBase.Tables(Global.ResourceStrings.GetResourceString(189)),IndNotfaelleDataTable)
        If (initTable = true) Then
            If (Not (Me._table25) Is Nothing) Then
                Me._table25.InitVars
            End If
        End If
        Me._table26 = CType(MyBase.Tables(Global.ResourceStrings.GetResourceString(194)),ReiselaenderDataTable)
        If (initTable = true) Then
            If (Not (Me._table26) Is Nothing) Then
                Me._table26.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitSchema()
        Me.DataSetName = Global.ResourceStrings.GetResourceString(322)
        Me.Prefix = ""
        Me.Namespace = Global.ResourceStrings.GetResourceString(323)
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me._table01 = New AbrechnungenDataTable()
        MyBase.Tables.Add(Me._table01)
        Me._table02 = New AltergruppenDataTable()
        MyBase.Tables.Add(Me._table02)
        Me._table03 = New VersionenDataTable()
        MyBase.Tables.Add(Me._table03)
        Me._table04 = New IndBerufeDataTable()
        MyBase.Tables.Add(Me._table04)
        Me._table05 = New BibTable05()
        MyBase.Tables.Add(Me._table05)
        Me._table06 = New BibTable06()
        MyBase.Tables.Add(Me._table06)
        Me._table07 = New ImpfstoffPackungenDataTable()
        MyBase.Tables.Add(Me._table07)
        Me._table08 = New ImpfAbstaendeDataTable()
        MyBase.Tables.Add(Me._table08)
        Me._table09 = New ImpfempfehlungenDataTable()
        MyBase.Tables.Add(Me._table09)
        Me._table10 = New BibTable10()
        MyBase.Tables.Add(Me._table10)
        Me._table11 = New BibEntryTable()
        MyBase.Tables.Add(Me._table11)
        Me._table12 = New AuthorTable()
        MyBase.Tables.Add(Me._table12)
        Me._table13 = New IndikationenDataTable()
        MyBase.Tables.Add(Me._table13)
        Me._table14 = New BibTable14()
        MyBase.Tables.Add(Me._table14)
        Me._table15 = New ReisezieleDataTable()
        MyBase.Tables.Add(Me._table15)
        Me._table16 = New FirmenDataTable()
        MyBase.Tables.Add(Me._table16)
        Me._table17 = New AnyContentTable()
        MyBase.Tables.Add(Me._table17)
        Me._table18 = New WarnhinweiseDataTable()
        MyBase.Tables.Add(Me._table18)
        Me._table19 = New DiagnosenDataTable()
        MyBase.Tables.Add(Me._table19)
        Me._table20 = New IndikationRegelnDataTable()
        MyBase.Tables.Add(Me._table20)
        Me._table21 = New GefaehrdungenDataTable()
        MyBase.Tables.Add(Me._table21)
        Me._table22 = New ImpfstoffeDataTable()
        MyBase.Tables.Add(Me._table22)
        Me._table23 = New ImpfungenDataTable()
        MyBase.Tables.Add(Me._table23)
        Me._table24 = New BibRecordTable()
        MyBase.Tables.Add(Me._table24)
        Me._table25 = New IndNotfaelleDataTable()
        MyBase.Tables.Add(Me._table25)
        Me._table26 = New ReiselaenderDataTable()
        MyBase.Tables.Add(Me._table26)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function IsFlagV() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function IsFlagX() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function IsFlagY() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function IsFlagZ() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function IsFlagA() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function IsFlagB() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function IsFlagC() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function IsFlagD() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function IsFlagE() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function IsFlagF() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function IsFlagG() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function IsFlagH() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function IsFlagI() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function IsFlagJ() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function IsFlagK() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function IsFlagL() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function IsFlagM() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function IsFlagN() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function IsFlagO() As Boolean
        Return false
    End Function
    
End Class
