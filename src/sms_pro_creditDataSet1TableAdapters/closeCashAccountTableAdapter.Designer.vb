Namespace sms_pro_creditDataSet1TableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class closeCashAccountTableAdapter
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
            tableMapping.DataSetTable = "closeCashAccount"
            tableMapping.ColumnMappings.Add("datum", "datum")
            tableMapping.ColumnMappings.Add("kassen_id", "kassen_id")
            tableMapping.ColumnMappings.Add("id", "id")
            tableMapping.ColumnMappings.Add("ausgabe_bar", "ausgabe_bar")
            tableMapping.ColumnMappings.Add("bar", "bar")
            tableMapping.ColumnMappings.Add("ec", "ec")
            tableMapping.ColumnMappings.Add("gutschein", "gutschein")
            tableMapping.ColumnMappings.Add("kredit", "kredit")
            tableMapping.ColumnMappings.Add("gezaehlt", "gezaehlt")
            tableMapping.ColumnMappings.Add("fehlbestand", "fehlbestand")
            tableMapping.ColumnMappings.Add("mitarbeiter_id", "mitarbeiter_id")
            tableMapping.ColumnMappings.Add("geprueft_id", "geprueft_id")
            tableMapping.ColumnMappings.Add("startbestand", "startbestand")
            tableMapping.ColumnMappings.Add("endbestand", "endbestand")
            tableMapping.ColumnMappings.Add("ok", "ok")
            tableMapping.ColumnMappings.Add("kassenname", "kassenname")
            tableMapping.ColumnMappings.Add("bank", "bank")
            tableMapping.ColumnMappings.Add("creditCard", "creditCard")
            tableMapping.ColumnMappings.Add("cashCard", "cashCard")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            Me._connection.ConnectionString = My.MySettings.Default.sms_pro_creditConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(5) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT datum, kassen_id, ausgabe_bar, bar, ec, endbestand, fehlbestand, geprueft_"& _ 
                "id, gezaehlt, gutschein, id, kassenname, kredit, mitarbeiter_id, ok, startbestan"& _ 
                "d, bank, cashCard, creditCard FROM closeCashAccount WHERE (datum >= ?) AND (datum"& _ 
                " <= ?) AND (kassen_id = ?)"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("_datFrom", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "datum", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("_datUntil", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "datum", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("kassen_id", Global.System.Data.OleDb.OleDbType.Integer, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "kassen_id", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(1) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT        closeCashAccount.datum, closeCashAccount.id, closeCashAccount.kassen"& _ 
                "_id, dailyPositions.produktgruppe, dailyPositions.bereich, dailyPositions.summe,"& _ 
                " "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         dailyPositions.mitarbeiter, d"& _ 
                "ailyPositions.anzahl, dailyPositions.artikelnummer, dailyPositions.bezeichnung"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM  "& _ 
                "          (closeCashAccount INNER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         dailyPosition"& _ 
                "s ON closeCashAccount.kassen_id = dailyPositions.kassen_id AND closeCashAccount."& _ 
                "datum = dailyPositions.datum)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE        (closeCashAccount.datum >= ?) AND (c"& _ 
                "loseCashAccount.datum <= ?) AND (closeCashAccount.kassen_id = ?) "
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("datum", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "datum", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("datum1", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "datum", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("kassen_id", Global.System.Data.OleDb.OleDbType.Integer, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "kassen_id", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(2) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT        closeCashAccount.datum, closeCashAccount.id, closeCashAccount.kassen"& _ 
                "_id, dailyPositions.produktgruppe, dailyPositions.bereich, dailyPositions.summe,"& _ 
                " "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         dailyPositions.mitarbeiter, d"& _ 
                "ailyPositions.anzahl, dailyPositions.artikelnummer, dailyPositions.bezeichnung, "& _ 
                "dailyPositions.produktart"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            (closeCashAccount INNER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                "& _ 
                "         dailyPositions ON closeCashAccount.kassen_id = dailyPositions.kassen_id"& _ 
                " AND closeCashAccount.datum = dailyPositions.datum)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE        (closeCash"& _ 
                "Account.datum >= ?) AND (closeCashAccount.datum <= ?) AND (closeCashAccount.kass"& _ 
                "en_id = ?) AND (dailyPositions.produktart <= 1)"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("datum", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "datum", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("datum1", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "datum", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("kassen_id", Global.System.Data.OleDb.OleDbType.Integer, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "kassen_id", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(3) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(3).Connection = Me.Connection
            Me._commandCollection(3).CommandText = "SELECT        closeCashAccount.datum, closeCashAccount.id, closeCashAccount.kassen"& _ 
                "_id, dailyPositions.produktgruppe, dailyPositions.bereich, dailyPositions.summe,"& _ 
                " "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         dailyPositions.mitarbeiter, d"& _ 
                "ailyPositions.anzahl, dailyPositions.artikelnummer, dailyPositions.bezeichnung, "& _ 
                "dailyPositions.produktart"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            (closeCashAccount INNER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                "& _ 
                "         dailyPositions ON closeCashAccount.kassen_id = dailyPositions.kassen_id"& _ 
                " AND closeCashAccount.datum = dailyPositions.datum)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE        (closeCash"& _ 
                "Account.datum >= ?) AND (closeCashAccount.datum <= ?) AND (closeCashAccount.kass"& _ 
                "en_id = ?) AND (dailyPositions.produktart <= 2)"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("datum", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "datum", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("datum1", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "datum", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("kassen_id", Global.System.Data.OleDb.OleDbType.Integer, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "kassen_id", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(4) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(4).Connection = Me.Connection
            Me._commandCollection(4).CommandText = "SELECT        closeCashAccount.datum, closeCashAccount.id, closeCashAccount.kassen"& _ 
                "_id, dailyPositions.produktgruppe, dailyPositions.bereich, dailyPositions.summe,"& _ 
                " "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         dailyPositions.mitarbeiter, d"& _ 
                "ailyPositions.anzahl, dailyPositions.artikelnummer, dailyPositions.bezeichnung, "& _ 
                "dailyPositions.produktart"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            (closeCashAccount INNER JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                "& _ 
                "         dailyPositions ON closeCashAccount.kassen_id = dailyPositions.kassen_id"& _ 
                " AND closeCashAccount.datum = dailyPositions.datum)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE        (closeCash"& _ 
                "Account.datum >= ?) AND (closeCashAccount.datum <= ?) AND (closeCashAccount.kass"& _ 
                "en_id = ?) AND ((dailyPositions.produktart <= 2) OR (dailyPositions.produktart ="& _ 
                " 5))"
            Me._commandCollection(4).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("datum", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "datum", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("datum1", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "datum", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("kassen_id", Global.System.Data.OleDb.OleDbType.Integer, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "kassen_id", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(5) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(5).Connection = Me.Connection
            Me._commandCollection(5).CommandText = "SELECT        SUM(ausgabe_bar) AS ausgabe_bar, SUM(bar) AS bar, SUM(ec) AS ec,"& _ 
                " SUM(gutschein) AS gutschein, SUM(kredit) AS kredit, SUM(gezaehlt) AS gezaehlt,"& _ 
                " "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         SUM(fehlbestand) AS fehlbestand, SUM"& _ 
                "(bank) AS bank, kassenname"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            closeCashAccount"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE "& _ 
                "       (datum >= ?) AND (datum <= ?) AND (kassen_id = ?)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"GROUP BY kassenname"
            Me._commandCollection(5).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("_datFrom", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "datum", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("_datUntil", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "datum", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("_acc", Global.System.Data.OleDb.OleDbType.Integer, 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "kassen_id", Global.System.Data.DataRowVersion.Current, false, Nothing))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As sms_pro_creditDataSet1.closeCashAccountDataTable, ByVal _datFrom As Global.System.Nullable(Of Date), ByVal _datUntil As Global.System.Nullable(Of Date), ByVal kassen_id As Global.System.Nullable(Of Integer)) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (_datFrom.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(_datFrom.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (_datUntil.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(_datUntil.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (kassen_id.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(kassen_id.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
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
        Public Overloads Overridable Function GetData(ByVal _datFrom As Global.System.Nullable(Of Date), ByVal _datUntil As Global.System.Nullable(Of Date), ByVal kassen_id As Global.System.Nullable(Of Integer)) As sms_pro_creditDataSet1.closeCashAccountDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (_datFrom.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(_datFrom.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (_datUntil.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(_datUntil.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (kassen_id.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(kassen_id.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            Dim dataTable As sms_pro_creditDataSet1.closeCashAccountDataTable = New sms_pro_creditDataSet1.closeCashAccountDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillByTimespan(ByVal dataTable As sms_pro_creditDataSet1.closeCashAccountDataTable, ByVal datum As Global.System.Nullable(Of Date), ByVal datum1 As Global.System.Nullable(Of Date), ByVal kassen_id As Global.System.Nullable(Of Integer)) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (datum.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(datum.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (datum1.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(datum1.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (kassen_id.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(kassen_id.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataByTimespan(ByVal datum As Global.System.Nullable(Of Date), ByVal datum1 As Global.System.Nullable(Of Date), ByVal kassen_id As Global.System.Nullable(Of Integer)) As sms_pro_creditDataSet1.closeCashAccountDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (datum.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(datum.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (datum1.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(datum1.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (kassen_id.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(kassen_id.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            Dim dataTable As sms_pro_creditDataSet1.closeCashAccountDataTable = New sms_pro_creditDataSet1.closeCashAccountDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillByTimespanArtServ(ByVal dataTable As sms_pro_creditDataSet1.closeCashAccountDataTable, ByVal datum As Global.System.Nullable(Of Date), ByVal datum1 As Global.System.Nullable(Of Date), ByVal kassen_id As Global.System.Nullable(Of Integer)) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            If (datum.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(datum.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (datum1.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(datum1.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (kassen_id.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(kassen_id.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataByTimespanArtServ(ByVal datum As Global.System.Nullable(Of Date), ByVal datum1 As Global.System.Nullable(Of Date), ByVal kassen_id As Global.System.Nullable(Of Integer)) As sms_pro_creditDataSet1.closeCashAccountDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            If (datum.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(datum.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (datum1.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(datum1.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (kassen_id.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(kassen_id.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            Dim dataTable As sms_pro_creditDataSet1.closeCashAccountDataTable = New sms_pro_creditDataSet1.closeCashAccountDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillByTimespanArtServDisc(ByVal dataTable As sms_pro_creditDataSet1.closeCashAccountDataTable, ByVal datum As Global.System.Nullable(Of Date), ByVal datum1 As Global.System.Nullable(Of Date), ByVal kassen_id As Global.System.Nullable(Of Integer)) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
            If (datum.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(datum.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (datum1.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(datum1.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (kassen_id.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(kassen_id.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataByTimespanArtServDisc(ByVal datum As Global.System.Nullable(Of Date), ByVal datum1 As Global.System.Nullable(Of Date), ByVal kassen_id As Global.System.Nullable(Of Integer)) As sms_pro_creditDataSet1.closeCashAccountDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
            If (datum.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(datum.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (datum1.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(datum1.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (kassen_id.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(kassen_id.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            Dim dataTable As sms_pro_creditDataSet1.closeCashAccountDataTable = New sms_pro_creditDataSet1.closeCashAccountDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillByTimespanArtServDiscCoup(ByVal dataTable As sms_pro_creditDataSet1.closeCashAccountDataTable, ByVal datum As Global.System.Nullable(Of Date), ByVal datum1 As Global.System.Nullable(Of Date), ByVal kassen_id As Global.System.Nullable(Of Integer)) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(4)
            If (datum.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(datum.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (datum1.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(datum1.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (kassen_id.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(kassen_id.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataByTimespanArtServDiscCoup(ByVal datum As Global.System.Nullable(Of Date), ByVal datum1 As Global.System.Nullable(Of Date), ByVal kassen_id As Global.System.Nullable(Of Integer)) As sms_pro_creditDataSet1.closeCashAccountDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(4)
            If (datum.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(datum.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (datum1.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(datum1.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (kassen_id.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(kassen_id.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            Dim dataTable As sms_pro_creditDataSet1.closeCashAccountDataTable = New sms_pro_creditDataSet1.closeCashAccountDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function ScalarTimespanSum(ByVal _datFrom As Global.System.Nullable(Of Date), ByVal _datUntil As Global.System.Nullable(Of Date), ByVal _acc As Global.System.Nullable(Of Integer)) As Global.System.Nullable(Of Decimal)
            Dim command As Global.System.Data.OleDb.OleDbCommand = Me.CommandCollection(5)
            If (_datFrom.HasValue = true) Then
                command.Parameters(0).Value = CType(_datFrom.Value,Date)
            Else
                command.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (_datUntil.HasValue = true) Then
                command.Parameters(1).Value = CType(_datUntil.Value,Date)
            Else
                command.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (_acc.HasValue = true) Then
                command.Parameters(2).Value = CType(_acc.Value,Integer)
            Else
                command.Parameters(2).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Dim returnValue As Object
            Try 
                returnValue = command.ExecuteScalar
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
            If ((returnValue Is Nothing)  _
                        OrElse (returnValue.GetType Is GetType(Global.System.DBNull))) Then
                Return New Global.System.Nullable(Of Decimal)()
            Else
                Return New Global.System.Nullable(Of Decimal)(CDec(returnValue))
            End If
        End Function
    End Class
    
End Namespace
