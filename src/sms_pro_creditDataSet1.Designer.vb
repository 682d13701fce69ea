'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("sms_pro_creditDataSet1"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class sms_pro_creditDataSet1
    Inherits Global.System.Data.DataSet
    
    Private tableausgabe As ausgabeDataTable
    
    Private tableausgabe_position As ausgabe_positionDataTable
    
    Private tabledailyPositions As dailyPositionsDataTable
    
    Private tablecloseCashAccount As closeCashAccountDataTable
    
    Private tablevat_expense As vat_expenseDataTable
    
    Private tablekassenbon As kassenbonDataTable
    
    Private tableposition As positionDataTable
    
    Private tablepositionSums As positionSumsDataTable
    
    Private tableskr As skrDataTable
    
    Private tableCostElementDefinitions As CostElementDefinitionsDataTable
    
    Private relationausgabe_position_ausgabe As Global.System.Data.DataRelation
    
    Private relationcloseCashAccount_dailyPositions As Global.System.Data.DataRelation
    
    Private relationcloseCashAccount_ausgabe As Global.System.Data.DataRelation
    
    Private relationCostElementDefinitions_skr As Global.System.Data.DataRelation
    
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
            If (Not (ds.Tables("ausgabe")) Is Nothing) Then
                MyBase.Tables.Add(New ausgabeDataTable(ds.Tables("ausgabe")))
            End If
            If (Not (ds.Tables("ausgabe_position")) Is Nothing) Then
                MyBase.Tables.Add(New ausgabe_positionDataTable(ds.Tables("ausgabe_position")))
            End If
            If (Not (ds.Tables("dailyPositions")) Is Nothing) Then
                MyBase.Tables.Add(New dailyPositionsDataTable(ds.Tables("dailyPositions")))
            End If
            If (Not (ds.Tables("closeCashAccount")) Is Nothing) Then
                MyBase.Tables.Add(New closeCashAccountDataTable(ds.Tables("closeCashAccount")))
            End If
            If (Not (ds.Tables("vat_expense")) Is Nothing) Then
                MyBase.Tables.Add(New vat_expenseDataTable(ds.Tables("vat_expense")))
            End If
            If (Not (ds.Tables("kassenbon")) Is Nothing) Then
                MyBase.Tables.Add(New kassenbonDataTable(ds.Tables("kassenbon")))
            End If
            If (Not (ds.Tables("position")) Is Nothing) Then
                MyBase.Tables.Add(New positionDataTable(ds.Tables("position")))
            End If
            If (Not (ds.Tables("positionSums")) Is Nothing) Then
                MyBase.Tables.Add(New positionSumsDataTable(ds.Tables("positionSums")))
            End If
            If (Not (ds.Tables("skr")) Is Nothing) Then
                MyBase.Tables.Add(New skrDataTable(ds.Tables("skr")))
            End If
            If (Not (ds.Tables("CostElementDefinitions")) Is Nothing) Then
                MyBase.Tables.Add(New CostElementDefinitionsDataTable(ds.Tables("CostElementDefinitions")))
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
    Public ReadOnly Property ausgabe() As ausgabeDataTable
        Get
            Return Me.tableausgabe
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ausgabe_position() As ausgabe_positionDataTable
        Get
            Return Me.tableausgabe_position
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dailyPositions() As dailyPositionsDataTable
        Get
            Return Me.tabledailyPositions
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property closeCashAccount() As closeCashAccountDataTable
        Get
            Return Me.tablecloseCashAccount
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property vat_expense() As vat_expenseDataTable
        Get
            Return Me.tablevat_expense
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property kassenbon() As kassenbonDataTable
        Get
            Return Me.tablekassenbon
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property position() As positionDataTable
        Get
            Return Me.tableposition
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property positionSums() As positionSumsDataTable
        Get
            Return Me.tablepositionSums
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property skr() As skrDataTable
        Get
            Return Me.tableskr
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CostElementDefinitions() As CostElementDefinitionsDataTable
        Get
            Return Me.tableCostElementDefinitions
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
        Dim cln As sms_pro_creditDataSet1 = CType(MyBase.Clone,sms_pro_creditDataSet1)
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
            If (Not (ds.Tables("ausgabe")) Is Nothing) Then
                MyBase.Tables.Add(New ausgabeDataTable(ds.Tables("ausgabe")))
            End If
            If (Not (ds.Tables("ausgabe_position")) Is Nothing) Then
                MyBase.Tables.Add(New ausgabe_positionDataTable(ds.Tables("ausgabe_position")))
            End If
            If (Not (ds.Tables("dailyPositions")) Is Nothing) Then
                MyBase.Tables.Add(New dailyPositionsDataTable(ds.Tables("dailyPositions")))
            End If
            If (Not (ds.Tables("closeCashAccount")) Is Nothing) Then
                MyBase.Tables.Add(New closeCashAccountDataTable(ds.Tables("closeCashAccount")))
            End If
            If (Not (ds.Tables("vat_expense")) Is Nothing) Then
                MyBase.Tables.Add(New vat_expenseDataTable(ds.Tables("vat_expense")))
            End If
            If (Not (ds.Tables("kassenbon")) Is Nothing) Then
                MyBase.Tables.Add(New kassenbonDataTable(ds.Tables("kassenbon")))
            End If
            If (Not (ds.Tables("position")) Is Nothing) Then
                MyBase.Tables.Add(New positionDataTable(ds.Tables("position")))
            End If
            If (Not (ds.Tables("positionSums")) Is Nothing) Then
                MyBase.Tables.Add(New positionSumsDataTable(ds.Tables("positionSums")))
            End If
            If (Not (ds.Tables("skr")) Is Nothing) Then
                MyBase.Tables.Add(New skrDataTable(ds.Tables("skr")))
            End If
            If (Not (ds.Tables("CostElementDefinitions")) Is Nothing) Then
                MyBase.Tables.Add(New CostElementDefinitionsDataTable(ds.Tables("CostElementDefinitions")))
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
        Me.tableausgabe = CType(MyBase.Tables("ausgabe"),ausgabeDataTable)
        If (initTable = true) Then
            If (Not (Me.tableausgabe) Is Nothing) Then
                Me.tableausgabe.InitVars
            End If
        End If
        Me.tableausgabe_position = CType(MyBase.Tables("ausgabe_position"),ausgabe_positionDataTable)
        If (initTable = true) Then
            If (Not (Me.tableausgabe_position) Is Nothing) Then
                Me.tableausgabe_position.InitVars
            End If
        End If
        Me.tabledailyPositions = CType(MyBase.Tables("dailyPositions"),dailyPositionsDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledailyPositions) Is Nothing) Then
                Me.tabledailyPositions.InitVars
            End If
        End If
        Me.tablecloseCashAccount = CType(MyBase.Tables("closeCashAccount"),closeCashAccountDataTable)
        If (initTable = true) Then
            If (Not (Me.tablecloseCashAccount) Is Nothing) Then
                Me.tablecloseCashAccount.InitVars
            End If
        End If
        Me.tablevat_expense = CType(MyBase.Tables("vat_expense"),vat_expenseDataTable)
        If (initTable = true) Then
            If (Not (Me.tablevat_expense) Is Nothing) Then
                Me.tablevat_expense.InitVars
            End If
        End If
        Me.tablekassenbon = CType(MyBase.Tables("kassenbon"),kassenbonDataTable)
        If (initTable = true) Then
            If (Not (Me.tablekassenbon) Is Nothing) Then
                Me.tablekassenbon.InitVars
            End If
        End If
        Me.tableposition = CType(MyBase.Tables("position"),positionDataTable)
        If (initTable = true) Then
            If (Not (Me.tableposition) Is Nothing) Then
                Me.tableposition.InitVars
            End If
        End If
        Me.tablepositionSums = CType(MyBase.Tables("positionSums"),positionSumsDataTable)
        If (initTable = true) Then
            If (Not (Me.tablepositionSums) Is Nothing) Then
                Me.tablepositionSums.InitVars
            End If
        End If
        Me.tableskr = CType(MyBase.Tables("skr"),skrDataTable)
        If (initTable = true) Then
            If (Not (Me.tableskr) Is Nothing) Then
                Me.tableskr.InitVars
            End If
        End If
        Me.tableCostElementDefinitions = CType(MyBase.Tables("CostElementDefinitions"),CostElementDefinitionsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCostElementDefinitions) Is Nothing) Then
                Me.tableCostElementDefinitions.InitVars
            End If
        End If
        Me.relationausgabe_position_ausgabe = Me.Relations("ausgabe_position_ausgabe")
        Me.relationcloseCashAccount_dailyPositions = Me.Relations("closeCashAccount_dailyPositions")
        Me.relationcloseCashAccount_ausgabe = Me.Relations("closeCashAccount_ausgabe")
        Me.relationCostElementDefinitions_skr = Me.Relations("CostElementDefinitions_skr")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "sms_pro_creditDataSet1"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/sms_pro_creditDataSet1.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableausgabe = New ausgabeDataTable()
        MyBase.Tables.Add(Me.tableausgabe)
        Me.tableausgabe_position = New ausgabe_positionDataTable()
        MyBase.Tables.Add(Me.tableausgabe_position)
        Me.tabledailyPositions = New dailyPositionsDataTable()
        MyBase.Tables.Add(Me.tabledailyPositions)
        Me.tablecloseCashAccount = New closeCashAccountDataTable()
        MyBase.Tables.Add(Me.tablecloseCashAccount)
        Me.tablevat_expense = New vat_expenseDataTable()
        MyBase.Tables.Add(Me.tablevat_expense)
        Me.tablekassenbon = New kassenbonDataTable()
        MyBase.Tables.Add(Me.tablekassenbon)
        Me.tableposition = New positionDataTable()
        MyBase.Tables.Add(Me.tableposition)
        Me.tablepositionSums = New positionSumsDataTable()
        MyBase.Tables.Add(Me.tablepositionSums)
        Me.tableskr = New skrDataTable()
        MyBase.Tables.Add(Me.tableskr)
        Me.tableCostElementDefinitions = New CostElementDefinitionsDataTable()
        MyBase.Tables.Add(Me.tableCostElementDefinitions)
        Me.relationausgabe_position_ausgabe = New Global.System.Data.DataRelation("ausgabe_position_ausgabe", New Global.System.Data.DataColumn() {Me.tableausgabe.idColumn}, New Global.System.Data.DataColumn() {Me.tableausgabe_position.ausgabe_idColumn}, false)
        Me.Relations.Add(Me.relationausgabe_position_ausgabe)
        Me.relationcloseCashAccount_dailyPositions = New Global.System.Data.DataRelation("closeCashAccount_dailyPositions", New Global.System.Data.DataColumn() {Me.tablecloseCashAccount.kassen_idColumn, Me.tablecloseCashAccount.datumColumn}, New Global.System.Data.DataColumn() {Me.tabledailyPositions.kassen_idColumn, Me.tabledailyPositions.datumColumn}, false)
        Me.Relations.Add(Me.relationcloseCashAccount_dailyPositions)
        Me.relationcloseCashAccount_ausgabe = New Global.System.Data.DataRelation("closeCashAccount_ausgabe", New Global.System.Data.DataColumn() {Me.tablecloseCashAccount.datumColumn, Me.tablecloseCashAccount.kassen_idColumn}, New Global.System.Data.DataColumn() {Me.tableausgabe.datumColumn, Me.tableausgabe.kassen_idColumn}, false)
        Me.Relations.Add(Me.relationcloseCashAccount_ausgabe)
        Me.relationCostElementDefinitions_skr = New Global.System.Data.DataRelation("CostElementDefinitions_skr", New Global.System.Data.DataColumn() {Me.tableCostElementDefinitions.idColumn}, New Global.System.Data.DataColumn() {Me.tableskr.funktionColumn}, false)
        Me.Relations.Add(Me.relationCostElementDefinitions_skr)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeausgabe() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeausgabe_position() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializedailyPositions() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializecloseCashAccount() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializevat_expense() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializekassenbon() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeposition() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializepositionSums() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeskr() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeCostElementDefinitions() As Boolean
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
        Dim ds As sms_pro_creditDataSet1 = New sms_pro_creditDataSet1()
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
    
    '''<summary>
    '''Der Table für die Ausgaben.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ausgabeDataTable
        Inherits Global.System.Data.TypedTableBase(Of ausgabeRow)
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columnbelegnummer As Global.System.Data.DataColumn
        
        Private columndatum As Global.System.Data.DataColumn
        
        Private columnbeschreibung As Global.System.Data.DataColumn
        
        Private columnsumme As Global.System.Data.DataColumn
        
        Private columnmwst1 As Global.System.Data.DataColumn
        
        Private columnmwst2 As Global.System.Data.DataColumn
        
        Private columnkassen_id As Global.System.Data.DataColumn
        
        Private columnbelegdatum As Global.System.Data.DataColumn
        
        Private columnstorno As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ausgabe"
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
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ausgabeRowChanging As ausgabeRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ausgabeRowChanged As ausgabeRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ausgabeRowDeleting As ausgabeRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ausgabeRowDeleted As ausgabeRowChangeEventHandler
        
    End Class
    
End Class
