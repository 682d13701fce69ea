Partial Public Class sms_pro_employeeDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class urlaubsjahrRow
        Inherits Global.System.Data.DataRow
        
        Private tableurlaubsjahr As urlaubsjahrDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isurlaub_restNull() As Boolean
            Return Me.IsNull(Me.tableurlaubsjahr.urlaub_restColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Seturlaub_restNull()
            Me(Me.tableurlaubsjahr.urlaub_restColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IssonderurlaubNull() As Boolean
            Return Me.IsNull(Me.tableurlaubsjahr.sonderurlaubColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetsonderurlaubNull()
            Me(Me.tableurlaubsjahr.sonderurlaubColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IskrankNull() As Boolean
            Return Me.IsNull(Me.tableurlaubsjahr.krankColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetkrankNull()
            Me(Me.tableurlaubsjahr.krankColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class monatRow
        Inherits Global.System.Data.DataRow
        
        Private tablemonat As monatDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablemonat = CType(Me.Table,monatDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property id() As Integer
            Get
                Return CType(Me(Me.tablemonat.idColumn),Integer)
            End Get
            Set
                Me(Me.tablemonat.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mitarbeiter_id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemonat.mitarbeiter_idColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mitarbeiter_id' in table 'monat' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemonat.mitarbeiter_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property jahr() As Short
            Get
                Try 
                    Return CType(Me(Me.tablemonat.jahrColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jahr' in table 'monat' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemonat.jahrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property monat() As Byte
            Get
                Try 
                    Return CType(Me(Me.tablemonat.monatColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'monat' in table 'monat' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemonat.monatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property brutto_basis() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablemonat.brutto_basisColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'brutto_basis' in table 'monat' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemonat.brutto_basisColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property provision() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablemonat.provisionColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'provision' in table 'monat' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemonat.provisionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property discount() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablemonat.discountColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'discount' in table 'monat' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemonat.discountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property coupon() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablemonat.couponColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'coupon' in table 'monat' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemonat.couponColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property anzahl_neukunden() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemonat.anzahl_neukundenColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'anzahl_neukunden' in table 'monat' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemonat.anzahl_neukundenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property anzahl_laufkunden() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemonat.anzahl_laufkundenColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'anzahl_laufkunden' in table 'monat' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemonat.anzahl_laufkundenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property anzahl_stammkunden() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemonat.anzahl_stammkundenColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'anzahl_stammkunden' in table 'monat' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemonat.anzahl_stammkundenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property anzahl_kunden_total() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemonat.anzahl_kunden_totalColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'anzahl_kunden_total' in table 'monat' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemonat.anzahl_kunden_totalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property umsatz_serv_neukd() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablemonat.umsatz_serv_neukdColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'umsatz_serv_neukd' in table 'monat' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemonat.umsatz_serv_neukdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property umsatz_serv_laufkd() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablemonat.umsatz_serv_laufkdColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'umsatz_serv_laufkd' in table 'monat' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemonat.umsatz_serv_laufkdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property umsatz_serv_stammkd() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablemonat.umsatz_serv_stammkdColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'umsatz_serv_stammkd' in table 'monat' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemonat.umsatz_serv_stammkdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property umsatz_serv_total() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablemonat.umsatz_serv_totalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'umsatz_serv_total' in table 'monat' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemonat.umsatz_serv_totalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property umsatz_prod_neukd() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablemonat.umsatz_prod_neukdColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'umsatz_prod_neukd' in table 'monat' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemonat.umsatz_prod_neukdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property umsatz_prod_laufkd() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablemonat.umsatz_prod_laufkdColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'umsatz_prod_laufkd' in table 'monat' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemonat.umsatz_prod_laufkdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property umsatz_prod_stammkd() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablemonat.umsatz_prod_stammkdColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'umsatz_prod_stammkd' in table 'monat' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemonat.umsatz_prod_stammkdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property umsatz_prod_total() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablemonat.umsatz_prod_totalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'umsatz_prod_total' in table 'monat' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemonat.umsatz_prod_totalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property anzahl_prod_neukd() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemonat.anzahl_prod_neukdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'anzahl_prod_neukd' in table 'monat' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemonat.anzahl_prod_neukdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property anzahl_prod_laufkd() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemonat.anzahl_prod_laufkdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'anzahl_prod_laufkd' in table 'monat' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemonat.anzahl_prod_laufkdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property anzahl_prod_stammkd() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemonat.anzahl_prod_stammkdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'anzahl_prod_stammkd' in table 'monat' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemonat.anzahl_prod_stammkdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property anzahl_prod_total() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemonat.anzahl_prod_totalColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'anzahl_prod_total' in table 'monat' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemonat.anzahl_prod_totalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property anzahl_serv_neukd() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemonat.anzahl_serv_neukdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'anzahl_serv_neukd' in table 'monat' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemonat.anzahl_serv_neukdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property anzahl_serv_laufkd() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemonat.anzahl_serv_laufkdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'anzahl_serv_laufkd' in table 'monat' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemonat.anzahl_serv_laufkdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property anzahl_serv_stammkd() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemonat.anzahl_serv_stammkdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'anzahl_serv_stammkd' in table 'monat' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemonat.anzahl_serv_stammkdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property anzahl_serv_total() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemonat.anzahl_serv_totalColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'anzahl_serv_total' in table 'monat' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemonat.anzahl_serv_totalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mitarbeiterRow() As mitarbeiterRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("mitarbeiter_monat")),mitarbeiterRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("mitarbeiter_monat"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ismitarbeiter_idNull() As Boolean
            Return Me.IsNull(Me.tablemonat.mitarbeiter_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setmitarbeiter_idNull()
            Me(Me.tablemonat.mitarbeiter_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsjahrNull() As Boolean
            Return Me.IsNull(Me.tablemonat.jahrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetjahrNull()
            Me(Me.tablemonat.jahrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsmonatNull() As Boolean
            Return Me.IsNull(Me.tablemonat.monatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetmonatNull()
            Me(Me.tablemonat.monatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isbrutto_basisNull() As Boolean
            Return Me.IsNull(Me.tablemonat.brutto_basisColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setbrutto_basisNull()
            Me(Me.tablemonat.brutto_basisColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsprovisionNull() As Boolean
            Return Me.IsNull(Me.tablemonat.provisionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetprovisionNull()
            Me(Me.tablemonat.provisionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsdiscountNull() As Boolean
            Return Me.IsNull(Me.tablemonat.discountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetdiscountNull()
            Me(Me.tablemonat.discountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IscouponNull() As Boolean
            Return Me.IsNull(Me.tablemonat.couponColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetcouponNull()
            Me(Me.tablemonat.couponColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isanzahl_neukundenNull() As Boolean
            Return Me.IsNull(Me.tablemonat.anzahl_neukundenColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setanzahl_neukundenNull()
            Me(Me.tablemonat.anzahl_neukundenColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
