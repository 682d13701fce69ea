Option Strict Off
Option Explicit On

Partial Public Class sms_pro_customerDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class neukunden_fragebogenDataTable
        Inherits Global.System.Data.TypedTableBase(Of neukunden_fragebogenRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event neukunden_fragebogenRowChanged As neukunden_fragebogenRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event neukunden_fragebogenRowDeleting As neukunden_fragebogenRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event neukunden_fragebogenRowDeleted As neukunden_fragebogenRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub Addneukunden_fragebogenRow(ByVal row As neukunden_fragebogenRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function Addneukunden_fragebogenRow(ByVal id As Integer, ByVal taegliches_makeup As Boolean, ByVal taegliches_haarewaschen As Boolean, ByVal dauer_hairstyling As Short, ByVal frisur_seit_wann As Short, ByVal veraederung_frisur As Byte, ByVal veraenderung_farbe As Byte, ByVal wunschfrisur As Byte, ByVal haarwunsch_modischer_look As Boolean, ByVal haarwunsch_neuer_schnitt As Boolean, ByVal haarwunsch_glanz As Boolean, ByVal haarwunsch_volumen As Boolean, ByVal haarwunsch_natuerliche_locken As Boolean, ByVal haarwunsch_straehnen_natuerlich As Boolean, ByVal haarwunsch_straehnen_auffallend As Boolean, ByVal haarwunsch_intensive_naturhaarfarbe As Boolean, ByVal haarwunsch_andere_haarfarbe As Boolean, ByVal haarwunsch_variationsmoeglichkeit As Boolean, ByVal haarwunsch2_analyse As Boolean, ByVal haarwunsch2_pflegeinfo As Boolean, ByVal haarwunsch2_beratung As Boolean, ByVal haarwunsch2_styling_tipps As Boolean, ByVal empfehlung_person As Boolean, ByVal empfehlung_name_person As String, ByVal empfehlung_zeitung As Boolean, ByVal empfehlung_flyer As Boolean, ByVal empfehlung_telefonbuch As Boolean, ByVal empfehlung_lage As Boolean, ByVal empfehlung_schaufenster As Boolean, ByVal empfehlung_anschreiben As Boolean, ByVal empfehlung_internet As Boolean, ByVal empfehlung_sonstiges As Boolean, ByVal empfehlung_sonstiges_text As String, ByVal stil_natuerlich As Boolean, ByVal stil_klassisch As Boolean, ByVal stil_stylish As Boolean, ByVal stil_sportlich As Boolean, ByVal stil_feminin As Boolean, ByVal stil_maskulin As Boolean, ByVal stil_experimentell As Boolean, ByVal stil As String) As neukunden_fragebogenRow
            Dim rowneukunden_fragebogenRow As neukunden_fragebogenRow = CType(Me.NewRow,neukunden_fragebogenRow)
            Dim columnValuesArray() As Object = New Object() {id, taegliches_makeup, taegliches_haarewaschen, dauer_hairstyling, frisur_seit_wann, veraederung_frisur, veraenderung_farbe, wunschfrisur, haarwunsch_modischer_look, haarwunsch_neuer_schnitt, haarwunsch_glanz, haarwunsch_volumen, haarwunsch_natuerliche_locken, haarwunsch_straehnen_natuerlich, haarwunsch_straehnen_auffallend, haarwunsch_intensive_naturhaarfarbe, haarwunsch_andere_haarfarbe, haarwunsch_variationsmoeglichkeit, haarwunsch2_analyse, haarwunsch2_pflegeinfo, haarwunsch2_beratung, haarwunsch2_styling_tipps, empfehlung_person, empfehlung_name_person, empfehlung_zeitung, empfehlung_flyer, empfehlung_telefonbuch, empfehlung_lage, empfehlung_schaufenster, empfehlung_anschreiben, empfehlung_internet, empfehlung_sonstiges, empfehlung_sonstiges_text, stil_natuerlich, stil_klassisch, stil_stylish, stil_sportlich, stil_feminin, stil_maskulin, stil_experimentell, stil}
            rowneukunden_fragebogenRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowneukunden_fragebogenRow)
            Return rowneukunden_fragebogenRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByid(ByVal id As Integer) As neukunden_fragebogenRow
            Return CType(Me.Rows.Find(New Object() {id}),neukunden_fragebogenRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As neukunden_fragebogenDataTable = CType(MyBase.Clone,neukunden_fragebogenDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New neukunden_fragebogenDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columntaegliches_makeup = MyBase.Columns("taegliches_makeup")
            Me.columntaegliches_haarewaschen = MyBase.Columns("taegliches_haarewaschen")
            Me.columndauer_hairstyling = MyBase.Columns("dauer_hairstyling")
            Me.columnfrisur_seit_wann = MyBase.Columns("frisur_seit_wann")
            Me.columnveraederung_frisur = MyBase.Columns("veraederung_frisur")
            Me.columnveraenderung_farbe = MyBase.Columns("veraenderung_farbe")
            Me.columnwunschfrisur = MyBase.Columns("wunschfrisur")
            Me.columnhaarwunsch_modischer_look = MyBase.Columns("haarwunsch_modischer_look")
            Me.columnhaarwunsch_neuer_schnitt = MyBase.Columns("haarwunsch_neuer_schnitt")
            Me.columnhaarwunsch_glanz = MyBase.Columns("haarwunsch_glanz")
            Me.columnhaarwunsch_volumen = MyBase.Columns("haarwunsch_volumen")
            Me.columnhaarwunsch_natuerliche_locken = MyBase.Columns("haarwunsch_natuerliche_locken")
            Me.columnhaarwunsch_straehnen_natuerlich = MyBase.Columns("haarwunsch_straehnen_natuerlich")
            Me.columnhaarwunsch_straehnen_auffallend = MyBase.Columns("haarwunsch_straehnen_auffallend")
            Me.columnhaarwunsch_intensive_naturhaarfarbe = MyBase.Columns("haarwunsch_intensive_naturhaarfarbe")
            Me.columnhaarwunsch_andere_haarfarbe = MyBase.Columns("haarwunsch_andere_haarfarbe")
            Me.columnhaarwunsch_variationsmoeglichkeit = MyBase.Columns("haarwunsch_variationsmoeglichkeit")
            Me.columnhaarwunsch2_analyse = MyBase.Columns("haarwunsch2_analyse")
            Me.columnhaarwunsch2_pflegeinfo = MyBase.Columns("haarwunsch2_pflegeinfo")
            Me.columnhaarwunsch2_beratung = MyBase.Columns("haarwunsch2_beratung")
            Me.columnhaarwunsch2_styling_tipps = MyBase.Columns("haarwunsch2_styling_tipps")
            Me.columnempfehlung_person = MyBase.Columns("empfehlung_person")
            Me.columnempfehlung_name_person = MyBase.Columns("empfehlung_name_person")
            Me.columnempfehlung_zeitung = MyBase.Columns("empfehlung_zeitung")
            Me.columnempfehlung_flyer = MyBase.Columns("empfehlung_flyer")
            Me.columnempfehlung_telefonbuch = MyBase.Columns("empfehlung_telefonbuch")
            Me.columnempfehlung_lage = MyBase.Columns("empfehlung_lage")
            Me.columnempfehlung_schaufenster = MyBase.Columns("empfehlung_schaufenster")
            Me.columnempfehlung_anschreiben = MyBase.Columns("empfehlung_anschreiben")
            Me.columnempfehlung_internet = MyBase.Columns("empfehlung_internet")
            Me.columnempfehlung_sonstiges = MyBase.Columns("empfehlung_sonstiges")
            Me.columnempfehlung_sonstiges_text = MyBase.Columns("empfehlung_sonstiges_text")
            Me.columnstil_natuerlich = MyBase.Columns("stil_natuerlich")
            Me.columnstil_klassisch = MyBase.Columns("stil_klassisch")
            Me.columnstil_stylish = MyBase.Columns("stil_stylish")
            Me.columnstil_sportlich = MyBase.Columns("stil_sportlich")
            Me.columnstil_feminin = MyBase.Columns("stil_feminin")
            Me.columnstil_maskulin = MyBase.Columns("stil_maskulin")
            Me.columnstil_experimentell = MyBase.Columns("stil_experimentell")
            Me.columnstil = MyBase.Columns("stil")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columntaegliches_makeup = New Global.System.Data.DataColumn("taegliches_makeup", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntaegliches_makeup)
            Me.columntaegliches_haarewaschen = New Global.System.Data.DataColumn("taegliches_haarewaschen", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntaegliches_haarewaschen)
            Me.columndauer_hairstyling = New Global.System.Data.DataColumn("dauer_hairstyling", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndauer_hairstyling)
            Me.columnfrisur_seit_wann = New Global.System.Data.DataColumn("frisur_seit_wann", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfrisur_seit_wann)
            Me.columnveraederung_frisur = New Global.System.Data.DataColumn("veraederung_frisur", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnveraederung_frisur)
            Me.columnveraenderung_farbe = New Global.System.Data.DataColumn("veraenderung_farbe", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnveraenderung_farbe)
            Me.columnwunschfrisur = New Global.System.Data.DataColumn("wunschfrisur", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnwunschfrisur)
            Me.columnhaarwunsch_modischer_look = New Global.System.Data.DataColumn("haarwunsch_modischer_look", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhaarwunsch_modischer_look)
            Me.columnhaarwunsch_neuer_schnitt = New Global.System.Data.DataColumn("haarwunsch_neuer_schnitt", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhaarwunsch_neuer_schnitt)
            Me.columnhaarwunsch_glanz = New Global.System.Data.DataColumn("haarwunsch_glanz", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhaarwunsch_glanz)
            Me.columnhaarwunsch_volumen = New Global.System.Data.DataColumn("haarwunsch_volumen", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhaarwunsch_volumen)
            Me.columnhaarwunsch_natuerliche_locken = New Global.System.Data.DataColumn("haarwunsch_natuerliche_locken", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhaarwunsch_natuerliche_locken)
            Me.columnhaarwunsch_straehnen_natuerlich = New Global.System.Data.DataColumn("haarwunsch_straehnen_natuerlich", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhaarwunsch_straehnen_natuerlich)
            Me.columnhaarwunsch_straehnen_auffallend = New Global.System.Data.DataColumn("haarwunsch_straehnen_auffallend", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhaarwunsch_straehnen_auffallend)
            Me.columnhaarwunsch_intensive_naturhaarfarbe = New Global.System.Data.DataColumn("haarwunsch_intensive_naturhaarfarbe", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhaarwunsch_intensive_naturhaarfarbe)
            Me.columnhaarwunsch_andere_haarfarbe = New Global.System.Data.DataColumn("haarwunsch_andere_haarfarbe", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhaarwunsch_andere_haarfarbe)
            Me.columnhaarwunsch_variationsmoeglichkeit = New Global.System.Data.DataColumn("haarwunsch_variationsmoeglichkeit", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhaarwunsch_variationsmoeglichkeit)
            Me.columnhaarwunsch2_analyse = New Global.System.Data.DataColumn("haarwunsch2_analyse", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhaarwunsch2_analyse)
            Me.columnhaarwunsch2_pflegeinfo = New Global.System.Data.DataColumn("haarwunsch2_pflegeinfo", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhaarwunsch2_pflegeinfo)
            Me.columnhaarwunsch2_beratung = New Global.System.Data.DataColumn("haarwunsch2_beratung", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhaarwunsch2_beratung)
            Me.columnhaarwunsch2_styling_tipps = New Global.System.Data.DataColumn("haarwunsch2_styling_tipps", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhaarwunsch2_styling_tipps)
            Me.columnempfehlung_person = New Global.System.Data.DataColumn("empfehlung_person", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnempfehlung_person)
            Me.columnempfehlung_name_person = New Global.System.Data.DataColumn("empfehlung_name_person", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnempfehlung_name_person)
            Me.columnempfehlung_zeitung = New Global.System.Data.DataColumn("empfehlung_zeitung", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnempfehlung_zeitung)
            Me.columnempfehlung_flyer = New Global.System.Data.DataColumn("empfehlung_flyer", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnempfehlung_flyer)
            Me.columnempfehlung_telefonbuch = New Global.System.Data.DataColumn("empfehlung_telefonbuch", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnempfehlung_telefonbuch)
            Me.columnempfehlung_lage = New Global.System.Data.DataColumn("empfehlung_lage", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnempfehlung_lage)
            Me.columnempfehlung_schaufenster = New Global.System.Data.DataColumn("empfehlung_schaufenster", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnempfehlung_schaufenster)
            Me.columnempfehlung_anschreiben = New Global.System.Data.DataColumn("empfehlung_anschreiben", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnempfehlung_anschreiben)
            Me.columnempfehlung_internet = New Global.System.Data.DataColumn("empfehlung_internet", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnempfehlung_internet)
            Me.columnempfehlung_sonstiges = New Global.System.Data.DataColumn("empfehlung_sonstiges", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnempfehlung_sonstiges)
            Me.columnempfehlung_sonstiges_text = New Global.System.Data.DataColumn("empfehlung_sonstiges_text", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnempfehlung_sonstiges_text)
            Me.columnstil_natuerlich = New Global.System.Data.DataColumn("stil_natuerlich", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstil_natuerlich)
            Me.columnstil_klassisch = New Global.System.Data.DataColumn("stil_klassisch", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstil_klassisch)
            Me.columnstil_stylish = New Global.System.Data.DataColumn("stil_stylish", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstil_stylish)
            Me.columnstil_sportlich = New Global.System.Data.DataColumn("stil_sportlich", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstil_sportlich)
            Me.columnstil_feminin = New Global.System.Data.DataColumn("stil_feminin", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstil_feminin)
            Me.columnstil_maskulin = New Global.System.Data.DataColumn("stil_maskulin", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstil_maskulin)
            Me.columnstil_experimentell = New Global.System.Data.DataColumn("stil_experimentell", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstil_experimentell)
            Me.columnstil = New Global.System.Data.DataColumn("stil", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstil)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
            Me.columnempfehlung_name_person.MaxLength = 50
            Me.columnempfehlung_sonstiges_text.MaxLength = 50
            Me.columnstil.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Newneukunden_fragebogenRow() As neukunden_fragebogenRow
            Return CType(Me.NewRow,neukunden_fragebogenRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New neukunden_fragebogenRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(neukunden_fragebogenRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.neukunden_fragebogenRowChangedEvent) Is Nothing) Then
                RaiseEvent neukunden_fragebogenRowChanged(Me, New neukunden_fragebogenRowChangeEvent(CType(e.Row,neukunden_fragebogenRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.neukunden_fragebogenRowChangingEvent) Is Nothing) Then
                RaiseEvent neukunden_fragebogenRowChanging(Me, New neukunden_fragebogenRowChangeEvent(CType(e.Row,neukunden_fragebogenRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.neukunden_fragebogenRowDeletedEvent) Is Nothing) Then
                RaiseEvent neukunden_fragebogenRowDeleted(Me, New neukunden_fragebogenRowChangeEvent(CType(e.Row,neukunden_fragebogenRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.neukunden_fragebogenRowDeletingEvent) Is Nothing) Then
                RaiseEvent neukunden_fragebogenRowDeleting(Me, New neukunden_fragebogenRowChangeEvent(CType(e.Row,neukunden_fragebogenRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Removeneukunden_fragebogenRow(ByVal row As neukunden_fragebogenRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As sms_pro_customerDataSet = New sms_pro_customerDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "neukunden_fragebogenDataTable"
            type.Attributes.Add(attribute2)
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
    
End Class
