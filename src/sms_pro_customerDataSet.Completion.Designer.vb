Option Strict Off
Option Explicit On

Partial Public Class sms_pro_customerDataSet
    Inherits Global.System.Data.DataSet
    
    Private tablebehandlung As behandlungDataTable
    
    Private tablebehandlung_artikel As behandlung_artikelDataTable
    
    Private tablecollection_farbton As collection_farbtonDataTable
    
    Private tablecollection_farbtongruppe_lu As collection_farbtongruppe_luDataTable
    
    Private tablefarbtechnik_lu As farbtechnik_luDataTable
    
    Private tablefarbtyp_lu As farbtyp_luDataTable
    
    Private tablefilter As filterDataTable
    
    Private tablefilter_details As filter_detailsDataTable
    
    Private tablekontakte As kontakteDataTable
    
    Private tablekosmetik_beh_region_lu As kosmetik_beh_region_luDataTable
    
    Private tablekosmetik_behandlung As kosmetik_behandlungDataTable
    
    Private tablekosmetik_teilbehandlung As kosmetik_teilbehandlungDataTable
    
    Private tablekosmetiktechnik_lu As kosmetiktechnik_luDataTable
    
    Private tablekosmetiktyp_lu As kosmetiktyp_luDataTable
    
    Private tablekunde As kundeDataTable
    
    Private tablekundenfotos As kundenfotosDataTable
    
    Private tableneukunden_fragebogen As neukunden_fragebogenDataTable
    
    Private tablerezeptur_farbe As rezeptur_farbeDataTable
    
    Private tablerezeptur_teilfarben As rezeptur_teilfarbenDataTable
    
    Private tablerezeptur_welle As rezeptur_welleDataTable
    
    Private tableversion As versionDataTable
    
    Private tablewelle_produkt_lu As welle_produkt_luDataTable
    
    Private tablewelle_wickler_lu As welle_wickler_luDataTable
    
    Private tablewelltechnik_lu As welltechnik_luDataTable
    
    Private relationcollection_farbton_collection_farbtongruppe_lu As Global.System.Data.DataRelation
    
    Private relationkosmetik_teilbehandlung_kosmetik_beh_region_lu As Global.System.Data.DataRelation
    
    Private relationkosmetik_teilbehandlung_kosmetik_behandlung As Global.System.Data.DataRelation
    
    Private relationkosmetik_teilbehandlung_kosmetiktechnik_lu As Global.System.Data.DataRelation
    
    Private relationkosmetik_teilbehandlung_kosmetiktyp_lu As Global.System.Data.DataRelation
    
    Private relationkunde_behandlung As Global.System.Data.DataRelation
    
    Private relationkunde_rezeptur_farbe As Global.System.Data.DataRelation
    
    Private relationkunde_rezeptur_welle As Global.System.Data.DataRelation
    
    Private relationrezeptur_farbe_rezeptur_teilfarben As Global.System.Data.DataRelation
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public ReadOnly Property behandlung() As behandlungDataTable
        Get
            Return Me.tablebehandlung
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public ReadOnly Property behandlung_artikel() As behandlung_artikelDataTable
        Get
            Return Me.tablebehandlung_artikel
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public ReadOnly Property collection_farbton() As collection_farbtonDataTable
        Get
            Return Me.tablecollection_farbton
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public ReadOnly Property collection_farbtongruppe_lu() As collection_farbtongruppe_luDataTable
        Get
            Return Me.tablecollection_farbtongruppe_lu
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public ReadOnly Property farbtechnik_lu() As farbtechnik_luDataTable
        Get
            Return Me.tablefarbtechnik_lu
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public ReadOnly Property farbtyp_lu() As farbtyp_luDataTable
        Get
            Return Me.tablefarbtyp_lu
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public ReadOnly Property filter() As filterDataTable
        Get
            Return Me.tablefilter
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public ReadOnly Property filter_details() As filter_detailsDataTable
        Get
            Return Me.tablefilter_details
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public ReadOnly Property kosmetik_beh_region_lu() As kosmetik_beh_region_luDataTable
        Get
            Return Me.tablekosmetik_beh_region_lu
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public ReadOnly Property kosmetik_behandlung() As kosmetik_behandlungDataTable
        Get
            Return Me.tablekosmetik_behandlung
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public ReadOnly Property kosmetiktechnik_lu() As kosmetiktechnik_luDataTable
        Get
            Return Me.tablekosmetiktechnik_lu
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public ReadOnly Property kosmetiktyp_lu() As kosmetiktyp_luDataTable
        Get
            Return Me.tablekosmetiktyp_lu
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public ReadOnly Property kunde() As kundeDataTable
        Get
            Return Me.tablekunde
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public ReadOnly Property neukunden_fragebogen() As neukunden_fragebogenDataTable
        Get
            Return Me.tableneukunden_fragebogen
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public ReadOnly Property rezeptur_farbe() As rezeptur_farbeDataTable
        Get
            Return Me.tablerezeptur_farbe
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public ReadOnly Property rezeptur_welle() As rezeptur_welleDataTable
        Get
            Return Me.tablerezeptur_welle
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public ReadOnly Property welle_wickler_lu() As welle_wickler_luDataTable
        Get
            Return Me.tablewelle_wickler_lu
        End Get
    End Property
    
    Partial Public Class behandlungDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "behandlung"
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
        Public ReadOnly Property kunden_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkunden_id
            End Get
        End Property
    End Class
    
    Partial Public Class collection_farbtongruppe_luDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New collection_farbtongruppe_luRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(collection_farbtongruppe_luRow)
        End Function
    End Class
    
    Partial Public Class kundeDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property strasseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnstrasse
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property plzColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnplz
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ortColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnort
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property telefonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntelefon
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property telefon_officeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntelefon_office
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mobilColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmobil
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mailinglistColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmailinglist
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property bemerkungenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbemerkungen
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property mitarbeiterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmitarbeiter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property stammkundeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnstammkunde
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property markiertColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmarkiert
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property anzahl_besucheColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnanzahl_besuche
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property datum_erstbesuchColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndatum_erstbesuch
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property letzter_besuchColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnletzter_besuch
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property naechster_terminColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnaechster_termin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ladengeschaeftColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnladengeschaeft
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property geburtstagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngeburtstag
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property aktivColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnaktiv
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property aktion_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnaktion_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property aktion_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnaktion_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property aktion_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnaktion_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property vipColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvip
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property averageTurnoverColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnaverageTurnover
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property averageProductsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnaverageProducts
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property averageServicesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnaverageServices
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property averageVisitsPerMonthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnaverageVisitsPerMonth
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property colorCustomerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncolorCustomer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property waveCustomerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnwaveCustomer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property emailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnemail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rabatt_serviceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrabatt_service
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rabatt_prodColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrabatt_prod
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property bonus_systemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbonus_system
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property creditColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncredit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property bonus_creditsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbonus_credits
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property geschlecht1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columngeschlecht1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property cosmeticCustomerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncosmeticCustomer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property bankAccountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbankAccount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DSGVOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDSGVO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dsgvoDocColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndsgvoDoc
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event kundeRowChanging As kundeRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event kundeRowChanged As kundeRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event kundeRowDeleting As kundeRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event kundeRowDeleted As kundeRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columngeschlecht = MyBase.Columns("geschlecht")
            Me.columnanrede = MyBase.Columns("anrede")
            Me.columnbriefanrede = MyBase.Columns("briefanrede")
            Me.columnvorname = MyBase.Columns("vorname")
            Me.columnnachname = MyBase.Columns("nachname")
            Me.columnstrasse = MyBase.Columns("strasse")
            Me.columnplz = MyBase.Columns("plz")
            Me.columnort = MyBase.Columns("ort")
            Me.columntelefon = MyBase.Columns("telefon")
            Me.columntelefon_office = MyBase.Columns("telefon_office")
            Me.columnmobil = MyBase.Columns("mobil")
            Me.columnmailinglist = MyBase.Columns("mailinglist")
            Me.columnbemerkungen = MyBase.Columns("bemerkungen")
            Me.columnmitarbeiter = MyBase.Columns("mitarbeiter")
            Me.columnstammkunde = MyBase.Columns("stammkunde")
            Me.columnmarkiert = MyBase.Columns("markiert")
            Me.columnanzahl_besuche = MyBase.Columns("anzahl_besuche")
            Me.columndatum_erstbesuch = MyBase.Columns("datum_erstbesuch")
            Me.columnletzter_besuch = MyBase.Columns("letzter_besuch")
            Me.columnnaechster_termin = MyBase.Columns("naechster_termin")
            Me.columnladengeschaeft = MyBase.Columns("ladengeschaeft")
            Me.columngeburtstag = MyBase.Columns("geburtstag")
            Me.columnaktiv = MyBase.Columns("aktiv")
            Me.columnaktion_1 = MyBase.Columns("aktion_1")
            Me.columnaktion_2 = MyBase.Columns("aktion_2")
            Me.columnaktion_3 = MyBase.Columns("aktion_3")
            Me.columnvip = MyBase.Columns("vip")
            Me.columnaverageTurnover = MyBase.Columns("averageTurnover")
            Me.columnaverageProducts = MyBase.Columns("averageProducts")
            Me.columnaverageServices = MyBase.Columns("averageServices")
            Me.columnaverageVisitsPerMonth = MyBase.Columns("averageVisitsPerMonth")
            Me.columncolorCustomer = MyBase.Columns("colorCustomer")
            Me.columnwaveCustomer = MyBase.Columns("waveCustomer")
            Me.columnemail = MyBase.Columns("email")
            Me.columnrabatt_service = MyBase.Columns("rabatt_service")
            Me.columnrabatt_prod = MyBase.Columns("rabatt_prod")
            Me.columnbonus_system = MyBase.Columns("bonus_system")
            Me.columncredit = MyBase.Columns("credit")
            Me.columnUID = MyBase.Columns("UID")
            Me.columnbonus_credits = MyBase.Columns("bonus_credits")
            Me.columngeschlecht1 = MyBase.Columns("geschlecht1")
            Me.columncosmeticCustomer = MyBase.Columns("cosmeticCustomer")
            Me.columnbankAccount = MyBase.Columns("bankAccount")
            Me.columnDSGVO = MyBase.Columns("DSGVO")
            Me.columndsgvoDoc = MyBase.Columns("dsgvoDoc")
        End Sub
    End Class
    
    Partial Public Class kundenfotosDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnkunden_id = MyBase.Columns("kunden_id")
            Me.columnfoto = MyBase.Columns("foto")
            Me.columndatum = MyBase.Columns("datum")
            Me.columnbemerkung = MyBase.Columns("bemerkung")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnkunden_id = New Global.System.Data.DataColumn("kunden_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkunden_id)
            Me.columnfoto = New Global.System.Data.DataColumn("foto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfoto)
            Me.columndatum = New Global.System.Data.DataColumn("datum", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndatum)
            Me.columnbemerkung = New Global.System.Data.DataColumn("bemerkung", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbemerkung)
            Me.columnid.AutoIncrement = true
            Me.columnid.AutoIncrementSeed = -1
            Me.columnid.AutoIncrementStep = -1
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New kundenfotosRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(kundenfotosRow)
        End Function
    End Class
    
    Partial Public Class neukunden_fragebogenDataTable
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columntaegliches_makeup As Global.System.Data.DataColumn
        
        Private columntaegliches_haarewaschen As Global.System.Data.DataColumn
        
        Private columndauer_hairstyling As Global.System.Data.DataColumn
        
        Private columnfrisur_seit_wann As Global.System.Data.DataColumn
        
        Private columnveraederung_frisur As Global.System.Data.DataColumn
        
        Private columnveraenderung_farbe As Global.System.Data.DataColumn
        
        Private columnwunschfrisur As Global.System.Data.DataColumn
        
        Private columnhaarwunsch_modischer_look As Global.System.Data.DataColumn
        
        Private columnhaarwunsch_neuer_schnitt As Global.System.Data.DataColumn
        
        Private columnhaarwunsch_glanz As Global.System.Data.DataColumn
        
        Private columnhaarwunsch_volumen As Global.System.Data.DataColumn
        
        Private columnhaarwunsch_natuerliche_locken As Global.System.Data.DataColumn
        
        Private columnhaarwunsch_straehnen_natuerlich As Global.System.Data.DataColumn
        
        Private columnhaarwunsch_straehnen_auffallend As Global.System.Data.DataColumn
        
        Private columnhaarwunsch_intensive_naturhaarfarbe As Global.System.Data.DataColumn
        
        Private columnhaarwunsch_andere_haarfarbe As Global.System.Data.DataColumn
        
        Private columnhaarwunsch_variationsmoeglichkeit As Global.System.Data.DataColumn
        
        Private columnhaarwunsch2_analyse As Global.System.Data.DataColumn
        
        Private columnhaarwunsch2_pflegeinfo As Global.System.Data.DataColumn
        
        Private columnhaarwunsch2_beratung As Global.System.Data.DataColumn
        
        Private columnhaarwunsch2_styling_tipps As Global.System.Data.DataColumn
        
        Private columnempfehlung_person As Global.System.Data.DataColumn
        
        Private columnempfehlung_name_person As Global.System.Data.DataColumn
        
        Private columnempfehlung_zeitung As Global.System.Data.DataColumn
        
        Private columnempfehlung_flyer As Global.System.Data.DataColumn
        
        Private columnempfehlung_telefonbuch As Global.System.Data.DataColumn
        
        Private columnempfehlung_lage As Global.System.Data.DataColumn
        
        Private columnempfehlung_schaufenster As Global.System.Data.DataColumn
        
        Private columnempfehlung_anschreiben As Global.System.Data.DataColumn
        
        Private columnempfehlung_internet As Global.System.Data.DataColumn
        
        Private columnempfehlung_sonstiges As Global.System.Data.DataColumn
        
        Private columnempfehlung_sonstiges_text As Global.System.Data.DataColumn
        
        Private columnstil_natuerlich As Global.System.Data.DataColumn
        
        Private columnstil_klassisch As Global.System.Data.DataColumn
        
        Private columnstil_stylish As Global.System.Data.DataColumn
        
        Private columnstil_sportlich As Global.System.Data.DataColumn
        
        Private columnstil_feminin As Global.System.Data.DataColumn
        
        Private columnstil_maskulin As Global.System.Data.DataColumn
        
        Private columnstil_experimentell As Global.System.Data.DataColumn
        
        Private columnstil As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "neukunden_fragebogen"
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
        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property taegliches_makeupColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntaegliches_makeup
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property taegliches_haarewaschenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntaegliches_haarewaschen
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dauer_hairstylingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndauer_hairstyling
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property frisur_seit_wannColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfrisur_seit_wann
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property veraederung_frisurColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnveraederung_frisur
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property veraenderung_farbeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnveraenderung_farbe
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property wunschfrisurColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnwunschfrisur
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property haarwunsch_modischer_lookColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnhaarwunsch_modischer_look
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property haarwunsch_neuer_schnittColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnhaarwunsch_neuer_schnitt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property haarwunsch_glanzColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnhaarwunsch_glanz
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property haarwunsch_volumenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnhaarwunsch_volumen
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property haarwunsch_natuerliche_lockenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnhaarwunsch_natuerliche_locken
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property haarwunsch_straehnen_natuerlichColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnhaarwunsch_straehnen_natuerlich
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property haarwunsch_straehnen_auffallendColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnhaarwunsch_straehnen_auffallend
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property haarwunsch_intensive_naturhaarfarbeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnhaarwunsch_intensive_naturhaarfarbe
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property haarwunsch_andere_haarfarbeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnhaarwunsch_andere_haarfarbe
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property haarwunsch_variationsmoeglichkeitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnhaarwunsch_variationsmoeglichkeit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property haarwunsch2_analyseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnhaarwunsch2_analyse
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property haarwunsch2_pflegeinfoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnhaarwunsch2_pflegeinfo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property haarwunsch2_beratungColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnhaarwunsch2_beratung
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property haarwunsch2_styling_tippsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnhaarwunsch2_styling_tipps
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property empfehlung_personColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnempfehlung_person
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property empfehlung_name_personColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnempfehlung_name_person
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property empfehlung_zeitungColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnempfehlung_zeitung
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property empfehlung_flyerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnempfehlung_flyer
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event neukunden_fragebogenRowChanging As neukunden_fragebogenRowChangeEventHandler
    End Class
    
End Class
