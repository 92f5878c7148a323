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
    
    Friend _abrechnungen As AbrechnungenDataTable
    
    Friend _altergruppen As AltergruppenDataTable
    
    Friend _versionen As VersionenDataTable
    
    Friend _indBerufe As IndBerufeDataTable
    
    Friend _table05 As BibTable05
    
    Friend _table06 As BibTable06
    
    Friend _impfstoffPackungen As ImpfstoffPackungenDataTable
    
    Friend _impfAbstaende As ImpfAbstaendeDataTable
    
    Friend _impfempfehlungen As ImpfempfehlungenDataTable
    
    Friend _table10 As BibTable10
    
    Friend _table11 As BibEntryTable
    
    Friend _table12 As AuthorTable
    
    Friend _indikationen As IndikationenDataTable
    
    Friend _table14 As BibTable14
    
    Friend _reiseziele As ReisezieleDataTable
    
    Friend _firmen As FirmenDataTable
    
    Friend _table17 As AnyContentTable
    
    Friend _warnhinweise As WarnhinweiseDataTable
    
    Friend _diagnosen As DiagnosenDataTable
    
    Friend _indikationRegeln As IndikationRegelnDataTable
    
    Friend _gefaehrdungen As GefaehrdungenDataTable
    
    Friend _impfstoffe As ImpfstoffeDataTable
    
    Friend _impfungen As ImpfungenDataTable
    
    Friend _table24 As BibRecordTable
    
    Friend _indNotfaelle As IndNotfaelleDataTable
    
    Friend _reiselaender As ReiselaenderDataTable
    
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
            Return Me._abrechnungen
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Altergruppen() As AltergruppenDataTable
        Get
            Return Me._altergruppen
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Versionen() As VersionenDataTable
        Get
            Return Me._versionen
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property IndBerufe() As IndBerufeDataTable
        Get
            Return Me._indBerufe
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
            Return Me._impfstoffPackungen
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ImpfAbstaende() As ImpfAbstaendeDataTable
        Get
            Return Me._impfAbstaende
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Impfempfehlungen() As ImpfempfehlungenDataTable
        Get
            Return Me._impfempfehlungen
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
            Return Me._indikationen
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
            Return Me._reiseziele
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Firmen() As FirmenDataTable
        Get
            Return Me._firmen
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
            Return Me._warnhinweise
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Diagnosen() As DiagnosenDataTable
        Get
            Return Me._diagnosen
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property IndikationRegeln() As IndikationRegelnDataTable
        Get
            Return Me._indikationRegeln
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Gefaehrdungen() As GefaehrdungenDataTable
        Get
            Return Me._gefaehrdungen
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Impfstoffe() As ImpfstoffeDataTable
        Get
            Return Me._impfstoffe
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Impfungen() As ImpfungenDataTable
        Get
            Return Me._impfungen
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
            Return Me._indNotfaelle
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Reiselaender() As ReiselaenderDataTable
        Get
            Return Me._reiselaender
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
        Me._abrechnungen = CType(MyBase.Tables(Global.ResourceStrings.GetResourceString(4)),AbrechnungenDataTable)
        If (initTable = true) Then
            If (Not (Me._abrechnungen) Is Nothing) Then
                Me._abrechnungen.InitVars
            End If
        End If
        Me._altergruppen = CType(MyBase.Tables(Global.ResourceStrings.GetResourceString(31)),AltergruppenDataTable)
        If (initTable = true) Then
            If (Not (Me._altergruppen) Is Nothing) Then
                Me._altergruppen.InitializeColumns
            End If
        End If
        Me._versionen = CType(MyBase.Tables(Global.ResourceStrings.GetResourceString(37)),VersionenDataTable)
        If (initTable = true) Then
            If (Not (Me._versionen) Is Nothing) Then
                Me._versionen.InitializeColumns
            End If
        End If
        Me._indBerufe = CType(MyBase.Tables(Global.ResourceStrings.GetResourceString(43)),IndBerufeDataTable)
        If (initTable = true) Then
            If (Not (Me._indBerufe) Is Nothing) Then
                Me._indBerufe.InitVars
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
        Me._impfstoffPackungen = CType(MyBase.Tables(Global.ResourceStrings.GetResourceString(71)),ImpfstoffPackungenDataTable)
        If (initTable = true) Then
            If (Not (Me._impfstoffPackungen) Is Nothing) Then
                Me._impfstoffPackungen.InitVars
            End If
        End If
        Me._impfAbstaende = CType(MyBase.Tables(Global.ResourceStrings.GetResourceString(81)),ImpfAbstaendeDataTable)
        If (initTable = true) Then
            If (Not (Me._impfAbstaende) Is Nothing) Then
                Me._impfAbstaende.InitVars
            End If
        End If
        Me._impfempfehlungen = CType(MyBase.Tables(Global.ResourceStrings.GetResourceString(84)),ImpfempfehlungenDataTable)
        If (initTable = true) Then
            If (Not (Me._impfempfehlungen) Is Nothing) Then
                Me._impfempfehlungen.InitVars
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
        Me._indikationen = CType(MyBase.Tables(Global.ResourceStrings.GetResourceString(107)),IndikationenDataTable)
        If (initTable = true) Then
            If (Not (Me._indikationen) Is Nothing) Then
                Me._indikationen.InitColumns
            End If
        End If
        Me._table14 = CType(MyBase.Tables(Global.ResourceStrings.GetResourceString(110)),BibTable14)
        If (initTable = true) Then
            If (Not (Me._table14) Is Nothing) Then
                Me._table14.InitVars
            End If
        End If
        Me._reiseziele = CType(MyBase.Tables(Global.ResourceStrings.GetResourceString(114)),ReisezieleDataTable)
        If (initTable = true) Then
            If (Not (Me._reiseziele) Is Nothing) Then
                Me._reiseziele.InitVars
            End If
        End If
        Me._firmen = CType(MyBase.Tables(Global.ResourceStrings.GetResourceString(118)),FirmenDataTable)
        If (initTable = true) Then
            If (Not (Me._firmen) Is Nothing) Then
                Me._firmen.InitVars
            End If
        End If
        Me._table17 = CType(MyBase.Tables(Global.ResourceStrings.GetResourceString(130)),AnyContentTable)
        If (initTable = true) Then
            If (Not (Me._table17) Is Nothing) Then
                Me._table17.InitVars
            End If
        End If
        Me._warnhinweise = CType(MyBase.Tables(Global.ResourceStrings.GetResourceString(136)),WarnhinweiseDataTable)
        If (initTable = true) Then
            If (Not (Me._warnhinweise) Is Nothing) Then
                Me._warnhinweise.InitVars
            End If
        End If
        Me._diagnosen = CType(MyBase.Tables(Global.ResourceStrings.GetResourceString(139)),DiagnosenDataTable)
        If (initTable = true) Then
            If (Not (Me._diagnosen) Is Nothing) Then
                Me._diagnosen.InitVars
            End If
        End If
        Me._indikationRegeln = CType(MyBase.Tables(Global.ResourceStrings.GetResourceString(144)),IndikationRegelnDataTable)
        If (initTable = true) Then
            If (Not (Me._indikationRegeln) Is Nothing) Then
                Me._indikationRegeln.InitVars
            End If
        End If
        Me._gefaehrdungen = CType(MyBase.Tables(Global.ResourceStrings.GetResourceString(150)),GefaehrdungenDataTable)
        If (initTable = true) Then
            If (Not (Me._gefaehrdungen) Is Nothing) Then
                Me._gefaehrdungen.InitColumns
            End If
        End If
        Me._impfstoffe = CType(MyBase.Tables(Global.ResourceStrings.GetResourceString(160)),ImpfstoffeDataTable)
        If (initTable = true) Then
            If (Not (Me._impfstoffe) Is Nothing) Then
                Me._impfstoffe.InitColumns
            End If
        End If
        Me._impfungen = CType(MyBase.Tables(Global.ResourceStrings.GetResourceString(20)),ImpfungenDataTable)
        If (initTable = true) Then
            If (Not (Me._impfungen) Is Nothing) Then
                Me._impfungen.InitVars
            End If
        End If
        Me._table24 = CType(MyBase.Tables(Global.ResourceStrings.GetResourceString(185)),BibRecordTable)
        If (initTable = true) Then
            If (Not (Me._table24) Is Nothing) Then
                Me._table24.InitVars
            End If
        End If
        Me._indNotfaelle = CType(MyBase.Tables(Global.ResourceStrings.GetResourceString(189)),IndNotfaelleDataTable)
        If (initTable = true) Then
            If (Not (Me._indNotfaelle) Is Nothing) Then
                Me._indNotfaelle.InitVars
            End If
        End If
        Me._reiselaender = CType(MyBase.Tables(Global.ResourceStrings.GetResourceString(194)),ReiselaenderDataTable)
        If (initTable = true) Then
            If (Not (Me._reiselaender) Is Nothing) Then
                Me._reiselaender.InitVars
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
        Me._abrechnungen = New AbrechnungenDataTable()
        MyBase.Tables.Add(Me._abrechnungen)
        Me._altergruppen = New AltergruppenDataTable()
        MyBase.Tables.Add(Me._altergruppen)
        Me._versionen = New VersionenDataTable()
        MyBase.Tables.Add(Me._versionen)
        Me._indBerufe = New IndBerufeDataTable()
        MyBase.Tables.Add(Me._indBerufe)
        Me._table05 = New BibTable05()
        MyBase.Tables.Add(Me._table05)
        Me._table06 = New BibTable06()
        MyBase.Tables.Add(Me._table06)
        Me._impfstoffPackungen = New ImpfstoffPackungenDataTable()
        MyBase.Tables.Add(Me._impfstoffPackungen)
        Me._impfAbstaende = New ImpfAbstaendeDataTable()
        MyBase.Tables.Add(Me._impfAbstaende)
        Me._impfempfehlungen = New ImpfempfehlungenDataTable()
        MyBase.Tables.Add(Me._impfempfehlungen)
        Me._table10 = New BibTable10()
        MyBase.Tables.Add(Me._table10)
        Me._table11 = New BibEntryTable()
        MyBase.Tables.Add(Me._table11)
        Me._table12 = New AuthorTable()
        MyBase.Tables.Add(Me._table12)
        Me._indikationen = New IndikationenDataTable()
        MyBase.Tables.Add(Me._indikationen)
        Me._table14 = New BibTable14()
        MyBase.Tables.Add(Me._table14)
        Me._reiseziele = New ReisezieleDataTable()
        MyBase.Tables.Add(Me._reiseziele)
        Me._firmen = New FirmenDataTable()
        MyBase.Tables.Add(Me._firmen)
        Me._table17 = New AnyContentTable()
        MyBase.Tables.Add(Me._table17)
        Me._warnhinweise = New WarnhinweiseDataTable()
        MyBase.Tables.Add(Me._warnhinweise)
        Me._diagnosen = New DiagnosenDataTable()
        MyBase.Tables.Add(Me._diagnosen)
        Me._indikationRegeln = New IndikationRegelnDataTable()
        MyBase.Tables.Add(Me._indikationRegeln)
        Me._gefaehrdungen = New GefaehrdungenDataTable()
        MyBase.Tables.Add(Me._gefaehrdungen)
        Me._impfstoffe = New ImpfstoffeDataTable()
        MyBase.Tables.Add(Me._impfstoffe)
        Me._impfungen = New ImpfungenDataTable()
        MyBase.Tables.Add(Me._impfungen)
        Me._table24 = New BibRecordTable()
        MyBase.Tables.Add(Me._table24)
        Me._indNotfaelle = New IndNotfaelleDataTable()
        MyBase.Tables.Add(Me._indNotfaelle)
        Me._reiselaender = New ReiselaenderDataTable()
        MyBase.Tables.Add(Me._reiselaender)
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
