Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("sms_pro_systemDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class sms_pro_systemDataSet
    Inherits Global.System.Data.DataSet
    
    Private tablebarcode_hilfe_country As barcode_hilfe_countryDataTable
    
    Private tablebondruck_lu As bondruck_luDataTable
    
    Private tablebonus_system_lu As bonus_system_luDataTable
    
    Private tablebonus_typ_lu As bonus_typ_luDataTable
    
    Private tablebundesland_lu As bundesland_luDataTable
    
    Private tableconfession_lu As confession_luDataTable
    
    Private tablecustomer_filter_lu As customer_filter_luDataTable
    
    Private tableevenodd_lu As evenodd_luDataTable
    
    Private tablefamilienstand_lu As familienstand_luDataTable
    
    Private tablefarbtechnik_lu As farbtechnik_luDataTable
    
    Private tablefarbtyp_lu As farbtyp_luDataTable
    
    Private tablefehlzeitgrund_lu As fehlzeitgrund_luDataTable
    
    Private tableformatstring_lu As formatstring_luDataTable
    
    Private tablegehaltsmodell_lu As gehaltsmodell_luDataTable
    
    Private tablegeschlecht_lu As geschlecht_luDataTable
    
    Private tablehaarlaenge_lu As haarlaenge_luDataTable
    
    Private tablejaneinleicht_lu As janeinleicht_luDataTable
    
    Private tablekontaktart_lu As kontaktart_luDataTable
    
    Private tablekundentyp_lu As kundentyp_luDataTable
    
    Private tablelabels As labelsDataTable
    
    Private tableladengeschaeft As ladengeschaeftDataTable
    
    Private tableland_lu As land_luDataTable
    
    Private tablemitarbeiterstatus_lu As mitarbeiterstatus_luDataTable
    
    Private tablemwst_satz As mwst_satzDataTable
    
    Private tablepers_discount_lu As pers_discount_luDataTable
    
    Private tableposition_lu As position_luDataTable
    
    Private tablepremiumsystemstandard_typ_lu As premiumsystemstandard_typ_luDataTable
    
    Private tableprio_lu As prio_luDataTable
    
    Private tableprovisionsart_lu As provisionsart_luDataTable
    
    Private tableprovisionsmodell_lu As provisionsmodell_luDataTable
    
    Private tableservice_task_perform_lu As service_task_perform_luDataTable
    
    Private tableservice_task_typ As service_task_typDataTable
    
    Private tableservice_tasks_lu As service_tasks_luDataTable
    
    Private tableskr As skrDataTable
    
    Private tableskr_auswahl As skr_auswahlDataTable
    
    Private tableskr_kontengruppe As skr_kontengruppeDataTable
    
    Private tableskr_kontenklasse As skr_kontenklasseDataTable
    
    Private tableskr_kontentyp As skr_kontentypDataTable
    
    Private tablestilliste_lu As stilliste_luDataTable
    
    Private tablesystemeinstellungen As systemeinstellungenDataTable
    
    Private tablewelle_typ_lu As welle_typ_luDataTable
    
    Private tablewochentag_lu As wochentag_luDataTable
    
    Private tablezielgruppe_lu As zielgruppe_luDataTable
    
    Private tableprämientyp_typ_lu As prämientyp_typ_luDataTable
    
    Private tablecoupontyp_lu As coupontyp_luDataTable
    
    Private tablebool_lu As bool_luDataTable
    
    Private tableservice_typ_lu As service_typ_luDataTable
    
    Private tablefeiertag_land_lu As feiertag_land_luDataTable
    
    Private tablefeiertag_lu As feiertag_luDataTable
    
    Private tableskr_accountframe_lu As skr_accountframe_luDataTable
    
    Private tableskr_function_lu As skr_function_luDataTable
    
    Private tableworktime_kind_lu As worktime_kind_luDataTable
    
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
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)) With {.DtdProcessing = Global.System.Xml.DtdProcessing.Prohibit})
            If (Not (ds.Tables("barcode_hilfe_country")) Is Nothing) Then
                MyBase.Tables.Add(New barcode_hilfe_countryDataTable(ds.Tables("barcode_hilfe_country")))
            End If
            If (Not (ds.Tables("bondruck_lu")) Is Nothing) Then
                MyBase.Tables.Add(New bondruck_luDataTable(ds.Tables("bondruck_lu")))
            End If
            If (Not (ds.Tables("bonus_system_lu")) Is Nothing) Then
                MyBase.Tables.Add(New bonus_system_luDataTable(ds.Tables("bonus_system_lu")))
            End If
            If (Not (ds.Tables("bonus_typ_lu")) Is Nothing) Then
                MyBase.Tables.Add(New bonus_typ_luDataTable(ds.Tables("bonus_typ_lu")))
            End If
            If (Not (ds.Tables("bundesland_lu")) Is Nothing) Then
                MyBase.Tables.Add(New bundesland_luDataTable(ds.Tables("bundesland_lu")))
            End If
            If (Not (ds.Tables("confession_lu")) Is Nothing) Then
                MyBase.Tables.Add(New confession_luDataTable(ds.Tables("confession_lu")))
            End If
            If (Not (ds.Tables("customer_filter_lu")) Is Nothing) Then
                MyBase.Tables.Add(New customer_filter_luDataTable(ds.Tables("customer_filter_lu")))
            End If
            If (Not (ds.Tables("evenodd_lu")) Is Nothing) Then
                MyBase.Tables.Add(New evenodd_luDataTable(ds.Tables("evenodd_lu")))
            End If
            If (Not (ds.Tables("familienstand_lu")) Is Nothing) Then
                MyBase.Tables.Add(New familienstand_luDataTable(ds.Tables("familienstand_lu")))
            End If
            If (Not (ds.Tables("farbtechnik_lu")) Is Nothing) Then
                MyBase.Tables.Add(New farbtechnik_luDataTable(ds.Tables("farbtechnik_lu")))
            End If
            If (Not (ds.Tables("farbtyp_lu")) Is Nothing) Then
                MyBase.Tables.Add(New farbtyp_luDataTable(ds.Tables("farbtyp_lu")))
            End If
            If (Not (ds.Tables("fehlzeitgrund_lu")) Is Nothing) Then
                MyBase.Tables.Add(New fehlzeitgrund_luDataTable(ds.Tables("fehlzeitgrund_lu")))
            End If
            If (Not (ds.Tables("formatstring_lu")) Is Nothing) Then
                MyBase.Tables.Add(New formatstring_luDataTable(ds.Tables("formatstring_lu")))
            End If
            If (Not (ds.Tables("gehaltsmodell_lu")) Is Nothing) Then
                MyBase.Tables.Add(New gehaltsmodell_luDataTable(ds.Tables("gehaltsmodell_lu")))
            End If
            If (Not (ds.Tables("geschlecht_lu")) Is Nothing) Then
                MyBase.Tables.Add(New geschlecht_luDataTable(ds.Tables("geschlecht_lu")))
            End If
            If (Not (ds.Tables("haarlaenge_lu")) Is Nothing) Then
                MyBase.Tables.Add(New haarlaenge_luDataTable(ds.Tables("haarlaenge_lu")))
            End If
            If (Not (ds.Tables("janeinleicht_lu")) Is Nothing) Then
                MyBase.Tables.Add(New janeinleicht_luDataTable(ds.Tables("janeinleicht_lu")))
            End If
            If (Not (ds.Tables("kontaktart_lu")) Is Nothing) Then
                MyBase.Tables.Add(New kontaktart_luDataTable(ds.Tables("kontaktart_lu")))
            End If
            If (Not (ds.Tables("kundentyp_lu")) Is Nothing) Then
                MyBase.Tables.Add(New kundentyp_luDataTable(ds.Tables("kundentyp_lu")))
            End If
            If (Not (ds.Tables("labels")) Is Nothing) Then
                MyBase.Tables.Add(New labelsDataTable(ds.Tables("labels")))
            End If
            If (Not (ds.Tables("ladengeschaeft")) Is Nothing) Then
                MyBase.Tables.Add(New ladengeschaeftDataTable(ds.Tables("ladengeschaeft")))
            End If
            If (Not (ds.Tables("land_lu")) Is Nothing) Then
                MyBase.Tables.Add(New land_luDataTable(ds.Tables("land_lu")))
            End If
            If (Not (ds.Tables("mitarbeiterstatus_lu")) Is Nothing) Then
                MyBase.Tables.Add(New mitarbeiterstatus_luDataTable(ds.Tables("mitarbeiterstatus_lu")))
            End If
            If (Not (ds.Tables("mwst_satz")) Is Nothing) Then
                MyBase.Tables.Add(New mwst_satzDataTable(ds.Tables("mwst_satz")))
            End If
            If (Not (ds.Tables("pers_discount_lu")) Is Nothing) Then
                MyBase.Tables.Add(New pers_discount_luDataTable(ds.Tables("pers_discount_lu")))
            End If
            If (Not (ds.Tables("position_lu")) Is Nothing) Then
                MyBase.Tables.Add(New position_luDataTable(ds.Tables("position_lu")))
            End If
            If (Not (ds.Tables("premiumsystemstandard_typ_lu")) Is Nothing) Then
                MyBase.Tables.Add(New premiumsystemstandard_typ_luDataTable(ds.Tables("premiumsystemstandard_typ_lu")))
            End If
            If (Not (ds.Tables("prio_lu")) Is Nothing) Then
                MyBase.Tables.Add(New prio_luDataTable(ds.Tables("prio_lu")))
            End If
            If (Not (ds.Tables("provisionsart_lu")) Is Nothing) Then
                MyBase.Tables.Add(New provisionsart_luDataTable(ds.Tables("provisionsart_lu")))
            End If
            If (Not (ds.Tables("provisionsmodell_lu")) Is Nothing) Then
                MyBase.Tables.Add(New provisionsmodell_luDataTable(ds.Tables("provisionsmodell_lu")))
            End If
            If (Not (ds.Tables("service_task_perform_lu")) Is Nothing) Then
                MyBase.Tables.Add(New service_task_perform_luDataTable(ds.Tables("service_task_perform_lu")))
            End If
            If (Not (ds.Tables("service_task_typ")) Is Nothing) Then
                MyBase.Tables.Add(New service_task_typDataTable(ds.Tables("service_task_typ")))
            End If
            If (Not (ds.Tables("service_tasks_lu")) Is Nothing) Then
                MyBase.Tables.Add(New service_tasks_luDataTable(ds.Tables("service_tasks_lu")))
            End If
            If (Not (ds.Tables("skr")) Is Nothing) Then
                MyBase.Tables.Add(New skrDataTable(ds.Tables("skr")))
            End If
            If (Not (ds.Tables("skr_auswahl")) Is Nothing) Then
                MyBase.Tables.Add(New skr_auswahlDataTable(ds.Tables("skr_auswahl")))
            End If
            If (Not (ds.Tables("skr_kontengruppe")) Is Nothing) Then
                MyBase.Tables.Add(New skr_kontengruppeDataTable(ds.Tables("skr_kontengruppe")))
            End If
            If (Not (ds.Tables("skr_kontenklasse")) Is Nothing) Then
                MyBase.Tables.Add(New skr_kontenklasseDataTable(ds.Tables("skr_kontenklasse")))
            End If
            If (Not (ds.Tables("skr_kontentyp")) Is Nothing) Then
                MyBase.Tables.Add(New skr_kontentypDataTable(ds.Tables("skr_kontentyp")))
            End If
            If (Not (ds.Tables("stilliste_lu")) Is Nothing) Then
                MyBase.Tables.Add(New stilliste_luDataTable(ds.Tables("stilliste_lu")))
            End If
            If (Not (ds.Tables("systemeinstellungen")) Is Nothing) Then
                MyBase.Tables.Add(New systemeinstellungenDataTable(ds.Tables("systemeinstellungen")))
            End If
            If (Not (ds.Tables("welle_typ_lu")) Is Nothing) Then
                MyBase.Tables.Add(New welle_typ_luDataTable(ds.Tables("welle_typ_lu")))
            End If
            If (Not (ds.Tables("wochentag_lu")) Is Nothing) Then
                MyBase.Tables.Add(New wochentag_luDataTable(ds.Tables("wochentag_lu")))
            End If
            If (Not (ds.Tables("zielgruppe_lu")) Is Nothing) Then
                MyBase.Tables.Add(New zielgruppe_luDataTable(ds.Tables("zielgruppe_lu")))
            End If
            If (Not (ds.Tables("prämientyp_typ_lu")) Is Nothing) Then
                MyBase.Tables.Add(New prämientyp_typ_luDataTable(ds.Tables("prämientyp_typ_lu")))
            End If
            If (Not (ds.Tables("coupontyp_lu")) Is Nothing) Then
                MyBase.Tables.Add(New coupontyp_luDataTable(ds.Tables("coupontyp_lu")))
            End If
            If (Not (ds.Tables("bool_lu")) Is Nothing) Then
                MyBase.Tables.Add(New bool_luDataTable(ds.Tables("bool_lu")))
            End If
            If (Not (ds.Tables("service_typ_lu")) Is Nothing) Then
                MyBase.Tables.Add(New service_typ_luDataTable(ds.Tables("service_typ_lu")))
            End If
            If (Not (ds.Tables("feiertag_land_lu")) Is Nothing) Then
                MyBase.Tables.Add(New feiertag_land_luDataTable(ds.Tables("feiertag_land_lu")))
            End If
            If (Not (ds.Tables("feiertag_lu")) Is Nothing) Then
                MyBase.Tables.Add(New feiertag_luDataTable(ds.Tables("feiertag_lu")))
            End If
            If (Not (ds.Tables("skr_accountframe_lu")) Is Nothing) Then
                MyBase.Tables.Add(New skr_accountframe_luDataTable(ds.Tables("skr_accountframe_lu")))
            End If
            If (Not (ds.Tables("skr_function_lu")) Is Nothing) Then
                MyBase.Tables.Add(New skr_function_luDataTable(ds.Tables("skr_function_lu")))
            End If
            If (Not (ds.Tables("worktime_kind_lu")) Is Nothing) Then
                MyBase.Tables.Add(New worktime_kind_luDataTable(ds.Tables("worktime_kind_lu")))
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
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)) With {.DtdProcessing = Global.System.Xml.DtdProcessing.Prohibit})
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
    Public ReadOnly Property barcode_hilfe_country() As barcode_hilfe_countryDataTable
        Get
            Return Me.tablebarcode_hilfe_country
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property bondruck_lu() As bondruck_luDataTable
        Get
            Return Me.tablebondruck_lu
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property bonus_system_lu() As bonus_system_luDataTable
        Get
            Return Me.tablebonus_system_lu
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property bonus_typ_lu() As bonus_typ_luDataTable
        Get
            Return Me.tablebonus_typ_lu
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property bundesland_lu() As bundesland_luDataTable
        Get
            Return Me.tablebundesland_lu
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
    Public ReadOnly Property customer_filter_lu() As customer_filter_luDataTable
        Get
            Return Me.tablecustomer_filter_lu
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property evenodd_lu() As evenodd_luDataTable
        Get
            Return Me.tableevenodd_lu
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property familienstand_lu() As familienstand_luDataTable
        Get
            Return Me.tablefamilienstand_lu
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property farbtechnik_lu() As farbtechnik_luDataTable
        Get
            Return Me.tablefarbtechnik_lu
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property farbtyp_lu() As farbtyp_luDataTable
        Get
            Return Me.tablefarbtyp_lu
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property fehlzeitgrund_lu() As fehlzeitgrund_luDataTable
        Get
            Return Me.tablefehlzeitgrund_lu
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property formatstring_lu() As formatstring_luDataTable
        Get
            Return Me.tableformatstring_lu
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property gehaltsmodell_lu() As gehaltsmodell_luDataTable
        Get
            Return Me.tablegehaltsmodell_lu
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property geschlecht_lu() As geschlecht_luDataTable
        Get
            Return Me.tablegeschlecht_lu
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property haarlaenge_lu() As haarlaenge_luDataTable
        Get
            Return Me.tablehaarlaenge_lu
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property janeinleicht_lu() As janeinleicht_luDataTable
        Get
            Return Me.tablejaneinleicht_lu
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property kontaktart_lu() As kontaktart_luDataTable
        Get
            Return Me.tablekontaktart_lu
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property kundentyp_lu() As kundentyp_luDataTable
        Get
            Return Me.tablekundentyp_lu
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
    Public ReadOnly Property ladengeschaeft() As ladengeschaeftDataTable
        Get
            Return Me.tableladengeschaeft
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property land_lu() As land_luDataTable
        Get
            Return Me.tableland_lu
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property mitarbeiterstatus_lu() As mitarbeiterstatus_luDataTable
        Get
            Return Me.tablemitarbeiterstatus_lu
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property mwst_satz() As mwst_satzDataTable
        Get
            Return Me.tablemwst_satz
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property pers_discount_lu() As pers_discount_luDataTable
        Get
            Return Me.tablepers_discount_lu
        End Get
    End Property
    
End Class
