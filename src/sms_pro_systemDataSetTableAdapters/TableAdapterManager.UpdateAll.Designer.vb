Namespace sms_pro_systemDataSetTableAdapters
    
    Partial Public Class TableAdapterManager
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overridable Function UpdateAll(ByVal dataSet As sms_pro_systemDataSet) As Integer
            If (dataSet Is Nothing) Then
                Throw New Global.System.ArgumentNullException("dataSet")
            End If
            If (dataSet.HasChanges = false) Then
                Return 0
            End If
            If ((Not (Me._barcode_hilfe_countryTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._barcode_hilfe_countryTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            If ((Not (Me._bondruck_luTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._bondruck_luTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            If ((Not (Me._bonus_system_luTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._bonus_system_luTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            If ((Not (Me._bonus_typ_luTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._bonus_typ_luTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            If ((Not (Me._bundesland_luTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._bundesland_luTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            If ((Not (Me._confession_luTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._confession_luTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            If ((Not (Me._customer_filter_luTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._customer_filter_luTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            If ((Not (Me._evenodd_luTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._evenodd_luTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            If ((Not (Me._familienstand_luTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._familienstand_luTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            If ((Not (Me._farbtechnik_luTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._farbtechnik_luTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            If ((Not (Me._farbtyp_luTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._farbtyp_luTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            If ((Not (Me._fehlzeitgrund_luTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._fehlzeitgrund_luTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            If ((Not (Me._formatstring_luTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._formatstring_luTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            If ((Not (Me._gehaltsmodell_luTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._gehaltsmodell_luTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            If ((Not (Me._geschlecht_luTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._geschlecht_luTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            If ((Not (Me._haarlaenge_luTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._haarlaenge_luTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            If ((Not (Me._janeinleicht_luTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._janeinleicht_luTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            If ((Not (Me._kontaktart_luTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._kontaktart_luTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            If ((Not (Me._kundentyp_luTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._kundentyp_luTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            If ((Not (Me._labelsTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._labelsTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            If ((Not (Me._ladengeschaeftTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._ladengeschaeftTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            If ((Not (Me._land_luTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._land_luTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            If ((Not (Me._mitarbeiterstatus_luTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._mitarbeiterstatus_luTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            If ((Not (Me._mwst_satzTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._mwst_satzTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            If ((Not (Me._pers_discount_luTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._pers_discount_luTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            If ((Not (Me._position_luTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._position_luTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            If ((Not (Me._premiumsystemstandard_typ_luTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._premiumsystemstandard_typ_luTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            If ((Not (Me._prio_luTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._prio_luTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            If ((Not (Me._provisionsart_luTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._provisionsart_luTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            If ((Not (Me._provisionsmodell_luTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._provisionsmodell_luTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            If ((Not (Me._service_task_perform_luTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._service_task_perform_luTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            If ((Not (Me._service_task_typTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._service_task_typTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            If ((Not (Me._service_tasks_luTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._service_tasks_luTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            If ((Not (Me._skrTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._skrTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            If ((Not (Me._skr_auswahlTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._skr_auswahlTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            If ((Not (Me._skr_kontengruppeTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._skr_kontengruppeTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            If ((Not (Me._skr_kontenklasseTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._skr_kontenklasseTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            If ((Not (Me._skr_kontentypTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._skr_kontentypTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            If ((Not (Me._stilliste_luTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._stilliste_luTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            If ((Not (Me._systemeinstellungenTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._systemeinstellungenTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            If ((Not (Me._welle_typ_luTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._welle_typ_luTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            If ((Not (Me._wochentag_luTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._wochentag_luTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            If ((Not (Me._zielgruppe_luTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._zielgruppe_luTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            If ((Not (Me._prämientyp_typ_luTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._prämientyp_typ_luTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            If ((Not (Me._coupontyp_luTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._coupontyp_luTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            If ((Not (Me._bool_luTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._bool_luTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            If ((Not (Me._service_typ_luTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._service_typ_luTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            If ((Not (Me._feiertag_land_luTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._feiertag_land_luTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            If ((Not (Me._feiertag_luTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._feiertag_luTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            If ((Not (Me._skr_accountframe_luTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._skr_accountframe_luTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            If ((Not (Me._skr_function_luTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._skr_function_luTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            If ((Not (Me._worktime_kind_luTableAdapter) Is Nothing)  _
                        AndAlso (Me.MatchTableAdapterConnection(Me._worktime_kind_luTableAdapter.Connection) = false)) Then
                Throw New Global.System.ArgumentException("All TableAdapters managed by a TableAdapterManager must use the same connection string"& _ 
                        ".")
            End If
            Dim workConnection As Global.System.Data.IDbConnection = Me.Connection
            If (workConnection Is Nothing) Then
                Throw New Global.System.ApplicationException("TableAdapterManager contains no connection information. Set each TableAdapterManager"& _ 
                        " TableAdapter property to a valid TableAdapter instance.")
            End If
            Dim workConnOpened As Boolean = false
            If ((workConnection.State And Global.System.Data.ConnectionState.Broken) _
                        = Global.System.Data.ConnectionState.Broken) Then
                workConnection.Close
            End If
            If (workConnection.State = Global.System.Data.ConnectionState.Closed) Then
                workConnection.Open
                workConnOpened = true
            End If
            Dim workTransaction As Global.System.Data.IDbTransaction = workConnection.BeginTransaction
            If (workTransaction Is Nothing) Then
                Throw New Global.System.ApplicationException("The transaction cannot begin. The current data connection does not support transa"& _ 
                        "ctions or the current state is not allowing the transaction to begin.")
            End If
            Dim allChangedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow) = New Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)
            Dim allAddedRows As Global.System.Collections.Generic.List(Of Global.System.Data.DataRow) = New Global.System.Collections.Generic.List(Of Global.System.Data.DataRow)
            Dim adaptersWithAcceptChangesDuringUpdate As Global.System.Collections.Generic.List(Of Global.System.Data.Common.DataAdapter) = New Global.System.Collections.Generic.List(Of Global.System.Data.Common.DataAdapter)
            Dim revertConnections As Global.System.Collections.Generic.Dictionary(Of Object, Global.System.Data.IDbConnection) = New Global.System.Collections.Generic.Dictionary(Of Object, Global.System.Data.IDbConnection)
            Dim result As Integer = 0
            Dim backupDataSet As Global.System.Data.DataSet = Nothing
            If Me.BackupDataSetBeforeUpdate Then
                backupDataSet = New Global.System.Data.DataSet
                backupDataSet.Merge(dataSet)
            End If
            Try 
                '---- Prepare for update -----------
                If (Not (Me._barcode_hilfe_countryTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._barcode_hilfe_countryTableAdapter, Me._barcode_hilfe_countryTableAdapter.Connection)
                    Me._barcode_hilfe_countryTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._barcode_hilfe_countryTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._barcode_hilfe_countryTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._barcode_hilfe_countryTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._barcode_hilfe_countryTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._bondruck_luTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._bondruck_luTableAdapter, Me._bondruck_luTableAdapter.Connection)
                    Me._bondruck_luTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._bondruck_luTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._bondruck_luTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._bondruck_luTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._bondruck_luTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._bonus_system_luTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._bonus_system_luTableAdapter, Me._bonus_system_luTableAdapter.Connection)
                    Me._bonus_system_luTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._bonus_system_luTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._bonus_system_luTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._bonus_system_luTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._bonus_system_luTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._bonus_typ_luTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._bonus_typ_luTableAdapter, Me._bonus_typ_luTableAdapter.Connection)
                    Me._bonus_typ_luTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._bonus_typ_luTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._bonus_typ_luTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._bonus_typ_luTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._bonus_typ_luTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._bundesland_luTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._bundesland_luTableAdapter, Me._bundesland_luTableAdapter.Connection)
                    Me._bundesland_luTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._bundesland_luTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._bundesland_luTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._bundesland_luTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._bundesland_luTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._confession_luTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._confession_luTableAdapter, Me._confession_luTableAdapter.Connection)
                    Me._confession_luTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._confession_luTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._confession_luTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._confession_luTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._confession_luTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._customer_filter_luTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._customer_filter_luTableAdapter, Me._customer_filter_luTableAdapter.Connection)
                    Me._customer_filter_luTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._customer_filter_luTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._customer_filter_luTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._customer_filter_luTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._customer_filter_luTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._evenodd_luTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._evenodd_luTableAdapter, Me._evenodd_luTableAdapter.Connection)
                    Me._evenodd_luTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._evenodd_luTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._evenodd_luTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._evenodd_luTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._evenodd_luTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._familienstand_luTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._familienstand_luTableAdapter, Me._familienstand_luTableAdapter.Connection)
                    Me._familienstand_luTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._familienstand_luTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._familienstand_luTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._familienstand_luTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._familienstand_luTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._farbtechnik_luTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._farbtechnik_luTableAdapter, Me._farbtechnik_luTableAdapter.Connection)
                    Me._farbtechnik_luTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._farbtechnik_luTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._farbtechnik_luTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._farbtechnik_luTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._farbtechnik_luTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._farbtyp_luTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._farbtyp_luTableAdapter, Me._farbtyp_luTableAdapter.Connection)
                    Me._farbtyp_luTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._farbtyp_luTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._farbtyp_luTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._farbtyp_luTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._farbtyp_luTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._fehlzeitgrund_luTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._fehlzeitgrund_luTableAdapter, Me._fehlzeitgrund_luTableAdapter.Connection)
                    Me._fehlzeitgrund_luTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._fehlzeitgrund_luTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._fehlzeitgrund_luTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._fehlzeitgrund_luTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._fehlzeitgrund_luTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._formatstring_luTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._formatstring_luTableAdapter, Me._formatstring_luTableAdapter.Connection)
                    Me._formatstring_luTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._formatstring_luTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._formatstring_luTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._formatstring_luTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._formatstring_luTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._gehaltsmodell_luTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._gehaltsmodell_luTableAdapter, Me._gehaltsmodell_luTableAdapter.Connection)
                    Me._gehaltsmodell_luTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._gehaltsmodell_luTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._gehaltsmodell_luTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._gehaltsmodell_luTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._gehaltsmodell_luTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._geschlecht_luTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._geschlecht_luTableAdapter, Me._geschlecht_luTableAdapter.Connection)
                    Me._geschlecht_luTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._geschlecht_luTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._geschlecht_luTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._geschlecht_luTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._geschlecht_luTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._haarlaenge_luTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._haarlaenge_luTableAdapter, Me._haarlaenge_luTableAdapter.Connection)
                    Me._haarlaenge_luTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._haarlaenge_luTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._haarlaenge_luTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._haarlaenge_luTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._haarlaenge_luTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._janeinleicht_luTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._janeinleicht_luTableAdapter, Me._janeinleicht_luTableAdapter.Connection)
                    Me._janeinleicht_luTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._janeinleicht_luTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._janeinleicht_luTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._janeinleicht_luTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._janeinleicht_luTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._kontaktart_luTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._kontaktart_luTableAdapter, Me._kontaktart_luTableAdapter.Connection)
                    Me._kontaktart_luTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._kontaktart_luTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._kontaktart_luTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._kontaktart_luTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._kontaktart_luTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._kundentyp_luTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._kundentyp_luTableAdapter, Me._kundentyp_luTableAdapter.Connection)
                    Me._kundentyp_luTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._kundentyp_luTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._kundentyp_luTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._kundentyp_luTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._kundentyp_luTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._labelsTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._labelsTableAdapter, Me._labelsTableAdapter.Connection)
                    Me._labelsTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._labelsTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._labelsTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._labelsTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._labelsTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._ladengeschaeftTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._ladengeschaeftTableAdapter, Me._ladengeschaeftTableAdapter.Connection)
                    Me._ladengeschaeftTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._ladengeschaeftTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._ladengeschaeftTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._ladengeschaeftTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._ladengeschaeftTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._land_luTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._land_luTableAdapter, Me._land_luTableAdapter.Connection)
                    Me._land_luTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._land_luTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._land_luTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._land_luTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._land_luTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._mitarbeiterstatus_luTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._mitarbeiterstatus_luTableAdapter, Me._mitarbeiterstatus_luTableAdapter.Connection)
                    Me._mitarbeiterstatus_luTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._mitarbeiterstatus_luTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._mitarbeiterstatus_luTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._mitarbeiterstatus_luTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._mitarbeiterstatus_luTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._mwst_satzTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._mwst_satzTableAdapter, Me._mwst_satzTableAdapter.Connection)
                    Me._mwst_satzTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._mwst_satzTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._mwst_satzTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._mwst_satzTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._mwst_satzTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._pers_discount_luTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._pers_discount_luTableAdapter, Me._pers_discount_luTableAdapter.Connection)
                    Me._pers_discount_luTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._pers_discount_luTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._pers_discount_luTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._pers_discount_luTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._pers_discount_luTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._position_luTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._position_luTableAdapter, Me._position_luTableAdapter.Connection)
                    Me._position_luTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._position_luTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._position_luTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._position_luTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._position_luTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._premiumsystemstandard_typ_luTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._premiumsystemstandard_typ_luTableAdapter, Me._premiumsystemstandard_typ_luTableAdapter.Connection)
                    Me._premiumsystemstandard_typ_luTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._premiumsystemstandard_typ_luTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._premiumsystemstandard_typ_luTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._premiumsystemstandard_typ_luTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._premiumsystemstandard_typ_luTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._prio_luTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._prio_luTableAdapter, Me._prio_luTableAdapter.Connection)
                    Me._prio_luTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._prio_luTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._prio_luTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._prio_luTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._prio_luTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._provisionsart_luTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._provisionsart_luTableAdapter, Me._provisionsart_luTableAdapter.Connection)
                    Me._provisionsart_luTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._provisionsart_luTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._provisionsart_luTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._provisionsart_luTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._provisionsart_luTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._provisionsmodell_luTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._provisionsmodell_luTableAdapter, Me._provisionsmodell_luTableAdapter.Connection)
                    Me._provisionsmodell_luTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._provisionsmodell_luTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._provisionsmodell_luTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._provisionsmodell_luTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._provisionsmodell_luTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._service_task_perform_luTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._service_task_perform_luTableAdapter, Me._service_task_perform_luTableAdapter.Connection)
                    Me._service_task_perform_luTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._service_task_perform_luTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._service_task_perform_luTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._service_task_perform_luTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._service_task_perform_luTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._service_task_typTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._service_task_typTableAdapter, Me._service_task_typTableAdapter.Connection)
                    Me._service_task_typTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._service_task_typTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._service_task_typTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._service_task_typTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._service_task_typTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._service_tasks_luTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._service_tasks_luTableAdapter, Me._service_tasks_luTableAdapter.Connection)
                    Me._service_tasks_luTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._service_tasks_luTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._service_tasks_luTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._service_tasks_luTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._service_tasks_luTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._skrTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._skrTableAdapter, Me._skrTableAdapter.Connection)
                    Me._skrTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._skrTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._skrTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._skrTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._skrTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._skr_auswahlTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._skr_auswahlTableAdapter, Me._skr_auswahlTableAdapter.Connection)
                    Me._skr_auswahlTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._skr_auswahlTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._skr_auswahlTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._skr_auswahlTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._skr_auswahlTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._skr_kontengruppeTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._skr_kontengruppeTableAdapter, Me._skr_kontengruppeTableAdapter.Connection)
                    Me._skr_kontengruppeTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._skr_kontengruppeTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._skr_kontengruppeTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._skr_kontengruppeTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._skr_kontengruppeTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._skr_kontenklasseTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._skr_kontenklasseTableAdapter, Me._skr_kontenklasseTableAdapter.Connection)
                    Me._skr_kontenklasseTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._skr_kontenklasseTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._skr_kontenklasseTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._skr_kontenklasseTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._skr_kontenklasseTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._skr_kontentypTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._skr_kontentypTableAdapter, Me._skr_kontentypTableAdapter.Connection)
                    Me._skr_kontentypTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._skr_kontentypTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._skr_kontentypTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._skr_kontentypTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._skr_kontentypTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._stilliste_luTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._stilliste_luTableAdapter, Me._stilliste_luTableAdapter.Connection)
                    Me._stilliste_luTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._stilliste_luTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._stilliste_luTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._stilliste_luTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._stilliste_luTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._systemeinstellungenTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._systemeinstellungenTableAdapter, Me._systemeinstellungenTableAdapter.Connection)
                    Me._systemeinstellungenTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._systemeinstellungenTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._systemeinstellungenTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._systemeinstellungenTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._systemeinstellungenTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._welle_typ_luTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._welle_typ_luTableAdapter, Me._welle_typ_luTableAdapter.Connection)
                    Me._welle_typ_luTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._welle_typ_luTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._welle_typ_luTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._welle_typ_luTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._welle_typ_luTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._wochentag_luTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._wochentag_luTableAdapter, Me._wochentag_luTableAdapter.Connection)
                    Me._wochentag_luTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._wochentag_luTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._wochentag_luTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._wochentag_luTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._wochentag_luTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._zielgruppe_luTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._zielgruppe_luTableAdapter, Me._zielgruppe_luTableAdapter.Connection)
                    Me._zielgruppe_luTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._zielgruppe_luTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._zielgruppe_luTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._zielgruppe_luTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._zielgruppe_luTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._prämientyp_typ_luTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._prämientyp_typ_luTableAdapter, Me._prämientyp_typ_luTableAdapter.Connection)
                    Me._prämientyp_typ_luTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._prämientyp_typ_luTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._prämientyp_typ_luTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._prämientyp_typ_luTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._prämientyp_typ_luTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._coupontyp_luTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._coupontyp_luTableAdapter, Me._coupontyp_luTableAdapter.Connection)
                    Me._coupontyp_luTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._coupontyp_luTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._coupontyp_luTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._coupontyp_luTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._coupontyp_luTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._bool_luTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._bool_luTableAdapter, Me._bool_luTableAdapter.Connection)
                    Me._bool_luTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._bool_luTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._bool_luTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._bool_luTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._bool_luTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._service_typ_luTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._service_typ_luTableAdapter, Me._service_typ_luTableAdapter.Connection)
                    Me._service_typ_luTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._service_typ_luTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._service_typ_luTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._service_typ_luTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._service_typ_luTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._feiertag_land_luTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._feiertag_land_luTableAdapter, Me._feiertag_land_luTableAdapter.Connection)
                    Me._feiertag_land_luTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._feiertag_land_luTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._feiertag_land_luTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._feiertag_land_luTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._feiertag_land_luTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._feiertag_luTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._feiertag_luTableAdapter, Me._feiertag_luTableAdapter.Connection)
                    Me._feiertag_luTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._feiertag_luTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._feiertag_luTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._feiertag_luTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._feiertag_luTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._skr_accountframe_luTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._skr_accountframe_luTableAdapter, Me._skr_accountframe_luTableAdapter.Connection)
                    Me._skr_accountframe_luTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._skr_accountframe_luTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._skr_accountframe_luTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._skr_accountframe_luTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._skr_accountframe_luTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._skr_function_luTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._skr_function_luTableAdapter, Me._skr_function_luTableAdapter.Connection)
                    Me._skr_function_luTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._skr_function_luTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._skr_function_luTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._skr_function_luTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._skr_function_luTableAdapter.Adapter)
                    End If
                End If
                If (Not (Me._worktime_kind_luTableAdapter) Is Nothing) Then
                    revertConnections.Add(Me._worktime_kind_luTableAdapter, Me._worktime_kind_luTableAdapter.Connection)
                    Me._worktime_kind_luTableAdapter.Connection = CType(workConnection,Global.System.Data.OleDb.OleDbConnection)
                    Me._worktime_kind_luTableAdapter.Transaction = CType(workTransaction,Global.System.Data.OleDb.OleDbTransaction)
                    If Me._worktime_kind_luTableAdapter.Adapter.AcceptChangesDuringUpdate Then
                        Me._worktime_kind_luTableAdapter.Adapter.AcceptChangesDuringUpdate = false
                        adaptersWithAcceptChangesDuringUpdate.Add(Me._worktime_kind_luTableAdapter.Adapter)
                    End If
                End If
                '---- Perform updates -----------
                If (Me.UpdateOrder = UpdateOrderOption.UpdateInsertDelete) Then
                    result = (result + Me.UpdateUpdatedRows(dataSet, allChangedRows, allAddedRows))
                    result = (result + Me.UpdateInsertedRows(dataSet, allAddedRows))
                Else
                    result = (result + Me.UpdateInsertedRows(dataSet, allAddedRows))
                    result = (result + Me.UpdateUpdatedRows(dataSet, allChangedRows, allAddedRows))
                End If
                result = (result + Me.UpdateDeletedRows(dataSet, allChangedRows))
                '---- Commit updates -----------
                workTransaction.Commit
                If (0 < allAddedRows.Count) Then
                    Dim rows((allAddedRows.Count) - 1) As Global.System.Data.DataRow
                    allAddedRows.CopyTo(rows)
                    Dim i As Integer = 0
                    Do While (i < rows.Length)
                        Dim row As Global.System.Data.DataRow = rows(i)
                        row.AcceptChanges
                        i = (i + 1)
                    Loop
                End If
                If (0 < allChangedRows.Count) Then
                    Dim rows((allChangedRows.Count) - 1) As Global.System.Data.DataRow
                    allChangedRows.CopyTo(rows)
                    Dim i As Integer = 0
                    Do While (i < rows.Length)
                        Dim row As Global.System.Data.DataRow = rows(i)
                        row.AcceptChanges
                        i = (i + 1)
                    Loop
                End If
            Catch ex As Global.System.Exception
                workTransaction.Rollback
                '---- Restore the dataset -----------
                If Me.BackupDataSetBeforeUpdate Then
                    Global.System.Diagnostics.Debug.Assert((Not (backupDataSet) Is Nothing))
                    dataSet.Clear
                    dataSet.Merge(backupDataSet)
                Else
                    If (0 < allAddedRows.Count) Then
                        Dim rows((allAddedRows.Count) - 1) As Global.System.Data.DataRow
                        allAddedRows.CopyTo(rows)
                        Dim i As Integer = 0
                        Do While (i < rows.Length)
                            Dim row As Global.System.Data.DataRow = rows(i)
                            row.AcceptChanges
                            row.SetAdded
                            i = (i + 1)
                        Loop
                    End If
                End If
                Throw ex
            Finally
                If workConnOpened Then
                    workConnection.Close
                End If
                If (Not (Me._barcode_hilfe_countryTableAdapter) Is Nothing) Then
                    Me._barcode_hilfe_countryTableAdapter.Connection = CType(revertConnections(Me._barcode_hilfe_countryTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._barcode_hilfe_countryTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._bondruck_luTableAdapter) Is Nothing) Then
                    Me._bondruck_luTableAdapter.Connection = CType(revertConnections(Me._bondruck_luTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._bondruck_luTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._bonus_system_luTableAdapter) Is Nothing) Then
                    Me._bonus_system_luTableAdapter.Connection = CType(revertConnections(Me._bonus_system_luTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._bonus_system_luTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._bonus_typ_luTableAdapter) Is Nothing) Then
                    Me._bonus_typ_luTableAdapter.Connection = CType(revertConnections(Me._bonus_typ_luTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._bonus_typ_luTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._bundesland_luTableAdapter) Is Nothing) Then
                    Me._bundesland_luTableAdapter.Connection = CType(revertConnections(Me._bundesland_luTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._bundesland_luTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._confession_luTableAdapter) Is Nothing) Then
                    Me._confession_luTableAdapter.Connection = CType(revertConnections(Me._confession_luTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._confession_luTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._customer_filter_luTableAdapter) Is Nothing) Then
                    Me._customer_filter_luTableAdapter.Connection = CType(revertConnections(Me._customer_filter_luTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._customer_filter_luTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._evenodd_luTableAdapter) Is Nothing) Then
                    Me._evenodd_luTableAdapter.Connection = CType(revertConnections(Me._evenodd_luTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._evenodd_luTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._familienstand_luTableAdapter) Is Nothing) Then
                    Me._familienstand_luTableAdapter.Connection = CType(revertConnections(Me._familienstand_luTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._familienstand_luTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._farbtechnik_luTableAdapter) Is Nothing) Then
                    Me._farbtechnik_luTableAdapter.Connection = CType(revertConnections(Me._farbtechnik_luTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._farbtechnik_luTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._farbtyp_luTableAdapter) Is Nothing) Then
                    Me._farbtyp_luTableAdapter.Connection = CType(revertConnections(Me._farbtyp_luTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._farbtyp_luTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._fehlzeitgrund_luTableAdapter) Is Nothing) Then
                    Me._fehlzeitgrund_luTableAdapter.Connection = CType(revertConnections(Me._fehlzeitgrund_luTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._fehlzeitgrund_luTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._formatstring_luTableAdapter) Is Nothing) Then
                    Me._formatstring_luTableAdapter.Connection = CType(revertConnections(Me._formatstring_luTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._formatstring_luTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._gehaltsmodell_luTableAdapter) Is Nothing) Then
                    Me._gehaltsmodell_luTableAdapter.Connection = CType(revertConnections(Me._gehaltsmodell_luTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._gehaltsmodell_luTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._geschlecht_luTableAdapter) Is Nothing) Then
                    Me._geschlecht_luTableAdapter.Connection = CType(revertConnections(Me._geschlecht_luTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._geschlecht_luTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._haarlaenge_luTableAdapter) Is Nothing) Then
                    Me._haarlaenge_luTableAdapter.Connection = CType(revertConnections(Me._haarlaenge_luTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._haarlaenge_luTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._janeinleicht_luTableAdapter) Is Nothing) Then
                    Me._janeinleicht_luTableAdapter.Connection = CType(revertConnections(Me._janeinleicht_luTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._janeinleicht_luTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._kontaktart_luTableAdapter) Is Nothing) Then
                    Me._kontaktart_luTableAdapter.Connection = CType(revertConnections(Me._kontaktart_luTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._kontaktart_luTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._kundentyp_luTableAdapter) Is Nothing) Then
                    Me._kundentyp_luTableAdapter.Connection = CType(revertConnections(Me._kundentyp_luTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._kundentyp_luTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._labelsTableAdapter) Is Nothing) Then
                    Me._labelsTableAdapter.Connection = CType(revertConnections(Me._labelsTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._labelsTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._ladengeschaeftTableAdapter) Is Nothing) Then
                    Me._ladengeschaeftTableAdapter.Connection = CType(revertConnections(Me._ladengeschaeftTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._ladengeschaeftTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._land_luTableAdapter) Is Nothing) Then
                    Me._land_luTableAdapter.Connection = CType(revertConnections(Me._land_luTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._land_luTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._mitarbeiterstatus_luTableAdapter) Is Nothing) Then
                    Me._mitarbeiterstatus_luTableAdapter.Connection = CType(revertConnections(Me._mitarbeiterstatus_luTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._mitarbeiterstatus_luTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._mwst_satzTableAdapter) Is Nothing) Then
                    Me._mwst_satzTableAdapter.Connection = CType(revertConnections(Me._mwst_satzTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._mwst_satzTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._pers_discount_luTableAdapter) Is Nothing) Then
                    Me._pers_discount_luTableAdapter.Connection = CType(revertConnections(Me._pers_discount_luTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._pers_discount_luTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._position_luTableAdapter) Is Nothing) Then
                    Me._position_luTableAdapter.Connection = CType(revertConnections(Me._position_luTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._position_luTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._premiumsystemstandard_typ_luTableAdapter) Is Nothing) Then
                    Me._premiumsystemstandard_typ_luTableAdapter.Connection = CType(revertConnections(Me._premiumsystemstandard_typ_luTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._premiumsystemstandard_typ_luTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._prio_luTableAdapter) Is Nothing) Then
                    Me._prio_luTableAdapter.Connection = CType(revertConnections(Me._prio_luTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._prio_luTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._provisionsart_luTableAdapter) Is Nothing) Then
                    Me._provisionsart_luTableAdapter.Connection = CType(revertConnections(Me._provisionsart_luTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._provisionsart_luTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._provisionsmodell_luTableAdapter) Is Nothing) Then
                    Me._provisionsmodell_luTableAdapter.Connection = CType(revertConnections(Me._provisionsmodell_luTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._provisionsmodell_luTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._service_task_perform_luTableAdapter) Is Nothing) Then
                    Me._service_task_perform_luTableAdapter.Connection = CType(revertConnections(Me._service_task_perform_luTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._service_task_perform_luTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._service_task_typTableAdapter) Is Nothing) Then
                    Me._service_task_typTableAdapter.Connection = CType(revertConnections(Me._service_task_typTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._service_task_typTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._service_tasks_luTableAdapter) Is Nothing) Then
                    Me._service_tasks_luTableAdapter.Connection = CType(revertConnections(Me._service_tasks_luTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._service_tasks_luTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._skrTableAdapter) Is Nothing) Then
                    Me._skrTableAdapter.Connection = CType(revertConnections(Me._skrTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._skrTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._skr_auswahlTableAdapter) Is Nothing) Then
                    Me._skr_auswahlTableAdapter.Connection = CType(revertConnections(Me._skr_auswahlTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._skr_auswahlTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._skr_kontengruppeTableAdapter) Is Nothing) Then
                    Me._skr_kontengruppeTableAdapter.Connection = CType(revertConnections(Me._skr_kontengruppeTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._skr_kontengruppeTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._skr_kontenklasseTableAdapter) Is Nothing) Then
                    Me._skr_kontenklasseTableAdapter.Connection = CType(revertConnections(Me._skr_kontenklasseTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._skr_kontenklasseTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._skr_kontentypTableAdapter) Is Nothing) Then
                    Me._skr_kontentypTableAdapter.Connection = CType(revertConnections(Me._skr_kontentypTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._skr_kontentypTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._stilliste_luTableAdapter) Is Nothing) Then
                    Me._stilliste_luTableAdapter.Connection = CType(revertConnections(Me._stilliste_luTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._stilliste_luTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._systemeinstellungenTableAdapter) Is Nothing) Then
                    Me._systemeinstellungenTableAdapter.Connection = CType(revertConnections(Me._systemeinstellungenTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._systemeinstellungenTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._welle_typ_luTableAdapter) Is Nothing) Then
                    Me._welle_typ_luTableAdapter.Connection = CType(revertConnections(Me._welle_typ_luTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._welle_typ_luTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._wochentag_luTableAdapter) Is Nothing) Then
                    Me._wochentag_luTableAdapter.Connection = CType(revertConnections(Me._wochentag_luTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._wochentag_luTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._zielgruppe_luTableAdapter) Is Nothing) Then
                    Me._zielgruppe_luTableAdapter.Connection = CType(revertConnections(Me._zielgruppe_luTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._zielgruppe_luTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._prämientyp_typ_luTableAdapter) Is Nothing) Then
                    Me._prämientyp_typ_luTableAdapter.Connection = CType(revertConnections(Me._prämientyp_typ_luTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._prämientyp_typ_luTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._coupontyp_luTableAdapter) Is Nothing) Then
                    Me._coupontyp_luTableAdapter.Connection = CType(revertConnections(Me._coupontyp_luTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._coupontyp_luTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._bool_luTableAdapter) Is Nothing) Then
                    Me._bool_luTableAdapter.Connection = CType(revertConnections(Me._bool_luTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._bool_luTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._service_typ_luTableAdapter) Is Nothing) Then
                    Me._service_typ_luTableAdapter.Connection = CType(revertConnections(Me._service_typ_luTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._service_typ_luTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._feiertag_land_luTableAdapter) Is Nothing) Then
                    Me._feiertag_land_luTableAdapter.Connection = CType(revertConnections(Me._feiertag_land_luTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._feiertag_land_luTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._feiertag_luTableAdapter) Is Nothing) Then
                    Me._feiertag_luTableAdapter.Connection = CType(revertConnections(Me._feiertag_luTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._feiertag_luTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._skr_accountframe_luTableAdapter) Is Nothing) Then
                    Me._skr_accountframe_luTableAdapter.Connection = CType(revertConnections(Me._skr_accountframe_luTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._skr_accountframe_luTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._skr_function_luTableAdapter) Is Nothing) Then
                    Me._skr_function_luTableAdapter.Connection = CType(revertConnections(Me._skr_function_luTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._skr_function_luTableAdapter.Transaction = Nothing
                End If
                If (Not (Me._worktime_kind_luTableAdapter) Is Nothing) Then
                    Me._worktime_kind_luTableAdapter.Connection = CType(revertConnections(Me._worktime_kind_luTableAdapter),Global.System.Data.OleDb.OleDbConnection)
                    Me._worktime_kind_luTableAdapter.Transaction = Nothing
                End If
                If (0 < adaptersWithAcceptChangesDuringUpdate.Count) Then
                    Dim adapters((adaptersWithAcceptChangesDuringUpdate.Count) - 1) As Global.System.Data.Common.DataAdapter
                    adaptersWithAcceptChangesDuringUpdate.CopyTo(adapters)
                    Dim i As Integer = 0
                    Do While (i < adapters.Length)
                        Dim adapter As Global.System.Data.Common.DataAdapter = adapters(i)
                        adapter.AcceptChangesDuringUpdate = true
                        i = (i + 1)
                    Loop
                End If
            End Try
            Return result
        End Function
        
    End Class
    
End Namespace
