Namespace sms_pro_creditDataSet1TableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
     Global.System.ComponentModel.ToolboxItem(True), _
     Global.System.ComponentModel.DataObjectAttribute(True), _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner" & _
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"), _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
    Public Class dailyPositionsTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.OleDb.OleDbDataAdapter
        
        Private _connection As Global.System.Data.OleDb.OleDbConnection
        
        Private _commandCollection() As Global.System.Data.OleDb.OleDbCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private ReadOnly Property Adapter() As Global.System.Data.OleDb.OleDbDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.OleDb.OleDbCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.OleDb.OleDbDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "dailyPositions"
            tableMapping.ColumnMappings.Add("kassen_id", "kassen_id")
            tableMapping.ColumnMappings.Add("datum", "datum")
            tableMapping.ColumnMappings.Add("bezeichnung", "bezeichnung")
            tableMapping.ColumnMappings.Add("artikelnummer", "artikelnummer")
            tableMapping.ColumnMappings.Add("anzahl", "anzahl")
            tableMapping.ColumnMappings.Add("summe", "summe")
            tableMapping.ColumnMappings.Add("mitarbeiter", "mitarbeiter")
            tableMapping.ColumnMappings.Add("bereich", "bereich")
            tableMapping.ColumnMappings.Add("produktgruppe", "produktgruppe")
            tableMapping.ColumnMappings.Add("kundentyp", "kundentyp")
            tableMapping.ColumnMappings.Add("belegnummer", "belegnummer")
            tableMapping.ColumnMappings.Add("storno", "storno")
            tableMapping.ColumnMappings.Add("produktart", "produktart")
            tableMapping.ColumnMappings.Add("geschlecht", "geschlecht")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.OleDb.OleDbConnection()
            Me._connection.ConnectionString = Global.calrodex.My.MySettings.Default.sms_pro_creditConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(7) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT kassen_id, datum, bezeichnung, artikelnummer, anzahl, summe, mitarbeiter, "& _ 
                "bereich, produktgruppe, kundentyp, belegnummer, storno, produktart, geschlecht F"& _ 
                "ROM dailyPositions"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT kassen_id, datum, bezeichnung, artikelnummer, anzahl, summe, mitarbeiter, "& _ 
                "bereich, produktgruppe, kundentyp, belegnummer, storno, produktart, geschlecht F"& _ 
                "ROM dailyPositions WHERE (datum >= ?) AND (datum <= ?) AND (kassen_id = ?) AND ("& _ 
                "storno = false)"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("datum", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "datum", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("datum1", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "datum", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("kassen_id", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "kassen_id", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(2) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT kassen_id, datum, bezeichnung, artikelnummer, anzahl, summe, mitarbeiter, "& _ 
                "bereich, produktgruppe, kundentyp, belegnummer, storno, produktart, geschlecht F"& _ 
                "ROM dailyPositions WHERE (datum >= ?) AND (datum <= ?) AND (kassen_id = ?) AND ("& _ 
                "mitarbeiter = ?) AND (summe <> 0) AND (storno = false)"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("datum", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "datum", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("datum1", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "datum", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("kassen_id", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "kassen_id", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("mitarbeiter", Global.System.Data.OleDb.OleDbType.WChar, 30, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "mitarbeiter", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(3) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(3).Connection = Me.Connection
            Me._commandCollection(3).CommandText = "SELECT kassen_id, datum, bezeichnung, artikelnummer, anzahl, summe, mitarbeiter, "& _ 
                "bereich, produktgruppe, kundentyp, belegnummer, storno, produktart, geschlecht F"& _ 
                "ROM dailyPositions WHERE (datum >= ?) AND (datum <= ?) AND (kassen_id = ?) AND ("& _ 
                "mitarbeiter = ?) AND (summe <> 0) AND (storno = false) AND (produktart <= 2)"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("datum", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "datum", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("datum1", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "datum", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("kassen_id", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "kassen_id", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("mitarbeiter", Global.System.Data.OleDb.OleDbType.WChar, 30, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "mitarbeiter", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(4) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(4).Connection = Me.Connection
            Me._commandCollection(4).CommandText = "SELECT kassen_id, datum, bezeichnung, artikelnummer, anzahl, summe, mitarbeiter, "& _ 
                "bereich, produktgruppe, kundentyp, belegnummer, storno, produktart, geschlecht F"& _ 
                "ROM dailyPositions WHERE (datum >= ?) AND (datum <= ?) AND (kassen_id = ?) AND ("& _ 
                "storno = false) AND (produktart < 2) AND (geschlecht > 0)"
            Me._commandCollection(4).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("datum", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "datum", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("datum1", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "datum", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("kassen_id", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "kassen_id", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(5) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(5).Connection = Me.Connection
            Me._commandCollection(5).CommandText = "SELECT kassen_id, datum, bezeichnung, artikelnummer, anzahl, summe, mitarbeiter, "& _ 
                "bereich, produktgruppe, kundentyp, belegnummer, storno, produktart, geschlecht F"& _ 
                "ROM dailyPositions WHERE (datum >= ?) AND (datum <= ?) AND (kassen_id = ?) AND ("& _ 
                "storno = false) AND (produktart <= 2)"
            Me._commandCollection(5).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("datum", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "datum", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("datum1", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "datum", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("kassen_id", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "kassen_id", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(6) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(6).Connection = Me.Connection
            Me._commandCollection(6).CommandText = "SELECT kassen_id, datum, bezeichnung, artikelnummer, anzahl, summe, mitarbeiter, "& _ 
                "bereich, produktgruppe, kundentyp, belegnummer, storno, produktart, geschlecht F"& _ 
                "ROM dailyPositions WHERE (datum >= ?) AND (datum <= ?) AND (kassen_id = ?) AND ("& _ 
                "storno = false) AND (produktart <= 2) AND (geschlecht > 0)"
            Me._commandCollection(6).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(6).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("datum", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "datum", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(6).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("datum1", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "datum", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(6).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("kassen_id", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "kassen_id", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(7) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(7).Connection = Me.Connection
            Me._commandCollection(7).CommandText = "SELECT        SUM(summe) AS Expr1, kassen_id, datum, mitarbeiter"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM    "& _ 
                "        dailyPositions"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE      "& _ 
                "  (produktart <= 2)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"GROUP BY kassen_"& _ 
                "id, datum, mitarbeiter, storno"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"HAVING        (kassen_id = ?"& _ 
                ") AND (datum >= ?) AND (datum <= ?) AND (mitarbeiter = ?) AND (storno = false)"
            Me._commandCollection(7).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(7).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("kassen_id", Global.System.Data.OleDb.OleDbType.[Integer], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "kassen_id", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(7).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("datum", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "datum", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(7).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("datum1", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "datum", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(7).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("mitarbeiter", Global.System.Data.OleDb.OleDbType.WChar, 30, Global.System.Data.ParameterDirection.Input, CType(0,Byte), CType(0,Byte), "mitarbeiter", Global.System.Data.DataRowVersion.Current, false, Nothing))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)> _
        Public Overloads Overridable Function Fill(ByVal dataTable As sms_pro_creditDataSet1.dailyPositionsDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)> _
        Public Overloads Overridable Function GetData() As sms_pro_creditDataSet1.dailyPositionsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As sms_pro_creditDataSet1.dailyPositionsDataTable = New sms_pro_creditDataSet1.dailyPositionsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)> _
        Public Overloads Overridable Function FillByTimespan(ByVal dataTable As sms_pro_creditDataSet1.dailyPositionsDataTable, ByVal datum As Global.System.Nullable(Of Date), ByVal datum1 As Global.System.Nullable(Of Date), ByVal kassen_id As Global.System.Nullable(Of Integer)) As Integer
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)> _
        Public Overloads Overridable Function GetDataByTimespan(ByVal datum As Global.System.Nullable(Of Date), ByVal datum1 As Global.System.Nullable(Of Date), ByVal kassen_id As Global.System.Nullable(Of Integer)) As sms_pro_creditDataSet1.dailyPositionsDataTable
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
            Dim dataTable As sms_pro_creditDataSet1.dailyPositionsDataTable = New sms_pro_creditDataSet1.dailyPositionsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)> _
        Public Overloads Overridable Function FillByTimespanAndEmployee(ByVal dataTable As sms_pro_creditDataSet1.dailyPositionsDataTable, ByVal datum As Global.System.Nullable(Of Date), ByVal datum1 As Global.System.Nullable(Of Date), ByVal kassen_id As Global.System.Nullable(Of Integer), ByVal mitarbeiter As String) As Integer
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
            If (mitarbeiter Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(3).Value = CType(mitarbeiter,String)
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)> _
        Public Overloads Overridable Function GetDataByTimespanAndEmployee(ByVal datum As Global.System.Nullable(Of Date), ByVal datum1 As Global.System.Nullable(Of Date), ByVal kassen_id As Global.System.Nullable(Of Integer), ByVal mitarbeiter As String) As sms_pro_creditDataSet1.dailyPositionsDataTable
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
            If (mitarbeiter Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(3).Value = CType(mitarbeiter,String)
            End If
            Dim dataTable As sms_pro_creditDataSet1.dailyPositionsDataTable = New sms_pro_creditDataSet1.dailyPositionsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)> _
        Public Overloads Overridable Function FillByTimespanAndEmployeeArtServ(ByVal dataTable As sms_pro_creditDataSet1.dailyPositionsDataTable, ByVal datum As Global.System.Nullable(Of Date), ByVal datum1 As Global.System.Nullable(Of Date), ByVal kassen_id As Global.System.Nullable(Of Integer), ByVal mitarbeiter As String) As Integer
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
            If (mitarbeiter Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(3).Value = CType(mitarbeiter,String)
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)> _
        Public Overloads Overridable Function GetDataByTimespanAndEmployeeArtServ(ByVal datum As Global.System.Nullable(Of Date), ByVal datum1 As Global.System.Nullable(Of Date), ByVal kassen_id As Global.System.Nullable(Of Integer), ByVal mitarbeiter As String) As sms_pro_creditDataSet1.dailyPositionsDataTable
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
            If (mitarbeiter Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(3).Value = CType(mitarbeiter,String)
            End If
            Dim dataTable As sms_pro_creditDataSet1.dailyPositionsDataTable = New sms_pro_creditDataSet1.dailyPositionsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)> _
        Public Overloads Overridable Function FillByTimespanArtServ(ByVal dataTable As sms_pro_creditDataSet1.dailyPositionsDataTable, ByVal datum As Global.System.Nullable(Of Date), ByVal datum1 As Global.System.Nullable(Of Date), ByVal kassen_id As Global.System.Nullable(Of Integer)) As Integer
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)> _
        Public Overloads Overridable Function GetDataByTimespanArtServ(ByVal datum As Global.System.Nullable(Of Date), ByVal datum1 As Global.System.Nullable(Of Date), ByVal kassen_id As Global.System.Nullable(Of Integer)) As sms_pro_creditDataSet1.dailyPositionsDataTable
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
            Dim dataTable As sms_pro_creditDataSet1.dailyPositionsDataTable = New sms_pro_creditDataSet1.dailyPositionsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)> _
        Public Overloads Overridable Function FillByTimespanArtServDisc(ByVal dataTable As sms_pro_creditDataSet1.dailyPositionsDataTable, ByVal datum As Global.System.Nullable(Of Date), ByVal datum1 As Global.System.Nullable(Of Date), ByVal kassen_id As Global.System.Nullable(Of Integer)) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(5)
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)> _
        Public Overloads Overridable Function GetDataByTimespanArtServDisc(ByVal datum As Global.System.Nullable(Of Date), ByVal datum1 As Global.System.Nullable(Of Date), ByVal kassen_id As Global.System.Nullable(Of Integer)) As sms_pro_creditDataSet1.dailyPositionsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(5)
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
            Dim dataTable As sms_pro_creditDataSet1.dailyPositionsDataTable = New sms_pro_creditDataSet1.dailyPositionsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)> _
        Public Overloads Overridable Function FillByTimespanArtServDisc2(ByVal dataTable As sms_pro_creditDataSet1.dailyPositionsDataTable, ByVal datum As Global.System.Nullable(Of Date), ByVal datum1 As Global.System.Nullable(Of Date), ByVal kassen_id As Global.System.Nullable(Of Integer)) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(6)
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)> _
        Public Overloads Overridable Function GetDataByTimespanArtServDisc2(ByVal datum As Global.System.Nullable(Of Date), ByVal datum1 As Global.System.Nullable(Of Date), ByVal kassen_id As Global.System.Nullable(Of Integer)) As sms_pro_creditDataSet1.dailyPositionsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(6)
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
            Dim dataTable As sms_pro_creditDataSet1.dailyPositionsDataTable = New sms_pro_creditDataSet1.dailyPositionsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)> _
        Public Overloads Overridable Function TurnoverSums(ByVal dataTable As sms_pro_creditDataSet1.dailyPositionsDataTable, ByVal kassen_id As Global.System.Nullable(Of Integer), ByVal datum As Global.System.Nullable(Of Date), ByVal datum1 As Global.System.Nullable(Of Date), ByVal mitarbeiter As String) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(7)
            If (kassen_id.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(kassen_id.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (datum.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(datum.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (datum1.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(datum1.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (mitarbeiter Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(3).Value = CType(mitarbeiter,String)
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)> _
        Public Overloads Overridable Function GetDataBy(ByVal kassen_id As Global.System.Nullable(Of Integer), ByVal datum As Global.System.Nullable(Of Date), ByVal datum1 As Global.System.Nullable(Of Date), ByVal mitarbeiter As String) As sms_pro_creditDataSet1.dailyPositionsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(7)
            If (kassen_id.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(kassen_id.Value,Integer)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (datum.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(datum.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (datum1.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(datum1.Value,Date)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (mitarbeiter Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(3).Value = CType(mitarbeiter,String)
            End If
            Dim dataTable As sms_pro_creditDataSet1.dailyPositionsDataTable = New sms_pro_creditDataSet1.dailyPositionsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
    
End Namespace
