Option Strict Off
Option Explicit On

Partial Public Class sms_pro_employeeDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class urlaubsjahrDataTable
        Inherits Global.System.Data.TypedTableBase(Of urlaubsjahrRow)
        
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
            attribute2.FixedValue = "urlaubsjahrDataTable"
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
    Partial Public Class monatDataTable
        Inherits Global.System.Data.TypedTableBase(Of monatRow)
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columnmitarbeiter_id As Global.System.Data.DataColumn
        
        Private columnjahr As Global.System.Data.DataColumn
        
        Private columnmonat As Global.System.Data.DataColumn
        
        Private columnbrutto_basis As Global.System.Data.DataColumn
        
        Private columnprovision As Global.System.Data.DataColumn
        
        Private columndiscount As Global.System.Data.DataColumn
        
        Private columncoupon As Global.System.Data.DataColumn
        
        Private columnanzahl_neukunden As Global.System.Data.DataColumn
        
        Private columnanzahl_laufkunden As Global.System.Data.DataColumn
        
        Private columnanzahl_stammkunden As Global.System.Data.DataColumn
        
        Private columnanzahl_kunden_total As Global.System.Data.DataColumn
        
        Private columnumsatz_serv_neukd As Global.System.Data.DataColumn
        
        Private columnumsatz_serv_laufkd As Global.System.Data.DataColumn
        
        Private columnumsatz_serv_stammkd As Global.System.Data.DataColumn
        
        Private columnumsatz_serv_total As Global.System.Data.DataColumn
        
        Private columnumsatz_prod_neukd As Global.System.Data.DataColumn
        
        Private columnumsatz_prod_laufkd As Global.System.Data.DataColumn
        
        Private columnumsatz_prod_stammkd As Global.System.Data.DataColumn
        
        Private columnumsatz_prod_total As Global.System.Data.DataColumn
        
        Private columnanzahl_prod_neukd As Global.System.Data.DataColumn
        
        Private columnanzahl_prod_laufkd As Global.System.Data.DataColumn
        
        Private columnanzahl_prod_stammkd As Global.System.Data.DataColumn
        
        Private columnanzahl_prod_total As Global.System.Data.DataColumn
        
        Private columnanzahl_serv_neukd As Global.System.Data.DataColumn
        
        Private columnanzahl_serv_laufkd As Global.System.Data.DataColumn
        
        Private columnanzahl_serv_stammkd As Global.System.Data.DataColumn
        
        Private columnanzahl_serv_total As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "monat"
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
        Public ReadOnly Property jahrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjahr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property monatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmonat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property brutto_basisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbrutto_basis
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property provisionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprovision
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property discountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndiscount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property couponColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncoupon
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property anzahl_neukundenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnanzahl_neukunden
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property anzahl_laufkundenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnanzahl_laufkunden
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property anzahl_stammkundenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnanzahl_stammkunden
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property anzahl_kunden_totalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnanzahl_kunden_total
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property umsatz_serv_neukdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnumsatz_serv_neukd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property umsatz_serv_laufkdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnumsatz_serv_laufkd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property umsatz_serv_stammkdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnumsatz_serv_stammkd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property umsatz_serv_totalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnumsatz_serv_total
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property umsatz_prod_neukdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnumsatz_prod_neukd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property umsatz_prod_laufkdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnumsatz_prod_laufkd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property umsatz_prod_stammkdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnumsatz_prod_stammkd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property umsatz_prod_totalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnumsatz_prod_total
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property anzahl_prod_neukdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnanzahl_prod_neukd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property anzahl_prod_laufkdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnanzahl_prod_laufkd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property anzahl_prod_stammkdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnanzahl_prod_stammkd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property anzahl_prod_totalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnanzahl_prod_total
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property anzahl_serv_neukdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnanzahl_serv_neukd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property anzahl_serv_laufkdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnanzahl_serv_laufkd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property anzahl_serv_stammkdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnanzahl_serv_stammkd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property anzahl_serv_totalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnanzahl_serv_total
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As monatRow
            Get
                Return CType(Me.Rows(index),monatRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event monatRowChanging As monatRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event monatRowChanged As monatRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event monatRowDeleting As monatRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event monatRowDeleted As monatRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddmonatRow(ByVal row As monatRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddmonatRow(ByVal parentmitarbeiterRowBymitarbeiter_monat As mitarbeiterRow, ByVal jahr As Short, ByVal monat As Byte, ByVal brutto_basis As Decimal, ByVal provision As Decimal, ByVal discount As Decimal, ByVal coupon As Decimal, ByVal anzahl_neukunden As Integer, ByVal anzahl_laufkunden As Integer, ByVal anzahl_stammkunden As Integer, ByVal anzahl_kunden_total As Integer, ByVal umsatz_serv_neukd As Decimal, ByVal umsatz_serv_laufkd As Decimal, ByVal umsatz_serv_stammkd As Decimal, ByVal umsatz_serv_total As Decimal, ByVal umsatz_prod_neukd As Decimal, ByVal umsatz_prod_laufkd As Decimal, ByVal umsatz_prod_stammkd As Decimal, ByVal umsatz_prod_total As Decimal, ByVal anzahl_prod_neukd As Integer, ByVal anzahl_prod_laufkd As Integer, ByVal anzahl_prod_stammkd As Integer, ByVal anzahl_prod_total As Integer, ByVal anzahl_serv_neukd As Integer, ByVal anzahl_serv_laufkd As Integer, ByVal anzahl_serv_stammkd As Integer, ByVal anzahl_serv_total As Integer) As monatRow
            Dim rowmonatRow As monatRow = CType(Me.NewRow,monatRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, jahr, monat, brutto_basis, provision, discount, coupon, anzahl_neukunden, anzahl_laufkunden, anzahl_stammkunden, anzahl_kunden_total, umsatz_serv_neukd, umsatz_serv_laufkd, umsatz_serv_stammkd, umsatz_serv_total, umsatz_prod_neukd, umsatz_prod_laufkd, umsatz_prod_stammkd, umsatz_prod_total, anzahl_prod_neukd, anzahl_prod_laufkd, anzahl_prod_stammkd, anzahl_prod_total, anzahl_serv_neukd, anzahl_serv_laufkd, anzahl_serv_stammkd, anzahl_serv_total}
            If (Not (parentmitarbeiterRowBymitarbeiter_monat) Is Nothing) Then
                columnValuesArray(1) = parentmitarbeiterRowBymitarbeiter_monat(16)
            End If
            rowmonatRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowmonatRow)
            Return rowmonatRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByid(ByVal id As Integer) As monatRow
            Return CType(Me.Rows.Find(New Object() {id}),monatRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As monatDataTable = CType(MyBase.Clone,monatDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New monatDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnmitarbeiter_id = MyBase.Columns("mitarbeiter_id")
            Me.columnjahr = MyBase.Columns("jahr")
            Me.columnmonat = MyBase.Columns("monat")
            Me.columnbrutto_basis = MyBase.Columns("brutto_basis")
            Me.columnprovision = MyBase.Columns("provision")
            Me.columndiscount = MyBase.Columns("discount")
            Me.columncoupon = MyBase.Columns("coupon")
            Me.columnanzahl_neukunden = MyBase.Columns("anzahl_neukunden")
            Me.columnanzahl_laufkunden = MyBase.Columns("anzahl_laufkunden")
            Me.columnanzahl_stammkunden = MyBase.Columns("anzahl_stammkunden")
            Me.columnanzahl_kunden_total = MyBase.Columns("anzahl_kunden_total")
            Me.columnumsatz_serv_neukd = MyBase.Columns("umsatz_serv_neukd")
            Me.columnumsatz_serv_laufkd = MyBase.Columns("umsatz_serv_laufkd")
            Me.columnumsatz_serv_stammkd = MyBase.Columns("umsatz_serv_stammkd")
            Me.columnumsatz_serv_total = MyBase.Columns("umsatz_serv_total")
            Me.columnumsatz_prod_neukd = MyBase.Columns("umsatz_prod_neukd")
            Me.columnumsatz_prod_laufkd = MyBase.Columns("umsatz_prod_laufkd")
            Me.columnumsatz_prod_stammkd = MyBase.Columns("umsatz_prod_stammkd")
            Me.columnumsatz_prod_total = MyBase.Columns("umsatz_prod_total")
            Me.columnanzahl_prod_neukd = MyBase.Columns("anzahl_prod_neukd")
            Me.columnanzahl_prod_laufkd = MyBase.Columns("anzahl_prod_laufkd")
            Me.columnanzahl_prod_stammkd = MyBase.Columns("anzahl_prod_stammkd")
            Me.columnanzahl_prod_total = MyBase.Columns("anzahl_prod_total")
            Me.columnanzahl_serv_neukd = MyBase.Columns("anzahl_serv_neukd")
            Me.columnanzahl_serv_laufkd = MyBase.Columns("anzahl_serv_laufkd")
            Me.columnanzahl_serv_stammkd = MyBase.Columns("anzahl_serv_stammkd")
            Me.columnanzahl_serv_total = MyBase.Columns("anzahl_serv_total")
        End Sub
        
    End Class
    
End Class
