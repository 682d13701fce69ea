Namespace EmployeesTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class mitarbeiterAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.OleDb.OleDbConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.OleDb.OleDbCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.OleDb.OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "mitarbeiter"
            tableMapping.ColumnMappings.Add("id", "id")
            tableMapping.ColumnMappings.Add("ausweisnummer", "ausweisnummer")
            tableMapping.ColumnMappings.Add("vorname", "vorname")
            tableMapping.ColumnMappings.Add("nachname", "nachname")
            tableMapping.ColumnMappings.Add("kuerzel", "kuerzel")
            tableMapping.ColumnMappings.Add("strasse", "strasse")
            tableMapping.ColumnMappings.Add("plz", "plz")
            tableMapping.ColumnMappings.Add("ort", "ort")
            tableMapping.ColumnMappings.Add("telefon", "telefon")
            tableMapping.ColumnMappings.Add("mobil", "mobil")
            tableMapping.ColumnMappings.Add("geburtsdatum", "geburtsdatum")
            tableMapping.ColumnMappings.Add("einstellungsdatum", "einstellungsdatum")
            tableMapping.ColumnMappings.Add("ausscheidungsdatum", "ausscheidungsdatum")
            tableMapping.ColumnMappings.Add("mitarbeiter_status", "mitarbeiter_status")
            tableMapping.ColumnMappings.Add("arbeitsstaette", "arbeitsstaette")
            tableMapping.ColumnMappings.Add("bemerkungen", "bemerkungen")
            tableMapping.ColumnMappings.Add("foto", "foto")
            tableMapping.ColumnMappings.Add("familienstand", "familienstand")
            tableMapping.ColumnMappings.Add("steuerklasse", "steuerklasse")
            tableMapping.ColumnMappings.Add("kinder", "kinder")
            tableMapping.ColumnMappings.Add("konfession", "konfession")
            tableMapping.ColumnMappings.Add("position", "position")
            tableMapping.ColumnMappings.Add("krankenkasse", "krankenkasse")
            tableMapping.ColumnMappings.Add("kdnr_krankenkasse", "kdnr_krankenkasse")
            tableMapping.ColumnMappings.Add("sozialversicherungsnummer", "sozialversicherungsnummer")
            tableMapping.ColumnMappings.Add("gehalt", "gehalt")
            tableMapping.ColumnMappings.Add("gehaltsmodell", "gehaltsmodell")
            tableMapping.ColumnMappings.Add("sollarbeitszeit", "sollarbeitszeit")
            tableMapping.ColumnMappings.Add("jahresurlaub", "jahresurlaub")
            tableMapping.ColumnMappings.Add("resturlaub", "resturlaub")
            tableMapping.ColumnMappings.Add("bankverbindung", "bankverbindung")
            tableMapping.ColumnMappings.Add("blz", "blz")
            tableMapping.ColumnMappings.Add("konto", "konto")
            tableMapping.ColumnMappings.Add("provision", "provision")
            tableMapping.ColumnMappings.Add("provisionsmodell", "provisionsmodell")
            tableMapping.ColumnMappings.Add("id_farbe_r", "id_farbe_r")
            tableMapping.ColumnMappings.Add("id_farbe_g", "id_farbe_g")
            tableMapping.ColumnMappings.Add("id_farbe_b", "id_farbe_b")
            tableMapping.ColumnMappings.Add("preisliste", "preisliste")
            tableMapping.ColumnMappings.Add("serie", "serie")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            Me._connection.ConnectionString = Global.calrodex.My.MySettings.Default.sms_pro_employeeConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT id, ausweisnummer, vorname, nachname, kuerzel, strasse, plz, ort, telefon,"& _ 
                " mobil, geburtsdatum, einstellungsdatum, ausscheidungsdatum, mitarbeiter_statu"& _ 
                "s, arbeitsstaette, bemerkungen, foto, familienstand, steuerklasse, kinder, konfe"& _ 
                "ssion, [position], krankenkasse, kdnr_krankenkasse, sozialversicherungsnummer, "& _ 
                "gehalt, gehaltsmodell, sollarbeitszeit, jahresurlaub, resturlaub, bankverbindun"& _ 
                "g, blz, konto, provision, provisionsmodell, id_farbe_r, id_farbe_g, id_farbe_b, "& _ 
                "preisliste, serie FROM mitarbeiter"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As sms_pro_employeeDataSet.mitarbeiterDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As sms_pro_employeeDataSet.mitarbeiterDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As sms_pro_employeeDataSet.mitarbeiterDataTable = New sms_pro_employeeDataSet.mitarbeiterDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
    
End Namespace
