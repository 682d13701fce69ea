Option Strict Off
Option Explicit On

Partial Public Class sms_pro_systemDataSet
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tablebarcode_hilfe_country = CType(MyBase.Tables("barcode_hilfe_country"),barcode_hilfe_countryDataTable)
        If (initTable = true) Then
            If (Not (Me.tablebarcode_hilfe_country) Is Nothing) Then
                Me.tablebarcode_hilfe_country.InitVars
            End If
        End If
        Me.tablebondruck_lu = CType(MyBase.Tables("bondruck_lu"),bondruck_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tablebondruck_lu) Is Nothing) Then
                Me.tablebondruck_lu.InitVars
            End If
        End If
        Me.tablebonus_system_lu = CType(MyBase.Tables("bonus_system_lu"),bonus_system_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tablebonus_system_lu) Is Nothing) Then
                Me.tablebonus_system_lu.InitVars
            End If
        End If
        Me.tablebonus_typ_lu = CType(MyBase.Tables("bonus_typ_lu"),bonus_typ_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tablebonus_typ_lu) Is Nothing) Then
                Me.tablebonus_typ_lu.InitVars
            End If
        End If
        Me.tablebundesland_lu = CType(MyBase.Tables("bundesland_lu"),bundesland_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tablebundesland_lu) Is Nothing) Then
                Me.tablebundesland_lu.InitVars
            End If
        End If
        Me.tableconfession_lu = CType(MyBase.Tables("confession_lu"),confession_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tableconfession_lu) Is Nothing) Then
                Me.tableconfession_lu.InitVars
            End If
        End If
        Me.tablecustomer_filter_lu = CType(MyBase.Tables("customer_filter_lu"),customer_filter_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tablecustomer_filter_lu) Is Nothing) Then
                Me.tablecustomer_filter_lu.InitVars
            End If
        End If
        Me.tableevenodd_lu = CType(MyBase.Tables("evenodd_lu"),evenodd_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tableevenodd_lu) Is Nothing) Then
                Me.tableevenodd_lu.InitVars
            End If
        End If
        Me.tablefamilienstand_lu = CType(MyBase.Tables("familienstand_lu"),familienstand_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tablefamilienstand_lu) Is Nothing) Then
                Me.tablefamilienstand_lu.InitVars
            End If
        End If
        Me.tablefarbtechnik_lu = CType(MyBase.Tables("farbtechnik_lu"),farbtechnik_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tablefarbtechnik_lu) Is Nothing) Then
                Me.tablefarbtechnik_lu.InitVars
            End If
        End If
        Me.tablefarbtyp_lu = CType(MyBase.Tables("farbtyp_lu"),farbtyp_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tablefarbtyp_lu) Is Nothing) Then
                Me.tablefarbtyp_lu.InitVars
            End If
        End If
        Me.tablefehlzeitgrund_lu = CType(MyBase.Tables("fehlzeitgrund_lu"),fehlzeitgrund_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tablefehlzeitgrund_lu) Is Nothing) Then
                Me.tablefehlzeitgrund_lu.InitVars
            End If
        End If
        Me.tableformatstring_lu = CType(MyBase.Tables("formatstring_lu"),formatstring_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tableformatstring_lu) Is Nothing) Then
                Me.tableformatstring_lu.InitVars
            End If
        End If
        Me.tablegehaltsmodell_lu = CType(MyBase.Tables("gehaltsmodell_lu"),gehaltsmodell_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tablegehaltsmodell_lu) Is Nothing) Then
                Me.tablegehaltsmodell_lu.InitVars
            End If
        End If
        Me.tablegeschlecht_lu = CType(MyBase.Tables("geschlecht_lu"),geschlecht_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tablegeschlecht_lu) Is Nothing) Then
                Me.tablegeschlecht_lu.InitVars
            End If
        End If
        Me.tablehaarlaenge_lu = CType(MyBase.Tables("haarlaenge_lu"),haarlaenge_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tablehaarlaenge_lu) Is Nothing) Then
                Me.tablehaarlaenge_lu.InitVars
            End If
        End If
        Me.tablejaneinleicht_lu = CType(MyBase.Tables("janeinleicht_lu"),janeinleicht_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tablejaneinleicht_lu) Is Nothing) Then
                Me.tablejaneinleicht_lu.InitVars
            End If
        End If
        Me.tablekontaktart_lu = CType(MyBase.Tables("kontaktart_lu"),kontaktart_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tablekontaktart_lu) Is Nothing) Then
                Me.tablekontaktart_lu.InitVars
            End If
        End If
        Me.tablekundentyp_lu = CType(MyBase.Tables("kundentyp_lu"),kundentyp_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tablekundentyp_lu) Is Nothing) Then
                Me.tablekundentyp_lu.InitVars
            End If
        End If
        Me.tablelabels = CType(MyBase.Tables("labels"),labelsDataTable)
        If (initTable = true) Then
            If (Not (Me.tablelabels) Is Nothing) Then
                Me.tablelabels.InitVars
            End If
        End If
        Me.tableladengeschaeft = CType(MyBase.Tables("ladengeschaeft"),ladengeschaeftDataTable)
        If (initTable = true) Then
            If (Not (Me.tableladengeschaeft) Is Nothing) Then
                Me.tableladengeschaeft.InitVars
            End If
        End If
        Me.tableland_lu = CType(MyBase.Tables("land_lu"),land_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tableland_lu) Is Nothing) Then
                Me.tableland_lu.InitVars
            End If
        End If
        Me.tablemitarbeiterstatus_lu = CType(MyBase.Tables("mitarbeiterstatus_lu"),mitarbeiterstatus_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tablemitarbeiterstatus_lu) Is Nothing) Then
                Me.tablemitarbeiterstatus_lu.InitVars
            End If
        End If
        Me.tablemwst_satz = CType(MyBase.Tables("mwst_satz"),mwst_satzDataTable)
        If (initTable = true) Then
            If (Not (Me.tablemwst_satz) Is Nothing) Then
                Me.tablemwst_satz.InitVars
            End If
        End If
        Me.tablepers_discount_lu = CType(MyBase.Tables("pers_discount_lu"),pers_discount_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tablepers_discount_lu) Is Nothing) Then
                Me.tablepers_discount_lu.InitVars
            End If
        End If
        Me.tableposition_lu = CType(MyBase.Tables("position_lu"),position_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tableposition_lu) Is Nothing) Then
                Me.tableposition_lu.InitVars
            End If
        End If
        Me.tablepremiumsystemstandard_typ_lu = CType(MyBase.Tables("premiumsystemstandard_typ_lu"),premiumsystemstandard_typ_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tablepremiumsystemstandard_typ_lu) Is Nothing) Then
                Me.tablepremiumsystemstandard_typ_lu.InitVars
            End If
        End If
        Me.tableprio_lu = CType(MyBase.Tables("prio_lu"),prio_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tableprio_lu) Is Nothing) Then
                Me.tableprio_lu.InitVars
            End If
        End If
        Me.tableprovisionsart_lu = CType(MyBase.Tables("provisionsart_lu"),provisionsart_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tableprovisionsart_lu) Is Nothing) Then
                Me.tableprovisionsart_lu.InitVars
            End If
        End If
        Me.tableprovisionsmodell_lu = CType(MyBase.Tables("provisionsmodell_lu"),provisionsmodell_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tableprovisionsmodell_lu) Is Nothing) Then
                Me.tableprovisionsmodell_lu.InitVars
            End If
        End If
        Me.tableservice_task_perform_lu = CType(MyBase.Tables("service_task_perform_lu"),service_task_perform_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tableservice_task_perform_lu) Is Nothing) Then
                Me.tableservice_task_perform_lu.InitVars
            End If
        End If
        Me.tableservice_task_typ = CType(MyBase.Tables("service_task_typ"),service_task_typDataTable)
        If (initTable = true) Then
            If (Not (Me.tableservice_task_typ) Is Nothing) Then
                Me.tableservice_task_typ.InitVars
            End If
        End If
        Me.tableservice_tasks_lu = CType(MyBase.Tables("service_tasks_lu"),service_tasks_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tableservice_tasks_lu) Is Nothing) Then
                Me.tableservice_tasks_lu.InitVars
            End If
        End If
        Me.tableskr = CType(MyBase.Tables("skr"),skrDataTable)
        If (initTable = true) Then
            If (Not (Me.tableskr) Is Nothing) Then
                Me.tableskr.InitVars
            End If
        End If
        Me.tableskr_auswahl = CType(MyBase.Tables("skr_auswahl"),skr_auswahlDataTable)
        If (initTable = true) Then
            If (Not (Me.tableskr_auswahl) Is Nothing) Then
                Me.tableskr_auswahl.InitVars
            End If
        End If
        Me.tableskr_kontengruppe = CType(MyBase.Tables("skr_kontengruppe"),skr_kontengruppeDataTable)
        If (initTable = true) Then
            If (Not (Me.tableskr_kontengruppe) Is Nothing) Then
                Me.tableskr_kontengruppe.InitVars
            End If
        End If
        Me.tableskr_kontenklasse = CType(MyBase.Tables("skr_kontenklasse"),skr_kontenklasseDataTable)
        If (initTable = true) Then
            If (Not (Me.tableskr_kontenklasse) Is Nothing) Then
                Me.tableskr_kontenklasse.InitVars
            End If
        End If
        Me.tableskr_kontentyp = CType(MyBase.Tables("skr_kontentyp"),skr_kontentypDataTable)
        If (initTable = true) Then
            If (Not (Me.tableskr_kontentyp) Is Nothing) Then
                Me.tableskr_kontentyp.InitVars
            End If
        End If
        Me.tablestilliste_lu = CType(MyBase.Tables("stilliste_lu"),stilliste_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tablestilliste_lu) Is Nothing) Then
                Me.tablestilliste_lu.InitVars
            End If
        End If
        Me.tablesystemeinstellungen = CType(MyBase.Tables("systemeinstellungen"),systemeinstellungenDataTable)
        If (initTable = true) Then
            If (Not (Me.tablesystemeinstellungen) Is Nothing) Then
                Me.tablesystemeinstellungen.InitVars
            End If
        End If
        Me.tablewelle_typ_lu = CType(MyBase.Tables("welle_typ_lu"),welle_typ_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tablewelle_typ_lu) Is Nothing) Then
                Me.tablewelle_typ_lu.InitVars
            End If
        End If
        Me.tablewochentag_lu = CType(MyBase.Tables("wochentag_lu"),wochentag_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tablewochentag_lu) Is Nothing) Then
                Me.tablewochentag_lu.InitVars
            End If
        End If
        Me.tablezielgruppe_lu = CType(MyBase.Tables("zielgruppe_lu"),zielgruppe_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tablezielgruppe_lu) Is Nothing) Then
                Me.tablezielgruppe_lu.InitVars
            End If
        End If
        Me.tableprämientyp_typ_lu = CType(MyBase.Tables("prämientyp_typ_lu"),prämientyp_typ_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tableprämientyp_typ_lu) Is Nothing) Then
                Me.tableprämientyp_typ_lu.InitVars
            End If
        End If
        Me.tablecoupontyp_lu = CType(MyBase.Tables("coupontyp_lu"),coupontyp_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tablecoupontyp_lu) Is Nothing) Then
                Me.tablecoupontyp_lu.InitVars
            End If
        End If
        Me.tablebool_lu = CType(MyBase.Tables("bool_lu"),bool_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tablebool_lu) Is Nothing) Then
                Me.tablebool_lu.InitVars
            End If
        End If
        Me.tableservice_typ_lu = CType(MyBase.Tables("service_typ_lu"),service_typ_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tableservice_typ_lu) Is Nothing) Then
                Me.tableservice_typ_lu.InitVars
            End If
        End If
        Me.tablefeiertag_land_lu = CType(MyBase.Tables("feiertag_land_lu"),feiertag_land_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tablefeiertag_land_lu) Is Nothing) Then
                Me.tablefeiertag_land_lu.InitVars
            End If
        End If
        Me.tablefeiertag_lu = CType(MyBase.Tables("feiertag_lu"),feiertag_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tablefeiertag_lu) Is Nothing) Then
                Me.tablefeiertag_lu.InitVars
            End If
        End If
        Me.tableskr_accountframe_lu = CType(MyBase.Tables("skr_accountframe_lu"),skr_accountframe_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tableskr_accountframe_lu) Is Nothing) Then
                Me.tableskr_accountframe_lu.InitVars
            End If
        End If
        Me.tableskr_function_lu = CType(MyBase.Tables("skr_function_lu"),skr_function_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tableskr_function_lu) Is Nothing) Then
                Me.tableskr_function_lu.InitVars
            End If
        End If
        Me.tableworktime_kind_lu = CType(MyBase.Tables("worktime_kind_lu"),worktime_kind_luDataTable)
        If (initTable = true) Then
            If (Not (Me.tableworktime_kind_lu) Is Nothing) Then
                Me.tableworktime_kind_lu.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "sms_pro_systemDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/sms_pro_systemDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablebarcode_hilfe_country = New barcode_hilfe_countryDataTable()
        MyBase.Tables.Add(Me.tablebarcode_hilfe_country)
        Me.tablebondruck_lu = New bondruck_luDataTable()
        MyBase.Tables.Add(Me.tablebondruck_lu)
        Me.tablebonus_system_lu = New bonus_system_luDataTable()
        MyBase.Tables.Add(Me.tablebonus_system_lu)
        Me.tablebonus_typ_lu = New bonus_typ_luDataTable()
        MyBase.Tables.Add(Me.tablebonus_typ_lu)
        Me.tablebundesland_lu = New bundesland_luDataTable()
        MyBase.Tables.Add(Me.tablebundesland_lu)
        Me.tableconfession_lu = New confession_luDataTable()
        MyBase.Tables.Add(Me.tableconfession_lu)
        Me.tablecustomer_filter_lu = New customer_filter_luDataTable()
        MyBase.Tables.Add(Me.tablecustomer_filter_lu)
        Me.tableevenodd_lu = New evenodd_luDataTable()
        MyBase.Tables.Add(Me.tableevenodd_lu)
        Me.tablefamilienstand_lu = New familienstand_luDataTable()
        MyBase.Tables.Add(Me.tablefamilienstand_lu)
        Me.tablefarbtechnik_lu = New farbtechnik_luDataTable()
        MyBase.Tables.Add(Me.tablefarbtechnik_lu)
        Me.tablefarbtyp_lu = New farbtyp_luDataTable()
        MyBase.Tables.Add(Me.tablefarbtyp_lu)
        Me.tablefehlzeitgrund_lu = New fehlzeitgrund_luDataTable()
        MyBase.Tables.Add(Me.tablefehlzeitgrund_lu)
        Me.tableformatstring_lu = New formatstring_luDataTable()
        MyBase.Tables.Add(Me.tableformatstring_lu)
        Me.tablegehaltsmodell_lu = New gehaltsmodell_luDataTable()
        MyBase.Tables.Add(Me.tablegehaltsmodell_lu)
        Me.tablegeschlecht_lu = New geschlecht_luDataTable()
        MyBase.Tables.Add(Me.tablegeschlecht_lu)
        Me.tablehaarlaenge_lu = New haarlaenge_luDataTable()
        MyBase.Tables.Add(Me.tablehaarlaenge_lu)
        Me.tablejaneinleicht_lu = New janeinleicht_luDataTable()
        MyBase.Tables.Add(Me.tablejaneinleicht_lu)
        Me.tablekontaktart_lu = New kontaktart_luDataTable()
        MyBase.Tables.Add(Me.tablekontaktart_lu)
        Me.tablekundentyp_lu = New kundentyp_luDataTable()
        MyBase.Tables.Add(Me.tablekundentyp_lu)
        Me.tablelabels = New labelsDataTable()
        MyBase.Tables.Add(Me.tablelabels)
        Me.tableladengeschaeft = New ladengeschaeftDataTable()
        MyBase.Tables.Add(Me.tableladengeschaeft)
        Me.tableland_lu = New land_luDataTable()
        MyBase.Tables.Add(Me.tableland_lu)
        Me.tablemitarbeiterstatus_lu = New mitarbeiterstatus_luDataTable()
        MyBase.Tables.Add(Me.tablemitarbeiterstatus_lu)
        Me.tablemwst_satz = New mwst_satzDataTable()
        MyBase.Tables.Add(Me.tablemwst_satz)
        Me.tablepers_discount_lu = New pers_discount_luDataTable()
        MyBase.Tables.Add(Me.tablepers_discount_lu)
        Me.tableposition_lu = New position_luDataTable()
        MyBase.Tables.Add(Me.tableposition_lu)
        Me.tablepremiumsystemstandard_typ_lu = New premiumsystemstandard_typ_luDataTable()
        MyBase.Tables.Add(Me.tablepremiumsystemstandard_typ_lu)
        Me.tableprio_lu = New prio_luDataTable()
        MyBase.Tables.Add(Me.tableprio_lu)
        Me.tableprovisionsart_lu = New provisionsart_luDataTable()
        MyBase.Tables.Add(Me.tableprovisionsart_lu)
        Me.tableprovisionsmodell_lu = New provisionsmodell_luDataTable()
        MyBase.Tables.Add(Me.tableprovisionsmodell_lu)
        Me.tableservice_task_perform_lu = New service_task_perform_luDataTable()
        MyBase.Tables.Add(Me.tableservice_task_perform_lu)
        Me.tableservice_task_typ = New service_task_typDataTable()
        MyBase.Tables.Add(Me.tableservice_task_typ)
        Me.tableservice_tasks_lu = New service_tasks_luDataTable()
        MyBase.Tables.Add(Me.tableservice_tasks_lu)
        Me.tableskr = New skrDataTable()
        MyBase.Tables.Add(Me.tableskr)
        Me.tableskr_auswahl = New skr_auswahlDataTable()
        MyBase.Tables.Add(Me.tableskr_auswahl)
        Me.tableskr_kontengruppe = New skr_kontengruppeDataTable()
        MyBase.Tables.Add(Me.tableskr_kontengruppe)
        Me.tableskr_kontenklasse = New skr_kontenklasseDataTable()
        MyBase.Tables.Add(Me.tableskr_kontenklasse)
        Me.tableskr_kontentyp = New skr_kontentypDataTable()
        MyBase.Tables.Add(Me.tableskr_kontentyp)
        Me.tablestilliste_lu = New stilliste_luDataTable()
        MyBase.Tables.Add(Me.tablestilliste_lu)
        Me.tablesystemeinstellungen = New systemeinstellungenDataTable()
        MyBase.Tables.Add(Me.tablesystemeinstellungen)
        Me.tablewelle_typ_lu = New welle_typ_luDataTable()
        MyBase.Tables.Add(Me.tablewelle_typ_lu)
        Me.tablewochentag_lu = New wochentag_luDataTable()
        MyBase.Tables.Add(Me.tablewochentag_lu)
        Me.tablezielgruppe_lu = New zielgruppe_luDataTable()
        MyBase.Tables.Add(Me.tablezielgruppe_lu)
        Me.tableprämientyp_typ_lu = New prämientyp_typ_luDataTable()
        MyBase.Tables.Add(Me.tableprämientyp_typ_lu)
        Me.tablecoupontyp_lu = New coupontyp_luDataTable()
        MyBase.Tables.Add(Me.tablecoupontyp_lu)
        Me.tablebool_lu = New bool_luDataTable()
        MyBase.Tables.Add(Me.tablebool_lu)
        Me.tableservice_typ_lu = New service_typ_luDataTable()
        MyBase.Tables.Add(Me.tableservice_typ_lu)
        Me.tablefeiertag_land_lu = New feiertag_land_luDataTable()
        MyBase.Tables.Add(Me.tablefeiertag_land_lu)
        Me.tablefeiertag_lu = New feiertag_luDataTable()
        MyBase.Tables.Add(Me.tablefeiertag_lu)
        Me.tableskr_accountframe_lu = New skr_accountframe_luDataTable()
        MyBase.Tables.Add(Me.tableskr_accountframe_lu)
        Me.tableskr_function_lu = New skr_function_luDataTable()
        MyBase.Tables.Add(Me.tableskr_function_lu)
        Me.tableworktime_kind_lu = New worktime_kind_luDataTable()
        MyBase.Tables.Add(Me.tableworktime_kind_lu)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializebarcode_hilfe_country() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializebondruck_lu() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializebonus_system_lu() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializebonus_typ_lu() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializebundesland_lu() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeconfession_lu() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializecustomer_filter_lu() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeevenodd_lu() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializefamilienstand_lu() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializefarbtechnik_lu() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializefarbtyp_lu() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializefehlzeitgrund_lu() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeformatstring_lu() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializegehaltsmodell_lu() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializegeschlecht_lu() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializehaarlaenge_lu() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializejaneinleicht_lu() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializekontaktart_lu() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializekundentyp_lu() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializelabels() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeladengeschaeft() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeland_lu() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializemitarbeiterstatus_lu() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializemwst_satz() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializepers_discount_lu() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeposition_lu() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializepremiumsystemstandard_typ_lu() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeprio_lu() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeprovisionsart_lu() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeprovisionsmodell_lu() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeservice_task_perform_lu() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeservice_task_typ() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeservice_tasks_lu() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeskr() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeskr_auswahl() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeskr_kontengruppe() As Boolean
        Return false
    End Function
    
End Class
