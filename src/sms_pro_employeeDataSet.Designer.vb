'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("sms_pro_employeeDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class sms_pro_employeeDataSet
    Inherits Global.System.Data.DataSet
    
    Private tablemitarbeiter As mitarbeiterDataTable
    
    Private tablefehlzeit_mitarbeiter As fehlzeit_mitarbeiterDataTable
    
    Private tableurlaub As urlaubDataTable
    
    Private tablearbeitstag As arbeitstagDataTable
    
    Private tableprovision As provisionDataTable
    
    Private tablelohn As lohnDataTable
    
    Private tableurlaubsjahr As urlaubsjahrDataTable
    
    Private tablemonat As monatDataTable
    
    Private tableconfession_lu As confession_luDataTable
    
    Private tabletime_recording As time_recordingDataTable
    
    Private relationmitarbeiter_urlaub As Global.System.Data.DataRelation
    
    Private relationmitarbeiter_arbeitstag As Global.System.Data.DataRelation
    
    Private relationmitarbeiter_fehlzeit_mitarbeiter As Global.System.Data.DataRelation
    
    Private relationmitarbeiter_monat As Global.System.Data.DataRelation
    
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
            If (Not (ds.Tables("mitarbeiter")) Is Nothing) Then
                MyBase.Tables.Add(New mitarbeiterDataTable(ds.Tables("mitarbeiter")))
            End If
            If (Not (ds.Tables("fehlzeit_mitarbeiter")) Is Nothing) Then
                MyBase.Tables.Add(New fehlzeit_mitarbeiterDataTable(ds.Tables("fehlzeit_mitarbeiter")))
            End If
            If (Not (ds.Tables("urlaub")) Is Nothing) Then
                MyBase.Tables.Add(New urlaubDataTable(ds.Tables("urlaub")))
            End If
            If (Not (ds.Tables("arbeitstag")) Is Nothing) Then
                MyBase.Tables.Add(New arbeitstagDataTable(ds.Tables("arbeitstag")))
            End If
            If (Not (ds.Tables("provision")) Is Nothing) Then
                MyBase.Tables.Add(New provisionDataTable(ds.Tables("provision")))
            End If
            If (Not (ds.Tables("lohn")) Is Nothing) Then
                MyBase.Tables.Add(New lohnDataTable(ds.Tables("lohn")))
            End If
            If (Not (ds.Tables("urlaubsjahr")) Is Nothing) Then
                MyBase.Tables.Add(New urlaubsjahrDataTable(ds.Tables("urlaubsjahr")))
            End If
            If (Not (ds.Tables("monat")) Is Nothing) Then
                MyBase.Tables.Add(New monatDataTable(ds.Tables("monat")))
            End If
            If (Not (ds.Tables("confession_lu")) Is Nothing) Then
                MyBase.Tables.Add(New confession_luDataTable(ds.Tables("confession_lu")))
            End If
            If (Not (ds.Tables("time_recording")) Is Nothing) Then
                MyBase.Tables.Add(New time_recordingDataTable(ds.Tables("time_recording")))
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
    Public ReadOnly Property mitarbeiter() As mitarbeiterDataTable
        Get
            Return Me.tablemitarbeiter
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property fehlzeit_mitarbeiter() As fehlzeit_mitarbeiterDataTable
        Get
            Return Me.tablefehlzeit_mitarbeiter
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property urlaub() As urlaubDataTable
        Get
            Return Me.tableurlaub
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property arbeitstag() As arbeitstagDataTable
        Get
            Return Me.tablearbeitstag
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property provision() As provisionDataTable
        Get
            Return Me.tableprovision
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property lohn() As lohnDataTable
        Get
            Return Me.tablelohn
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property urlaubsjahr() As urlaubsjahrDataTable
        Get
            Return Me.tableurlaubsjahr
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property monat() As monatDataTable
        Get
            Return Me.tablemonat
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property confession_lu() As confession_luDataTable
        Get
            Return Me.tableconfession_lu
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property time_recording() As time_recordingDataTable
        Get
            Return Me.tabletime_recording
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
        Dim cln As sms_pro_employeeDataSet = CType(MyBase.Clone,sms_pro_employeeDataSet)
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
            If (Not (ds.Tables("mitarbeiter")) Is Nothing) Then
                MyBase.Tables.Add(New mitarbeiterDataTable(ds.Tables("mitarbeiter")))
            End If
            If (Not (ds.Tables("fehlzeit_mitarbeiter")) Is Nothing) Then
                MyBase.Tables.Add(New fehlzeit_mitarbeiterDataTable(ds.Tables("fehlzeit_mitarbeiter")))
            End If
            If (Not (ds.Tables("urlaub")) Is Nothing) Then
                MyBase.Tables.Add(New urlaubDataTable(ds.Tables("urlaub")))
            End If
            If (Not (ds.Tables("arbeitstag")) Is Nothing) Then
                MyBase.Tables.Add(New arbeitstagDataTable(ds.Tables("arbeitstag")))
            End If
            If (Not (ds.Tables("provision")) Is Nothing) Then
                MyBase.Tables.Add(New provisionDataTable(ds.Tables("provision")))
            End If
            If (Not (ds.Tables("lohn")) Is Nothing) Then
                MyBase.Tables.Add(New lohnDataTable(ds.Tables("lohn")))
            End If
            If (Not (ds.Tables("urlaubsjahr")) Is Nothing) Then
                MyBase.Tables.Add(New urlaubsjahrDataTable(ds.Tables("urlaubsjahr")))
            End If
            If (Not (ds.Tables("monat")) Is Nothing) Then
                MyBase.Tables.Add(New monatDataTable(ds.Tables("monat")))
            End If
            If (Not (ds.Tables("confession_lu")) Is Nothing) Then
                MyBase.Tables.Add(New confession_luDataTable(ds.Tables("confession_lu")))
            End If
            If (Not (ds.Tables("time_recording")) Is Nothing) Then
                MyBase.Tables.Add(New time_recordingDataTable(ds.Tables("time_recording")))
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
        Me.tablemitarbeiter = CType(MyBase.Tables("mitarbeiter"),mitarbeiterDataTable)
        If (initTable = true) Then
            If (Not (Me.tablemitarbeiter) Is Nothing) Then
                Me.tablemitarbeiter.InitVars
            End If
        End If
        Me.tablefehlzeit_mitarbeiter = CType(MyBase.Tables("fehlzeit_mitarbeiter"),fehlzeit_mitarbeiterDataTable)
        If (initTable = true) Then
            If (Not (Me.tablefehlzeit_mitarbeiter) Is Nothing) Then
                Me.tablefehlzeit_mitarbeiter.InitVars
            End If
        End If
        Me.tableurlaub = CType(MyBase.Tables("urlaub"),urlaubDataTable)
        If (initTable = true) Then
            If (Not (Me.tableurlaub) Is Nothing) Then
                Me.tableurlaub.InitVars
            End If
        End If
        Me.tablearbeitstag = CType(MyBase.Tables("arbeitstag"),arbeitstagDataTable)
        If (initTable = true) Then
            If (Not (Me.tablearbeitstag) Is Nothing) Then
                Me.tablearbeitstag.InitVars
            End If
        End If
        Me.tableprovision = CType(MyBase.Tables("provision"),provisionDataTable)
        If (initTable = true) Then
            If (Not (Me.tableprovision) Is Nothing) Then
                Me.tableprovision.InitVars
            End If
        End If
        Me.tablelohn = CType(MyBase.Tables("lohn"),lohnDataTable)
        If (initTable = true) Then
            If (Not (Me.tablelohn) Is Nothing) Then
                Me.tablelohn.InitVars
            End If
        End If
        Me.tableurlaubsjahr = CType(MyBase.Tables("urlaubsjahr"),urlaubsjahrDataTable)
        If (initTable = true) Then
            If (Not (Me.tableurlaubsjahr) Is Nothing) Then
                Me.tableurlaubsjahr.InitVars
            End If
        End If
        Me.tablemonat = CType(MyBase.Tables("monat"),monatDataTable)
        If (initTable = true) Then
            If (Not (Me.tablemonat) Is Nothing) Then
                Me.tablemonat.InitVars
            End If
        End If
        Me.tableconfession_lu = CType(MyBase.Tables("confession_lu"),confession_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tableconfession_lu) Is Nothing) Then
                Me.tableconfession_lu.InitVars
            End If
        End If
        Me.tabletime_recording = CType(MyBase.Tables("time_recording"),time_recordingDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletime_recording) Is Nothing) Then
                Me.tabletime_recording.InitVars
            End If
        End If
        Me.relationmitarbeiter_urlaub = Me.Relations("mitarbeiter_urlaub")
        Me.relationmitarbeiter_arbeitstag = Me.Relations("mitarbeiter_arbeitstag")
        Me.relationmitarbeiter_fehlzeit_mitarbeiter = Me.Relations("mitarbeiter_fehlzeit_mitarbeiter")
        Me.relationmitarbeiter_monat = Me.Relations("mitarbeiter_monat")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "sms_pro_employeeDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/sms_pro_employeeDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablemitarbeiter = New mitarbeiterDataTable()
        MyBase.Tables.Add(Me.tablemitarbeiter)
        Me.tablefehlzeit_mitarbeiter = New fehlzeit_mitarbeiterDataTable()
        MyBase.Tables.Add(Me.tablefehlzeit_mitarbeiter)
        Me.tableurlaub = New urlaubDataTable()
        MyBase.Tables.Add(Me.tableurlaub)
        Me.tablearbeitstag = New arbeitstagDataTable()
        MyBase.Tables.Add(Me.tablearbeitstag)
        Me.tableprovision = New provisionDataTable()
        MyBase.Tables.Add(Me.tableprovision)
        Me.tablelohn = New lohnDataTable()
        MyBase.Tables.Add(Me.tablelohn)
        Me.tableurlaubsjahr = New urlaubsjahrDataTable()
        MyBase.Tables.Add(Me.tableurlaubsjahr)
        Me.tablemonat = New monatDataTable()
        MyBase.Tables.Add(Me.tablemonat)
        Me.tableconfession_lu = New confession_luDataTable()
        MyBase.Tables.Add(Me.tableconfession_lu)
        Me.tabletime_recording = New time_recordingDataTable()
        MyBase.Tables.Add(Me.tabletime_recording)
        Me.relationmitarbeiter_urlaub = New Global.System.Data.DataRelation("mitarbeiter_urlaub", New Global.System.Data.DataColumn() {Me.tablemitarbeiter.idColumn}, New Global.System.Data.DataColumn() {Me.tableurlaub.mitarbeiter_idColumn}, false)
        Me.Relations.Add(Me.relationmitarbeiter_urlaub)
        Me.relationmitarbeiter_arbeitstag = New Global.System.Data.DataRelation("mitarbeiter_arbeitstag", New Global.System.Data.DataColumn() {Me.tablemitarbeiter.idColumn}, New Global.System.Data.DataColumn() {Me.tablearbeitstag.mitarbeiterIdColumn}, false)
        Me.Relations.Add(Me.relationmitarbeiter_arbeitstag)
        Me.relationmitarbeiter_fehlzeit_mitarbeiter = New Global.System.Data.DataRelation("mitarbeiter_fehlzeit_mitarbeiter", New Global.System.Data.DataColumn() {Me.tablemitarbeiter.idColumn}, New Global.System.Data.DataColumn() {Me.tablefehlzeit_mitarbeiter.mitarbeiter_idColumn}, false)
        Me.Relations.Add(Me.relationmitarbeiter_fehlzeit_mitarbeiter)
        Me.relationmitarbeiter_monat = New Global.System.Data.DataRelation("mitarbeiter_monat", New Global.System.Data.DataColumn() {Me.tablemitarbeiter.idColumn}, New Global.System.Data.DataColumn() {Me.tablemonat.mitarbeiter_idColumn}, false)
        Me.Relations.Add(Me.relationmitarbeiter_monat)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializemitarbeiter() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializefehlzeit_mitarbeiter() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeurlaub() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializearbeitstag() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeprovision() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializelohn() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeurlaubsjahr() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializemonat() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeconfession_lu() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializetime_recording() As Boolean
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
        Dim ds As sms_pro_employeeDataSet = New sms_pro_employeeDataSet()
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
