Option Strict Off
Option Explicit On

Namespace sms_pro_customerDataSetTableAdapters
    
    Partial Public Class kundeTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overridable Overloads Function Fill(ByVal dataTable As sms_pro_customerDataSet.kundeDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overridable Overloads Function GetData() As sms_pro_customerDataSet.kundeDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As sms_pro_customerDataSet.kundeDataTable = New sms_pro_customerDataSet.kundeDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overridable Overloads Function FillByFreeFilter(ByVal dataTable As sms_pro_customerDataSet.kundeDataTable, ByVal internalFreeFilterMarked As Boolean) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(internalFreeFilterMarked,Boolean)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overridable Overloads Function GetDataByFreeFilter(ByVal internalFreeFilterMarked As Boolean) As sms_pro_customerDataSet.kundeDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(internalFreeFilterMarked,Boolean)
            Dim dataTable As sms_pro_customerDataSet.kundeDataTable = New sms_pro_customerDataSet.kundeDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overridable Overloads Function SucheAktion1(ByVal dataTable As sms_pro_customerDataSet.kundeDataTable, ByVal aktion_1 As String) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            If (aktion_1 Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(System.DBNull.Value,Object)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(aktion_1,String)
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overridable Overloads Function GetDataByAktion1(ByVal aktion_1 As String) As sms_pro_customerDataSet.kundeDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            If (aktion_1 Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(System.DBNull.Value,Object)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(aktion_1,String)
            End If
            Dim dataTable As sms_pro_customerDataSet.kundeDataTable = New sms_pro_customerDataSet.kundeDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overridable Overloads Function SucheAktion2(ByVal dataTable As sms_pro_customerDataSet.kundeDataTable, ByVal aktion_2 As String) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
            If (aktion_2 Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(System.DBNull.Value,Object)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(aktion_2,String)
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overridable Overloads Function GetDataByAktion2(ByVal aktion_2 As String) As sms_pro_customerDataSet.kundeDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
            If (aktion_2 Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(System.DBNull.Value,Object)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(aktion_2,String)
            End If
            Dim dataTable As sms_pro_customerDataSet.kundeDataTable = New sms_pro_customerDataSet.kundeDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overridable Overloads Function SucheAktion3(ByVal dataTable As sms_pro_customerDataSet.kundeDataTable, ByVal aktion_3 As String) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(4)
            If (aktion_3 Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(System.DBNull.Value,Object)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(aktion_3,String)
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overridable Overloads Function GetDataByAktion3(ByVal aktion_3 As String) As sms_pro_customerDataSet.kundeDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(4)
            If (aktion_3 Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(System.DBNull.Value,Object)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(aktion_3,String)
            End If
            Dim dataTable As sms_pro_customerDataSet.kundeDataTable = New sms_pro_customerDataSet.kundeDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overridable Overloads Function SucheAlter(ByVal dataTable As sms_pro_customerDataSet.kundeDataTable, ByVal von As Decimal, ByVal bis As Decimal) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(5)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(von,Decimal)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(bis,Decimal)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overridable Overloads Function GetDataByAlter(ByVal von As Decimal, ByVal bis As Decimal) As sms_pro_customerDataSet.kundeDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(5)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(von,Decimal)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(bis,Decimal)
            Dim dataTable As sms_pro_customerDataSet.kundeDataTable = New sms_pro_customerDataSet.kundeDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overridable Overloads Function SucheDsgvo(ByVal dataTable As sms_pro_customerDataSet.kundeDataTable, ByVal DSGVO As Boolean) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(6)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(DSGVO,Boolean)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overridable Overloads Function GetDataByDsgvo(ByVal DSGVO As Boolean) As sms_pro_customerDataSet.kundeDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(6)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(DSGVO,Boolean)
            Dim dataTable As sms_pro_customerDataSet.kundeDataTable = New sms_pro_customerDataSet.kundeDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overridable Overloads Function SucheGeburtstag(ByVal dataTable As sms_pro_customerDataSet.kundeDataTable, ByVal Param1 As Decimal) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(7)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(Param1,Decimal)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overridable Overloads Function GetDataByGeburtstag(ByVal Param1 As Decimal) As sms_pro_customerDataSet.kundeDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(7)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(Param1,Decimal)
            Dim dataTable As sms_pro_customerDataSet.kundeDataTable = New sms_pro_customerDataSet.kundeDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overridable Overloads Function SucheGeburtstagOrderByDate(ByVal dataTable As sms_pro_customerDataSet.kundeDataTable, ByVal Param1 As Decimal) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(8)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(Param1,Decimal)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overridable Overloads Function GetDataByGeburtstagOrderByDate(ByVal Param1 As Decimal) As sms_pro_customerDataSet.kundeDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(8)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(Param1,Decimal)
            Dim dataTable As sms_pro_customerDataSet.kundeDataTable = New sms_pro_customerDataSet.kundeDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overridable Overloads Function SucheGeschlecht(ByVal dataTable As sms_pro_customerDataSet.kundeDataTable, ByVal geschlecht As System.Nullable(Of Byte)) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(9)
            If (geschlecht.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(geschlecht.Value,Byte)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(System.DBNull.Value,Object)
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overridable Overloads Function GetDataBySex(ByVal geschlecht As System.Nullable(Of Byte)) As sms_pro_customerDataSet.kundeDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(9)
            If (geschlecht.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(geschlecht.Value,Byte)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(System.DBNull.Value,Object)
            End If
            Dim dataTable As sms_pro_customerDataSet.kundeDataTable = New sms_pro_customerDataSet.kundeDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overridable Overloads Function SucheKunde(ByVal dataTable As sms_pro_customerDataSet.kundeDataTable, ByVal nachname As String, ByVal vorname As String, ByVal plz As String) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(10)
            If (nachname Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(System.DBNull.Value,Object)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(nachname,String)
            End If
            If (vorname Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(System.DBNull.Value,Object)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(vorname,String)
            End If
            If (plz Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(System.DBNull.Value,Object)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(plz,String)
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overridable Overloads Function GetDataByNnVnPlz(ByVal nachname As String, ByVal vorname As String, ByVal plz As String) As sms_pro_customerDataSet.kundeDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(10)
            If (nachname Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(System.DBNull.Value,Object)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(nachname,String)
            End If
            If (vorname Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(System.DBNull.Value,Object)
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(vorname,String)
            End If
            If (plz Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(System.DBNull.Value,Object)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(plz,String)
            End If
            Dim dataTable As sms_pro_customerDataSet.kundeDataTable = New sms_pro_customerDataSet.kundeDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overridable Overloads Function SucheKundeByID(ByVal dataTable As sms_pro_customerDataSet.kundeDataTable, ByVal id As Integer) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(11)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(id,Integer)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overridable Overloads Function GetDataByID(ByVal id As Integer) As sms_pro_customerDataSet.kundeDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(11)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(id,Integer)
            Dim dataTable As sms_pro_customerDataSet.kundeDataTable = New sms_pro_customerDataSet.kundeDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overridable Overloads Function SucheMailinglist(ByVal dataTable As sms_pro_customerDataSet.kundeDataTable, ByVal mailinglist As System.Nullable(Of Boolean)) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(12)
            If (mailinglist.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(mailinglist.Value,Boolean)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(System.DBNull.Value,Object)
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overridable Overloads Function GetDataByMailinglist(ByVal mailinglist As System.Nullable(Of Boolean)) As sms_pro_customerDataSet.kundeDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(12)
            If (mailinglist.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(mailinglist.Value,Boolean)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(System.DBNull.Value,Object)
            End If
            Dim dataTable As sms_pro_customerDataSet.kundeDataTable = New sms_pro_customerDataSet.kundeDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overridable Overloads Function SucheMarkiert(ByVal dataTable As sms_pro_customerDataSet.kundeDataTable, ByVal markiert As System.Nullable(Of Boolean)) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(13)
            If (markiert.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(markiert.Value,Boolean)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(System.DBNull.Value,Object)
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overridable Overloads Function GetDataByMarkiert(ByVal markiert As System.Nullable(Of Boolean)) As sms_pro_customerDataSet.kundeDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(13)
            If (markiert.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(markiert.Value,Boolean)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(System.DBNull.Value,Object)
            End If
            Dim dataTable As sms_pro_customerDataSet.kundeDataTable = New sms_pro_customerDataSet.kundeDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overridable Overloads Function SucheNachname(ByVal dataTable As sms_pro_customerDataSet.kundeDataTable, ByVal nachname As String) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(14)
            If (nachname Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(System.DBNull.Value,Object)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(nachname,String)
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overridable Overloads Function GetDataBy(ByVal nachname As String) As sms_pro_customerDataSet.kundeDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(14)
            If (nachname Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(System.DBNull.Value,Object)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(nachname,String)
            End If
            Dim dataTable As sms_pro_customerDataSet.kundeDataTable = New sms_pro_customerDataSet.kundeDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overridable Overloads Function SucheOhneStylist(ByVal dataTable As sms_pro_customerDataSet.kundeDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(15)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overridable Overloads Function GetDataWithoutStylist() As sms_pro_customerDataSet.kundeDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(15)
            Dim dataTable As sms_pro_customerDataSet.kundeDataTable = New sms_pro_customerDataSet.kundeDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overridable Overloads Function SucheOrt(ByVal dataTable As sms_pro_customerDataSet.kundeDataTable, ByVal ort As String) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(16)
            If (ort Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(System.DBNull.Value,Object)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(ort,String)
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overridable Overloads Function GetDataByOrt(ByVal ort As String) As sms_pro_customerDataSet.kundeDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(16)
            If (ort Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(System.DBNull.Value,Object)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(ort,String)
            End If
            Dim dataTable As sms_pro_customerDataSet.kundeDataTable = New sms_pro_customerDataSet.kundeDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         System.ComponentModel.DataObjectMethodAttribute(System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overridable Overloads Function SucheStammkunde(ByVal dataTable As sms_pro_customerDataSet.kundeDataTable, ByVal stammkunde As System.Nullable(Of Boolean)) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(17)
            If (stammkunde.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(stammkunde.Value,Boolean)
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(System.DBNull.Value,Object)
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
    End Class
    
End Namespace
