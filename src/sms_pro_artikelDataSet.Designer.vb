'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("sms_pro_artikelDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class sms_pro_artikelDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableartikeltyp As artikeltypDataTable
    
    Private tablelieferant As lieferantDataTable
    
    Private tablehersteller As herstellerDataTable
    
    Private tablewarengruppe_lu As warengruppe_luDataTable
    
    Private tablebestellung As bestellungDataTable
    
    Private tablebestellung_position As bestellung_positionDataTable
    
    Private tableeinheiten As einheitenDataTable
    
    Private tableinventur As inventurDataTable
    
    Private tableinventur_position As inventur_positionDataTable
    
    Private tablelieferung As lieferungDataTable
    
    Private tablelieferung_position As lieferung_positionDataTable
    
    Private tableartikel As artikelDataTable
    
    Private relationbestellung_bestellung_position As Global.System.Data.DataRelation
    
    Private relationinventur_inventur_position As Global.System.Data.DataRelation
    
    Private relationartikel_hersteller As Global.System.Data.DataRelation
    
    Private relationartikel_lieferant As Global.System.Data.DataRelation
    
    Private relationartikel_artikeltyp As Global.System.Data.DataRelation
    
    Private relationartikel_warengruppe_lu As Global.System.Data.DataRelation
    
    Private relationinventur_position_artikel As Global.System.Data.DataRelation
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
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
            If (Not (ds.Tables("artikeltyp")) Is Nothing) Then
                MyBase.Tables.Add(New artikeltypDataTable(ds.Tables("artikeltyp")))
            End If
            If (Not (ds.Tables("lieferant")) Is Nothing) Then
                MyBase.Tables.Add(New lieferantDataTable(ds.Tables("lieferant")))
            End If
            If (Not (ds.Tables("hersteller")) Is Nothing) Then
                MyBase.Tables.Add(New herstellerDataTable(ds.Tables("hersteller")))
            End If
            If (Not (ds.Tables("warengruppe_lu")) Is Nothing) Then
                MyBase.Tables.Add(New warengruppe_luDataTable(ds.Tables("warengruppe_lu")))
            End If
            If (Not (ds.Tables("bestellung")) Is Nothing) Then
                MyBase.Tables.Add(New bestellungDataTable(ds.Tables("bestellung")))
            End If
            If (Not (ds.Tables("bestellung_position")) Is Nothing) Then
                MyBase.Tables.Add(New bestellung_positionDataTable(ds.Tables("bestellung_position")))
            End If
            If (Not (ds.Tables("einheiten")) Is Nothing) Then
                MyBase.Tables.Add(New einheitenDataTable(ds.Tables("einheiten")))
            End If
            If (Not (ds.Tables("inventur")) Is Nothing) Then
                MyBase.Tables.Add(New inventurDataTable(ds.Tables("inventur")))
            End If
            If (Not (ds.Tables("inventur_position")) Is Nothing) Then
                MyBase.Tables.Add(New inventur_positionDataTable(ds.Tables("inventur_position")))
            End If
            If (Not (ds.Tables("lieferung")) Is Nothing) Then
                MyBase.Tables.Add(New lieferungDataTable(ds.Tables("lieferung")))
            End If
            If (Not (ds.Tables("lieferung_position")) Is Nothing) Then
                MyBase.Tables.Add(New lieferung_positionDataTable(ds.Tables("lieferung_position")))
            End If
            If (Not (ds.Tables("artikel")) Is Nothing) Then
                MyBase.Tables.Add(New artikelDataTable(ds.Tables("artikel")))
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
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property artikeltyp() As artikeltypDataTable
        Get
            Return Me.tableartikeltyp
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property lieferant() As lieferantDataTable
        Get
            Return Me.tablelieferant
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property hersteller() As herstellerDataTable
        Get
            Return Me.tablehersteller
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property warengruppe_lu() As warengruppe_luDataTable
        Get
            Return Me.tablewarengruppe_lu
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property bestellung() As bestellungDataTable
        Get
            Return Me.tablebestellung
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property bestellung_position() As bestellung_positionDataTable
        Get
            Return Me.tablebestellung_position
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property einheiten() As einheitenDataTable
        Get
            Return Me.tableeinheiten
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property inventur() As inventurDataTable
        Get
            Return Me.tableinventur
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property inventur_position() As inventur_positionDataTable
        Get
            Return Me.tableinventur_position
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property lieferung() As lieferungDataTable
        Get
            Return Me.tablelieferung
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property lieferung_position() As lieferung_positionDataTable
        Get
            Return Me.tablelieferung_position
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property artikel() As artikelDataTable
        Get
            Return Me.tableartikel
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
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
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As sms_pro_artikelDataSet = CType(MyBase.Clone,sms_pro_artikelDataSet)
        cln.InitVars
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
            If (Not (ds.Tables("artikeltyp")) Is Nothing) Then
                MyBase.Tables.Add(New artikeltypDataTable(ds.Tables("artikeltyp")))
            End If
            If (Not (ds.Tables("lieferant")) Is Nothing) Then
                MyBase.Tables.Add(New lieferantDataTable(ds.Tables("lieferant")))
            End If
            If (Not (ds.Tables("hersteller")) Is Nothing) Then
                MyBase.Tables.Add(New herstellerDataTable(ds.Tables("hersteller")))
            End If
            If (Not (ds.Tables("warengruppe_lu")) Is Nothing) Then
                MyBase.Tables.Add(New warengruppe_luDataTable(ds.Tables("warengruppe_lu")))
            End If
            If (Not (ds.Tables("bestellung")) Is Nothing) Then
                MyBase.Tables.Add(New bestellungDataTable(ds.Tables("bestellung")))
            End If
            If (Not (ds.Tables("bestellung_position")) Is Nothing) Then
                MyBase.Tables.Add(New bestellung_positionDataTable(ds.Tables("bestellung_position")))
            End If
            If (Not (ds.Tables("einheiten")) Is Nothing) Then
                MyBase.Tables.Add(New einheitenDataTable(ds.Tables("einheiten")))
            End If
            If (Not (ds.Tables("inventur")) Is Nothing) Then
                MyBase.Tables.Add(New inventurDataTable(ds.Tables("inventur")))
            End If
            If (Not (ds.Tables("inventur_position")) Is Nothing) Then
                MyBase.Tables.Add(New inventur_positionDataTable(ds.Tables("inventur_position")))
            End If
            If (Not (ds.Tables("lieferung")) Is Nothing) Then
                MyBase.Tables.Add(New lieferungDataTable(ds.Tables("lieferung")))
            End If
            If (Not (ds.Tables("lieferung_position")) Is Nothing) Then
                MyBase.Tables.Add(New lieferung_positionDataTable(ds.Tables("lieferung_position")))
            End If
            If (Not (ds.Tables("artikel")) Is Nothing) Then
                MyBase.Tables.Add(New artikelDataTable(ds.Tables("artikel")))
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
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableartikeltyp = CType(MyBase.Tables("artikeltyp"),artikeltypDataTable)
        If (initTable = true) Then
            If (Not (Me.tableartikeltyp) Is Nothing) Then
                Me.tableartikeltyp.InitVars
            End If
        End If
        Me.tablelieferant = CType(MyBase.Tables("lieferant"),lieferantDataTable)
        If (initTable = true) Then
            If (Not (Me.tablelieferant) Is Nothing) Then
                Me.tablelieferant.InitVars
            End If
        End If
        Me.tablehersteller = CType(MyBase.Tables("hersteller"),herstellerDataTable)
        If (initTable = true) Then
            If (Not (Me.tablehersteller) Is Nothing) Then
                Me.tablehersteller.InitVars
            End If
        End If
        Me.tablewarengruppe_lu = CType(MyBase.Tables("warengruppe_lu"),warengruppe_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tablewarengruppe_lu) Is Nothing) Then
                Me.tablewarengruppe_lu.InitVars
            End If
        End If
        Me.tablebestellung = CType(MyBase.Tables("bestellung"),bestellungDataTable)
        If (initTable = true) Then
            If (Not (Me.tablebestellung) Is Nothing) Then
                Me.tablebestellung.InitVars
            End If
        End If
        Me.tablebestellung_position = CType(MyBase.Tables("bestellung_position"),bestellung_positionDataTable)
        If (initTable = true) Then
            If (Not (Me.tablebestellung_position) Is Nothing) Then
                Me.tablebestellung_position.InitVars
            End If
        End If
        Me.tableeinheiten = CType(MyBase.Tables("einheiten"),einheitenDataTable)
        If (initTable = true) Then
            If (Not (Me.tableeinheiten) Is Nothing) Then
                Me.tableeinheiten.InitVars
            End If
        End If
        Me.tableinventur = CType(MyBase.Tables("inventur"),inventurDataTable)
        If (initTable = true) Then
            If (Not (Me.tableinventur) Is Nothing) Then
                Me.tableinventur.InitVars
            End If
        End If
        Me.tableinventur_position = CType(MyBase.Tables("inventur_position"),inventur_positionDataTable)
        If (initTable = true) Then
            If (Not (Me.tableinventur_position) Is Nothing) Then
                Me.tableinventur_position.InitVars
            End If
        End If
        Me.tablelieferung = CType(MyBase.Tables("lieferung"),lieferungDataTable)
        If (initTable = true) Then
            If (Not (Me.tablelieferung) Is Nothing) Then
                Me.tablelieferung.InitVars
            End If
        End If
        Me.tablelieferung_position = CType(MyBase.Tables("lieferung_position"),lieferung_positionDataTable)
        If (initTable = true) Then
            If (Not (Me.tablelieferung_position) Is Nothing) Then
                Me.tablelieferung_position.InitVars
            End If
        End If
        Me.tableartikel = CType(MyBase.Tables("artikel"),artikelDataTable)
        If (initTable = true) Then
            If (Not (Me.tableartikel) Is Nothing) Then
                Me.tableartikel.InitVars
            End If
        End If
        Me.relationbestellung_bestellung_position = Me.Relations("bestellung_bestellung_position")
        Me.relationinventur_inventur_position = Me.Relations("inventur_inventur_position")
        Me.relationartikel_hersteller = Me.Relations("artikel_hersteller")
        Me.relationartikel_lieferant = Me.Relations("artikel_lieferant")
        Me.relationartikel_artikeltyp = Me.Relations("artikel_artikeltyp")
        Me.relationartikel_warengruppe_lu = Me.Relations("artikel_warengruppe_lu")
        Me.relationinventur_position_artikel = Me.Relations("inventur_position_artikel")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "sms_pro_artikelDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/sms_pro_artikelDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableartikeltyp = New artikeltypDataTable()
        MyBase.Tables.Add(Me.tableartikeltyp)
        Me.tablelieferant = New lieferantDataTable()
        MyBase.Tables.Add(Me.tablelieferant)
        Me.tablehersteller = New herstellerDataTable()
        MyBase.Tables.Add(Me.tablehersteller)
        Me.tablewarengruppe_lu = New warengruppe_luDataTable()
        MyBase.Tables.Add(Me.tablewarengruppe_lu)
        Me.tablebestellung = New bestellungDataTable()
        MyBase.Tables.Add(Me.tablebestellung)
        Me.tablebestellung_position = New bestellung_positionDataTable()
        MyBase.Tables.Add(Me.tablebestellung_position)
        Me.tableeinheiten = New einheitenDataTable()
        MyBase.Tables.Add(Me.tableeinheiten)
        Me.tableinventur = New inventurDataTable()
        MyBase.Tables.Add(Me.tableinventur)
        Me.tableinventur_position = New inventur_positionDataTable()
        MyBase.Tables.Add(Me.tableinventur_position)
        Me.tablelieferung = New lieferungDataTable()
        MyBase.Tables.Add(Me.tablelieferung)
        Me.tablelieferung_position = New lieferung_positionDataTable()
        MyBase.Tables.Add(Me.tablelieferung_position)
        Me.tableartikel = New artikelDataTable()
        MyBase.Tables.Add(Me.tableartikel)
        Me.relationbestellung_bestellung_position = New Global.System.Data.DataRelation("bestellung_bestellung_position", New Global.System.Data.DataColumn() {Me.tablebestellung.idColumn}, New Global.System.Data.DataColumn() {Me.tablebestellung_position.bestelllisten_idColumn}, false)
        Me.Relations.Add(Me.relationbestellung_bestellung_position)
        Me.relationinventur_inventur_position = New Global.System.Data.DataRelation("inventur_inventur_position", New Global.System.Data.DataColumn() {Me.tableinventur.idColumn}, New Global.System.Data.DataColumn() {Me.tableinventur_position.inventur_idColumn}, false)
        Me.Relations.Add(Me.relationinventur_inventur_position)
        Me.relationartikel_hersteller = New Global.System.Data.DataRelation("artikel_hersteller", New Global.System.Data.DataColumn() {Me.tableartikel.herstellerColumn}, New Global.System.Data.DataColumn() {Me.tablehersteller.idColumn}, false)
        Me.Relations.Add(Me.relationartikel_hersteller)
        Me.relationartikel_lieferant = New Global.System.Data.DataRelation("artikel_lieferant", New Global.System.Data.DataColumn() {Me.tableartikel.lieferantColumn}, New Global.System.Data.DataColumn() {Me.tablelieferant.idColumn}, false)
        Me.Relations.Add(Me.relationartikel_lieferant)
        Me.relationartikel_artikeltyp = New Global.System.Data.DataRelation("artikel_artikeltyp", New Global.System.Data.DataColumn() {Me.tableartikel.artikeltypColumn}, New Global.System.Data.DataColumn() {Me.tableartikeltyp.idColumn}, false)
        Me.Relations.Add(Me.relationartikel_artikeltyp)
        Me.relationartikel_warengruppe_lu = New Global.System.Data.DataRelation("artikel_warengruppe_lu", New Global.System.Data.DataColumn() {Me.tableartikel.warengruppeColumn}, New Global.System.Data.DataColumn() {Me.tablewarengruppe_lu.idColumn}, false)
        Me.Relations.Add(Me.relationartikel_warengruppe_lu)
        Me.relationinventur_position_artikel = New Global.System.Data.DataRelation("inventur_position_artikel", New Global.System.Data.DataColumn() {Me.tableinventur_position.interne_artikel_nrColumn}, New Global.System.Data.DataColumn() {Me.tableartikel.interne_artikel_nrColumn}, false)
        Me.Relations.Add(Me.relationinventur_position_artikel)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeartikeltyp() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializelieferant() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializehersteller() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializewarengruppe_lu() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializebestellung() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializebestellung_position() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeeinheiten() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeinventur() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeinventur_position() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializelieferung() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializelieferung_position() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeartikel() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
End Class
