-- Schema of sms_pro_employee (SQLite, created by the OleDb stand-in on first open). Column types are
-- the Access type names; the stand-in reads them back as the .NET types Access gives.

CREATE TABLE "arbeitstag" (
  "mitarbeiterId" LONG,
  "evenodd" BYTE,
  "wochentag" BYTE,
  "von" DATETIME,
  "bis" DATETIME,
  "pause_von" DATETIME,
  "pause_bis" DATETIME,
  "stunden" DOUBLE,
  "arbeitstag" YESNO DEFAULT 0,
  "bemerkung" TEXT(100) COLLATE NOCASE,
  "id" INTEGER PRIMARY KEY AUTOINCREMENT
);
CREATE TABLE "confession_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(50) COLLATE NOCASE
);
CREATE TABLE "fehlzeit_mitarbeiter" (
  "mitarbeiter_id" LONG,
  "abwesend_von" DATETIME,
  "abwesend_bis" DATETIME,
  "tage_abwesend" DOUBLE,
  "grund" BYTE,
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "tage" DOUBLE
);
CREATE TABLE "lohn" (
  "mitarbeiter_id" LONG,
  "arbeitstage" BYTE,
  "urlaub" BYTE,
  "fehlzeit" BYTE,
  "monat" BYTE,
  "jahr" SHORT,
  "anzahl_kunden_mon" LONG,
  "anzahl_kunden_ges" LONG,
  "brutto_basis" CURRENCY,
  "provision" CURRENCY,
  "sonderzahlung" CURRENCY,
  "umsatz_dl" CURRENCY,
  "umsatz_vk" CURRENCY,
  "ls" CURRENCY,
  "ks" CURRENCY,
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "rv" CURRENCY,
  "kv" CURRENCY,
  "sv" CURRENCY,
  "special" CURRENCY,
  "res1" CURRENCY,
  "res2" CURRENCY,
  "res3" CURRENCY
);
CREATE TABLE "mitarbeiter" (
  "vorname" TEXT(50) COLLATE NOCASE,
  "nachname" TEXT(50) COLLATE NOCASE,
  "strasse" TEXT(50) COLLATE NOCASE,
  "plz" TEXT(8) COLLATE NOCASE,
  "ort" TEXT(50) COLLATE NOCASE,
  "telefon" TEXT(50) COLLATE NOCASE,
  "mobil" TEXT(50) COLLATE NOCASE,
  "einstellungsdatum" DATETIME,
  "bemerkungen" MEMO COLLATE NOCASE,
  "foto" TEXT(255) COLLATE NOCASE,
  "krankenkasse" TEXT(50) COLLATE NOCASE,
  "kdnr_krankenkasse" TEXT(50) COLLATE NOCASE,
  "sozialversicherungsnummer" TEXT(30) COLLATE NOCASE,
  "gehalt" CURRENCY,
  "gehaltsmodell" BYTE,
  "provision" YESNO DEFAULT 0,
  "bankverbindung" TEXT(50) COLLATE NOCASE,
  "blz" TEXT(8) COLLATE NOCASE,
  "konto" TEXT(15) COLLATE NOCASE,
  "arbeitsstaette" LONG,
  "ausscheidungsdatum" DATETIME,
  "mitarbeiter_status" BYTE,
  "familienstand" BYTE,
  "steuerklasse" BYTE,
  "kinder" BYTE,
  "konfession" TEXT(20) COLLATE NOCASE,
  "position" BYTE,
  "id_farbe_r" BYTE,
  "id_farbe_g" BYTE,
  "id_farbe_b" BYTE,
  "kuerzel" TEXT(20) COLLATE NOCASE,
  "provisionsmodell" LONG,
  "ausweisnummer" TEXT(20) COLLATE NOCASE,
  "geburtsdatum" DATETIME,
  "sollarbeitszeit" SINGLE,
  "jahresurlaub" SINGLE,
  "resturlaub" SINGLE,
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "preisliste" LONG,
  "serie" LONG,
  "email" TEXT(50) COLLATE NOCASE,
  "swift" TEXT(11) COLLATE NOCASE,
  "iban" TEXT(34) COLLATE NOCASE,
  "stadt" TEXT(255) COLLATE NOCASE
);
CREATE TABLE "monat" (
  "mitarbeiter_id" LONG,
  "jahr" SHORT,
  "monat" BYTE,
  "brutto_basis" CURRENCY,
  "provision" CURRENCY,
  "discount" CURRENCY,
  "coupon" CURRENCY,
  "anzahl_neukunden" LONG,
  "anzahl_laufkunden" LONG,
  "anzahl_stammkunden" LONG,
  "anzahl_kunden_total" LONG,
  "umsatz_serv_neukd" CURRENCY,
  "umsatz_serv_laufkd" CURRENCY,
  "umsatz_serv_stammkd" CURRENCY,
  "umsatz_serv_total" CURRENCY,
  "umsatz_prod_neukd" CURRENCY,
  "umsatz_prod_laufkd" CURRENCY,
  "umsatz_prod_stammkd" CURRENCY,
  "umsatz_prod_total" CURRENCY,
  "anzahl_prod_neukd" LONG,
  "anzahl_prod_laufkd" LONG,
  "anzahl_prod_stammkd" LONG,
  "anzahl_prod_total" LONG,
  "anzahl_serv_neukd" LONG,
  "anzahl_serv_laufkd" LONG,
  "anzahl_serv_stammkd" LONG,
  "anzahl_serv_total" LONG,
  "id" INTEGER PRIMARY KEY AUTOINCREMENT
);
CREATE TABLE "provision" (
  "mitarbeiter_id" LONG,
  "faktor_ab" DOUBLE,
  "absolut_ab" CURRENCY,
  "provision_prozent" DOUBLE,
  "provisionsart" LONG,
  "id" INTEGER PRIMARY KEY AUTOINCREMENT
);
CREATE TABLE "time_recording" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "employee_id" LONG,
  "enter" DATETIME,
  "leave" DATETIME,
  "break_start" DATETIME,
  "break_time" LONG,
  "work_time" DATETIME,
  "work_day" DATETIME,
  "over_time" LONG,
  "kind" LONG
);
CREATE TABLE "urlaub" (
  "mitarbeiter_id" LONG,
  "urlaub_von" DATETIME,
  "urlaub_bis" DATETIME,
  "tage" DOUBLE,
  "sonderurlaub" YESNO DEFAULT 0,
  "angetreten" YESNO DEFAULT 0,
  "id" INTEGER PRIMARY KEY AUTOINCREMENT
);
CREATE TABLE "urlaubsjahr" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "mitarbeiter_id" LONG,
  "jahr" LONG,
  "resturlaub_vorjahr" SINGLE,
  "urlaub_gesamt" SINGLE,
  "urlaub_genommen" SINGLE,
  "urlaub_rest" SINGLE,
  "sonderurlaub" SINGLE,
  "krank" SINGLE
);
CREATE TABLE "version" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "main" LONG,
  "major" LONG,
  "minor" LONG,
  "patch" LONG
);

INSERT INTO "version" (main, major, minor, patch) VALUES (1, 0, 0, 3);
