Option Strict Off
Option Explicit On

Partial Public Class sms_pro_employeeDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class mitarbeiterRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property vorname() As String
            Get
                Try 
                    Return CType(Me(Me.tablemitarbeiter.vornameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'vorname' in table 'mitarbeiter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemitarbeiter.vornameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nachname() As String
            Get
                Try 
                    Return CType(Me(Me.tablemitarbeiter.nachnameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nachname' in table 'mitarbeiter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemitarbeiter.nachnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property strasse() As String
            Get
                Try 
                    Return CType(Me(Me.tablemitarbeiter.strasseColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'strasse' in table 'mitarbeiter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemitarbeiter.strasseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property plz() As String
            Get
                Try 
                    Return CType(Me(Me.tablemitarbeiter.plzColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'plz' in table 'mitarbeiter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemitarbeiter.plzColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ort() As String
            Get
                Try 
                    Return CType(Me(Me.tablemitarbeiter.ortColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ort' in table 'mitarbeiter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemitarbeiter.ortColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property telefon() As String
            Get
                Try 
                    Return CType(Me(Me.tablemitarbeiter.telefonColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'telefon' in table 'mitarbeiter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemitarbeiter.telefonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mobil() As String
            Get
                Try 
                    Return CType(Me(Me.tablemitarbeiter.mobilColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mobil' in table 'mitarbeiter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemitarbeiter.mobilColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property einstellungsdatum() As Date
            Get
                Try 
                    Return CType(Me(Me.tablemitarbeiter.einstellungsdatumColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'einstellungsdatum' in table 'mitarbeiter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemitarbeiter.einstellungsdatumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bemerkungen() As String
            Get
                Try 
                    Return CType(Me(Me.tablemitarbeiter.bemerkungenColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bemerkungen' in table 'mitarbeiter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemitarbeiter.bemerkungenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property foto() As String
            Get
                Try 
                    Return CType(Me(Me.tablemitarbeiter.fotoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'foto' in table 'mitarbeiter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemitarbeiter.fotoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property krankenkasse() As String
            Get
                Try 
                    Return CType(Me(Me.tablemitarbeiter.krankenkasseColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'krankenkasse' in table 'mitarbeiter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemitarbeiter.krankenkasseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property kdnr_krankenkasse() As String
            Get
                Try 
                    Return CType(Me(Me.tablemitarbeiter.kdnr_krankenkasseColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kdnr_krankenkasse' in table 'mitarbeiter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemitarbeiter.kdnr_krankenkasseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sozialversicherungsnummer() As String
            Get
                Try 
                    Return CType(Me(Me.tablemitarbeiter.sozialversicherungsnummerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sozialversicherungsnummer' in table 'mitarbeiter' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tablemitarbeiter.sozialversicherungsnummerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gehalt() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablemitarbeiter.gehaltColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gehalt' in table 'mitarbeiter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemitarbeiter.gehaltColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gehaltsmodell() As Byte
            Get
                Try 
                    Return CType(Me(Me.tablemitarbeiter.gehaltsmodellColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gehaltsmodell' in table 'mitarbeiter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemitarbeiter.gehaltsmodellColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property provision() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablemitarbeiter.provisionColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'provision' in table 'mitarbeiter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemitarbeiter.provisionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property id() As Integer
            Get
                Return CType(Me(Me.tablemitarbeiter.idColumn),Integer)
            End Get
            Set
                Me(Me.tablemitarbeiter.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bankverbindung() As String
            Get
                Try 
                    Return CType(Me(Me.tablemitarbeiter.bankverbindungColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bankverbindung' in table 'mitarbeiter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemitarbeiter.bankverbindungColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property blz() As String
            Get
                Try 
                    Return CType(Me(Me.tablemitarbeiter.blzColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'blz' in table 'mitarbeiter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemitarbeiter.blzColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property konto() As String
            Get
                Try 
                    Return CType(Me(Me.tablemitarbeiter.kontoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'konto' in table 'mitarbeiter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemitarbeiter.kontoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property arbeitsstaette() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemitarbeiter.arbeitsstaetteColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'arbeitsstaette' in table 'mitarbeiter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemitarbeiter.arbeitsstaetteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ausscheidungsdatum() As Date
            Get
                Try 
                    Return CType(Me(Me.tablemitarbeiter.ausscheidungsdatumColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ausscheidungsdatum' in table 'mitarbeiter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemitarbeiter.ausscheidungsdatumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property mitarbeiter_status() As Byte
            Get
                Try 
                    Return CType(Me(Me.tablemitarbeiter.mitarbeiter_statusColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mitarbeiter_status' in table 'mitarbeiter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemitarbeiter.mitarbeiter_statusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property familienstand() As Byte
            Get
                Try 
                    Return CType(Me(Me.tablemitarbeiter.familienstandColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'familienstand' in table 'mitarbeiter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemitarbeiter.familienstandColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property steuerklasse() As Byte
            Get
                Try 
                    Return CType(Me(Me.tablemitarbeiter.steuerklasseColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'steuerklasse' in table 'mitarbeiter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemitarbeiter.steuerklasseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property kinder() As Byte
            Get
                Try 
                    Return CType(Me(Me.tablemitarbeiter.kinderColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kinder' in table 'mitarbeiter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemitarbeiter.kinderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property konfession() As String
            Get
                Try 
                    Return CType(Me(Me.tablemitarbeiter.konfessionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'konfession' in table 'mitarbeiter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemitarbeiter.konfessionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property position() As Byte
            Get
                Try 
                    Return CType(Me(Me.tablemitarbeiter.positionColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'position' in table 'mitarbeiter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemitarbeiter.positionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property id_farbe_r() As Byte
            Get
                Try 
                    Return CType(Me(Me.tablemitarbeiter.id_farbe_rColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'id_farbe_r' in table 'mitarbeiter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemitarbeiter.id_farbe_rColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property id_farbe_g() As Byte
            Get
                Try 
                    Return CType(Me(Me.tablemitarbeiter.id_farbe_gColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'id_farbe_g' in table 'mitarbeiter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemitarbeiter.id_farbe_gColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property id_farbe_b() As Byte
            Get
                Try 
                    Return CType(Me(Me.tablemitarbeiter.id_farbe_bColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'id_farbe_b' in table 'mitarbeiter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemitarbeiter.id_farbe_bColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property kuerzel() As String
            Get
                Try 
                    Return CType(Me(Me.tablemitarbeiter.kuerzelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'kuerzel' in table 'mitarbeiter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemitarbeiter.kuerzelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property provisionsmodell() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablemitarbeiter.provisionsmodellColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'provisionsmodell' in table 'mitarbeiter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemitarbeiter.provisionsmodellColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ausweisnummer() As String
            Get
                Try 
                    Return CType(Me(Me.tablemitarbeiter.ausweisnummerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ausweisnummer' in table 'mitarbeiter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemitarbeiter.ausweisnummerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property geburtsdatum() As Date
            Get
                Try 
                    Return CType(Me(Me.tablemitarbeiter.geburtsdatumColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'geburtsdatum' in table 'mitarbeiter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemitarbeiter.geburtsdatumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property sollarbeitszeit() As Single
            Get
                Try 
                    Return CType(Me(Me.tablemitarbeiter.sollarbeitszeitColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sollarbeitszeit' in table 'mitarbeiter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemitarbeiter.sollarbeitszeitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property jahresurlaub() As Single
            Get
                Try 
                    Return CType(Me(Me.tablemitarbeiter.jahresurlaubColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'jahresurlaub' in table 'mitarbeiter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemitarbeiter.jahresurlaubColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property resturlaub() As Single
            Get
                Try 
                    Return CType(Me(Me.tablemitarbeiter.resturlaubColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'resturlaub' in table 'mitarbeiter' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablemitarbeiter.resturlaubColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
