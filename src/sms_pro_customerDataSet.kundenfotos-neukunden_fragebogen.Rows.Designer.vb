Option Strict Off
Option Explicit On

Partial Public Class sms_pro_customerDataSet
    Inherits Global.System.Data.DataSet
    
    Public Class kundenfotosRow
        Inherits Global.System.Data.DataRow
        
        Private tablekundenfotos As kundenfotosDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablekundenfotos = CType(Me.Table,kundenfotosDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property id() As Integer
            Get
                Return CType(Me(Me.tablekundenfotos.idColumn),Integer)
            End Get
            Set
                Me(Me.tablekundenfotos.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property kunden_id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablekundenfotos.kunden_idColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte kunden_id in Tabelle kundenfotos ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekundenfotos.kunden_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property foto() As String
            Get
                Try 
                    Return CType(Me(Me.tablekundenfotos.fotoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte foto in Tabelle kundenfotos ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekundenfotos.fotoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property datum() As Date
            Get
                Try 
                    Return CType(Me(Me.tablekundenfotos.datumColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte datum in Tabelle kundenfotos ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekundenfotos.datumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bemerkung() As String
            Get
                Try 
                    Return CType(Me(Me.tablekundenfotos.bemerkungColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte bemerkung in Tabelle kundenfotos ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablekundenfotos.bemerkungColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Iskunden_idNull() As Boolean
            Return Me.IsNull(Me.tablekundenfotos.kunden_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setkunden_idNull()
            Me(Me.tablekundenfotos.kunden_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsfotoNull() As Boolean
            Return Me.IsNull(Me.tablekundenfotos.fotoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetfotoNull()
            Me(Me.tablekundenfotos.fotoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsdatumNull() As Boolean
            Return Me.IsNull(Me.tablekundenfotos.datumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetdatumNull()
            Me(Me.tablekundenfotos.datumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsbemerkungNull() As Boolean
            Return Me.IsNull(Me.tablekundenfotos.bemerkungColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetbemerkungNull()
            Me(Me.tablekundenfotos.bemerkungColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class neukunden_fragebogenRow
        Inherits Global.System.Data.DataRow
        
        Private tableneukunden_fragebogen As neukunden_fragebogenDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableneukunden_fragebogen = CType(Me.Table,neukunden_fragebogenDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property id() As Integer
            Get
                Return CType(Me(Me.tableneukunden_fragebogen.idColumn),Integer)
            End Get
            Set
                Me(Me.tableneukunden_fragebogen.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property taegliches_makeup() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableneukunden_fragebogen.taegliches_makeupColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte taegliches_makeup in Tabelle neukunden_fragebogen ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableneukunden_fragebogen.taegliches_makeupColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property taegliches_haarewaschen() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableneukunden_fragebogen.taegliches_haarewaschenColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte taegliches_haarewaschen in Tabelle neukunden_fragebogen ist DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableneukunden_fragebogen.taegliches_haarewaschenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property dauer_hairstyling() As Short
            Get
                Try 
                    Return CType(Me(Me.tableneukunden_fragebogen.dauer_hairstylingColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte dauer_hairstyling in Tabelle neukunden_fragebogen ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableneukunden_fragebogen.dauer_hairstylingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property frisur_seit_wann() As Short
            Get
                Try 
                    Return CType(Me(Me.tableneukunden_fragebogen.frisur_seit_wannColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte frisur_seit_wann in Tabelle neukunden_fragebogen ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableneukunden_fragebogen.frisur_seit_wannColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property veraederung_frisur() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableneukunden_fragebogen.veraederung_frisurColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte veraederung_frisur in Tabelle neukunden_fragebogen ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableneukunden_fragebogen.veraederung_frisurColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property veraenderung_farbe() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableneukunden_fragebogen.veraenderung_farbeColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte veraenderung_farbe in Tabelle neukunden_fragebogen ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableneukunden_fragebogen.veraenderung_farbeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property wunschfrisur() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableneukunden_fragebogen.wunschfrisurColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte wunschfrisur in Tabelle neukunden_fragebogen ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableneukunden_fragebogen.wunschfrisurColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property haarwunsch_modischer_look() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableneukunden_fragebogen.haarwunsch_modischer_lookColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte haarwunsch_modischer_look in Tabelle neukunden_fragebogen ist "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableneukunden_fragebogen.haarwunsch_modischer_lookColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property haarwunsch_neuer_schnitt() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableneukunden_fragebogen.haarwunsch_neuer_schnittColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte haarwunsch_neuer_schnitt in Tabelle neukunden_fragebogen ist DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableneukunden_fragebogen.haarwunsch_neuer_schnittColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property haarwunsch_glanz() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableneukunden_fragebogen.haarwunsch_glanzColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte haarwunsch_glanz in Tabelle neukunden_fragebogen ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableneukunden_fragebogen.haarwunsch_glanzColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property haarwunsch_volumen() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableneukunden_fragebogen.haarwunsch_volumenColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte haarwunsch_volumen in Tabelle neukunden_fragebogen ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableneukunden_fragebogen.haarwunsch_volumenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property haarwunsch_natuerliche_locken() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableneukunden_fragebogen.haarwunsch_natuerliche_lockenColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte haarwunsch_natuerliche_locken in Tabelle neukunden_fragebogen i"& _ 
                            "st DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableneukunden_fragebogen.haarwunsch_natuerliche_lockenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property haarwunsch_straehnen_natuerlich() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableneukunden_fragebogen.haarwunsch_straehnen_natuerlichColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte haarwunsch_straehnen_natuerlich in Tabelle neukunden_fragebogen "& _ 
                            "ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableneukunden_fragebogen.haarwunsch_straehnen_natuerlichColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property haarwunsch_straehnen_auffallend() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableneukunden_fragebogen.haarwunsch_straehnen_auffallendColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte haarwunsch_straehnen_auffallend in Tabelle neukunden_fragebogen "& _ 
                            "ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableneukunden_fragebogen.haarwunsch_straehnen_auffallendColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property haarwunsch_intensive_naturhaarfarbe() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableneukunden_fragebogen.haarwunsch_intensive_naturhaarfarbeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte haarwunsch_intensive_naturhaarfarbe in Tabelle neukunden_fragebo"& _ 
                            "gen ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableneukunden_fragebogen.haarwunsch_intensive_naturhaarfarbeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property haarwunsch_andere_haarfarbe() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableneukunden_fragebogen.haarwunsch_andere_haarfarbeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte haarwunsch_andere_haarfarbe in Tabelle neukunden_fragebogen ist "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableneukunden_fragebogen.haarwunsch_andere_haarfarbeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property haarwunsch_variationsmoeglichkeit() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableneukunden_fragebogen.haarwunsch_variationsmoeglichkeitColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte haarwunsch_variationsmoeglichkeit in Tabelle neukunden_fragebog"& _ 
                            "en ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableneukunden_fragebogen.haarwunsch_variationsmoeglichkeitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property haarwunsch2_analyse() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableneukunden_fragebogen.haarwunsch2_analyseColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte haarwunsch2_analyse in Tabelle neukunden_fragebogen ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableneukunden_fragebogen.haarwunsch2_analyseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property haarwunsch2_pflegeinfo() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableneukunden_fragebogen.haarwunsch2_pflegeinfoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte haarwunsch2_pflegeinfo in Tabelle neukunden_fragebogen ist DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableneukunden_fragebogen.haarwunsch2_pflegeinfoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property haarwunsch2_beratung() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableneukunden_fragebogen.haarwunsch2_beratungColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte haarwunsch2_beratung in Tabelle neukunden_fragebogen ist DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableneukunden_fragebogen.haarwunsch2_beratungColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property haarwunsch2_styling_tipps() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableneukunden_fragebogen.haarwunsch2_styling_tippsColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte haarwunsch2_styling_tipps in Tabelle neukunden_fragebogen ist DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableneukunden_fragebogen.haarwunsch2_styling_tippsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property empfehlung_person() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableneukunden_fragebogen.empfehlung_personColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte empfehlung_person in Tabelle neukunden_fragebogen ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableneukunden_fragebogen.empfehlung_personColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property empfehlung_name_person() As String
            Get
                Try 
                    Return CType(Me(Me.tableneukunden_fragebogen.empfehlung_name_personColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte empfehlung_name_person in Tabelle neukunden_fragebogen ist DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableneukunden_fragebogen.empfehlung_name_personColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property empfehlung_zeitung() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableneukunden_fragebogen.empfehlung_zeitungColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte empfehlung_zeitung in Tabelle neukunden_fragebogen ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableneukunden_fragebogen.empfehlung_zeitungColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property empfehlung_flyer() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableneukunden_fragebogen.empfehlung_flyerColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte empfehlung_flyer in Tabelle neukunden_fragebogen ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableneukunden_fragebogen.empfehlung_flyerColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
