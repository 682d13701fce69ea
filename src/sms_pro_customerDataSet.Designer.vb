Option Strict Off
Option Explicit On

Partial Public Class sms_pro_customerDataSet
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXml(reader)
            If (Not (ds.Tables("kontakte")) Is Nothing) Then
                Me.Tables.Add(New kontakteDataTable(ds.Tables("kontakte")))
            End If
            If (Not (ds.Tables("kunde")) Is Nothing) Then
                Me.Tables.Add(New kundeDataTable(ds.Tables("kunde")))
            End If
            If (Not (ds.Tables("kundenfotos")) Is Nothing) Then
                Me.Tables.Add(New kundenfotosDataTable(ds.Tables("kundenfotos")))
            End If
            If (Not (ds.Tables("neukunden_fragebogen")) Is Nothing) Then
                Me.Tables.Add(New neukunden_fragebogenDataTable(ds.Tables("neukunden_fragebogen")))
            End If
            If (Not (ds.Tables("behandlung_artikel")) Is Nothing) Then
                Me.Tables.Add(New behandlung_artikelDataTable(ds.Tables("behandlung_artikel")))
            End If
            If (Not (ds.Tables("behandlung")) Is Nothing) Then
                Me.Tables.Add(New behandlungDataTable(ds.Tables("behandlung")))
            End If
            If (Not (ds.Tables("rezeptur_farbe")) Is Nothing) Then
                Me.Tables.Add(New rezeptur_farbeDataTable(ds.Tables("rezeptur_farbe")))
            End If
            If (Not (ds.Tables("rezeptur_welle")) Is Nothing) Then
                Me.Tables.Add(New rezeptur_welleDataTable(ds.Tables("rezeptur_welle")))
            End If
            If (Not (ds.Tables("collection_farbton")) Is Nothing) Then
                Me.Tables.Add(New collection_farbtonDataTable(ds.Tables("collection_farbton")))
            End If
            If (Not (ds.Tables("rezeptur_teilfarben")) Is Nothing) Then
                Me.Tables.Add(New rezeptur_teilfarbenDataTable(ds.Tables("rezeptur_teilfarben")))
            End If
            If (Not (ds.Tables("farbtechnik_lu")) Is Nothing) Then
                Me.Tables.Add(New farbtechnik_luDataTable(ds.Tables("farbtechnik_lu")))
            End If
            If (Not (ds.Tables("welle_produkt_lu")) Is Nothing) Then
                Me.Tables.Add(New welle_produkt_luDataTable(ds.Tables("welle_produkt_lu")))
            End If
            If (Not (ds.Tables("welle_wickler_lu")) Is Nothing) Then
                Me.Tables.Add(New welle_wickler_luDataTable(ds.Tables("welle_wickler_lu")))
            End If
            If (Not (ds.Tables("welltechnik_lu")) Is Nothing) Then
                Me.Tables.Add(New welltechnik_luDataTable(ds.Tables("welltechnik_lu")))
            End If
            If (Not (ds.Tables("collection_farbtongruppe_lu")) Is Nothing) Then
                Me.Tables.Add(New collection_farbtongruppe_luDataTable(ds.Tables("collection_farbtongruppe_lu")))
            End If
            If (Not (ds.Tables("version")) Is Nothing) Then
                Me.Tables.Add(New versionDataTable(ds.Tables("version")))
            End If
            If (Not (ds.Tables("filter")) Is Nothing) Then
                Me.Tables.Add(New filterDataTable(ds.Tables("filter")))
            End If
            If (Not (ds.Tables("filter_details")) Is Nothing) Then
                Me.Tables.Add(New filter_detailsDataTable(ds.Tables("filter_details")))
            End If
            If (Not (ds.Tables("farbtyp_lu")) Is Nothing) Then
                Me.Tables.Add(New farbtyp_luDataTable(ds.Tables("farbtyp_lu")))
            End If
            If (Not (ds.Tables("kosmetik_beh_region_lu")) Is Nothing) Then
                Me.Tables.Add(New kosmetik_beh_region_luDataTable(ds.Tables("kosmetik_beh_region_lu")))
            End If
            If (Not (ds.Tables("kosmetiktechnik_lu")) Is Nothing) Then
                Me.Tables.Add(New kosmetiktechnik_luDataTable(ds.Tables("kosmetiktechnik_lu")))
            End If
            If (Not (ds.Tables("kosmetiktyp_lu")) Is Nothing) Then
                Me.Tables.Add(New kosmetiktyp_luDataTable(ds.Tables("kosmetiktyp_lu")))
            End If
            If (Not (ds.Tables("kosmetik_behandlung")) Is Nothing) Then
                Me.Tables.Add(New kosmetik_behandlungDataTable(ds.Tables("kosmetik_behandlung")))
            End If
            If (Not (ds.Tables("kosmetik_teilbehandlung")) Is Nothing) Then
                Me.Tables.Add(New kosmetik_teilbehandlungDataTable(ds.Tables("kosmetik_teilbehandlung")))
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
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
        Me.tablekontakte = CType(Me.Tables("kontakte"),kontakteDataTable)
        If (initTable = true) Then
            If (Not (Me.tablekontakte) Is Nothing) Then
                Me.tablekontakte.InitVars
            End If
        End If
        Me.tablekunde = CType(Me.Tables("kunde"),kundeDataTable)
        If (initTable = true) Then
            If (Not (Me.tablekunde) Is Nothing) Then
                Me.tablekunde.InitVars
            End If
        End If
        Me.tablekundenfotos = CType(Me.Tables("kundenfotos"),kundenfotosDataTable)
        If (initTable = true) Then
            If (Not (Me.tablekundenfotos) Is Nothing) Then
                Me.tablekundenfotos.InitVars
            End If
        End If
        Me.tableneukunden_fragebogen = CType(Me.Tables("neukunden_fragebogen"),neukunden_fragebogenDataTable)
        If (initTable = true) Then
            If (Not (Me.tableneukunden_fragebogen) Is Nothing) Then
                Me.tableneukunden_fragebogen.InitVars
            End If
        End If
        Me.tablebehandlung_artikel = CType(Me.Tables("behandlung_artikel"),behandlung_artikelDataTable)
        If (initTable = true) Then
            If (Not (Me.tablebehandlung_artikel) Is Nothing) Then
                Me.tablebehandlung_artikel.InitVars
            End If
        End If
        Me.tablebehandlung = CType(Me.Tables("behandlung"),behandlungDataTable)
        If (initTable = true) Then
            If (Not (Me.tablebehandlung) Is Nothing) Then
                Me.tablebehandlung.InitVars
            End If
        End If
        Me.tablerezeptur_farbe = CType(Me.Tables("rezeptur_farbe"),rezeptur_farbeDataTable)
        If (initTable = true) Then
            If (Not (Me.tablerezeptur_farbe) Is Nothing) Then
                Me.tablerezeptur_farbe.InitVars
            End If
        End If
        Me.tablerezeptur_welle = CType(Me.Tables("rezeptur_welle"),rezeptur_welleDataTable)
        If (initTable = true) Then
            If (Not (Me.tablerezeptur_welle) Is Nothing) Then
                Me.tablerezeptur_welle.InitVars
            End If
        End If
        Me.tablecollection_farbton = CType(Me.Tables("collection_farbton"),collection_farbtonDataTable)
        If (initTable = true) Then
            If (Not (Me.tablecollection_farbton) Is Nothing) Then
                Me.tablecollection_farbton.InitVars
            End If
        End If
        Me.tablerezeptur_teilfarben = CType(Me.Tables("rezeptur_teilfarben"),rezeptur_teilfarbenDataTable)
        If (initTable = true) Then
            If (Not (Me.tablerezeptur_teilfarben) Is Nothing) Then
                Me.tablerezeptur_teilfarben.InitVars
            End If
        End If
        Me.tablefarbtechnik_lu = CType(Me.Tables("farbtechnik_lu"),farbtechnik_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tablefarbtechnik_lu) Is Nothing) Then
                Me.tablefarbtechnik_lu.InitVars
            End If
        End If
        Me.tablewelle_produkt_lu = CType(Me.Tables("welle_produkt_lu"),welle_produkt_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tablewelle_produkt_lu) Is Nothing) Then
                Me.tablewelle_produkt_lu.InitVars
            End If
        End If
        Me.tablewelle_wickler_lu = CType(Me.Tables("welle_wickler_lu"),welle_wickler_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tablewelle_wickler_lu) Is Nothing) Then
                Me.tablewelle_wickler_lu.InitVars
            End If
        End If
        Me.tablewelltechnik_lu = CType(Me.Tables("welltechnik_lu"),welltechnik_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tablewelltechnik_lu) Is Nothing) Then
                Me.tablewelltechnik_lu.InitVars
            End If
        End If
        Me.tablecollection_farbtongruppe_lu = CType(Me.Tables("collection_farbtongruppe_lu"),collection_farbtongruppe_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tablecollection_farbtongruppe_lu) Is Nothing) Then
                Me.tablecollection_farbtongruppe_lu.InitVars
            End If
        End If
        Me.tableversion = CType(Me.Tables("version"),versionDataTable)
        If (initTable = true) Then
            If (Not (Me.tableversion) Is Nothing) Then
                Me.tableversion.InitVars
            End If
        End If
        Me.tablefilter = CType(Me.Tables("filter"),filterDataTable)
        If (initTable = true) Then
            If (Not (Me.tablefilter) Is Nothing) Then
                Me.tablefilter.InitVars
            End If
        End If
        Me.tablefilter_details = CType(Me.Tables("filter_details"),filter_detailsDataTable)
        If (initTable = true) Then
            If (Not (Me.tablefilter_details) Is Nothing) Then
                Me.tablefilter_details.InitVars
            End If
        End If
        Me.tablefarbtyp_lu = CType(Me.Tables("farbtyp_lu"),farbtyp_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tablefarbtyp_lu) Is Nothing) Then
                Me.tablefarbtyp_lu.InitVars
            End If
        End If
        Me.tablekosmetik_beh_region_lu = CType(Me.Tables("kosmetik_beh_region_lu"),kosmetik_beh_region_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tablekosmetik_beh_region_lu) Is Nothing) Then
                Me.tablekosmetik_beh_region_lu.InitVars
            End If
        End If
        Me.tablekosmetiktechnik_lu = CType(Me.Tables("kosmetiktechnik_lu"),kosmetiktechnik_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tablekosmetiktechnik_lu) Is Nothing) Then
                Me.tablekosmetiktechnik_lu.InitVars
            End If
        End If
        Me.tablekosmetiktyp_lu = CType(Me.Tables("kosmetiktyp_lu"),kosmetiktyp_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tablekosmetiktyp_lu) Is Nothing) Then
                Me.tablekosmetiktyp_lu.InitVars
            End If
        End If
        Me.tablekosmetik_behandlung = CType(Me.Tables("kosmetik_behandlung"),kosmetik_behandlungDataTable)
        If (initTable = true) Then
            If (Not (Me.tablekosmetik_behandlung) Is Nothing) Then
                Me.tablekosmetik_behandlung.InitVars
            End If
        End If
        Me.tablekosmetik_teilbehandlung = CType(Me.Tables("kosmetik_teilbehandlung"),kosmetik_teilbehandlungDataTable)
        If (initTable = true) Then
            If (Not (Me.tablekosmetik_teilbehandlung) Is Nothing) Then
                Me.tablekosmetik_teilbehandlung.InitVars
            End If
        End If
        Me.relationkunde_behandlung = Me.Relations("kunde_behandlung")
        Me.relationrezeptur_farbe_rezeptur_teilfarben = Me.Relations("rezeptur_farbe_rezeptur_teilfarben")
        Me.relationkunde_rezeptur_farbe = Me.Relations("kunde_rezeptur_farbe")
        Me.relationkunde_rezeptur_welle = Me.Relations("kunde_rezeptur_welle")
        Me.relationcollection_farbton_collection_farbtongruppe_lu = Me.Relations("collection_farbton_collection_farbtongruppe_lu")
        Me.relationkosmetik_teilbehandlung_kosmetik_behandlung = Me.Relations("kosmetik_teilbehandlung_kosmetik_behandlung")
        Me.relationkosmetik_teilbehandlung_kosmetik_beh_region_lu = Me.Relations("kosmetik_teilbehandlung_kosmetik_beh_region_lu")
        Me.relationkosmetik_teilbehandlung_kosmetiktechnik_lu = Me.Relations("kosmetik_teilbehandlung_kosmetiktechnik_lu")
        Me.relationkosmetik_teilbehandlung_kosmetiktyp_lu = Me.Relations("kosmetik_teilbehandlung_kosmetiktyp_lu")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "sms_pro_customerDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/sms_pro_customerDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablekontakte = New kontakteDataTable
        Me.Tables.Add(Me.tablekontakte)
        Me.tablekunde = New kundeDataTable
        Me.Tables.Add(Me.tablekunde)
        Me.tablekundenfotos = New kundenfotosDataTable
        Me.Tables.Add(Me.tablekundenfotos)
        Me.tableneukunden_fragebogen = New neukunden_fragebogenDataTable
        Me.Tables.Add(Me.tableneukunden_fragebogen)
        Me.tablebehandlung_artikel = New behandlung_artikelDataTable
        Me.Tables.Add(Me.tablebehandlung_artikel)
        Me.tablebehandlung = New behandlungDataTable
        Me.Tables.Add(Me.tablebehandlung)
        Me.tablerezeptur_farbe = New rezeptur_farbeDataTable
        Me.Tables.Add(Me.tablerezeptur_farbe)
        Me.tablerezeptur_welle = New rezeptur_welleDataTable
        Me.Tables.Add(Me.tablerezeptur_welle)
        Me.tablecollection_farbton = New collection_farbtonDataTable
        Me.Tables.Add(Me.tablecollection_farbton)
        Me.tablerezeptur_teilfarben = New rezeptur_teilfarbenDataTable
        Me.Tables.Add(Me.tablerezeptur_teilfarben)
        Me.tablefarbtechnik_lu = New farbtechnik_luDataTable
        Me.Tables.Add(Me.tablefarbtechnik_lu)
        Me.tablewelle_produkt_lu = New welle_produkt_luDataTable
        Me.Tables.Add(Me.tablewelle_produkt_lu)
        Me.tablewelle_wickler_lu = New welle_wickler_luDataTable
        Me.Tables.Add(Me.tablewelle_wickler_lu)
        Me.tablewelltechnik_lu = New welltechnik_luDataTable
        Me.Tables.Add(Me.tablewelltechnik_lu)
        Me.tablecollection_farbtongruppe_lu = New collection_farbtongruppe_luDataTable
        Me.Tables.Add(Me.tablecollection_farbtongruppe_lu)
        Me.tableversion = New versionDataTable
        Me.Tables.Add(Me.tableversion)
        Me.tablefilter = New filterDataTable
        Me.Tables.Add(Me.tablefilter)
        Me.tablefilter_details = New filter_detailsDataTable
        Me.Tables.Add(Me.tablefilter_details)
        Me.tablefarbtyp_lu = New farbtyp_luDataTable
        Me.Tables.Add(Me.tablefarbtyp_lu)
        Me.tablekosmetik_beh_region_lu = New kosmetik_beh_region_luDataTable
        Me.Tables.Add(Me.tablekosmetik_beh_region_lu)
        Me.tablekosmetiktechnik_lu = New kosmetiktechnik_luDataTable
        Me.Tables.Add(Me.tablekosmetiktechnik_lu)
        Me.tablekosmetiktyp_lu = New kosmetiktyp_luDataTable
        Me.Tables.Add(Me.tablekosmetiktyp_lu)
        Me.tablekosmetik_behandlung = New kosmetik_behandlungDataTable
        Me.Tables.Add(Me.tablekosmetik_behandlung)
        Me.tablekosmetik_teilbehandlung = New kosmetik_teilbehandlungDataTable
        Me.Tables.Add(Me.tablekosmetik_teilbehandlung)
        Me.relationkunde_behandlung = New Global.System.Data.DataRelation("kunde_behandlung", New Global.System.Data.DataColumn() {Me.tablekunde.idColumn}, New Global.System.Data.DataColumn() {Me.tablebehandlung.kunden_idColumn}, false)
        Me.Relations.Add(Me.relationkunde_behandlung)
        Me.relationrezeptur_farbe_rezeptur_teilfarben = New Global.System.Data.DataRelation("rezeptur_farbe_rezeptur_teilfarben", New Global.System.Data.DataColumn() {Me.tablerezeptur_farbe.idColumn}, New Global.System.Data.DataColumn() {Me.tablerezeptur_teilfarben.rezeptur_idColumn}, false)
        Me.Relations.Add(Me.relationrezeptur_farbe_rezeptur_teilfarben)
        Me.relationkunde_rezeptur_farbe = New Global.System.Data.DataRelation("kunde_rezeptur_farbe", New Global.System.Data.DataColumn() {Me.tablekunde.idColumn}, New Global.System.Data.DataColumn() {Me.tablerezeptur_farbe.kunden_idColumn}, false)
        Me.Relations.Add(Me.relationkunde_rezeptur_farbe)
        Me.relationkunde_rezeptur_welle = New Global.System.Data.DataRelation("kunde_rezeptur_welle", New Global.System.Data.DataColumn() {Me.tablekunde.idColumn}, New Global.System.Data.DataColumn() {Me.tablerezeptur_welle.kunden_idColumn}, false)
        Me.Relations.Add(Me.relationkunde_rezeptur_welle)
        Me.relationcollection_farbton_collection_farbtongruppe_lu = New Global.System.Data.DataRelation("collection_farbton_collection_farbtongruppe_lu", New Global.System.Data.DataColumn() {Me.tablecollection_farbton.farbtongruppeColumn}, New Global.System.Data.DataColumn() {Me.tablecollection_farbtongruppe_lu.idColumn}, false)
        Me.Relations.Add(Me.relationcollection_farbton_collection_farbtongruppe_lu)
        Me.relationkosmetik_teilbehandlung_kosmetik_behandlung = New Global.System.Data.DataRelation("kosmetik_teilbehandlung_kosmetik_behandlung", New Global.System.Data.DataColumn() {Me.tablekosmetik_teilbehandlung.kosmetik_behandlung_idColumn}, New Global.System.Data.DataColumn() {Me.tablekosmetik_behandlung.idColumn}, false)
        Me.Relations.Add(Me.relationkosmetik_teilbehandlung_kosmetik_behandlung)
        Me.relationkosmetik_teilbehandlung_kosmetik_beh_region_lu = New Global.System.Data.DataRelation("kosmetik_teilbehandlung_kosmetik_beh_region_lu", New Global.System.Data.DataColumn() {Me.tablekosmetik_teilbehandlung.region_idColumn}, New Global.System.Data.DataColumn() {Me.tablekosmetik_beh_region_lu.idColumn}, false)
        Me.Relations.Add(Me.relationkosmetik_teilbehandlung_kosmetik_beh_region_lu)
        Me.relationkosmetik_teilbehandlung_kosmetiktechnik_lu = New Global.System.Data.DataRelation("kosmetik_teilbehandlung_kosmetiktechnik_lu", New Global.System.Data.DataColumn() {Me.tablekosmetik_teilbehandlung.technik_idColumn}, New Global.System.Data.DataColumn() {Me.tablekosmetiktechnik_lu.idColumn}, false)
        Me.Relations.Add(Me.relationkosmetik_teilbehandlung_kosmetiktechnik_lu)
        Me.relationkosmetik_teilbehandlung_kosmetiktyp_lu = New Global.System.Data.DataRelation("kosmetik_teilbehandlung_kosmetiktyp_lu", New Global.System.Data.DataColumn() {Me.tablekosmetik_teilbehandlung.typ_idColumn}, New Global.System.Data.DataColumn() {Me.tablekosmetiktyp_lu.idColumn}, false)
        Me.Relations.Add(Me.relationkosmetik_teilbehandlung_kosmetiktyp_lu)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializekontakte() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializekunde() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializekundenfotos() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeneukunden_fragebogen() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializebehandlung_artikel() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializebehandlung() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializerezeptur_farbe() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializerezeptur_welle() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializecollection_farbton() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializerezeptur_teilfarben() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializefarbtechnik_lu() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializewelle_produkt_lu() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializewelle_wickler_lu() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializewelltechnik_lu() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializecollection_farbtongruppe_lu() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeversion() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializefilter() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializefilter_details() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializefarbtyp_lu() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializekosmetik_beh_region_lu() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializekosmetiktechnik_lu() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializekosmetiktyp_lu() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializekosmetik_behandlung() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializekosmetik_teilbehandlung() As Boolean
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
        Dim ds As sms_pro_customerDataSet = New sms_pro_customerDataSet
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
