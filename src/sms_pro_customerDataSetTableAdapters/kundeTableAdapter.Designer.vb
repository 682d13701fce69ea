Namespace sms_pro_customerDataSetTableAdapters
    
    Partial Public Class kundeTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.OleDb.OleDbCommand(22) {}
            Me._commandCollection(0) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT        id, geschlecht, anrede, briefanrede, vorname, nachname, strasse, plz, " & _
                "ort, telefon, telefon_office, mobil, mailinglist, bemerkungen, mitarbeiter, stam" & _
                "mkunde, markiert, anzahl_besuche, datum_erstbesuch, letzter_besuch, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "         " & _
                "                naechster_termin, ladengeschaeft, geburtstag, aktiv, akt" & _
                "ion_1, aktion_2, aktion_3, vip, averageProducts, averageServices, averageTurnove" & _
                "r, averageVisitsPerMonth, colorCustomer, waveCustomer, email, bonus_system, cred" & _
                "it, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         rabatt_prod, rabatt_service, UID, bonus_credits, cosmeti" & _
                "cCustomer, bankAccount, DSGVO, dsgvoDoc" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM            kunde" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ORDER BY n" & _
                "achname, vorname, plz"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT DSGVO, UID, aktion_1, aktion_2, aktion_3, aktiv, anrede, anzahl_besuche, a" & _
                "verageProducts, averageServices, averageTurnover, averageVisitsPerMonth, bankAcc" & _
                "ount, bemerkungen, bonus_credits, bonus_system, briefanrede, colorCustomer, cosm" & _
                "eticCustomer, credit, datum_erstbesuch, dsgvoDoc, email, geburtstag, geschlecht," & _
                " id, ladengeschaeft, letzter_besuch, mailinglist, markiert, mitarbeiter, mobil, " & _
                "nachname, naechster_termin, ort, plz, rabatt_prod, rabatt_service, stammkunde, s" & _
                "trasse, telefon, telefon_office, vip, vorname, waveCustomer FROM kunde WHERE (in" & _
                "ternalFreeFilterMarked = ?) ORDER BY nachname, vorname, plz"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("internalFreeFilterMarked", Global.System.Data.OleDb.OleDbType.[Boolean], 2, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "internalFreeFilterMarked", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(2) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT DSGVO, UID, aktion_1, aktion_2, aktion_3, aktiv, anrede, anzahl_besuche, a" & _
                "verageProducts, averageServices, averageTurnover, averageVisitsPerMonth, bankAcc" & _
                "ount, bemerkungen, bonus_credits, bonus_system, briefanrede, colorCustomer, cosm" & _
                "eticCustomer, credit, datum_erstbesuch, dsgvoDoc, email, geburtstag, geschlecht," & _
                " id, ladengeschaeft, letzter_besuch, mailinglist, markiert, mitarbeiter, mobil, " & _
                "nachname, naechster_termin, ort, plz, rabatt_prod, rabatt_service, stammkunde, s" & _
                "trasse, telefon, telefon_office, vip, vorname, waveCustomer FROM kunde WHERE (ak" & _
                "tion_1 LIKE ?) ORDER BY nachname, vorname, plz"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("aktion_1", Global.System.Data.OleDb.OleDbType.WChar, 15, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "aktion_1", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(3) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(3).Connection = Me.Connection
            Me._commandCollection(3).CommandText = "SELECT DSGVO, UID, aktion_1, aktion_2, aktion_3, aktiv, anrede, anzahl_besuche, a" & _
                "verageProducts, averageServices, averageTurnover, averageVisitsPerMonth, bankAcc" & _
                "ount, bemerkungen, bonus_credits, bonus_system, briefanrede, colorCustomer, cosm" & _
                "eticCustomer, credit, datum_erstbesuch, dsgvoDoc, email, geburtstag, geschlecht," & _
                " id, ladengeschaeft, letzter_besuch, mailinglist, markiert, mitarbeiter, mobil, " & _
                "nachname, naechster_termin, ort, plz, rabatt_prod, rabatt_service, stammkunde, s" & _
                "trasse, telefon, telefon_office, vip, vorname, waveCustomer FROM kunde WHERE (ak" & _
                "tion_2 LIKE ?) ORDER BY nachname, vorname, plz"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("aktion_2", Global.System.Data.OleDb.OleDbType.WChar, 15, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "aktion_2", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(4) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(4).Connection = Me.Connection
            Me._commandCollection(4).CommandText = "SELECT DSGVO, UID, aktion_1, aktion_2, aktion_3, aktiv, anrede, anzahl_besuche, a" & _
                "verageProducts, averageServices, averageTurnover, averageVisitsPerMonth, bankAcc" & _
                "ount, bemerkungen, bonus_credits, bonus_system, briefanrede, colorCustomer, cosm" & _
                "eticCustomer, credit, datum_erstbesuch, dsgvoDoc, email, geburtstag, geschlecht," & _
                " id, ladengeschaeft, letzter_besuch, mailinglist, markiert, mitarbeiter, mobil, " & _
                "nachname, naechster_termin, ort, plz, rabatt_prod, rabatt_service, stammkunde, s" & _
                "trasse, telefon, telefon_office, vip, vorname, waveCustomer FROM kunde WHERE (ak" & _
                "tion_3 LIKE ?) ORDER BY nachname, vorname, plz"
            Me._commandCollection(4).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("aktion_3", Global.System.Data.OleDb.OleDbType.WChar, 15, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "aktion_3", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(5) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(5).Connection = Me.Connection
            Me._commandCollection(5).CommandText = "SELECT DSGVO, UID, aktion_1, aktion_2, aktion_3, aktiv, anrede, anzahl_besuche, a" & _
                "verageProducts, averageServices, averageTurnover, averageVisitsPerMonth, bankAcc" & _
                "ount, bemerkungen, bonus_credits, bonus_system, briefanrede, colorCustomer, cosm" & _
                "eticCustomer, credit, datum_erstbesuch, dsgvoDoc, email, geburtstag, geschlecht," & _
                " id, ladengeschaeft, letzter_besuch, mailinglist, markiert, mitarbeiter, mobil, " & _
                "nachname, naechster_termin, ort, plz, rabatt_prod, rabatt_service, stammkunde, s" & _
                "trasse, telefon, telefon_office, vip, vorname, waveCustomer FROM kunde WHERE ([Y" & _
                "EAR] (geburtstag) >= ?) AND ([YEAR] (geburtstag) <= ?) ORDER BY nachname, vornam" & _
                "e, plz"
            Me._commandCollection(5).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("von", Global.System.Data.OleDb.OleDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("bis", Global.System.Data.OleDb.OleDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(6) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(6).Connection = Me.Connection
            Me._commandCollection(6).CommandText = "SELECT DSGVO, UID, aktion_1, aktion_2, aktion_3, aktiv, anrede, anzahl_besuche, a" & _
                "verageProducts, averageServices, averageTurnover, averageVisitsPerMonth, bankAcc" & _
                "ount, bemerkungen, bonus_credits, bonus_system, briefanrede, colorCustomer, cosm" & _
                "eticCustomer, credit, datum_erstbesuch, dsgvoDoc, email, geburtstag, geschlecht," & _
                " id, ladengeschaeft, letzter_besuch, mailinglist, markiert, mitarbeiter, mobil, " & _
                "nachname, naechster_termin, ort, plz, rabatt_prod, rabatt_service, stammkunde, s" & _
                "trasse, telefon, telefon_office, vip, vorname, waveCustomer FROM kunde WHERE (DS" & _
                "GVO = ?) ORDER BY nachname, vorname, plz"
            Me._commandCollection(6).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(6).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("DSGVO", Global.System.Data.OleDb.OleDbType.[Boolean], 2, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "DSGVO", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(7) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(7).Connection = Me.Connection
            Me._commandCollection(7).CommandText = "SELECT DSGVO, UID, aktion_1, aktion_2, aktion_3, aktiv, anrede, anzahl_besuche, a" & _
                "verageProducts, averageServices, averageTurnover, averageVisitsPerMonth, bankAcc" & _
                "ount, bemerkungen, bonus_credits, bonus_system, briefanrede, colorCustomer, cosm" & _
                "eticCustomer, credit, datum_erstbesuch, dsgvoDoc, email, geburtstag, geschlecht," & _
                " id, ladengeschaeft, letzter_besuch, mailinglist, markiert, mitarbeiter, mobil, " & _
                "nachname, naechster_termin, ort, plz, rabatt_prod, rabatt_service, stammkunde, s" & _
                "trasse, telefon, telefon_office, vip, vorname, waveCustomer FROM kunde WHERE ([M" & _
                "ONTH] (geburtstag) = ?) ORDER BY nachname, vorname, plz"
            Me._commandCollection(7).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(7).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Param1", Global.System.Data.OleDb.OleDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(8) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(8).Connection = Me.Connection
            Me._commandCollection(8).CommandText = "SELECT DSGVO, UID, aktion_1, aktion_2, aktion_3, aktiv, anrede, anzahl_besuche, a" & _
                "verageProducts, averageServices, averageTurnover, averageVisitsPerMonth, bankAcc" & _
                "ount, bemerkungen, bonus_credits, bonus_system, briefanrede, colorCustomer, cosm" & _
                "eticCustomer, credit, datum_erstbesuch, dsgvoDoc, email, geburtstag, geschlecht," & _
                " id, ladengeschaeft, letzter_besuch, mailinglist, markiert, mitarbeiter, mobil, " & _
                "nachname, naechster_termin, ort, plz, rabatt_prod, rabatt_service, stammkunde, s" & _
                "trasse, telefon, telefon_office, vip, vorname, waveCustomer FROM kunde WHERE ([M" & _
                "ONTH] (geburtstag) = ?) ORDER BY [DAY] (geburtstag), nachname, vorname, plz"
            Me._commandCollection(8).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(8).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Param1", Global.System.Data.OleDb.OleDbType.[Decimal], 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(9) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(9).Connection = Me.Connection
            Me._commandCollection(9).CommandText = "SELECT DSGVO, UID, aktion_1, aktion_2, aktion_3, aktiv, anrede, anzahl_besuche, a" & _
                "verageProducts, averageServices, averageTurnover, averageVisitsPerMonth, bankAcc" & _
                "ount, bemerkungen, bonus_credits, bonus_system, briefanrede, colorCustomer, cosm" & _
                "eticCustomer, credit, datum_erstbesuch, dsgvoDoc, email, geburtstag, geschlecht," & _
                " id, ladengeschaeft, letzter_besuch, mailinglist, markiert, mitarbeiter, mobil, " & _
                "nachname, naechster_termin, ort, plz, rabatt_prod, rabatt_service, stammkunde, s" & _
                "trasse, telefon, telefon_office, vip, vorname, waveCustomer FROM kunde WHERE (ge" & _
                "schlecht = ?) ORDER BY nachname, vorname, plz"
            Me._commandCollection(9).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(9).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("geschlecht", Global.System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "geschlecht", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(10) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(10).Connection = Me.Connection
            Me._commandCollection(10).CommandText = "SELECT DSGVO, UID, aktion_1, aktion_2, aktion_3, aktiv, anrede, anzahl_besuche, a" & _
                "verageProducts, averageServices, averageTurnover, averageVisitsPerMonth, bankAcc" & _
                "ount, bemerkungen, bonus_credits, bonus_system, briefanrede, colorCustomer, cosm" & _
                "eticCustomer, credit, datum_erstbesuch, dsgvoDoc, email, geburtstag, geschlecht," & _
                " id, ladengeschaeft, letzter_besuch, mailinglist, markiert, mitarbeiter, mobil, " & _
                "nachname, naechster_termin, ort, plz, rabatt_prod, rabatt_service, stammkunde, s" & _
                "trasse, telefon, telefon_office, vip, vorname, waveCustomer FROM kunde WHERE (na" & _
                "chname LIKE ?) AND (vorname LIKE ?) AND (plz LIKE ?) ORDER BY nachname, vorname," & _
                " plz"
            Me._commandCollection(10).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(10).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("nachname", Global.System.Data.OleDb.OleDbType.WChar, 50, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "nachname", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(10).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("vorname", Global.System.Data.OleDb.OleDbType.WChar, 50, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "vorname", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(10).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("plz", Global.System.Data.OleDb.OleDbType.WChar, 5, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "plz", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(11) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(11).Connection = Me.Connection
            Me._commandCollection(11).CommandText = "SELECT DSGVO, UID, aktion_1, aktion_2, aktion_3, aktiv, anrede, anzahl_besuche, a" & _
                "verageProducts, averageServices, averageTurnover, averageVisitsPerMonth, bankAcc" & _
                "ount, bemerkungen, bonus_credits, bonus_system, briefanrede, colorCustomer, cosm" & _
                "eticCustomer, credit, datum_erstbesuch, dsgvoDoc, email, geburtstag, geschlecht," & _
                " id, ladengeschaeft, letzter_besuch, mailinglist, markiert, mitarbeiter, mobil, " & _
                "nachname, naechster_termin, ort, plz, rabatt_prod, rabatt_service, stammkunde, s" & _
                "trasse, telefon, telefon_office, vip, vorname, waveCustomer FROM kunde WHERE (id" & _
                " = ?)"
            Me._commandCollection(11).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(11).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("id", Global.System.Data.OleDb.OleDbType.Integer, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "id", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(12) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(12).Connection = Me.Connection
            Me._commandCollection(12).CommandText = "SELECT DSGVO, UID, aktion_1, aktion_2, aktion_3, aktiv, anrede, anzahl_besuche, a" & _
                "verageProducts, averageServices, averageTurnover, averageVisitsPerMonth, bankAcc" & _
                "ount, bemerkungen, bonus_credits, bonus_system, briefanrede, colorCustomer, cosm" & _
                "eticCustomer, credit, datum_erstbesuch, dsgvoDoc, email, geburtstag, geschlecht," & _
                " id, ladengeschaeft, letzter_besuch, mailinglist, markiert, mitarbeiter, mobil, " & _
                "nachname, naechster_termin, ort, plz, rabatt_prod, rabatt_service, stammkunde, s" & _
                "trasse, telefon, telefon_office, vip, vorname, waveCustomer FROM kunde WHERE (ma" & _
                "ilinglist = ?) ORDER BY nachname, vorname, plz"
            Me._commandCollection(12).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(12).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("mailinglist", Global.System.Data.OleDb.OleDbType.[Boolean], 2, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "mailinglist", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(13) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(13).Connection = Me.Connection
            Me._commandCollection(13).CommandText = "SELECT DSGVO, UID, aktion_1, aktion_2, aktion_3, aktiv, anrede, anzahl_besuche, a" & _
                "verageProducts, averageServices, averageTurnover, averageVisitsPerMonth, bankAcc" & _
                "ount, bemerkungen, bonus_credits, bonus_system, briefanrede, colorCustomer, cosm" & _
                "eticCustomer, credit, datum_erstbesuch, dsgvoDoc, email, geburtstag, geschlecht," & _
                " id, ladengeschaeft, letzter_besuch, mailinglist, markiert, mitarbeiter, mobil, " & _
                "nachname, naechster_termin, ort, plz, rabatt_prod, rabatt_service, stammkunde, s" & _
                "trasse, telefon, telefon_office, vip, vorname, waveCustomer FROM kunde WHERE (ma" & _
                "rkiert = ?) ORDER BY nachname, vorname, plz"
            Me._commandCollection(13).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(13).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("markiert", Global.System.Data.OleDb.OleDbType.[Boolean], 2, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "markiert", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(14) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(14).Connection = Me.Connection
            Me._commandCollection(14).CommandText = "SELECT DSGVO, UID, aktion_1, aktion_2, aktion_3, aktiv, anrede, anzahl_besuche, a" & _
                "verageProducts, averageServices, averageTurnover, averageVisitsPerMonth, bankAcc" & _
                "ount, bemerkungen, bonus_credits, bonus_system, briefanrede, colorCustomer, cosm" & _
                "eticCustomer, credit, datum_erstbesuch, dsgvoDoc, email, geburtstag, geschlecht," & _
                " id, ladengeschaeft, letzter_besuch, mailinglist, markiert, mitarbeiter, mobil, " & _
                "nachname, naechster_termin, ort, plz, rabatt_prod, rabatt_service, stammkunde, s" & _
                "trasse, telefon, telefon_office, vip, vorname, waveCustomer FROM kunde WHERE (na" & _
                "chname LIKE ?) ORDER BY nachname, vorname, plz"
            Me._commandCollection(14).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(14).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("nachname", Global.System.Data.OleDb.OleDbType.WChar, 50, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "nachname", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(15) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(15).Connection = Me.Connection
            Me._commandCollection(15).CommandText = "SELECT DSGVO, UID, aktion_1, aktion_2, aktion_3, aktiv, anrede, anzahl_besuche, a" & _
                "verageProducts, averageServices, averageTurnover, averageVisitsPerMonth, bankAcc" & _
                "ount, bemerkungen, bonus_credits, bonus_system, briefanrede, colorCustomer, cosm" & _
                "eticCustomer, credit, datum_erstbesuch, dsgvoDoc, email, geburtstag, geschlecht," & _
                " id, ladengeschaeft, letzter_besuch, mailinglist, markiert, mitarbeiter, mobil, " & _
                "nachname, naechster_termin, ort, plz, rabatt_prod, rabatt_service, stammkunde, s" & _
                "trasse, telefon, telefon_office, vip, vorname, waveCustomer FROM kunde WHERE (mi" & _
                "tarbeiter IS NULL) ORDER BY nachname, vorname, plz"
            Me._commandCollection(15).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(16) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(16).Connection = Me.Connection
            Me._commandCollection(16).CommandText = "SELECT DSGVO, UID, aktion_1, aktion_2, aktion_3, aktiv, anrede, anzahl_besuche, a" & _
                "verageProducts, averageServices, averageTurnover, averageVisitsPerMonth, bankAcc" & _
                "ount, bemerkungen, bonus_credits, bonus_system, briefanrede, colorCustomer, cosm" & _
                "eticCustomer, credit, datum_erstbesuch, dsgvoDoc, email, geburtstag, geschlecht," & _
                " id, ladengeschaeft, letzter_besuch, mailinglist, markiert, mitarbeiter, mobil, " & _
                "nachname, naechster_termin, ort, plz, rabatt_prod, rabatt_service, stammkunde, s" & _
                "trasse, telefon, telefon_office, vip, vorname, waveCustomer FROM kunde WHERE (or" & _
                "t LIKE ?) ORDER BY nachname, vorname, plz"
            Me._commandCollection(16).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(16).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("ort", Global.System.Data.OleDb.OleDbType.WChar, 50, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ort", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(17) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(17).Connection = Me.Connection
            Me._commandCollection(17).CommandText = "SELECT DSGVO, UID, aktion_1, aktion_2, aktion_3, aktiv, anrede, anzahl_besuche, a" & _
                "verageProducts, averageServices, averageTurnover, averageVisitsPerMonth, bankAcc" & _
                "ount, bemerkungen, bonus_credits, bonus_system, briefanrede, colorCustomer, cosm" & _
                "eticCustomer, credit, datum_erstbesuch, dsgvoDoc, email, geburtstag, geschlecht," & _
                " id, ladengeschaeft, letzter_besuch, mailinglist, markiert, mitarbeiter, mobil, " & _
                "nachname, naechster_termin, ort, plz, rabatt_prod, rabatt_service, stammkunde, s" & _
                "trasse, telefon, telefon_office, vip, vorname, waveCustomer FROM kunde WHERE (st" & _
                "ammkunde = ?) ORDER BY nachname, vorname, plz"
            Me._commandCollection(17).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(17).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("stammkunde", Global.System.Data.OleDb.OleDbType.[Boolean], 2, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "stammkunde", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(18) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(18).Connection = Me.Connection
            Me._commandCollection(18).CommandText = "SELECT DSGVO, UID, aktion_1, aktion_2, aktion_3, aktiv, anrede, anzahl_besuche, a" & _
                "verageProducts, averageServices, averageTurnover, averageVisitsPerMonth, bankAcc" & _
                "ount, bemerkungen, bonus_credits, bonus_system, briefanrede, colorCustomer, cosm" & _
                "eticCustomer, credit, datum_erstbesuch, dsgvoDoc, email, geburtstag, geschlecht," & _
                " id, ladengeschaeft, letzter_besuch, mailinglist, markiert, mitarbeiter, mobil, " & _
                "nachname, naechster_termin, ort, plz, rabatt_prod, rabatt_service, stammkunde, s" & _
                "trasse, telefon, telefon_office, vip, vorname, waveCustomer FROM kunde WHERE (mi" & _
                "tarbeiter = ?) ORDER BY nachname, vorname, plz"
            Me._commandCollection(18).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(18).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("mitarbeiter", Global.System.Data.OleDb.OleDbType.Integer, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "mitarbeiter", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(19) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(19).Connection = Me.Connection
            Me._commandCollection(19).CommandText = "SELECT DSGVO, UID, aktion_1, aktion_2, aktion_3, aktiv, anrede, anzahl_besuche, a" & _
                "verageProducts, averageServices, averageTurnover, averageVisitsPerMonth, bankAcc" & _
                "ount, bemerkungen, bonus_credits, bonus_system, briefanrede, colorCustomer, cosm" & _
                "eticCustomer, credit, datum_erstbesuch, dsgvoDoc, email, geburtstag, geschlecht," & _
                " id, ladengeschaeft, letzter_besuch, mailinglist, markiert, mitarbeiter, mobil, " & _
                "nachname, naechster_termin, ort, plz, rabatt_prod, rabatt_service, stammkunde, s" & _
                "trasse, telefon, telefon_office, vip, vorname, waveCustomer FROM kunde WHERE (vo" & _
                "rname LIKE ?) ORDER BY nachname, vorname, plz"
            Me._commandCollection(19).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(19).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("vorname", Global.System.Data.OleDb.OleDbType.WChar, 50, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "vorname", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(20) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(20).Connection = Me.Connection
            Me._commandCollection(20).CommandText = "SELECT DSGVO, UID, aktion_1, aktion_2, aktion_3, aktiv, anrede, anzahl_besuche, a" & _
                "verageProducts, averageServices, averageTurnover, averageVisitsPerMonth, bankAcc" & _
                "ount, bemerkungen, bonus_credits, bonus_system, briefanrede, colorCustomer, cosm" & _
                "eticCustomer, credit, datum_erstbesuch, dsgvoDoc, email, geburtstag, geschlecht," & _
                " id, ladengeschaeft, letzter_besuch, mailinglist, markiert, mitarbeiter, mobil, " & _
                "nachname, naechster_termin, ort, plz, rabatt_prod, rabatt_service, stammkunde, s" & _
                "trasse, telefon, telefon_office, vip, vorname, waveCustomer FROM kunde WHERE (le" & _
                "tzter_besuch >= ?) AND (letzter_besuch <= ?) ORDER BY nachname, vorname, plz"
            Me._commandCollection(20).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(20).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("letzter_besuch", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "letzter_besuch", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(20).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("letzter_besuch1", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "letzter_besuch", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(21) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(21).Connection = Me.Connection
            Me._commandCollection(21).CommandText = "SELECT DSGVO, UID, aktion_1, aktion_2, aktion_3, aktiv, anrede, anzahl_besuche, a" & _
                "verageProducts, averageServices, averageTurnover, averageVisitsPerMonth, bankAcc" & _
                "ount, bemerkungen, bonus_credits, bonus_system, briefanrede, colorCustomer, cosm" & _
                "eticCustomer, credit, datum_erstbesuch, dsgvoDoc, email, geburtstag, geschlecht," & _
                " id, ladengeschaeft, letzter_besuch, mailinglist, markiert, mitarbeiter, mobil, " & _
                "nachname, naechster_termin, ort, plz, rabatt_prod, rabatt_service, stammkunde, s" & _
                "trasse, telefon, telefon_office, vip, vorname, waveCustomer FROM kunde WHERE (le" & _
                "tzter_besuch <= ?) ORDER BY nachname, vorname, plz"
            Me._commandCollection(21).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(21).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("letzter_besuch", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "letzter_besuch", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(22) = New Global.System.Data.OleDb.OleDbCommand()
            Me._commandCollection(22).Connection = Me.Connection
            Me._commandCollection(22).CommandText = "UPDATE       kunde" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SET                geschlecht = ?, anrede = ?, briefanrede = ?, v" & _
                "orname = ?, nachname = ?, strasse = ?, plz = ?, ort = ?, telefon = ?, telefon_of" & _
                "fice = ?, mobil = ?, email = ?, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         mailinglist = ?, geburtstag " & _
                "= ?, bemerkungen = ?, mitarbeiter = ?, stammkunde = ?, markiert = ?, anzahl_besu" & _
                "che = ?, datum_erstbesuch = ?, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         letzter_besuch = ?, naechster_termin = ?, la" & _
                "dengeschaeft = ?" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE        (id = ?)"
            Me._commandCollection(22).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(22).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("geschlecht", Global.System.Data.OleDb.OleDbType.Integer, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "geschlecht", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(22).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("anrede", Global.System.Data.OleDb.OleDbType.WChar, 20, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "anrede", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(22).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("briefanrede", Global.System.Data.OleDb.OleDbType.WChar, 50, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "briefanrede", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(22).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("vorname", Global.System.Data.OleDb.OleDbType.WChar, 50, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "vorname", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(22).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("nachname", Global.System.Data.OleDb.OleDbType.WChar, 50, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "nachname", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(22).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("strasse", Global.System.Data.OleDb.OleDbType.WChar, 50, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "strasse", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(22).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("plz", Global.System.Data.OleDb.OleDbType.WChar, 5, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "plz", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(22).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("ort", Global.System.Data.OleDb.OleDbType.WChar, 50, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ort", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(22).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("telefon", Global.System.Data.OleDb.OleDbType.WChar, 50, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "telefon", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(22).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("telefon_office", Global.System.Data.OleDb.OleDbType.WChar, 50, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "telefon_office", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(22).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("mobil", Global.System.Data.OleDb.OleDbType.WChar, 50, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "mobil", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(22).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("email", Global.System.Data.OleDb.OleDbType.WChar, 50, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "email", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(22).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("mailinglist", Global.System.Data.OleDb.OleDbType.[Boolean], 2, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "mailinglist", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(22).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("geburtstag", Global.System.Data.OleDb.OleDbType.[Date], 10, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "geburtstag", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(22).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("bemerkungen", Global.System.Data.OleDb.OleDbType.WChar, 1024, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "bemerkungen", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(22).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("mitarbeiter", Global.System.Data.OleDb.OleDbType.Integer, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "mitarbeiter", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(22).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("stammkunde", Global.System.Data.OleDb.OleDbType.[Boolean], 2, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "stammkunde", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(22).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("markiert", Global.System.Data.OleDb.OleDbType.[Boolean], 2, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "markiert", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(22).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("anzahl_besuche", Global.System.Data.OleDb.OleDbType.SmallInt, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "anzahl_besuche", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(22).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("datum_erstbesuch", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "datum_erstbesuch", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(22).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("letzter_besuch", Global.System.Data.OleDb.OleDbType.[Date], 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "letzter_besuch", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(22).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("naechster_termin", Global.System.Data.OleDb.OleDbType.DBTimeStamp, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "naechster_termin", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(22).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("ladengeschaeft", Global.System.Data.OleDb.OleDbType.Integer, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "ladengeschaeft", Global.System.Data.DataRowVersion.Current, false, Nothing))
            Me._commandCollection(22).Parameters.Add(New Global.System.Data.OleDb.OleDbParameter("Original_id", Global.System.Data.OleDb.OleDbType.Integer, 0, Global.System.Data.ParameterDirection.Input, CType(0, Byte), CType(0, Byte), "id", Global.System.Data.DataRowVersion.Original, false, Nothing))
        End Sub
        
    End Class
    
End Namespace
