Option Strict Off
Option Explicit On

Partial Public Class sms_pro_creditDataSet1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class kassenbonDataTable
        Inherits Global.System.Data.TypedTableBase(Of kassenbonRow)
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columnkassen_id As Global.System.Data.DataColumn
        
        Private columnbelegnummer As Global.System.Data.DataColumn
        
        Private columndatum As Global.System.Data.DataColumn
        
        Private columnkunden_id As Global.System.Data.DataColumn
        
        Private columnmitarbeiter_id As Global.System.Data.DataColumn
        
        Private columnzahlungsart As Global.System.Data.DataColumn
        
        Private columngeschlecht As Global.System.Data.DataColumn
        
        Private columnkundenname As Global.System.Data.DataColumn
        
        Private columnstrasse As Global.System.Data.DataColumn
        
        Private columnadresse As Global.System.Data.DataColumn
        
        Private columnrabatt As Global.System.Data.DataColumn
        
        Private columnsumme As Global.System.Data.DataColumn
        
        Private columnbar As Global.System.Data.DataColumn
        
        Private columnec As Global.System.Data.DataColumn
        
        Private columngegeben As Global.System.Data.DataColumn
        
        Private columngutschein As Global.System.Data.DataColumn
        
        Private columnkredit As Global.System.Data.DataColumn
        
        Private columnbezahlt As Global.System.Data.DataColumn
        
        Private columnstorno As Global.System.Data.DataColumn
        
        Private columnkundentyp As Global.System.Data.DataColumn
        
        Private columnservice_vol As Global.System.Data.DataColumn
        
        Private columntakehome_vol As Global.System.Data.DataColumn
        
        Private columnservice_cnt As Global.System.Data.DataColumn
        
        Private columntakehome_cnt As Global.System.Data.DataColumn
        
        Private columnbonus_credits As Global.System.Data.DataColumn
        
        Private columnuhrzeit As Global.System.Data.DataColumn
        
        Private columncreditCard As Global.System.Data.DataColumn
        
        Private columncashCard As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event kassenbonRowDeleted As kassenbonRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddkassenbonRow(ByVal row As kassenbonRow)
            MyBase.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddkassenbonRow( _
                    ByVal kassen_id As Integer,  _
                    ByVal belegnummer As String,  _
                    ByVal datum As Date,  _
                    ByVal kunden_id As Integer,  _
                    ByVal mitarbeiter_id As Integer,  _
                    ByVal zahlungsart As Byte,  _
                    ByVal geschlecht As Byte,  _
                    ByVal kundenname As String,  _
                    ByVal strasse As String,  _
                    ByVal adresse As String,  _
                    ByVal rabatt As Decimal,  _
                    ByVal summe As Decimal,  _
                    ByVal bar As Decimal,  _
                    ByVal ec As Decimal,  _
                    ByVal gegeben As Decimal,  _
                    ByVal gutschein As Decimal,  _
                    ByVal kredit As Decimal,  _
                    ByVal bezahlt As Boolean,  _
                    ByVal storno As Boolean,  _
                    ByVal kundentyp As Byte,  _
                    ByVal service_vol As Decimal,  _
                    ByVal takehome_vol As Decimal,  _
                    ByVal service_cnt As Short,  _
                    ByVal takehome_cnt As Short,  _
                    ByVal bonus_credits As Integer,  _
                    ByVal uhrzeit As Date,  _
                    ByVal creditCard As Decimal,  _
                    ByVal cashCard As Decimal) As kassenbonRow
            Dim rowkassenbonRow As kassenbonRow = CType(Me.NewRow,kassenbonRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, kassen_id, belegnummer, datum, kunden_id, mitarbeiter_id, zahlungsart, geschlecht, kundenname, strasse, adresse, rabatt, summe, bar, ec, gegeben, gutschein, kredit, bezahlt, storno, kundentyp, service_vol, takehome_vol, service_cnt, takehome_cnt, bonus_credits, uhrzeit, creditCard, cashCard}
            rowkassenbonRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowkassenbonRow)
            Return rowkassenbonRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByid(ByVal id As Integer) As kassenbonRow
            Return CType(Me.Rows.Find(New Object() {id}),kassenbonRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As kassenbonDataTable = CType(MyBase.Clone,kassenbonDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New kassenbonDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnkassen_id = MyBase.Columns("kassen_id")
            Me.columnbelegnummer = MyBase.Columns("belegnummer")
            Me.columndatum = MyBase.Columns("datum")
            Me.columnkunden_id = MyBase.Columns("kunden_id")
            Me.columnmitarbeiter_id = MyBase.Columns("mitarbeiter_id")
            Me.columnzahlungsart = MyBase.Columns("zahlungsart")
            Me.columngeschlecht = MyBase.Columns("geschlecht")
            Me.columnkundenname = MyBase.Columns("kundenname")
            Me.columnstrasse = MyBase.Columns("strasse")
            Me.columnadresse = MyBase.Columns("adresse")
            Me.columnrabatt = MyBase.Columns("rabatt")
            Me.columnsumme = MyBase.Columns("summe")
            Me.columnbar = MyBase.Columns("bar")
            Me.columnec = MyBase.Columns("ec")
            Me.columngegeben = MyBase.Columns("gegeben")
            Me.columngutschein = MyBase.Columns("gutschein")
            Me.columnkredit = MyBase.Columns("kredit")
            Me.columnbezahlt = MyBase.Columns("bezahlt")
            Me.columnstorno = MyBase.Columns("storno")
            Me.columnkundentyp = MyBase.Columns("kundentyp")
            Me.columnservice_vol = MyBase.Columns("service_vol")
            Me.columntakehome_vol = MyBase.Columns("takehome_vol")
            Me.columnservice_cnt = MyBase.Columns("service_cnt")
            Me.columntakehome_cnt = MyBase.Columns("takehome_cnt")
            Me.columnbonus_credits = MyBase.Columns("bonus_credits")
            Me.columnuhrzeit = MyBase.Columns("uhrzeit")
            Me.columncreditCard = MyBase.Columns("creditCard")
            Me.columncashCard = MyBase.Columns("cashCard")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnkassen_id = New Global.System.Data.DataColumn("kassen_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkassen_id)
            Me.columnbelegnummer = New Global.System.Data.DataColumn("belegnummer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbelegnummer)
            Me.columndatum = New Global.System.Data.DataColumn("datum", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndatum)
            Me.columnkunden_id = New Global.System.Data.DataColumn("kunden_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkunden_id)
            Me.columnmitarbeiter_id = New Global.System.Data.DataColumn("mitarbeiter_id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmitarbeiter_id)
            Me.columnzahlungsart = New Global.System.Data.DataColumn("zahlungsart", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnzahlungsart)
            Me.columngeschlecht = New Global.System.Data.DataColumn("geschlecht", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngeschlecht)
            Me.columnkundenname = New Global.System.Data.DataColumn("kundenname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkundenname)
            Me.columnstrasse = New Global.System.Data.DataColumn("strasse", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstrasse)
            Me.columnadresse = New Global.System.Data.DataColumn("adresse", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnadresse)
            Me.columnrabatt = New Global.System.Data.DataColumn("rabatt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrabatt)
            Me.columnsumme = New Global.System.Data.DataColumn("summe", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsumme)
            Me.columnbar = New Global.System.Data.DataColumn("bar", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbar)
            Me.columnec = New Global.System.Data.DataColumn("ec", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnec)
            Me.columngegeben = New Global.System.Data.DataColumn("gegeben", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngegeben)
            Me.columngutschein = New Global.System.Data.DataColumn("gutschein", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngutschein)
            Me.columnkredit = New Global.System.Data.DataColumn("kredit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkredit)
            Me.columnbezahlt = New Global.System.Data.DataColumn("bezahlt", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbezahlt)
            Me.columnstorno = New Global.System.Data.DataColumn("storno", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstorno)
            Me.columnkundentyp = New Global.System.Data.DataColumn("kundentyp", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkundentyp)
            Me.columnservice_vol = New Global.System.Data.DataColumn("service_vol", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnservice_vol)
            Me.columntakehome_vol = New Global.System.Data.DataColumn("takehome_vol", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntakehome_vol)
            Me.columnservice_cnt = New Global.System.Data.DataColumn("service_cnt", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnservice_cnt)
            Me.columntakehome_cnt = New Global.System.Data.DataColumn("takehome_cnt", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntakehome_cnt)
            Me.columnbonus_credits = New Global.System.Data.DataColumn("bonus_credits", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbonus_credits)
            Me.columnuhrzeit = New Global.System.Data.DataColumn("uhrzeit", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnuhrzeit)
            Me.columncreditCard = New Global.System.Data.DataColumn("creditCard", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncreditCard)
            Me.columncashCard = New Global.System.Data.DataColumn("cashCard", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncashCard)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AutoIncrement = true
            Me.columnid.AutoIncrementSeed = -1
            Me.columnid.AutoIncrementStep = -1
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
            Me.columnbelegnummer.MaxLength = 20
            Me.columnkundenname.MaxLength = 50
            Me.columnstrasse.MaxLength = 50
            Me.columnadresse.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewkassenbonRow() As kassenbonRow
            Return CType(Me.NewRow,kassenbonRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New kassenbonRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(kassenbonRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent kassenbonRowChanged(Me, New kassenbonRowChangeEvent(CType(e.Row,kassenbonRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent kassenbonRowChanging(Me, New kassenbonRowChangeEvent(CType(e.Row,kassenbonRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent kassenbonRowDeleted(Me, New kassenbonRowChangeEvent(CType(e.Row,kassenbonRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent kassenbonRowDeleting(Me, New kassenbonRowChangeEvent(CType(e.Row,kassenbonRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemovekassenbonRow(ByVal row As kassenbonRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As sms_pro_creditDataSet1 = New sms_pro_creditDataSet1()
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
            attribute2.FixedValue = "kassenbonDataTable"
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
    Partial Public Class positionDataTable
        Inherits Global.System.Data.TypedTableBase(Of positionRow)
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columnid_kassenbon As Global.System.Data.DataColumn
        
        Private columnposition As Global.System.Data.DataColumn
        
        Private columnbezeichnung As Global.System.Data.DataColumn
        
        Private columnartikelnummer As Global.System.Data.DataColumn
        
        Private columnanzahl As Global.System.Data.DataColumn
        
        Private columnpreis As Global.System.Data.DataColumn
        
        Private columnsumme As Global.System.Data.DataColumn
        
        Private columnenthaltene_mwst As Global.System.Data.DataColumn
        
        Private columnmitarbeiter As Global.System.Data.DataColumn
        
        Private columnassistent As Global.System.Data.DataColumn
        
        Private columnkonto As Global.System.Data.DataColumn
        
        Private columnkategorie As Global.System.Data.DataColumn
        
        Private columnproduktart As Global.System.Data.DataColumn
        
        Private columnproduktgruppe As Global.System.Data.DataColumn
        
        Private columnmitarbeiter_id As Global.System.Data.DataColumn
        
        Private columnassistent_id As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "position"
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
        Public ReadOnly Property id_kassenbonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_kassenbon
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property positionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnposition
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property bezeichnungColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbezeichnung
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property artikelnummerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnartikelnummer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property anzahlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnanzahl
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property preisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpreis
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property summeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsumme
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property enthaltene_mwstColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnenthaltene_mwst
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
        Public ReadOnly Property assistentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnassistent
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property kontoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkonto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property kategorieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkategorie
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property produktartColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnproduktart
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property produktgruppeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnproduktgruppe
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
        Public ReadOnly Property assistent_idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnassistent_id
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As positionRow
            Get
                Return CType(Me.Rows(index),positionRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event positionRowChanging As positionRowChangeEventHandler
        
    End Class
    
End Class
