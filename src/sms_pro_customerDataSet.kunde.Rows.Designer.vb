Partial Public Class sms_pro_customerDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class kundeRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ort() As String
            Get
                Try 
                    Return CType(Me(Me.tablekunde.ortColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte ort in Tabelle kunde ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekunde.ortColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property telefon() As String
            Get
                Try 
                    Return CType(Me(Me.tablekunde.telefonColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte telefon in Tabelle kunde ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekunde.telefonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property telefon_office() As String
            Get
                Try 
                    Return CType(Me(Me.tablekunde.telefon_officeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte telefon_office in Tabelle kunde ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekunde.telefon_officeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mobil() As String
            Get
                Try 
                    Return CType(Me(Me.tablekunde.mobilColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mobil in Tabelle kunde ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekunde.mobilColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mailinglist() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablekunde.mailinglistColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mailinglist in Tabelle kunde ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekunde.mailinglistColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bemerkungen() As String
            Get
                Try 
                    Return CType(Me(Me.tablekunde.bemerkungenColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte bemerkungen in Tabelle kunde ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekunde.bemerkungenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mitarbeiter() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablekunde.mitarbeiterColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte mitarbeiter in Tabelle kunde ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekunde.mitarbeiterColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property stammkunde() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablekunde.stammkundeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte stammkunde in Tabelle kunde ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekunde.stammkundeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property markiert() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablekunde.markiertColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte markiert in Tabelle kunde ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekunde.markiertColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property anzahl_besuche() As Short
            Get
                Try 
                    Return CType(Me(Me.tablekunde.anzahl_besucheColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte anzahl_besuche in Tabelle kunde ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekunde.anzahl_besucheColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property datum_erstbesuch() As Date
            Get
                Try 
                    Return CType(Me(Me.tablekunde.datum_erstbesuchColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte datum_erstbesuch in Tabelle kunde ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekunde.datum_erstbesuchColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property letzter_besuch() As Date
            Get
                Try 
                    Return CType(Me(Me.tablekunde.letzter_besuchColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte letzter_besuch in Tabelle kunde ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekunde.letzter_besuchColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property naechster_termin() As Date
            Get
                Try 
                    Return CType(Me(Me.tablekunde.naechster_terminColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte naechster_termin in Tabelle kunde ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekunde.naechster_terminColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ladengeschaeft() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablekunde.ladengeschaeftColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte ladengeschaeft in Tabelle kunde ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekunde.ladengeschaeftColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property geburtstag() As Date
            Get
                Try 
                    Return CType(Me(Me.tablekunde.geburtstagColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte geburtstag in Tabelle kunde ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekunde.geburtstagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property aktiv() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablekunde.aktivColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte aktiv in Tabelle kunde ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekunde.aktivColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property aktion_1() As String
            Get
                Try 
                    Return CType(Me(Me.tablekunde.aktion_1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte aktion_1 in Tabelle kunde ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekunde.aktion_1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property aktion_2() As String
            Get
                Try 
                    Return CType(Me(Me.tablekunde.aktion_2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte aktion_2 in Tabelle kunde ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekunde.aktion_2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property aktion_3() As String
            Get
                Try 
                    Return CType(Me(Me.tablekunde.aktion_3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte aktion_3 in Tabelle kunde ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekunde.aktion_3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property vip() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablekunde.vipColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte vip in Tabelle kunde ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekunde.vipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property averageTurnover() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablekunde.averageTurnoverColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte averageTurnover in Tabelle kunde ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekunde.averageTurnoverColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property averageProducts() As Single
            Get
                Try 
                    Return CType(Me(Me.tablekunde.averageProductsColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte averageProducts in Tabelle kunde ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekunde.averageProductsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property averageServices() As Single
            Get
                Try 
                    Return CType(Me(Me.tablekunde.averageServicesColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte averageServices in Tabelle kunde ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekunde.averageServicesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property averageVisitsPerMonth() As Single
            Get
                Try 
                    Return CType(Me(Me.tablekunde.averageVisitsPerMonthColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte averageVisitsPerMonth in Tabelle kunde ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekunde.averageVisitsPerMonthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property colorCustomer() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablekunde.colorCustomerColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte colorCustomer in Tabelle kunde ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekunde.colorCustomerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property waveCustomer() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablekunde.waveCustomerColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte waveCustomer in Tabelle kunde ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekunde.waveCustomerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property email() As String
            Get
                Try 
                    Return CType(Me(Me.tablekunde.emailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte email in Tabelle kunde ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekunde.emailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rabatt_service() As Single
            Get
                Try 
                    Return CType(Me(Me.tablekunde.rabatt_serviceColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte rabatt_service in Tabelle kunde ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekunde.rabatt_serviceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rabatt_prod() As Single
            Get
                Try 
                    Return CType(Me(Me.tablekunde.rabatt_prodColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte rabatt_prod in Tabelle kunde ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekunde.rabatt_prodColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bonus_system() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablekunde.bonus_systemColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte bonus_system in Tabelle kunde ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekunde.bonus_systemColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property credit() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablekunde.creditColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte credit in Tabelle kunde ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekunde.creditColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UID() As String
            Get
                Try 
                    Return CType(Me(Me.tablekunde.UIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte UID in Tabelle kunde ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekunde.UIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bonus_credits() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablekunde.bonus_creditsColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte bonus_credits in Tabelle kunde ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekunde.bonus_creditsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property geschlecht1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablekunde.geschlecht1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte geschlecht1 in Tabelle kunde ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekunde.geschlecht1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property cosmeticCustomer() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablekunde.cosmeticCustomerColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte cosmeticCustomer in Tabelle kunde ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekunde.cosmeticCustomerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bankAccount() As String
            Get
                Try 
                    Return CType(Me(Me.tablekunde.bankAccountColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte bankAccount in Tabelle kunde ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekunde.bankAccountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DSGVO() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablekunde.DSGVOColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte DSGVO in Tabelle kunde ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekunde.DSGVOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dsgvoDoc() As String
            Get
                Try 
                    Return CType(Me(Me.tablekunde.dsgvoDocColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte dsgvoDoc in Tabelle kunde ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekunde.dsgvoDocColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsgeschlechtNull() As Boolean
            Return Me.IsNull(Me.tablekunde.geschlechtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetgeschlechtNull()
            Me(Me.tablekunde.geschlechtColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
