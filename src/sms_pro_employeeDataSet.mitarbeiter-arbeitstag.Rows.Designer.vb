Option Strict Off
Option Explicit On

Partial Public Class sms_pro_employeeDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class mitarbeiterRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetemailNull()
            Me(Me.tablemitarbeiter.emailColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsswiftNull() As Boolean
            Return Me.IsNull(Me.tablemitarbeiter.swiftColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetswiftNull()
            Me(Me.tablemitarbeiter.swiftColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsibanNull() As Boolean
            Return Me.IsNull(Me.tablemitarbeiter.ibanColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetibanNull()
            Me(Me.tablemitarbeiter.ibanColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function GeturlaubRows() As urlaubRow()
            If (Me.Table.ChildRelations("mitarbeiter_urlaub") Is Nothing) Then
                Return New urlaubRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("mitarbeiter_urlaub")),urlaubRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function GetarbeitstagRows() As arbeitstagRow()
            If (Me.Table.ChildRelations("mitarbeiter_arbeitstag") Is Nothing) Then
                Return New arbeitstagRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("mitarbeiter_arbeitstag")),arbeitstagRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Getfehlzeit_mitarbeiterRows() As fehlzeit_mitarbeiterRow()
            If (Me.Table.ChildRelations("mitarbeiter_fehlzeit_mitarbeiter") Is Nothing) Then
                Return New fehlzeit_mitarbeiterRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("mitarbeiter_fehlzeit_mitarbeiter")),fehlzeit_mitarbeiterRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function GetmonatRows() As monatRow()
            If (Me.Table.ChildRelations("mitarbeiter_monat") Is Nothing) Then
                Return New monatRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("mitarbeiter_monat")),monatRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class fehlzeit_mitarbeiterRow
        Inherits Global.System.Data.DataRow
        
        Private tablefehlzeit_mitarbeiter As fehlzeit_mitarbeiterDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablefehlzeit_mitarbeiter = CType(Me.Table,fehlzeit_mitarbeiterDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property id() As Integer
            Get
                Return CType(Me(Me.tablefehlzeit_mitarbeiter.idColumn),Integer)
            End Get
            Set
                Me(Me.tablefehlzeit_mitarbeiter.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mitarbeiter_id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablefehlzeit_mitarbeiter.mitarbeiter_idColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mitarbeiter_id' in table 'fehlzeit_mitarbeiter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablefehlzeit_mitarbeiter.mitarbeiter_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property abwesend_von() As Date
            Get
                Try 
                    Return CType(Me(Me.tablefehlzeit_mitarbeiter.abwesend_vonColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'abwesend_von' in table 'fehlzeit_mitarbeiter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablefehlzeit_mitarbeiter.abwesend_vonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property abwesend_bis() As Date
            Get
                Try 
                    Return CType(Me(Me.tablefehlzeit_mitarbeiter.abwesend_bisColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'abwesend_bis' in table 'fehlzeit_mitarbeiter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablefehlzeit_mitarbeiter.abwesend_bisColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tage_abwesend() As Double
            Get
                Try 
                    Return CType(Me(Me.tablefehlzeit_mitarbeiter.tage_abwesendColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tage_abwesend' in table 'fehlzeit_mitarbeiter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablefehlzeit_mitarbeiter.tage_abwesendColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property grund() As Byte
            Get
                Try 
                    Return CType(Me(Me.tablefehlzeit_mitarbeiter.grundColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'grund' in table 'fehlzeit_mitarbeiter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablefehlzeit_mitarbeiter.grundColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mitarbeiterRow() As mitarbeiterRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("mitarbeiter_fehlzeit_mitarbeiter")),mitarbeiterRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("mitarbeiter_fehlzeit_mitarbeiter"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ismitarbeiter_idNull() As Boolean
            Return Me.IsNull(Me.tablefehlzeit_mitarbeiter.mitarbeiter_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setmitarbeiter_idNull()
            Me(Me.tablefehlzeit_mitarbeiter.mitarbeiter_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isabwesend_vonNull() As Boolean
            Return Me.IsNull(Me.tablefehlzeit_mitarbeiter.abwesend_vonColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setabwesend_vonNull()
            Me(Me.tablefehlzeit_mitarbeiter.abwesend_vonColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isabwesend_bisNull() As Boolean
            Return Me.IsNull(Me.tablefehlzeit_mitarbeiter.abwesend_bisColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setabwesend_bisNull()
            Me(Me.tablefehlzeit_mitarbeiter.abwesend_bisColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Istage_abwesendNull() As Boolean
            Return Me.IsNull(Me.tablefehlzeit_mitarbeiter.tage_abwesendColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Settage_abwesendNull()
            Me(Me.tablefehlzeit_mitarbeiter.tage_abwesendColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsgrundNull() As Boolean
            Return Me.IsNull(Me.tablefehlzeit_mitarbeiter.grundColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetgrundNull()
            Me(Me.tablefehlzeit_mitarbeiter.grundColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class urlaubRow
        Inherits Global.System.Data.DataRow
        
        Private tableurlaub As urlaubDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableurlaub = CType(Me.Table,urlaubDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property id() As Integer
            Get
                Return CType(Me(Me.tableurlaub.idColumn),Integer)
            End Get
            Set
                Me(Me.tableurlaub.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mitarbeiter_id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableurlaub.mitarbeiter_idColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mitarbeiter_id' in table 'urlaub' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableurlaub.mitarbeiter_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property urlaub_von() As Date
            Get
                Try 
                    Return CType(Me(Me.tableurlaub.urlaub_vonColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'urlaub_von' in table 'urlaub' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableurlaub.urlaub_vonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property urlaub_bis() As Date
            Get
                Try 
                    Return CType(Me(Me.tableurlaub.urlaub_bisColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'urlaub_bis' in table 'urlaub' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableurlaub.urlaub_bisColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property tage() As Double
            Get
                Try 
                    Return CType(Me(Me.tableurlaub.tageColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tage' in table 'urlaub' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableurlaub.tageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sonderurlaub() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableurlaub.sonderurlaubColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sonderurlaub' in table 'urlaub' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableurlaub.sonderurlaubColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property angetreten() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableurlaub.angetretenColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'angetreten' in table 'urlaub' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableurlaub.angetretenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mitarbeiterRow() As mitarbeiterRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("mitarbeiter_urlaub")),mitarbeiterRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("mitarbeiter_urlaub"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Ismitarbeiter_idNull() As Boolean
            Return Me.IsNull(Me.tableurlaub.mitarbeiter_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setmitarbeiter_idNull()
            Me(Me.tableurlaub.mitarbeiter_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isurlaub_vonNull() As Boolean
            Return Me.IsNull(Me.tableurlaub.urlaub_vonColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Seturlaub_vonNull()
            Me(Me.tableurlaub.urlaub_vonColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isurlaub_bisNull() As Boolean
            Return Me.IsNull(Me.tableurlaub.urlaub_bisColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Seturlaub_bisNull()
            Me(Me.tableurlaub.urlaub_bisColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IstageNull() As Boolean
            Return Me.IsNull(Me.tableurlaub.tageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SettageNull()
            Me(Me.tableurlaub.tageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IssonderurlaubNull() As Boolean
            Return Me.IsNull(Me.tableurlaub.sonderurlaubColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetsonderurlaubNull()
            Me(Me.tableurlaub.sonderurlaubColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsangetretenNull() As Boolean
            Return Me.IsNull(Me.tableurlaub.angetretenColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetangetretenNull()
            Me(Me.tableurlaub.angetretenColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class arbeitstagRow
        Inherits Global.System.Data.DataRow
        
        Private tablearbeitstag As arbeitstagDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablearbeitstag = CType(Me.Table,arbeitstagDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property id() As Integer
            Get
                Return CType(Me(Me.tablearbeitstag.idColumn),Integer)
            End Get
            Set
                Me(Me.tablearbeitstag.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mitarbeiterId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablearbeitstag.mitarbeiterIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mitarbeiterId' in table 'arbeitstag' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablearbeitstag.mitarbeiterIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property evenodd() As Byte
            Get
                Try 
                    Return CType(Me(Me.tablearbeitstag.evenoddColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'evenodd' in table 'arbeitstag' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablearbeitstag.evenoddColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property wochentag() As Byte
            Get
                Try 
                    Return CType(Me(Me.tablearbeitstag.wochentagColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'wochentag' in table 'arbeitstag' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablearbeitstag.wochentagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property von() As Date
            Get
                Try 
                    Return CType(Me(Me.tablearbeitstag.vonColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'von' in table 'arbeitstag' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablearbeitstag.vonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bis() As Date
            Get
                Try 
                    Return CType(Me(Me.tablearbeitstag.bisColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bis' in table 'arbeitstag' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablearbeitstag.bisColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pause_von() As Date
            Get
                Try 
                    Return CType(Me(Me.tablearbeitstag.pause_vonColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pause_von' in table 'arbeitstag' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablearbeitstag.pause_vonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pause_bis() As Date
            Get
                Try 
                    Return CType(Me(Me.tablearbeitstag.pause_bisColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pause_bis' in table 'arbeitstag' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablearbeitstag.pause_bisColumn) = value
            End Set
        End Property
    End Class
    
End Class
