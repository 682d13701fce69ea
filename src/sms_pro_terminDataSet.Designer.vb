'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("sms_pro_terminDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class sms_pro_terminDataSet
    Inherits Global.System.Data.DataSet
    
    Private tabletermin As terminDataTable
    
    Private tableresource As resourceDataTable
    
    Private tablelabels As labelsDataTable
    
    Private tableplanservice_lu As planservice_luDataTable
    
    Private tableaufgaben As aufgabenDataTable
    
    Private tableaufgabe_projekt As aufgabe_projektDataTable
    
    Private tableaufgaben_tag_lu As aufgaben_tag_luDataTable
    
    Private tableaufgaben_tag_mapping As aufgaben_tag_mappingDataTable
    
    Private tablenotiz As notizDataTable
    
    Private tableplanservice_detail As planservice_detailDataTable
    
    Private tabletask_lu As task_luDataTable
    
    Private relationaufgaben_aufgabe_projekt As Global.System.Data.DataRelation
    
    Private relationaufgaben_tag_mapping_aufgaben_tag_lu As Global.System.Data.DataRelation
    
    Private relationaufgaben_tag_mapping_aufgaben As Global.System.Data.DataRelation
    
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
            If (Not (ds.Tables("termin")) Is Nothing) Then
                MyBase.Tables.Add(New terminDataTable(ds.Tables("termin")))
            End If
            If (Not (ds.Tables("resource")) Is Nothing) Then
                MyBase.Tables.Add(New resourceDataTable(ds.Tables("resource")))
            End If
            If (Not (ds.Tables("labels")) Is Nothing) Then
                MyBase.Tables.Add(New labelsDataTable(ds.Tables("labels")))
            End If
            If (Not (ds.Tables("planservice_lu")) Is Nothing) Then
                MyBase.Tables.Add(New planservice_luDataTable(ds.Tables("planservice_lu")))
            End If
            If (Not (ds.Tables("aufgaben")) Is Nothing) Then
                MyBase.Tables.Add(New aufgabenDataTable(ds.Tables("aufgaben")))
            End If
            If (Not (ds.Tables("aufgabe_projekt")) Is Nothing) Then
                MyBase.Tables.Add(New aufgabe_projektDataTable(ds.Tables("aufgabe_projekt")))
            End If
            If (Not (ds.Tables("aufgaben_tag_lu")) Is Nothing) Then
                MyBase.Tables.Add(New aufgaben_tag_luDataTable(ds.Tables("aufgaben_tag_lu")))
            End If
            If (Not (ds.Tables("aufgaben_tag_mapping")) Is Nothing) Then
                MyBase.Tables.Add(New aufgaben_tag_mappingDataTable(ds.Tables("aufgaben_tag_mapping")))
            End If
            If (Not (ds.Tables("notiz")) Is Nothing) Then
                MyBase.Tables.Add(New notizDataTable(ds.Tables("notiz")))
            End If
            If (Not (ds.Tables("planservice_detail")) Is Nothing) Then
                MyBase.Tables.Add(New planservice_detailDataTable(ds.Tables("planservice_detail")))
            End If
            If (Not (ds.Tables("task_lu")) Is Nothing) Then
                MyBase.Tables.Add(New task_luDataTable(ds.Tables("task_lu")))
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
    Public ReadOnly Property termin() As terminDataTable
        Get
            Return Me.tabletermin
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property resource() As resourceDataTable
        Get
            Return Me.tableresource
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property labels() As labelsDataTable
        Get
            Return Me.tablelabels
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property planservice_lu() As planservice_luDataTable
        Get
            Return Me.tableplanservice_lu
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property aufgaben() As aufgabenDataTable
        Get
            Return Me.tableaufgaben
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property aufgabe_projekt() As aufgabe_projektDataTable
        Get
            Return Me.tableaufgabe_projekt
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property aufgaben_tag_lu() As aufgaben_tag_luDataTable
        Get
            Return Me.tableaufgaben_tag_lu
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property aufgaben_tag_mapping() As aufgaben_tag_mappingDataTable
        Get
            Return Me.tableaufgaben_tag_mapping
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property notiz() As notizDataTable
        Get
            Return Me.tablenotiz
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property planservice_detail() As planservice_detailDataTable
        Get
            Return Me.tableplanservice_detail
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property task_lu() As task_luDataTable
        Get
            Return Me.tabletask_lu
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
        Dim cln As sms_pro_terminDataSet = CType(MyBase.Clone,sms_pro_terminDataSet)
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
            If (Not (ds.Tables("termin")) Is Nothing) Then
                MyBase.Tables.Add(New terminDataTable(ds.Tables("termin")))
            End If
            If (Not (ds.Tables("resource")) Is Nothing) Then
                MyBase.Tables.Add(New resourceDataTable(ds.Tables("resource")))
            End If
            If (Not (ds.Tables("labels")) Is Nothing) Then
                MyBase.Tables.Add(New labelsDataTable(ds.Tables("labels")))
            End If
            If (Not (ds.Tables("planservice_lu")) Is Nothing) Then
                MyBase.Tables.Add(New planservice_luDataTable(ds.Tables("planservice_lu")))
            End If
            If (Not (ds.Tables("aufgaben")) Is Nothing) Then
                MyBase.Tables.Add(New aufgabenDataTable(ds.Tables("aufgaben")))
            End If
            If (Not (ds.Tables("aufgabe_projekt")) Is Nothing) Then
                MyBase.Tables.Add(New aufgabe_projektDataTable(ds.Tables("aufgabe_projekt")))
            End If
            If (Not (ds.Tables("aufgaben_tag_lu")) Is Nothing) Then
                MyBase.Tables.Add(New aufgaben_tag_luDataTable(ds.Tables("aufgaben_tag_lu")))
            End If
            If (Not (ds.Tables("aufgaben_tag_mapping")) Is Nothing) Then
                MyBase.Tables.Add(New aufgaben_tag_mappingDataTable(ds.Tables("aufgaben_tag_mapping")))
            End If
            If (Not (ds.Tables("notiz")) Is Nothing) Then
                MyBase.Tables.Add(New notizDataTable(ds.Tables("notiz")))
            End If
            If (Not (ds.Tables("planservice_detail")) Is Nothing) Then
                MyBase.Tables.Add(New planservice_detailDataTable(ds.Tables("planservice_detail")))
            End If
            If (Not (ds.Tables("task_lu")) Is Nothing) Then
                MyBase.Tables.Add(New task_luDataTable(ds.Tables("task_lu")))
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
        Me.tabletermin = CType(MyBase.Tables("termin"),terminDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletermin) Is Nothing) Then
                Me.tabletermin.InitVars
            End If
        End If
        Me.tableresource = CType(MyBase.Tables("resource"),resourceDataTable)
        If (initTable = true) Then
            If (Not (Me.tableresource) Is Nothing) Then
                Me.tableresource.InitVars
            End If
        End If
        Me.tablelabels = CType(MyBase.Tables("labels"),labelsDataTable)
        If (initTable = true) Then
            If (Not (Me.tablelabels) Is Nothing) Then
                Me.tablelabels.InitVars
            End If
        End If
        Me.tableplanservice_lu = CType(MyBase.Tables("planservice_lu"),planservice_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tableplanservice_lu) Is Nothing) Then
                Me.tableplanservice_lu.InitVars
            End If
        End If
        Me.tableaufgaben = CType(MyBase.Tables("aufgaben"),aufgabenDataTable)
        If (initTable = true) Then
            If (Not (Me.tableaufgaben) Is Nothing) Then
                Me.tableaufgaben.InitVars
            End If
        End If
        Me.tableaufgabe_projekt = CType(MyBase.Tables("aufgabe_projekt"),aufgabe_projektDataTable)
        If (initTable = true) Then
            If (Not (Me.tableaufgabe_projekt) Is Nothing) Then
                Me.tableaufgabe_projekt.InitVars
            End If
        End If
        Me.tableaufgaben_tag_lu = CType(MyBase.Tables("aufgaben_tag_lu"),aufgaben_tag_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tableaufgaben_tag_lu) Is Nothing) Then
                Me.tableaufgaben_tag_lu.InitVars
            End If
        End If
        Me.tableaufgaben_tag_mapping = CType(MyBase.Tables("aufgaben_tag_mapping"),aufgaben_tag_mappingDataTable)
        If (initTable = true) Then
            If (Not (Me.tableaufgaben_tag_mapping) Is Nothing) Then
                Me.tableaufgaben_tag_mapping.InitVars
            End If
        End If
        Me.tablenotiz = CType(MyBase.Tables("notiz"),notizDataTable)
        If (initTable = true) Then
            If (Not (Me.tablenotiz) Is Nothing) Then
                Me.tablenotiz.InitVars
            End If
        End If
        Me.tableplanservice_detail = CType(MyBase.Tables("planservice_detail"),planservice_detailDataTable)
        If (initTable = true) Then
            If (Not (Me.tableplanservice_detail) Is Nothing) Then
                Me.tableplanservice_detail.InitVars
            End If
        End If
        Me.tabletask_lu = CType(MyBase.Tables("task_lu"),task_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletask_lu) Is Nothing) Then
                Me.tabletask_lu.InitVars
            End If
        End If
        Me.relationaufgaben_aufgabe_projekt = Me.Relations("aufgaben_aufgabe_projekt")
        Me.relationaufgaben_tag_mapping_aufgaben_tag_lu = Me.Relations("aufgaben_tag_mapping_aufgaben_tag_lu")
        Me.relationaufgaben_tag_mapping_aufgaben = Me.Relations("aufgaben_tag_mapping_aufgaben")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "sms_pro_terminDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/sms_pro_terminDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabletermin = New terminDataTable()
        MyBase.Tables.Add(Me.tabletermin)
        Me.tableresource = New resourceDataTable()
        MyBase.Tables.Add(Me.tableresource)
        Me.tablelabels = New labelsDataTable()
        MyBase.Tables.Add(Me.tablelabels)
        Me.tableplanservice_lu = New planservice_luDataTable()
        MyBase.Tables.Add(Me.tableplanservice_lu)
        Me.tableaufgaben = New aufgabenDataTable()
        MyBase.Tables.Add(Me.tableaufgaben)
        Me.tableaufgabe_projekt = New aufgabe_projektDataTable()
        MyBase.Tables.Add(Me.tableaufgabe_projekt)
        Me.tableaufgaben_tag_lu = New aufgaben_tag_luDataTable()
        MyBase.Tables.Add(Me.tableaufgaben_tag_lu)
        Me.tableaufgaben_tag_mapping = New aufgaben_tag_mappingDataTable()
        MyBase.Tables.Add(Me.tableaufgaben_tag_mapping)
        Me.tablenotiz = New notizDataTable()
        MyBase.Tables.Add(Me.tablenotiz)
        Me.tableplanservice_detail = New planservice_detailDataTable()
        MyBase.Tables.Add(Me.tableplanservice_detail)
        Me.tabletask_lu = New task_luDataTable()
        MyBase.Tables.Add(Me.tabletask_lu)
        Me.relationaufgaben_aufgabe_projekt = New Global.System.Data.DataRelation("aufgaben_aufgabe_projekt", New Global.System.Data.DataColumn() {Me.tableaufgaben.project_idColumn}, New Global.System.Data.DataColumn() {Me.tableaufgabe_projekt.idColumn}, false)
        Me.Relations.Add(Me.relationaufgaben_aufgabe_projekt)
        Me.relationaufgaben_tag_mapping_aufgaben_tag_lu = New Global.System.Data.DataRelation("aufgaben_tag_mapping_aufgaben_tag_lu", New Global.System.Data.DataColumn() {Me.tableaufgaben_tag_mapping.tag_idColumn}, New Global.System.Data.DataColumn() {Me.tableaufgaben_tag_lu.idColumn}, false)
        Me.Relations.Add(Me.relationaufgaben_tag_mapping_aufgaben_tag_lu)
        Me.relationaufgaben_tag_mapping_aufgaben = New Global.System.Data.DataRelation("aufgaben_tag_mapping_aufgaben", New Global.System.Data.DataColumn() {Me.tableaufgaben_tag_mapping.aufgaben_idColumn}, New Global.System.Data.DataColumn() {Me.tableaufgaben.idColumn}, false)
        Me.Relations.Add(Me.relationaufgaben_tag_mapping_aufgaben)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetermin() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeresource() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializelabels() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeplanservice_lu() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeaufgaben() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeaufgabe_projekt() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeaufgaben_tag_lu() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeaufgaben_tag_mapping() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializenotiz() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeplanservice_detail() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetask_lu() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As sms_pro_terminDataSet = New sms_pro_terminDataSet()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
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
