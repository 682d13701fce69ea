Option Strict Off
Option Explicit On

Namespace sms_pro_systemDataSetTableAdapters
    
    Partial Public Class TableAdapterManager
        Inherits Global.System.ComponentModel.Component
        
        Private _barcode_hilfe_countryTableAdapter As barcode_hilfe_countryTableAdapter
        
        Private _bondruck_luTableAdapter As bondruck_luTableAdapter
        
        Private _bonus_system_luTableAdapter As bonus_system_luTableAdapter
        
        Private _bonus_typ_luTableAdapter As bonus_typ_luTableAdapter
        
        Private _bundesland_luTableAdapter As bundesland_luTableAdapter
        
        Private _confession_luTableAdapter As confession_luTableAdapter
        
        Private _customer_filter_luTableAdapter As customer_filter_luTableAdapter
        
        Private _evenodd_luTableAdapter As evenodd_luTableAdapter
        
        Private _familienstand_luTableAdapter As familienstand_luTableAdapter
        
        Private _farbtechnik_luTableAdapter As farbtechnik_luTableAdapter
        
        Private _farbtyp_luTableAdapter As farbtyp_luTableAdapter
        
        Private _fehlzeitgrund_luTableAdapter As fehlzeitgrund_luTableAdapter
        
        Private _formatstring_luTableAdapter As formatstring_luTableAdapter
        
        Private _gehaltsmodell_luTableAdapter As gehaltsmodell_luTableAdapter
        
        Private _geschlecht_luTableAdapter As geschlecht_luTableAdapter
        
        Private _haarlaenge_luTableAdapter As haarlaenge_luTableAdapter
        
        Private _janeinleicht_luTableAdapter As janeinleicht_luTableAdapter
        
        Private _kontaktart_luTableAdapter As kontaktart_luTableAdapter
        
        Private _kundentyp_luTableAdapter As kundentyp_luTableAdapter
        
        Private _labelsTableAdapter As labelsTableAdapter
        
        Private _ladengeschaeftTableAdapter As ladengeschaeftTableAdapter
        
        Private _land_luTableAdapter As land_luTableAdapter
        
        Private _mitarbeiterstatus_luTableAdapter As mitarbeiterstatus_luTableAdapter
        
        Private _mwst_satzTableAdapter As mwst_satzTableAdapter
        
        Private _pers_discount_luTableAdapter As pers_discount_luTableAdapter
        
        Private _position_luTableAdapter As position_luTableAdapter
        
        Private _premiumsystemstandard_typ_luTableAdapter As premiumsystemstandard_typ_luTableAdapter
        
        Private _prio_luTableAdapter As prio_luTableAdapter
        
        Private _provisionsart_luTableAdapter As provisionsart_luTableAdapter
        
        Private _provisionsmodell_luTableAdapter As provisionsmodell_luTableAdapter
        
        Private _service_task_perform_luTableAdapter As service_task_perform_luTableAdapter
        
        Private _service_task_typTableAdapter As service_task_typTableAdapter
        
        Private _service_tasks_luTableAdapter As service_tasks_luTableAdapter
        
        Private _skrTableAdapter As skrTableAdapter
        
        Private _skr_auswahlTableAdapter As skr_auswahlTableAdapter
        
        Private _skr_kontengruppeTableAdapter As skr_kontengruppeTableAdapter
        
        Private _skr_kontenklasseTableAdapter As skr_kontenklasseTableAdapter
        
        Private _skr_kontentypTableAdapter As skr_kontentypTableAdapter
        
        Private _stilliste_luTableAdapter As stilliste_luTableAdapter
        
        Private _systemeinstellungenTableAdapter As systemeinstellungenTableAdapter
        
        Private _welle_typ_luTableAdapter As welle_typ_luTableAdapter
        
        Private _wochentag_luTableAdapter As wochentag_luTableAdapter
        
        Private _zielgruppe_luTableAdapter As zielgruppe_luTableAdapter
        
        Private _prämientyp_typ_luTableAdapter As prämientyp_typ_luTableAdapter
        
        Private _coupontyp_luTableAdapter As coupontyp_luTableAdapter
        
        Private _bool_luTableAdapter As bool_luTableAdapter
        
        Private _service_typ_luTableAdapter As service_typ_luTableAdapter
        
        Private _feiertag_land_luTableAdapter As feiertag_land_luTableAdapter
        
        Private _feiertag_luTableAdapter As feiertag_luTableAdapter
        
        Private _skr_accountframe_luTableAdapter As skr_accountframe_luTableAdapter
        
        Private _skr_function_luTableAdapter As skr_function_luTableAdapter
        
        Private _worktime_kind_luTableAdapter As worktime_kind_luTableAdapter
        
        Private _backupDataSetBeforeUpdate As Boolean
        
        Private _connection As Global.System.Data.IDbConnection
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Mic"& _
            "rosoft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d"& _
            "50a3a", "System.Drawing.Design.UITypeEditor")>  _
        Public Property stilliste_luTableAdapter() As stilliste_luTableAdapter
            Get
                Return Me._stilliste_luTableAdapter
            End Get
            Set
                Me._stilliste_luTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Mic"& _
            "rosoft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d"& _
            "50a3a", "System.Drawing.Design.UITypeEditor")>  _
        Public Property systemeinstellungenTableAdapter() As systemeinstellungenTableAdapter
            Get
                Return Me._systemeinstellungenTableAdapter
            End Get
            Set
                Me._systemeinstellungenTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Mic"& _
            "rosoft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d"& _
            "50a3a", "System.Drawing.Design.UITypeEditor")>  _
        Public Property welle_typ_luTableAdapter() As welle_typ_luTableAdapter
            Get
                Return Me._welle_typ_luTableAdapter
            End Get
            Set
                Me._welle_typ_luTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Mic"& _
            "rosoft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d"& _
            "50a3a", "System.Drawing.Design.UITypeEditor")>  _
        Public Property wochentag_luTableAdapter() As wochentag_luTableAdapter
            Get
                Return Me._wochentag_luTableAdapter
            End Get
            Set
                Me._wochentag_luTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Mic"& _
            "rosoft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d"& _
            "50a3a", "System.Drawing.Design.UITypeEditor")>  _
        Public Property zielgruppe_luTableAdapter() As zielgruppe_luTableAdapter
            Get
                Return Me._zielgruppe_luTableAdapter
            End Get
            Set
                Me._zielgruppe_luTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Mic"& _
            "rosoft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d"& _
            "50a3a", "System.Drawing.Design.UITypeEditor")>  _
        Public Property prämientyp_typ_luTableAdapter() As prämientyp_typ_luTableAdapter
            Get
                Return Me._prämientyp_typ_luTableAdapter
            End Get
            Set
                Me._prämientyp_typ_luTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Mic"& _
            "rosoft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d"& _
            "50a3a", "System.Drawing.Design.UITypeEditor")>  _
        Public Property coupontyp_luTableAdapter() As coupontyp_luTableAdapter
            Get
                Return Me._coupontyp_luTableAdapter
            End Get
            Set
                Me._coupontyp_luTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Mic"& _
            "rosoft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d"& _
            "50a3a", "System.Drawing.Design.UITypeEditor")>  _
        Public Property bool_luTableAdapter() As bool_luTableAdapter
            Get
                Return Me._bool_luTableAdapter
            End Get
            Set
                Me._bool_luTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Mic"& _
            "rosoft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d"& _
            "50a3a", "System.Drawing.Design.UITypeEditor")>  _
        Public Property service_typ_luTableAdapter() As service_typ_luTableAdapter
            Get
                Return Me._service_typ_luTableAdapter
            End Get
            Set
                Me._service_typ_luTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Mic"& _
            "rosoft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d"& _
            "50a3a", "System.Drawing.Design.UITypeEditor")>  _
        Public Property feiertag_land_luTableAdapter() As feiertag_land_luTableAdapter
            Get
                Return Me._feiertag_land_luTableAdapter
            End Get
            Set
                Me._feiertag_land_luTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Mic"& _
            "rosoft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d"& _
            "50a3a", "System.Drawing.Design.UITypeEditor")>  _
        Public Property feiertag_luTableAdapter() As feiertag_luTableAdapter
            Get
                Return Me._feiertag_luTableAdapter
            End Get
            Set
                Me._feiertag_luTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Mic"& _
            "rosoft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d"& _
            "50a3a", "System.Drawing.Design.UITypeEditor")>  _
        Public Property skr_accountframe_luTableAdapter() As skr_accountframe_luTableAdapter
            Get
                Return Me._skr_accountframe_luTableAdapter
            End Get
            Set
                Me._skr_accountframe_luTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Mic"& _
            "rosoft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d"& _
            "50a3a", "System.Drawing.Design.UITypeEditor")>  _
        Public Property skr_function_luTableAdapter() As skr_function_luTableAdapter
            Get
                Return Me._skr_function_luTableAdapter
            End Get
            Set
                Me._skr_function_luTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.EditorAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterManagerPropertyEditor, Mic"& _
            "rosoft.VSDesigner, Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d"& _
            "50a3a", "System.Drawing.Design.UITypeEditor")>  _
        Public Property worktime_kind_luTableAdapter() As worktime_kind_luTableAdapter
            Get
                Return Me._worktime_kind_luTableAdapter
            End Get
            Set
                Me._worktime_kind_luTableAdapter = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BackupDataSetBeforeUpdate() As Boolean
            Get
                Return Me._backupDataSetBeforeUpdate
            End Get
            Set
                Me._backupDataSetBeforeUpdate = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public Property Connection() As Global.System.Data.IDbConnection
            Get
                If (Not (Me._connection) Is Nothing) Then
                    Return Me._connection
                End If
                If ((Not (Me._barcode_hilfe_countryTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._barcode_hilfe_countryTableAdapter.Connection) Is Nothing)) Then
                    Return Me._barcode_hilfe_countryTableAdapter.Connection
                End If
                If ((Not (Me._bondruck_luTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._bondruck_luTableAdapter.Connection) Is Nothing)) Then
                    Return Me._bondruck_luTableAdapter.Connection
                End If
                If ((Not (Me._bonus_system_luTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._bonus_system_luTableAdapter.Connection) Is Nothing)) Then
                    Return Me._bonus_system_luTableAdapter.Connection
                End If
                If ((Not (Me._bonus_typ_luTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._bonus_typ_luTableAdapter.Connection) Is Nothing)) Then
                    Return Me._bonus_typ_luTableAdapter.Connection
                End If
                If ((Not (Me._bundesland_luTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._bundesland_luTableAdapter.Connection) Is Nothing)) Then
                    Return Me._bundesland_luTableAdapter.Connection
                End If
                If ((Not (Me._confession_luTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._confession_luTableAdapter.Connection) Is Nothing)) Then
                    Return Me._confession_luTableAdapter.Connection
                End If
                If ((Not (Me._customer_filter_luTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._customer_filter_luTableAdapter.Connection) Is Nothing)) Then
                    Return Me._customer_filter_luTableAdapter.Connection
                End If
                If ((Not (Me._evenodd_luTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._evenodd_luTableAdapter.Connection) Is Nothing)) Then
                    Return Me._evenodd_luTableAdapter.Connection
                End If
                If ((Not (Me._familienstand_luTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._familienstand_luTableAdapter.Connection) Is Nothing)) Then
                    Return Me._familienstand_luTableAdapter.Connection
                End If
                If ((Not (Me._farbtechnik_luTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._farbtechnik_luTableAdapter.Connection) Is Nothing)) Then
                    Return Me._farbtechnik_luTableAdapter.Connection
                End If
                If ((Not (Me._farbtyp_luTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._farbtyp_luTableAdapter.Connection) Is Nothing)) Then
                    Return Me._farbtyp_luTableAdapter.Connection
                End If
                If ((Not (Me._fehlzeitgrund_luTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._fehlzeitgrund_luTableAdapter.Connection) Is Nothing)) Then
                    Return Me._fehlzeitgrund_luTableAdapter.Connection
                End If
                If ((Not (Me._formatstring_luTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._formatstring_luTableAdapter.Connection) Is Nothing)) Then
                    Return Me._formatstring_luTableAdapter.Connection
                End If
                If ((Not (Me._gehaltsmodell_luTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._gehaltsmodell_luTableAdapter.Connection) Is Nothing)) Then
                    Return Me._gehaltsmodell_luTableAdapter.Connection
                End If
                If ((Not (Me._geschlecht_luTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._geschlecht_luTableAdapter.Connection) Is Nothing)) Then
                    Return Me._geschlecht_luTableAdapter.Connection
                End If
                If ((Not (Me._haarlaenge_luTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._haarlaenge_luTableAdapter.Connection) Is Nothing)) Then
                    Return Me._haarlaenge_luTableAdapter.Connection
                End If
                If ((Not (Me._janeinleicht_luTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._janeinleicht_luTableAdapter.Connection) Is Nothing)) Then
                    Return Me._janeinleicht_luTableAdapter.Connection
                End If
                If ((Not (Me._kontaktart_luTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._kontaktart_luTableAdapter.Connection) Is Nothing)) Then
                    Return Me._kontaktart_luTableAdapter.Connection
                End If
                If ((Not (Me._kundentyp_luTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._kundentyp_luTableAdapter.Connection) Is Nothing)) Then
                    Return Me._kundentyp_luTableAdapter.Connection
                End If
                If ((Not (Me._labelsTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._labelsTableAdapter.Connection) Is Nothing)) Then
                    Return Me._labelsTableAdapter.Connection
                End If
                If ((Not (Me._ladengeschaeftTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._ladengeschaeftTableAdapter.Connection) Is Nothing)) Then
                    Return Me._ladengeschaeftTableAdapter.Connection
                End If
                If ((Not (Me._land_luTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._land_luTableAdapter.Connection) Is Nothing)) Then
                    Return Me._land_luTableAdapter.Connection
                End If
                If ((Not (Me._mitarbeiterstatus_luTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._mitarbeiterstatus_luTableAdapter.Connection) Is Nothing)) Then
                    Return Me._mitarbeiterstatus_luTableAdapter.Connection
                End If
                If ((Not (Me._mwst_satzTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._mwst_satzTableAdapter.Connection) Is Nothing)) Then
                    Return Me._mwst_satzTableAdapter.Connection
                End If
                If ((Not (Me._pers_discount_luTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._pers_discount_luTableAdapter.Connection) Is Nothing)) Then
                    Return Me._pers_discount_luTableAdapter.Connection
                End If
                If ((Not (Me._position_luTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._position_luTableAdapter.Connection) Is Nothing)) Then
                    Return Me._position_luTableAdapter.Connection
                End If
                If ((Not (Me._premiumsystemstandard_typ_luTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._premiumsystemstandard_typ_luTableAdapter.Connection) Is Nothing)) Then
                    Return Me._premiumsystemstandard_typ_luTableAdapter.Connection
                End If
                If ((Not (Me._prio_luTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._prio_luTableAdapter.Connection) Is Nothing)) Then
                    Return Me._prio_luTableAdapter.Connection
                End If
                If ((Not (Me._provisionsart_luTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._provisionsart_luTableAdapter.Connection) Is Nothing)) Then
                    Return Me._provisionsart_luTableAdapter.Connection
                End If
                If ((Not (Me._provisionsmodell_luTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._provisionsmodell_luTableAdapter.Connection) Is Nothing)) Then
                    Return Me._provisionsmodell_luTableAdapter.Connection
                End If
                If ((Not (Me._service_task_perform_luTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._service_task_perform_luTableAdapter.Connection) Is Nothing)) Then
                    Return Me._service_task_perform_luTableAdapter.Connection
                End If
                If ((Not (Me._service_task_typTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._service_task_typTableAdapter.Connection) Is Nothing)) Then
                    Return Me._service_task_typTableAdapter.Connection
                End If
                If ((Not (Me._service_tasks_luTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._service_tasks_luTableAdapter.Connection) Is Nothing)) Then
                    Return Me._service_tasks_luTableAdapter.Connection
                End If
                If ((Not (Me._skrTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._skrTableAdapter.Connection) Is Nothing)) Then
                    Return Me._skrTableAdapter.Connection
                End If
                If ((Not (Me._skr_auswahlTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._skr_auswahlTableAdapter.Connection) Is Nothing)) Then
                    Return Me._skr_auswahlTableAdapter.Connection
                End If
                If ((Not (Me._skr_kontengruppeTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._skr_kontengruppeTableAdapter.Connection) Is Nothing)) Then
                    Return Me._skr_kontengruppeTableAdapter.Connection
                End If
                If ((Not (Me._skr_kontenklasseTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._skr_kontenklasseTableAdapter.Connection) Is Nothing)) Then
                    Return Me._skr_kontenklasseTableAdapter.Connection
                End If
                If ((Not (Me._skr_kontentypTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._skr_kontentypTableAdapter.Connection) Is Nothing)) Then
                    Return Me._skr_kontentypTableAdapter.Connection
                End If
                If ((Not (Me._stilliste_luTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._stilliste_luTableAdapter.Connection) Is Nothing)) Then
                    Return Me._stilliste_luTableAdapter.Connection
                End If
                If ((Not (Me._systemeinstellungenTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._systemeinstellungenTableAdapter.Connection) Is Nothing)) Then
                    Return Me._systemeinstellungenTableAdapter.Connection
                End If
                If ((Not (Me._welle_typ_luTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._welle_typ_luTableAdapter.Connection) Is Nothing)) Then
                    Return Me._welle_typ_luTableAdapter.Connection
                End If
                If ((Not (Me._wochentag_luTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._wochentag_luTableAdapter.Connection) Is Nothing)) Then
                    Return Me._wochentag_luTableAdapter.Connection
                End If
                If ((Not (Me._zielgruppe_luTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._zielgruppe_luTableAdapter.Connection) Is Nothing)) Then
                    Return Me._zielgruppe_luTableAdapter.Connection
                End If
                If ((Not (Me._prämientyp_typ_luTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._prämientyp_typ_luTableAdapter.Connection) Is Nothing)) Then
                    Return Me._prämientyp_typ_luTableAdapter.Connection
                End If
                If ((Not (Me._coupontyp_luTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._coupontyp_luTableAdapter.Connection) Is Nothing)) Then
                    Return Me._coupontyp_luTableAdapter.Connection
                End If
                If ((Not (Me._bool_luTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._bool_luTableAdapter.Connection) Is Nothing)) Then
                    Return Me._bool_luTableAdapter.Connection
                End If
                If ((Not (Me._service_typ_luTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._service_typ_luTableAdapter.Connection) Is Nothing)) Then
                    Return Me._service_typ_luTableAdapter.Connection
                End If
                If ((Not (Me._feiertag_land_luTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._feiertag_land_luTableAdapter.Connection) Is Nothing)) Then
                    Return Me._feiertag_land_luTableAdapter.Connection
                End If
                If ((Not (Me._feiertag_luTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._feiertag_luTableAdapter.Connection) Is Nothing)) Then
                    Return Me._feiertag_luTableAdapter.Connection
                End If
                If ((Not (Me._skr_accountframe_luTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._skr_accountframe_luTableAdapter.Connection) Is Nothing)) Then
                    Return Me._skr_accountframe_luTableAdapter.Connection
                End If
                If ((Not (Me._skr_function_luTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._skr_function_luTableAdapter.Connection) Is Nothing)) Then
                    Return Me._skr_function_luTableAdapter.Connection
                End If
                If ((Not (Me._worktime_kind_luTableAdapter) Is Nothing)  _
                            AndAlso (Not (Me._worktime_kind_luTableAdapter.Connection) Is Nothing)) Then
                    Return Me._worktime_kind_luTableAdapter.Connection
                End If
                Return Nothing
            End Get
            Set
                Me._connection = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property TableAdapterInstanceCount() As Integer
            Get
                Dim count As Integer = 0
                If (Not (Me._barcode_hilfe_countryTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._bondruck_luTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._bonus_system_luTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._bonus_typ_luTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._bundesland_luTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._confession_luTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._customer_filter_luTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._evenodd_luTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._familienstand_luTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._farbtechnik_luTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._farbtyp_luTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._fehlzeitgrund_luTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._formatstring_luTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._gehaltsmodell_luTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._geschlecht_luTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._haarlaenge_luTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._janeinleicht_luTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._kontaktart_luTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._kundentyp_luTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._labelsTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._ladengeschaeftTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._land_luTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._mitarbeiterstatus_luTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._mwst_satzTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._pers_discount_luTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._position_luTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._premiumsystemstandard_typ_luTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._prio_luTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._provisionsart_luTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._provisionsmodell_luTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._service_task_perform_luTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._service_task_typTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._service_tasks_luTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._skrTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._skr_auswahlTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._skr_kontengruppeTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._skr_kontenklasseTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._skr_kontentypTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._stilliste_luTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._systemeinstellungenTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._welle_typ_luTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._wochentag_luTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._zielgruppe_luTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._prämientyp_typ_luTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._coupontyp_luTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._bool_luTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._service_typ_luTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._feiertag_land_luTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._feiertag_luTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._skr_accountframe_luTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._skr_function_luTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                If (Not (Me._worktime_kind_luTableAdapter) Is Nothing) Then
                    count = (count + 1)
                End If
                Return count
            End Get
        End Property
        
    End Class
    
End Namespace
