Option Strict Off
Option Explicit On

Namespace sms_pro_customerDataSetTableAdapters
    
    Partial Public Class kundeTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal geschlecht As Global.System.Nullable(Of Integer), ByVal anrede As String, ByVal briefanrede As String, ByVal vorname As String, ByVal nachname As String, ByVal strasse As String, ByVal plz As String, ByVal ort As String, ByVal telefon As String, ByVal telefon_office As String, ByVal mobil As String, ByVal mailinglist As Boolean, ByVal bemerkungen As String, ByVal mitarbeiter As Global.System.Nullable(Of Integer), ByVal stammkunde As Boolean, ByVal markiert As Boolean, ByVal anzahl_besuche As Global.System.Nullable(Of Short), ByVal datum_erstbesuch As Global.System.Nullable(Of Date), ByVal letzter_besuch As Global.System.Nullable(Of Date), ByVal naechster_termin As Global.System.Nullable(Of Date), ByVal ladengeschaeft As Global.System.Nullable(Of Integer), ByVal geburtstag As Global.System.Nullable(Of Date), ByVal aktiv As Boolean, ByVal aktion_1 As String, ByVal aktion_2 As String, ByVal aktion_3 As String, ByVal vip As Boolean, ByVal averageProducts As Global.System.Nullable(Of Single), ByVal averageServices As Global.System.Nullable(Of Single), ByVal averageTurnover As Global.System.Nullable(Of Decimal), ByVal averageVisitsPerMonth As Global.System.Nullable(Of Single), ByVal colorCustomer As Boolean, ByVal waveCustomer As Boolean, ByVal email As String, ByVal bonus_system As Global.System.Nullable(Of Integer), ByVal credit As Global.System.Nullable(Of Decimal), ByVal rabatt_prod As Global.System.Nullable(Of Single), ByVal rabatt_service As Global.System.Nullable(Of Single), ByVal UID As String, ByVal bonus_credits As Global.System.Nullable(Of Integer), ByVal cosmeticCustomer As Boolean, ByVal bankAccount As String, ByVal DSGVO As Boolean, ByVal dsgvoDoc As String, ByVal Original_id As Integer, ByVal Original_geschlecht As Global.System.Nullable(Of Integer), ByVal Original_anrede As String, ByVal Original_briefanrede As String, ByVal Original_vorname As String, ByVal Original_nachname As String, ByVal Original_strasse As String, ByVal Original_plz As String, ByVal Original_ort As String, ByVal Original_telefon As String, ByVal Original_telefon_office As String, ByVal Original_mobil As String, ByVal Original_mailinglist As Boolean, ByVal Original_mitarbeiter As Global.System.Nullable(Of Integer), ByVal Original_stammkunde As Boolean, ByVal Original_markiert As Boolean, ByVal Original_anzahl_besuche As Global.System.Nullable(Of Short), ByVal Original_datum_erstbesuch As Global.System.Nullable(Of Date), ByVal Original_letzter_besuch As Global.System.Nullable(Of Date), ByVal Original_naechster_termin As Global.System.Nullable(Of Date), ByVal Original_ladengeschaeft As Global.System.Nullable(Of Integer), ByVal Original_geburtstag As Global.System.Nullable(Of Date), ByVal Original_aktiv As Boolean, ByVal Original_aktion_1 As String, ByVal Original_aktion_2 As String, ByVal Original_aktion_3 As String, ByVal Original_vip As Boolean, ByVal Original_averageProducts As Global.System.Nullable(Of Single), ByVal Original_averageServices As Global.System.Nullable(Of Single), ByVal Original_averageTurnover As Global.System.Nullable(Of Decimal), ByVal Original_averageVisitsPerMonth As Global.System.Nullable(Of Single), ByVal Original_colorCustomer As Boolean, ByVal Original_waveCustomer As Boolean, ByVal Original_email As String, ByVal Original_bonus_system As Global.System.Nullable(Of Integer), ByVal Original_credit As Global.System.Nullable(Of Decimal), ByVal Original_rabatt_prod As Global.System.Nullable(Of Single), ByVal Original_rabatt_service As Global.System.Nullable(Of Single), ByVal Original_UID As String, ByVal Original_bonus_credits As Global.System.Nullable(Of Integer), ByVal Original_cosmeticCustomer As Boolean, ByVal Original_bankAccount As String, ByVal Original_DSGVO As Boolean, ByVal Original_dsgvoDoc As String) As Integer
            If (geschlecht.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(geschlecht.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (anrede Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(anrede,String)
            End If
            If (briefanrede Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(briefanrede,String)
            End If
            If (vorname Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(vorname,String)
            End If
            If (nachname Is Nothing) Then
                Throw New Global.System.ArgumentNullException("nachname")
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(nachname,String)
            End If
            If (strasse Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(strasse,String)
            End If
            If (plz Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(plz,String)
            End If
            If (ort Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(ort,String)
            End If
            If (telefon Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(telefon,String)
            End If
            If (telefon_office Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(telefon_office,String)
            End If
            If (mobil Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(mobil,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(11).Value = CType(mailinglist,Boolean)
            If (bemerkungen Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(bemerkungen,String)
            End If
            If (mitarbeiter.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(mitarbeiter.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(14).Value = CType(stammkunde,Boolean)
            Me.Adapter.UpdateCommand.Parameters(15).Value = CType(markiert,Boolean)
            If (anzahl_besuche.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(anzahl_besuche.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (datum_erstbesuch.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(datum_erstbesuch.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (letzter_besuch.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(letzter_besuch.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = Global.System.DBNull.Value
            End If
            If (naechster_termin.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(naechster_termin.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (ladengeschaeft.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(ladengeschaeft.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (geburtstag.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(geburtstag.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(22).Value = CType(aktiv,Boolean)
            If (aktion_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(23).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(aktion_1,String)
            End If
            If (aktion_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(24).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(aktion_2,String)
            End If
            If (aktion_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(25).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(aktion_3,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(26).Value = CType(vip,Boolean)
            If (averageProducts.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(averageProducts.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (averageServices.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(averageServices.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = Global.System.DBNull.Value
            End If
            If (averageTurnover.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(averageTurnover.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (averageVisitsPerMonth.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(averageVisitsPerMonth.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(31).Value = CType(colorCustomer,Boolean)
            Me.Adapter.UpdateCommand.Parameters(32).Value = CType(waveCustomer,Boolean)
            If (email Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(email,String)
            End If
            If (bonus_system.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(bonus_system.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (credit.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(credit.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (rabatt_prod.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(rabatt_prod.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (rabatt_service.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(rabatt_service.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (UID Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(38).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(38).Value = CType(UID,String)
            End If
            If (bonus_credits.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(bonus_credits.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(39).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(40).Value = CType(cosmeticCustomer,Boolean)
            If (bankAccount Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(bankAccount,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(42).Value = CType(DSGVO,Boolean)
            If (dsgvoDoc Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(dsgvoDoc,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(44).Value = CType(Original_id,Integer)
            If (Original_geschlecht.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(Original_geschlecht.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (Original_anrede Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(48).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(Original_anrede,String)
            End If
            If (Original_briefanrede Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(50).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(49).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(50).Value = CType(Original_briefanrede,String)
            End If
            If (Original_vorname Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(52).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(51).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(52).Value = CType(Original_vorname,String)
            End If
            If (Original_nachname Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_nachname")
            Else
                Me.Adapter.UpdateCommand.Parameters(53).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(54).Value = CType(Original_nachname,String)
            End If
            If (Original_strasse Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(56).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(Original_strasse,String)
            End If
            If (Original_plz Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(58).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(57).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(58).Value = CType(Original_plz,String)
            End If
            If (Original_ort Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(60).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(59).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(60).Value = CType(Original_ort,String)
            End If
            If (Original_telefon Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(62).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(61).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(62).Value = CType(Original_telefon,String)
            End If
            If (Original_telefon_office Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(64).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(63).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(64).Value = CType(Original_telefon_office,String)
            End If
            If (Original_mobil Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(66).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(65).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(66).Value = CType(Original_mobil,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(67).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(68).Value = CType(Original_mailinglist,Boolean)
            If (Original_mitarbeiter.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(70).Value = CType(Original_mitarbeiter.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(69).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(70).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(71).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(72).Value = CType(Original_stammkunde,Boolean)
            Me.Adapter.UpdateCommand.Parameters(73).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(74).Value = CType(Original_markiert,Boolean)
            If (Original_anzahl_besuche.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(76).Value = CType(Original_anzahl_besuche.Value,Short)
            Else
                Me.Adapter.UpdateCommand.Parameters(75).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(76).Value = Global.System.DBNull.Value
            End If
            If (Original_datum_erstbesuch.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(78).Value = CType(Original_datum_erstbesuch.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(77).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(78).Value = Global.System.DBNull.Value
            End If
            If (Original_letzter_besuch.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(80).Value = CType(Original_letzter_besuch.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(79).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(80).Value = Global.System.DBNull.Value
            End If
            If (Original_naechster_termin.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(82).Value = CType(Original_naechster_termin.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(81).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(82).Value = Global.System.DBNull.Value
            End If
            If (Original_ladengeschaeft.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(84).Value = CType(Original_ladengeschaeft.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(83).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(84).Value = Global.System.DBNull.Value
            End If
            If (Original_geburtstag.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(86).Value = CType(Original_geburtstag.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(85).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(86).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(87).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(88).Value = CType(Original_aktiv,Boolean)
            If (Original_aktion_1 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(90).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(89).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(90).Value = CType(Original_aktion_1,String)
            End If
            If (Original_aktion_2 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(92).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(91).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(92).Value = CType(Original_aktion_2,String)
            End If
            If (Original_aktion_3 Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(94).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(93).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(94).Value = CType(Original_aktion_3,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(95).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(96).Value = CType(Original_vip,Boolean)
            If (Original_averageProducts.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(98).Value = CType(Original_averageProducts.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(97).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(98).Value = Global.System.DBNull.Value
            End If
            If (Original_averageServices.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(100).Value = CType(Original_averageServices.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(99).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(100).Value = Global.System.DBNull.Value
            End If
            If (Original_averageTurnover.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(102).Value = CType(Original_averageTurnover.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(101).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(102).Value = Global.System.DBNull.Value
            End If
            If (Original_averageVisitsPerMonth.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(104).Value = CType(Original_averageVisitsPerMonth.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(103).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(104).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(105).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(106).Value = CType(Original_colorCustomer,Boolean)
            Me.Adapter.UpdateCommand.Parameters(107).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(108).Value = CType(Original_waveCustomer,Boolean)
            If (Original_email Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(110).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(109).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(110).Value = CType(Original_email,String)
            End If
            If (Original_bonus_system.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(112).Value = CType(Original_bonus_system.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(112).Value = Global.System.DBNull.Value
            End If
            If (Original_credit.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(114).Value = CType(Original_credit.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(114).Value = Global.System.DBNull.Value
            End If
            If (Original_rabatt_prod.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(116).Value = CType(Original_rabatt_prod.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(116).Value = Global.System.DBNull.Value
            End If
            If (Original_rabatt_service.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(118).Value = CType(Original_rabatt_service.Value,Single)
            Else
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(118).Value = Global.System.DBNull.Value
            End If
            If (Original_UID Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(120).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(119).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(120).Value = CType(Original_UID,String)
            End If
            If (Original_bonus_credits.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(122).Value = CType(Original_bonus_credits.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(122).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.UpdateCommand.Parameters(123).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(124).Value = CType(Original_cosmeticCustomer,Boolean)
            If (Original_bankAccount Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(126).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(126).Value = CType(Original_bankAccount,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(127).Value = CType(0,Object)
            Me.Adapter.UpdateCommand.Parameters(128).Value = CType(Original_DSGVO,Boolean)
            If (Original_dsgvoDoc Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(130).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(130).Value = CType(Original_dsgvoDoc,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
        
    End Class
    
End Namespace
