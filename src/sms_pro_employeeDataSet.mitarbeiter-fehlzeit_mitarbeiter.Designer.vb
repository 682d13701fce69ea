Partial Public Class sms_pro_employeeDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class mitarbeiterDataTable
        Inherits Global.System.Data.TypedTableBase(Of mitarbeiterRow)
        
        Private columnvorname As Global.System.Data.DataColumn
        
        Private columnnachname As Global.System.Data.DataColumn
        
        Private columnstrasse As Global.System.Data.DataColumn
        
        Private columnplz As Global.System.Data.DataColumn
        
        Private columnort As Global.System.Data.DataColumn
        
        Private columntelefon As Global.System.Data.DataColumn
        
        Private columnmobil As Global.System.Data.DataColumn
        
        Private columneinstellungsdatum As Global.System.Data.DataColumn
        
        Private columnbemerkungen As Global.System.Data.DataColumn
        
        Private columnfoto As Global.System.Data.DataColumn
        
        Private columnkrankenkasse As Global.System.Data.DataColumn
        
        Private columnkdnr_krankenkasse As Global.System.Data.DataColumn
        
        Private columnsozialversicherungsnummer As Global.System.Data.DataColumn
        
        Private columngehalt As Global.System.Data.DataColumn
        
        Private columngehaltsmodell As Global.System.Data.DataColumn
        
        Private columnprovision As Global.System.Data.DataColumn
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columnbankverbindung As Global.System.Data.DataColumn
        
        Private columnblz As Global.System.Data.DataColumn
        
        Private columnkonto As Global.System.Data.DataColumn
        
        Private columnarbeitsstaette As Global.System.Data.DataColumn
        
        Private columnausscheidungsdatum As Global.System.Data.DataColumn
        
        Private columnmitarbeiter_status As Global.System.Data.DataColumn
        
        Private columnfamilienstand As Global.System.Data.DataColumn
        
        Private columnsteuerklasse As Global.System.Data.DataColumn
        
        Private columnkinder As Global.System.Data.DataColumn
        
        Private columnkonfession As Global.System.Data.DataColumn
        
        Private columnposition As Global.System.Data.DataColumn
        
        Private columnid_farbe_r As Global.System.Data.DataColumn
        
        Private columnid_farbe_g As Global.System.Data.DataColumn
        
        Private columnid_farbe_b As Global.System.Data.DataColumn
        
        Private columnkuerzel As Global.System.Data.DataColumn
        
        Private columnprovisionsmodell As Global.System.Data.DataColumn
        
        Private columnausweisnummer As Global.System.Data.DataColumn
        
        Private columngeburtsdatum As Global.System.Data.DataColumn
        
        Private columnsollarbeitszeit As Global.System.Data.DataColumn
        
        Private columnjahresurlaub As Global.System.Data.DataColumn
        
        Private columnresturlaub As Global.System.Data.DataColumn
        
        Private columnpreisliste As Global.System.Data.DataColumn
        
        Private columnserie As Global.System.Data.DataColumn
        
        Private columnemail As Global.System.Data.DataColumn
        
        Private columnswift As Global.System.Data.DataColumn
        
        Private columniban As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnvorname = MyBase.Columns("vorname")
            Me.columnnachname = MyBase.Columns("nachname")
            Me.columnstrasse = MyBase.Columns("strasse")
            Me.columnplz = MyBase.Columns("plz")
            Me.columnort = MyBase.Columns("ort")
            Me.columntelefon = MyBase.Columns("telefon")
            Me.columnmobil = MyBase.Columns("mobil")
            Me.columneinstellungsdatum = MyBase.Columns("einstellungsdatum")
            Me.columnbemerkungen = MyBase.Columns("bemerkungen")
            Me.columnfoto = MyBase.Columns("foto")
            Me.columnkrankenkasse = MyBase.Columns("krankenkasse")
            Me.columnkdnr_krankenkasse = MyBase.Columns("kdnr_krankenkasse")
            Me.columnsozialversicherungsnummer = MyBase.Columns("sozialversicherungsnummer")
            Me.columngehalt = MyBase.Columns("gehalt")
            Me.columngehaltsmodell = MyBase.Columns("gehaltsmodell")
            Me.columnprovision = MyBase.Columns("provision")
            Me.columnid = MyBase.Columns("id")
            Me.columnbankverbindung = MyBase.Columns("bankverbindung")
            Me.columnblz = MyBase.Columns("blz")
            Me.columnkonto = MyBase.Columns("konto")
            Me.columnarbeitsstaette = MyBase.Columns("arbeitsstaette")
            Me.columnausscheidungsdatum = MyBase.Columns("ausscheidungsdatum")
            Me.columnmitarbeiter_status = MyBase.Columns("mitarbeiter_status")
            Me.columnfamilienstand = MyBase.Columns("familienstand")
            Me.columnsteuerklasse = MyBase.Columns("steuerklasse")
            Me.columnkinder = MyBase.Columns("kinder")
            Me.columnkonfession = MyBase.Columns("konfession")
            Me.columnposition = MyBase.Columns("position")
            Me.columnid_farbe_r = MyBase.Columns("id_farbe_r")
            Me.columnid_farbe_g = MyBase.Columns("id_farbe_g")
            Me.columnid_farbe_b = MyBase.Columns("id_farbe_b")
            Me.columnkuerzel = MyBase.Columns("kuerzel")
            Me.columnprovisionsmodell = MyBase.Columns("provisionsmodell")
            Me.columnausweisnummer = MyBase.Columns("ausweisnummer")
            Me.columngeburtsdatum = MyBase.Columns("geburtsdatum")
            Me.columnsollarbeitszeit = MyBase.Columns("sollarbeitszeit")
            Me.columnjahresurlaub = MyBase.Columns("jahresurlaub")
            Me.columnresturlaub = MyBase.Columns("resturlaub")
            Me.columnpreisliste = MyBase.Columns("preisliste")
            Me.columnserie = MyBase.Columns("serie")
            Me.columnemail = MyBase.Columns("email")
            Me.columnswift = MyBase.Columns("swift")
            Me.columniban = MyBase.Columns("iban")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnvorname = New Global.System.Data.DataColumn("vorname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvorname)
            Me.columnnachname = New Global.System.Data.DataColumn("nachname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnachname)
            Me.columnstrasse = New Global.System.Data.DataColumn("strasse", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstrasse)
            Me.columnplz = New Global.System.Data.DataColumn("plz", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnplz)
            Me.columnort = New Global.System.Data.DataColumn("ort", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnort)
            Me.columntelefon = New Global.System.Data.DataColumn("telefon", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntelefon)
            Me.columnmobil = New Global.System.Data.DataColumn("mobil", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmobil)
            Me.columneinstellungsdatum = New Global.System.Data.DataColumn("einstellungsdatum", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columneinstellungsdatum)
            Me.columnbemerkungen = New Global.System.Data.DataColumn("bemerkungen", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbemerkungen)
            Me.columnfoto = New Global.System.Data.DataColumn("foto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfoto)
            Me.columnkrankenkasse = New Global.System.Data.DataColumn("krankenkasse", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkrankenkasse)
            Me.columnkdnr_krankenkasse = New Global.System.Data.DataColumn("kdnr_krankenkasse", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkdnr_krankenkasse)
            Me.columnsozialversicherungsnummer = New Global.System.Data.DataColumn("sozialversicherungsnummer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsozialversicherungsnummer)
            Me.columngehalt = New Global.System.Data.DataColumn("gehalt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngehalt)
            Me.columngehaltsmodell = New Global.System.Data.DataColumn("gehaltsmodell", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngehaltsmodell)
            Me.columnprovision = New Global.System.Data.DataColumn("provision", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprovision)
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnbankverbindung = New Global.System.Data.DataColumn("bankverbindung", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbankverbindung)
            Me.columnblz = New Global.System.Data.DataColumn("blz", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnblz)
            Me.columnkonto = New Global.System.Data.DataColumn("konto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkonto)
            Me.columnarbeitsstaette = New Global.System.Data.DataColumn("arbeitsstaette", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnarbeitsstaette)
            Me.columnausscheidungsdatum = New Global.System.Data.DataColumn("ausscheidungsdatum", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnausscheidungsdatum)
            Me.columnmitarbeiter_status = New Global.System.Data.DataColumn("mitarbeiter_status", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmitarbeiter_status)
            Me.columnfamilienstand = New Global.System.Data.DataColumn("familienstand", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfamilienstand)
            Me.columnsteuerklasse = New Global.System.Data.DataColumn("steuerklasse", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsteuerklasse)
            Me.columnkinder = New Global.System.Data.DataColumn("kinder", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkinder)
            Me.columnkonfession = New Global.System.Data.DataColumn("konfession", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkonfession)
            Me.columnposition = New Global.System.Data.DataColumn("position", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnposition)
            Me.columnid_farbe_r = New Global.System.Data.DataColumn("id_farbe_r", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid_farbe_r)
            Me.columnid_farbe_g = New Global.System.Data.DataColumn("id_farbe_g", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid_farbe_g)
            Me.columnid_farbe_b = New Global.System.Data.DataColumn("id_farbe_b", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid_farbe_b)
            Me.columnkuerzel = New Global.System.Data.DataColumn("kuerzel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkuerzel)
            Me.columnprovisionsmodell = New Global.System.Data.DataColumn("provisionsmodell", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprovisionsmodell)
            Me.columnausweisnummer = New Global.System.Data.DataColumn("ausweisnummer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnausweisnummer)
            Me.columngeburtsdatum = New Global.System.Data.DataColumn("geburtsdatum", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngeburtsdatum)
            Me.columnsollarbeitszeit = New Global.System.Data.DataColumn("sollarbeitszeit", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsollarbeitszeit)
            Me.columnjahresurlaub = New Global.System.Data.DataColumn("jahresurlaub", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjahresurlaub)
            Me.columnresturlaub = New Global.System.Data.DataColumn("resturlaub", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnresturlaub)
            Me.columnpreisliste = New Global.System.Data.DataColumn("preisliste", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpreisliste)
            Me.columnserie = New Global.System.Data.DataColumn("serie", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnserie)
            Me.columnemail = New Global.System.Data.DataColumn("email", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnemail)
            Me.columnswift = New Global.System.Data.DataColumn("swift", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnswift)
            Me.columniban = New Global.System.Data.DataColumn("iban", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columniban)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnvorname.MaxLength = 50
            Me.columnnachname.MaxLength = 50
            Me.columnstrasse.MaxLength = 50
            Me.columnplz.MaxLength = 8
            Me.columnort.MaxLength = 50
            Me.columntelefon.MaxLength = 50
            Me.columnmobil.MaxLength = 50
            Me.columnbemerkungen.MaxLength = 536870910
            Me.columnfoto.MaxLength = 255
            Me.columnkrankenkasse.MaxLength = 50
            Me.columnkdnr_krankenkasse.MaxLength = 50
            Me.columnsozialversicherungsnummer.MaxLength = 30
            Me.columnid.AutoIncrement = true
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
            Me.columnbankverbindung.MaxLength = 50
            Me.columnblz.MaxLength = 8
            Me.columnkonto.MaxLength = 15
            Me.columnkonfession.MaxLength = 20
            Me.columnkuerzel.MaxLength = 20
            Me.columnausweisnummer.MaxLength = 20
            Me.columnemail.MaxLength = 50
            Me.columnswift.MaxLength = 11
            Me.columniban.MaxLength = 34
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewmitarbeiterRow() As mitarbeiterRow
            Return CType(Me.NewRow,mitarbeiterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New mitarbeiterRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(mitarbeiterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent mitarbeiterRowChanged(Me, New mitarbeiterRowChangeEvent(CType(e.Row,mitarbeiterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent mitarbeiterRowChanging(Me, New mitarbeiterRowChangeEvent(CType(e.Row,mitarbeiterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent mitarbeiterRowDeleted(Me, New mitarbeiterRowChangeEvent(CType(e.Row,mitarbeiterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent mitarbeiterRowDeleting(Me, New mitarbeiterRowChangeEvent(CType(e.Row,mitarbeiterRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemovemitarbeiterRow(ByVal row As mitarbeiterRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As sms_pro_employeeDataSet = New sms_pro_employeeDataSet()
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
            attribute2.FixedValue = "mitarbeiterDataTable"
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class fehlzeit_mitarbeiterDataTable
        Inherits Global.System.Data.TypedTableBase(Of fehlzeit_mitarbeiterRow)
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columnmitarbeiter_id As Global.System.Data.DataColumn
        
        Private columnabwesend_von As Global.System.Data.DataColumn
        
        Private columnabwesend_bis As Global.System.Data.DataColumn
        
        Private columntage_abwesend As Global.System.Data.DataColumn
        
        Private columngrund As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "fehlzeit_mitarbeiter"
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
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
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
        Public ReadOnly Property mitarbeiter_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmitarbeiter_id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property abwesend_vonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnabwesend_von
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property abwesend_bisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnabwesend_bis
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tage_abwesendColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntage_abwesend
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property grundColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngrund
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As fehlzeit_mitarbeiterRow
            Get
                Return CType(Me.Rows(index),fehlzeit_mitarbeiterRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event fehlzeit_mitarbeiterRowChanging As fehlzeit_mitarbeiterRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event fehlzeit_mitarbeiterRowChanged As fehlzeit_mitarbeiterRowChangeEventHandler
        
    End Class
    
End Class
