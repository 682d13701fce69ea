-- Schema of sms_pro_system (SQLite, created by the OleDb stand-in on first open). Column types are
-- the Access type names; the stand-in reads them back as the .NET types Access gives.

CREATE TABLE "barcode_hilfe_country" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(255) COLLATE NOCASE,
  "translation_id" LONG,
  "translation_table" TEXT(20) COLLATE NOCASE
);
CREATE TABLE "bondruck_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(255) COLLATE NOCASE,
  "breite_mm" LONG,
  "laenge_mm" LONG
);
CREATE TABLE "bonus_system_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(255) COLLATE NOCASE,
  "translation_id" TEXT(255) COLLATE NOCASE,
  "translation_table" TEXT(255) COLLATE NOCASE
);
CREATE TABLE "bonus_typ_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(255) COLLATE NOCASE,
  "translation_id" TEXT(255) COLLATE NOCASE,
  "translation_table" TEXT(255) COLLATE NOCASE
);
CREATE TABLE "bool_lu" (
  "id" YESNO PRIMARY KEY,
  "bezeichnung" TEXT(10) COLLATE NOCASE
);
CREATE TABLE "bundesland_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(50) COLLATE NOCASE,
  "translation_id" LONG,
  "translation_table" TEXT(20) COLLATE NOCASE,
  "code" LONG,
  "country" TEXT(3) COLLATE NOCASE,
  "abbr" TEXT(3) COLLATE NOCASE,
  "staat" TEXT(255) COLLATE NOCASE
);
CREATE TABLE "confession_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(50) COLLATE NOCASE
);
CREATE TABLE "coupontyp_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(50) COLLATE NOCASE,
  "translation_id" TEXT(255) COLLATE NOCASE,
  "translation_table" TEXT(255) COLLATE NOCASE
);
CREATE TABLE "currencies_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "country" TEXT(255) COLLATE NOCASE,
  "bill" YESNO DEFAULT 0,
  "mainEntity" YESNO DEFAULT 0,
  "currencyValue" DECIMAL(18,4),
  "visualNumber" TEXT(255) COLLATE NOCASE
);
CREATE TABLE "customer_filter_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "sort_id" LONG,
  "bezeichnung" TEXT(50) COLLATE NOCASE,
  "translation_id" LONG,
  "translation_table" TEXT(20) COLLATE NOCASE
);
CREATE TABLE "evenodd_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(15) COLLATE NOCASE,
  "translation_id" LONG,
  "translation_table" TEXT(20) COLLATE NOCASE
);
CREATE TABLE "familienstand_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "beschreibung" TEXT(50) COLLATE NOCASE,
  "translation_id" LONG,
  "translation_table" TEXT(20) COLLATE NOCASE
);
CREATE TABLE "farbtechnik_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(30) COLLATE NOCASE,
  "translation_id" LONG,
  "translation_table" TEXT(20) COLLATE NOCASE
);
CREATE TABLE "farbtyp_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(20) COLLATE NOCASE,
  "translation_id" LONG,
  "translation_table" TEXT(20) COLLATE NOCASE
);
CREATE TABLE "fehlzeitgrund_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(20) COLLATE NOCASE,
  "abkuerzung" TEXT(12) COLLATE NOCASE,
  "translation_id" LONG,
  "translation_table" TEXT(20) COLLATE NOCASE
);
CREATE TABLE "feiertag_land_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "holidayID" LONG,
  "country" TEXT(4) COLLATE NOCASE,
  "validInState" LONG,
  "validInStateTxt" TEXT(255) COLLATE NOCASE
);
CREATE TABLE "feiertag_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(128) COLLATE NOCASE,
  "kalkuliert" YESNO DEFAULT 0,
  "datum" TEXT(6) COLLATE NOCASE,
  "offsetEaster" LONG,
  "offsetOther" LONG
);
CREATE TABLE "formatstring_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "kuerzel" TEXT(5) COLLATE NOCASE,
  "bezeichnung" TEXT(30) COLLATE NOCASE,
  "translation_id" LONG,
  "translation_table" TEXT(20) COLLATE NOCASE
);
CREATE TABLE "gehaltsmodell_lu" (
  "id" LONG,
  "bezeichnung" TEXT(50) COLLATE NOCASE,
  "translation_id" LONG,
  "translation_table" TEXT(20) COLLATE NOCASE
);
CREATE TABLE "geschlecht_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "beschreibung" TEXT(15) COLLATE NOCASE,
  "translation_id" LONG,
  "translation_table" TEXT(20) COLLATE NOCASE
);
CREATE TABLE "haarlaenge_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "beschreibung" TEXT(50) COLLATE NOCASE,
  "translation_id" LONG,
  "translation_table" TEXT(20) COLLATE NOCASE
);
CREATE TABLE "janeinleicht_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "beschreibung" TEXT(50) COLLATE NOCASE,
  "translation_id" LONG,
  "translation_table" TEXT(20) COLLATE NOCASE
);
CREATE TABLE "kontaktart_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "beschreibung" TEXT(20) COLLATE NOCASE,
  "translation_id" LONG,
  "translation_table" TEXT(20) COLLATE NOCASE
);
CREATE TABLE "kundentyp_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(20) COLLATE NOCASE,
  "translation_id" LONG,
  "translation_table" TEXT(20) COLLATE NOCASE
);
CREATE TABLE "labels" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "anzeigename" TEXT(255) COLLATE NOCASE,
  "menuetext" TEXT(255) COLLATE NOCASE,
  "farbe" LONG,
  "kurz" TEXT(255) COLLATE NOCASE,
  "position" LONG,
  "deletable" YESNO DEFAULT 0
);
CREATE TABLE "ladengeschaeft" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(50) COLLATE NOCASE,
  "strasse" TEXT(50) COLLATE NOCASE,
  "plz" TEXT(5) COLLATE NOCASE,
  "ort" TEXT(50) COLLATE NOCASE,
  "land" TEXT(3) COLLATE NOCASE,
  "bundesland" LONG,
  "telefon" TEXT(30) COLLATE NOCASE,
  "fax" TEXT(30) COLLATE NOCASE,
  "email" TEXT(80) COLLATE NOCASE,
  "www" TEXT(100) COLLATE NOCASE,
  "steuernummer" TEXT(30) COLLATE NOCASE,
  "betriebsnummer" TEXT(50) COLLATE NOCASE,
  "inhaber_vorname" TEXT(50) COLLATE NOCASE,
  "inhaber_name" TEXT(50) COLLATE NOCASE,
  "sync_email" TEXT(80) COLLATE NOCASE,
  "GUID" TEXT(40) COLLATE NOCASE,
  "headquarter" YESNO DEFAULT 0
);
CREATE TABLE "land_lu" (
  "id" TEXT(3) COLLATE NOCASE PRIMARY KEY,
  "bezeichnung" TEXT(50) COLLATE NOCASE,
  "translation_id" LONG,
  "translation_table" TEXT(20) COLLATE NOCASE,
  "currencyCode" TEXT(3) COLLATE NOCASE,
  "abbreviation" TEXT(255) COLLATE NOCASE
);
CREATE TABLE "mitarbeiterstatus_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(50) COLLATE NOCASE,
  "translation_id" LONG,
  "translation_table" TEXT(20) COLLATE NOCASE
);
CREATE TABLE "mwst_satz" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(10) COLLATE NOCASE,
  "value" CURRENCY,
  "default" YESNO DEFAULT 0,
  "id_intern" LONG,
  "Income" TEXT(54) COLLATE NOCASE,
  "Expense" TEXT(5) COLLATE NOCASE,
  "accountframe" TEXT(10) COLLATE NOCASE,
  "incomeProduct" TEXT(255) COLLATE NOCASE,
  "expenseProduct" TEXT(255) COLLATE NOCASE
);
CREATE TABLE "pers_discount_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "beschreibung" TEXT(50) COLLATE NOCASE,
  "translation_id" LONG,
  "translation_table" TEXT(20) COLLATE NOCASE
);
CREATE TABLE "position_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "beschreibung" TEXT(50) COLLATE NOCASE,
  "translation_id" LONG,
  "translation_table" TEXT(20) COLLATE NOCASE
);
CREATE TABLE "premiumsystemstandard_typ_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(255) COLLATE NOCASE,
  "translation_id" TEXT(255) COLLATE NOCASE,
  "translation_table" TEXT(255) COLLATE NOCASE
);
CREATE TABLE "prio_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(15) COLLATE NOCASE,
  "translation_id" LONG,
  "translation_table" TEXT(20) COLLATE NOCASE
);
CREATE TABLE "provisionsart_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(15) COLLATE NOCASE,
  "translation_id" LONG,
  "translation_table" TEXT(20) COLLATE NOCASE
);
CREATE TABLE "provisionsmodell_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(128) COLLATE NOCASE,
  "translation_id" LONG,
  "translation_table" TEXT(20) COLLATE NOCASE
);
CREATE TABLE "prämientyp_typ_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(255) COLLATE NOCASE,
  "translation_id" TEXT(255) COLLATE NOCASE,
  "translation_table" TEXT(255) COLLATE NOCASE
);
CREATE TABLE "salutation_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(255) COLLATE NOCASE
);
CREATE TABLE "service_task_perform_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(50) COLLATE NOCASE
);
CREATE TABLE "service_task_typ" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(255) COLLATE NOCASE
);
CREATE TABLE "service_tasks_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(255) COLLATE NOCASE
);
CREATE TABLE "service_typ_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(40) COLLATE NOCASE
);
CREATE TABLE "skr" (
  "konto" TEXT(5) COLLATE NOCASE,
  "kontoname" TEXT(150) COLLATE NOCASE,
  "beschreibung" TEXT(150) COLLATE NOCASE,
  "kontentyp" LONG,
  "kontengruppe" LONG,
  "vat" LONG,
  "einnahme" YESNO DEFAULT 0,
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "kontenrahmen" TEXT(10) COLLATE NOCASE,
  "auswahl" YESNO DEFAULT 0,
  "funktion" LONG
);
CREATE TABLE "skr_accountframe_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(10) COLLATE NOCASE,
  "bemerkung" TEXT(50) COLLATE NOCASE
);
CREATE TABLE "skr_auswahl" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "konto" TEXT(5) COLLATE NOCASE,
  "bezeichung" TEXT(50) COLLATE NOCASE,
  "bemerkung" TEXT(150) COLLATE NOCASE
);
CREATE TABLE "skr_function_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(50) COLLATE NOCASE,
  "translation_id" LONG,
  "translation_table" TEXT(20) COLLATE NOCASE
);
CREATE TABLE "skr_kontengruppe" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "beschreibung" TEXT(100) COLLATE NOCASE,
  "kontenklasse" LONG
);
CREATE TABLE "skr_kontenklasse" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "beschreibung" TEXT(50) COLLATE NOCASE
);
CREATE TABLE "skr_kontentyp" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "beschreibung" TEXT(50) COLLATE NOCASE
);
CREATE TABLE "stilliste_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(255) COLLATE NOCASE
);
CREATE TABLE "systemeinstellungen" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "belegnummernformat" TEXT(50) COLLATE NOCASE
);
CREATE TABLE "welle_typ_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(15) COLLATE NOCASE,
  "translation_id" LONG,
  "translation_table" TEXT(20) COLLATE NOCASE
);
CREATE TABLE "wochentag_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "beschreibung" TEXT(10) COLLATE NOCASE,
  "translation_id" LONG,
  "translation_table" TEXT(20) COLLATE NOCASE
);
CREATE TABLE "worktime_kind_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(100) COLLATE NOCASE,
  "translation_id" TEXT(255) COLLATE NOCASE,
  "translation_table" TEXT(255) COLLATE NOCASE
);
CREATE TABLE "zielgruppe_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(15) COLLATE NOCASE,
  "translation_id" LONG,
  "translation_table" TEXT(20) COLLATE NOCASE
);
CREATE TABLE "version" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "main" LONG,
  "major" LONG,
  "minor" LONG,
  "patch" LONG
);

INSERT INTO "version" (main, major, minor, patch) VALUES (1, 0, 0, 3);

-- Lookup rows
INSERT INTO "mwst_satz" ("id_intern", "bezeichnung", "value", "default", "Income", "Expense", "accountframe", "incomeProduct", "expenseProduct") VALUES (0, '0 %', 0, 0, '8200', '', 'SKR03', '8200', '');
INSERT INTO "mwst_satz" ("id_intern", "bezeichnung", "value", "default", "Income", "Expense", "accountframe", "incomeProduct", "expenseProduct") VALUES (1, '7 %', 7, 0, '8300', '1571', 'SKR03', '8300', '1571');
INSERT INTO "mwst_satz" ("id_intern", "bezeichnung", "value", "default", "Income", "Expense", "accountframe", "incomeProduct", "expenseProduct") VALUES (2, '19 %', 19, 1, '8400', '1576', 'SKR03', '8400', '1576');
INSERT INTO "mwst_satz" ("id_intern", "bezeichnung", "value", "default", "Income", "Expense", "accountframe", "incomeProduct", "expenseProduct") VALUES (0, '0 %', 0, 0, '4200', '', 'SKR04', '4200', '');
INSERT INTO "mwst_satz" ("id_intern", "bezeichnung", "value", "default", "Income", "Expense", "accountframe", "incomeProduct", "expenseProduct") VALUES (1, '7 %', 7, 0, '4300', '1401', 'SKR04', '4300', '1401');
INSERT INTO "mwst_satz" ("id_intern", "bezeichnung", "value", "default", "Income", "Expense", "accountframe", "incomeProduct", "expenseProduct") VALUES (2, '19 %', 19, 1, '4400', '1406', 'SKR04', '4400', '1406');
INSERT INTO "land_lu" ("id", "bezeichnung", "currencyCode", "abbreviation") VALUES ('049', 'Deutschland', 'EUR', 'DE');
INSERT INTO "land_lu" ("id", "bezeichnung", "currencyCode", "abbreviation") VALUES ('043', 'Österreich', 'EUR', 'AT');
INSERT INTO "currencies_lu" ("country", "bill", "mainEntity", "currencyValue", "visualNumber") VALUES ('EUR', 1, 1, 5, '5€');
INSERT INTO "currencies_lu" ("country", "bill", "mainEntity", "currencyValue", "visualNumber") VALUES ('EUR', 1, 1, 10, '10€');
INSERT INTO "currencies_lu" ("country", "bill", "mainEntity", "currencyValue", "visualNumber") VALUES ('EUR', 1, 1, 20, '20€');
INSERT INTO "currencies_lu" ("country", "bill", "mainEntity", "currencyValue", "visualNumber") VALUES ('EUR', 1, 1, 50, '50€');
INSERT INTO "currencies_lu" ("country", "bill", "mainEntity", "currencyValue", "visualNumber") VALUES ('EUR', 1, 1, 100, '100€');
INSERT INTO "currencies_lu" ("country", "bill", "mainEntity", "currencyValue", "visualNumber") VALUES ('EUR', 1, 1, 200, '200€');
INSERT INTO "currencies_lu" ("country", "bill", "mainEntity", "currencyValue", "visualNumber") VALUES ('EUR', 1, 1, 500, '500€');
INSERT INTO "currencies_lu" ("country", "bill", "mainEntity", "currencyValue", "visualNumber") VALUES ('EUR', 0, 0, 0.01, '1Ct');
INSERT INTO "currencies_lu" ("country", "bill", "mainEntity", "currencyValue", "visualNumber") VALUES ('EUR', 0, 0, 0.02, '2Ct');
INSERT INTO "currencies_lu" ("country", "bill", "mainEntity", "currencyValue", "visualNumber") VALUES ('EUR', 0, 0, 0.05, '5Ct');
INSERT INTO "currencies_lu" ("country", "bill", "mainEntity", "currencyValue", "visualNumber") VALUES ('EUR', 0, 0, 0.1, '10Ct');
INSERT INTO "currencies_lu" ("country", "bill", "mainEntity", "currencyValue", "visualNumber") VALUES ('EUR', 0, 0, 0.2, '20Ct');
INSERT INTO "currencies_lu" ("country", "bill", "mainEntity", "currencyValue", "visualNumber") VALUES ('EUR', 0, 0, 0.5, '50Ct');
INSERT INTO "currencies_lu" ("country", "bill", "mainEntity", "currencyValue", "visualNumber") VALUES ('EUR', 0, 1, 1, '1€');
INSERT INTO "currencies_lu" ("country", "bill", "mainEntity", "currencyValue", "visualNumber") VALUES ('EUR', 0, 1, 2, '2€');
INSERT INTO "bundesland_lu" ("id", "bezeichnung", "code", "country", "abbr", "staat") VALUES (1, 'Baden-Württemberg', 1, '049', 'BW', 'Deutschland');
INSERT INTO "bundesland_lu" ("id", "bezeichnung", "code", "country", "abbr", "staat") VALUES (2, 'Bayern', 2, '049', 'BY', 'Deutschland');
INSERT INTO "bundesland_lu" ("id", "bezeichnung", "code", "country", "abbr", "staat") VALUES (3, 'Berlin', 3, '049', 'BE', 'Deutschland');
INSERT INTO "bundesland_lu" ("id", "bezeichnung", "code", "country", "abbr", "staat") VALUES (4, 'Brandenburg', 4, '049', 'BB', 'Deutschland');
INSERT INTO "bundesland_lu" ("id", "bezeichnung", "code", "country", "abbr", "staat") VALUES (5, 'Bremen', 5, '049', 'HB', 'Deutschland');
INSERT INTO "bundesland_lu" ("id", "bezeichnung", "code", "country", "abbr", "staat") VALUES (6, 'Hamburg', 6, '049', 'HH', 'Deutschland');
INSERT INTO "bundesland_lu" ("id", "bezeichnung", "code", "country", "abbr", "staat") VALUES (7, 'Hessen', 7, '049', 'HE', 'Deutschland');
INSERT INTO "bundesland_lu" ("id", "bezeichnung", "code", "country", "abbr", "staat") VALUES (8, 'Mecklenburg-Vorpommern', 8, '049', 'MV', 'Deutschland');
INSERT INTO "bundesland_lu" ("id", "bezeichnung", "code", "country", "abbr", "staat") VALUES (9, 'Niedersachsen', 9, '049', 'NI', 'Deutschland');
INSERT INTO "bundesland_lu" ("id", "bezeichnung", "code", "country", "abbr", "staat") VALUES (10, 'Nordrhein-Westfalen', 10, '049', 'NW', 'Deutschland');
INSERT INTO "bundesland_lu" ("id", "bezeichnung", "code", "country", "abbr", "staat") VALUES (11, 'Rheinland-Pfalz', 11, '049', 'RP', 'Deutschland');
INSERT INTO "bundesland_lu" ("id", "bezeichnung", "code", "country", "abbr", "staat") VALUES (12, 'Saarland', 12, '049', 'SL', 'Deutschland');
INSERT INTO "bundesland_lu" ("id", "bezeichnung", "code", "country", "abbr", "staat") VALUES (13, 'Sachsen', 13, '049', 'SN', 'Deutschland');
INSERT INTO "bundesland_lu" ("id", "bezeichnung", "code", "country", "abbr", "staat") VALUES (14, 'Sachsen-Anhalt', 14, '049', 'ST', 'Deutschland');
INSERT INTO "bundesland_lu" ("id", "bezeichnung", "code", "country", "abbr", "staat") VALUES (15, 'Schleswig-Holstein', 15, '049', 'SH', 'Deutschland');
INSERT INTO "bundesland_lu" ("id", "bezeichnung", "code", "country", "abbr", "staat") VALUES (16, 'Thüringen', 16, '049', 'TH', 'Deutschland');
INSERT INTO "geschlecht_lu" ("id", "beschreibung") VALUES (1, 'männlich');
INSERT INTO "geschlecht_lu" ("id", "beschreibung") VALUES (2, 'weiblich');
INSERT INTO "geschlecht_lu" ("id", "beschreibung") VALUES (3, 'divers');
INSERT INTO "geschlecht_lu" ("id", "beschreibung") VALUES (4, 'Familie');
INSERT INTO "familienstand_lu" ("id", "beschreibung") VALUES (1, 'ledig');
INSERT INTO "familienstand_lu" ("id", "beschreibung") VALUES (2, 'verheiratet');
INSERT INTO "familienstand_lu" ("id", "beschreibung") VALUES (3, 'geschieden');
INSERT INTO "familienstand_lu" ("id", "beschreibung") VALUES (4, 'verwitwet');
INSERT INTO "confession_lu" ("id", "bezeichnung") VALUES (1, 'keine');
INSERT INTO "confession_lu" ("id", "bezeichnung") VALUES (2, 'evangelisch');
INSERT INTO "confession_lu" ("id", "bezeichnung") VALUES (3, 'römisch-katholisch');
INSERT INTO "wochentag_lu" ("id", "beschreibung") VALUES (1, 'Montag');
INSERT INTO "wochentag_lu" ("id", "beschreibung") VALUES (2, 'Dienstag');
INSERT INTO "wochentag_lu" ("id", "beschreibung") VALUES (3, 'Mittwoch');
INSERT INTO "wochentag_lu" ("id", "beschreibung") VALUES (4, 'Donnerstag');
INSERT INTO "wochentag_lu" ("id", "beschreibung") VALUES (5, 'Freitag');
INSERT INTO "wochentag_lu" ("id", "beschreibung") VALUES (6, 'Samstag');
INSERT INTO "wochentag_lu" ("id", "beschreibung") VALUES (7, 'Sonntag');
INSERT INTO "evenodd_lu" ("id", "bezeichnung") VALUES (1, 'jede Woche');
INSERT INTO "evenodd_lu" ("id", "bezeichnung") VALUES (2, 'gerade Woche');
INSERT INTO "evenodd_lu" ("id", "bezeichnung") VALUES (3, 'ungerade Woche');
INSERT INTO "bool_lu" ("id", "bezeichnung") VALUES (1, 'ja');
INSERT INTO "bool_lu" ("id", "bezeichnung") VALUES (0, 'nein');
INSERT INTO "janeinleicht_lu" ("id", "beschreibung") VALUES (1, 'ja');
INSERT INTO "janeinleicht_lu" ("id", "beschreibung") VALUES (2, 'nein');
INSERT INTO "janeinleicht_lu" ("id", "beschreibung") VALUES (3, 'leicht');
INSERT INTO "kundentyp_lu" ("id", "bezeichnung") VALUES (0, 'Stammkunde');
INSERT INTO "kundentyp_lu" ("id", "bezeichnung") VALUES (1, 'Neukunde');
INSERT INTO "kundentyp_lu" ("id", "bezeichnung") VALUES (2, 'Laufkunde');
INSERT INTO "kundentyp_lu" ("id", "bezeichnung") VALUES (3, 'Gelegenheitskunde');
INSERT INTO "zielgruppe_lu" ("id", "bezeichnung") VALUES (1, 'Damen');
INSERT INTO "zielgruppe_lu" ("id", "bezeichnung") VALUES (2, 'Herren');
INSERT INTO "zielgruppe_lu" ("id", "bezeichnung") VALUES (3, 'Kinder');
INSERT INTO "mitarbeiterstatus_lu" ("id", "bezeichnung") VALUES (0, 'aktiv');
INSERT INTO "mitarbeiterstatus_lu" ("id", "bezeichnung") VALUES (1, 'Elternzeit');
INSERT INTO "mitarbeiterstatus_lu" ("id", "bezeichnung") VALUES (2, 'ordentliche Kündigung');
INSERT INTO "mitarbeiterstatus_lu" ("id", "bezeichnung") VALUES (3, 'fristlose Kündigung');
INSERT INTO "mitarbeiterstatus_lu" ("id", "bezeichnung") VALUES (4, 'ordentliche Entlassung');
INSERT INTO "mitarbeiterstatus_lu" ("id", "bezeichnung") VALUES (5, 'fristlose Entlassung');
INSERT INTO "mitarbeiterstatus_lu" ("id", "bezeichnung") VALUES (6, 'Aufhebungsvertrag');
INSERT INTO "mitarbeiterstatus_lu" ("id", "bezeichnung") VALUES (7, 'Pause');
INSERT INTO "mitarbeiterstatus_lu" ("id", "bezeichnung") VALUES (8, 'inaktiv');
INSERT INTO "position_lu" ("id", "beschreibung") VALUES (1, 'Friseur/in');
INSERT INTO "position_lu" ("id", "beschreibung") VALUES (2, 'Auszubildende/r');
INSERT INTO "position_lu" ("id", "beschreibung") VALUES (3, 'Kosmetiker/in');
INSERT INTO "position_lu" ("id", "beschreibung") VALUES (4, 'Salonleitung');
INSERT INTO "gehaltsmodell_lu" ("id", "bezeichnung") VALUES (1, 'Festgehalt');
INSERT INTO "gehaltsmodell_lu" ("id", "bezeichnung") VALUES (2, 'Stundenlohn');
INSERT INTO "provisionsart_lu" ("id", "bezeichnung") VALUES (1, 'Dienstleistung');
INSERT INTO "provisionsart_lu" ("id", "bezeichnung") VALUES (2, 'Verkauf');
INSERT INTO "provisionsart_lu" ("id", "bezeichnung") VALUES (0, 'Gesamtumsatz');
INSERT INTO "provisionsmodell_lu" ("id", "bezeichnung") VALUES (1, 'Grundgehalt + Provision');
INSERT INTO "provisionsmodell_lu" ("id", "bezeichnung") VALUES (2, 'Mindestgehalt + Provision');
INSERT INTO "provisionsmodell_lu" ("id", "bezeichnung") VALUES (3, 'nur Provision');
INSERT INTO "fehlzeitgrund_lu" ("id", "bezeichnung", "abkuerzung") VALUES (1, 'Krankheit', 'K');
INSERT INTO "fehlzeitgrund_lu" ("id", "bezeichnung", "abkuerzung") VALUES (2, 'Berufsschule', 'S');
INSERT INTO "fehlzeitgrund_lu" ("id", "bezeichnung", "abkuerzung") VALUES (3, 'Sonstiges', 'X');
INSERT INTO "kontaktart_lu" ("id", "beschreibung") VALUES (1, 'Telefon');
INSERT INTO "kontaktart_lu" ("id", "beschreibung") VALUES (2, 'E-Mail');
INSERT INTO "kontaktart_lu" ("id", "beschreibung") VALUES (3, 'Brief');
INSERT INTO "kontaktart_lu" ("id", "beschreibung") VALUES (4, 'SMS');
INSERT INTO "haarlaenge_lu" ("id", "beschreibung") VALUES (1, 'kurz');
INSERT INTO "haarlaenge_lu" ("id", "beschreibung") VALUES (2, 'mittel');
INSERT INTO "haarlaenge_lu" ("id", "beschreibung") VALUES (3, 'lang');
INSERT INTO "prio_lu" ("id", "bezeichnung") VALUES (1, 'niedrig');
INSERT INTO "prio_lu" ("id", "bezeichnung") VALUES (2, 'normal');
INSERT INTO "prio_lu" ("id", "bezeichnung") VALUES (3, 'hoch');
INSERT INTO "premiumsystemstandard_typ_lu" ("id", "bezeichnung") VALUES (1, 'Umsatz');
INSERT INTO "premiumsystemstandard_typ_lu" ("id", "bezeichnung") VALUES (2, 'Dienstleistungsumsatz');
INSERT INTO "premiumsystemstandard_typ_lu" ("id", "bezeichnung") VALUES (3, 'Umsatz Take-Home Produkte');
INSERT INTO "welle_typ_lu" ("id", "bezeichnung") VALUES (1, 'Dauerwelle');
INSERT INTO "welle_typ_lu" ("id", "bezeichnung") VALUES (2, 'Volumenwelle');
INSERT INTO "service_task_typ" ("id", "bezeichnung") VALUES (1, 'Behandlung');
INSERT INTO "service_task_typ" ("id", "bezeichnung") VALUES (2, 'Einwirkzeit');
INSERT INTO "service_task_perform_lu" ("id", "bezeichnung") VALUES (1, 'Friseur/in');
INSERT INTO "service_task_perform_lu" ("id", "bezeichnung") VALUES (2, 'Auszubildende/r');
INSERT INTO "farbtyp_lu" ("id", "bezeichnung") VALUES (1, 'Oxidationsfarbe');
INSERT INTO "farbtyp_lu" ("id", "bezeichnung") VALUES (2, 'Intensivtönung');
INSERT INTO "farbtyp_lu" ("id", "bezeichnung") VALUES (3, 'Blondierung');
INSERT INTO "farbtechnik_lu" ("id", "bezeichnung") VALUES (1, 'Ansatzfarbe');
INSERT INTO "farbtechnik_lu" ("id", "bezeichnung") VALUES (2, 'Komplettfarbe');
INSERT INTO "farbtechnik_lu" ("id", "bezeichnung") VALUES (3, 'Strähnen');
INSERT INTO "farbtechnik_lu" ("id", "bezeichnung") VALUES (4, 'Tönung');
INSERT INTO "pers_discount_lu" ("id", "beschreibung") VALUES (1, 'kein Rabatt');
INSERT INTO "pers_discount_lu" ("id", "beschreibung") VALUES (2, 'Mitarbeiterrabatt');
INSERT INTO "coupontyp_lu" ("id", "bezeichnung") VALUES (1, 'Wertgutschein');
INSERT INTO "coupontyp_lu" ("id", "bezeichnung") VALUES (2, 'Dienstleistungsgutschein');
INSERT INTO "coupontyp_lu" ("id", "bezeichnung") VALUES (3, 'Produktgutschein');
INSERT INTO "worktime_kind_lu" ("id", "bezeichnung") VALUES (1, 'Arbeitszeit');
INSERT INTO "worktime_kind_lu" ("id", "bezeichnung") VALUES (2, 'Pause');
INSERT INTO "bondruck_lu" ("id", "bezeichnung", "breite_mm", "laenge_mm") VALUES (1, 'Bon 80 mm', 80, 0);
INSERT INTO "bondruck_lu" ("id", "bezeichnung", "breite_mm", "laenge_mm") VALUES (2, 'Bon 58 mm', 58, 0);
INSERT INTO "skr_accountframe_lu" ("id", "bezeichnung", "bemerkung") VALUES (1, 'SKR03', 'Standardkontenrahmen 03');
INSERT INTO "skr_accountframe_lu" ("id", "bezeichnung", "bemerkung") VALUES (2, 'SKR04', 'Standardkontenrahmen 04');
INSERT INTO "skr_function_lu" ("id", "bezeichnung") VALUES (0, 'keine');
INSERT INTO "skr_function_lu" ("id", "bezeichnung") VALUES (1, 'Bareinnahme voller Steuersatz');
INSERT INTO "skr_function_lu" ("id", "bezeichnung") VALUES (2, 'Bareinnahme ermäßigter Steuersatz');
INSERT INTO "skr_function_lu" ("id", "bezeichnung") VALUES (3, 'Kabinett');
INSERT INTO "skr_function_lu" ("id", "bezeichnung") VALUES (4, 'unbezahlte Entnahme Ware');
INSERT INTO "skr_function_lu" ("id", "bezeichnung") VALUES (5, 'Kasse');
INSERT INTO "skr_function_lu" ("id", "bezeichnung") VALUES (6, 'Geldtransit');
INSERT INTO "skr_function_lu" ("id", "bezeichnung") VALUES (7, 'Lohn bar');
INSERT INTO "skr_function_lu" ("id", "bezeichnung") VALUES (8, 'Privatentnahme');
INSERT INTO "skr_function_lu" ("id", "bezeichnung") VALUES (9, 'Privateinlage');
INSERT INTO "skr_function_lu" ("id", "bezeichnung") VALUES (10, 'Ausgleichsbuchung Kreditkarte');
INSERT INTO "skr_function_lu" ("id", "bezeichnung") VALUES (11, 'Wareneinnahme voll CH');
INSERT INTO "skr_function_lu" ("id", "bezeichnung") VALUES (12, 'Produktionserlös');
INSERT INTO "skr_function_lu" ("id", "bezeichnung") VALUES (13, 'Bank');
INSERT INTO "skr_function_lu" ("id", "bezeichnung") VALUES (14, 'Gutschein');
INSERT INTO "skr_function_lu" ("id", "bezeichnung") VALUES (15, 'Bareinnahme ohne Steuer');
INSERT INTO "skr_function_lu" ("id", "bezeichnung") VALUES (16, 'Rabatt');
INSERT INTO "skr_function_lu" ("id", "bezeichnung") VALUES (17, 'Kassendifferenz Ertrag');
INSERT INTO "skr_function_lu" ("id", "bezeichnung") VALUES (18, 'Kassendifferenz Aufwand');
INSERT INTO "systemeinstellungen" ("id", "belegnummernformat") VALUES (1, '');
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('8400', 'Erlöse 19 % USt', 'Erlöse 19 % USt', 0, 0, 19, 1, 'SKR03', 0, 1);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('4400', 'Erlöse 19 % USt', 'Erlöse 19 % USt', 0, 0, 19, 1, 'SKR04', 0, 1);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('8300', 'Erlöse 7 % USt', 'Erlöse 7 % USt', 0, 0, 7, 1, 'SKR03', 0, 2);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('4300', 'Erlöse 7 % USt', 'Erlöse 7 % USt', 0, 0, 7, 1, 'SKR04', 0, 2);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('8200', 'Erlöse steuerfrei', 'Erlöse steuerfrei', 0, 0, 0, 1, 'SKR03', 0, 15);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('4200', 'Erlöse steuerfrei', 'Erlöse steuerfrei', 0, 0, 0, 1, 'SKR04', 0, 15);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('1000', 'Kasse', 'Kasse', 0, 0, 0, 0, 'SKR03', 0, 5);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('1600', 'Kasse', 'Kasse', 0, 0, 0, 0, 'SKR04', 0, 5);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('1360', 'Geldtransit', 'Geldtransit', 0, 0, 0, 0, 'SKR03', 0, 6);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('1460', 'Geldtransit', 'Geldtransit', 0, 0, 0, 0, 'SKR04', 0, 6);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('1200', 'Bank', 'Bank', 0, 0, 0, 0, 'SKR03', 0, 13);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('1800', 'Bank', 'Bank', 0, 0, 0, 0, 'SKR04', 0, 13);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('1800', 'Privatentnahmen', 'Privatentnahmen', 0, 0, 0, 0, 'SKR03', 1, 8);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('2100', 'Privatentnahmen', 'Privatentnahmen', 0, 0, 0, 0, 'SKR04', 1, 8);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('1890', 'Privateinlagen', 'Privateinlagen', 0, 0, 0, 1, 'SKR03', 1, 9);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('2180', 'Privateinlagen', 'Privateinlagen', 0, 0, 0, 1, 'SKR04', 1, 9);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('1740', 'Verbindlichkeiten aus Lohn und Gehalt', 'Verbindlichkeiten aus Lohn und Gehalt', 0, 0, 0, 0, 'SKR03', 1, 7);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('3720', 'Verbindlichkeiten aus Lohn und Gehalt', 'Verbindlichkeiten aus Lohn und Gehalt', 0, 0, 0, 0, 'SKR04', 1, 7);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('1590', 'Durchlaufende Posten (Gutscheine)', 'Durchlaufende Posten (Gutscheine)', 0, 0, 0, 1, 'SKR03', 0, 14);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('1370', 'Durchlaufende Posten (Gutscheine)', 'Durchlaufende Posten (Gutscheine)', 0, 0, 0, 1, 'SKR04', 0, 14);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('8700', 'Erlösschmälerungen', 'Erlösschmälerungen', 0, 0, 19, 0, 'SKR03', 0, 16);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('4700', 'Erlösschmälerungen', 'Erlösschmälerungen', 0, 0, 19, 0, 'SKR04', 0, 16);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('2700', 'Sonstige Erträge (Kassendifferenz)', 'Sonstige Erträge (Kassendifferenz)', 0, 0, 0, 1, 'SKR03', 0, 17);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('4830', 'Sonstige Erträge (Kassendifferenz)', 'Sonstige Erträge (Kassendifferenz)', 0, 0, 0, 1, 'SKR04', 0, 17);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('4900', 'Sonstige Aufwendungen (Kassendifferenz)', 'Sonstige Aufwendungen (Kassendifferenz)', 0, 0, 0, 0, 'SKR03', 0, 18);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('6300', 'Sonstige Aufwendungen (Kassendifferenz)', 'Sonstige Aufwendungen (Kassendifferenz)', 0, 0, 0, 0, 'SKR04', 0, 18);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('3200', 'Wareneingang', 'Wareneingang', 0, 0, 19, 0, 'SKR03', 1, 0);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('5200', 'Wareneingang', 'Wareneingang', 0, 0, 19, 0, 'SKR04', 1, 0);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('4930', 'Bürobedarf', 'Bürobedarf', 0, 0, 19, 0, 'SKR03', 1, 0);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('6815', 'Bürobedarf', 'Bürobedarf', 0, 0, 19, 0, 'SKR04', 1, 0);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('4910', 'Porto', 'Porto', 0, 0, 0, 0, 'SKR03', 1, 0);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('6800', 'Porto', 'Porto', 0, 0, 0, 0, 'SKR04', 1, 0);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('4250', 'Reinigung', 'Reinigung', 0, 0, 19, 0, 'SKR03', 1, 0);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('6330', 'Reinigung', 'Reinigung', 0, 0, 19, 0, 'SKR04', 1, 0);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('1571', 'Abziehbare Vorsteuer 7 %', 'Abziehbare Vorsteuer 7 %', 0, 0, 7, 0, 'SKR03', 0, 0);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('1576', 'Abziehbare Vorsteuer 19 %', 'Abziehbare Vorsteuer 19 %', 0, 0, 19, 0, 'SKR03', 0, 0);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('1401', 'Abziehbare Vorsteuer 7 %', 'Abziehbare Vorsteuer 7 %', 0, 0, 7, 0, 'SKR04', 0, 0);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('1406', 'Abziehbare Vorsteuer 19 %', 'Abziehbare Vorsteuer 19 %', 0, 0, 19, 0, 'SKR04', 0, 0);
INSERT INTO "skr_auswahl" ("konto", "bezeichung", "bemerkung") VALUES ('1800', 'Privatentnahmen', '');
INSERT INTO "skr_auswahl" ("konto", "bezeichung", "bemerkung") VALUES ('1890', 'Privateinlagen', '');
INSERT INTO "skr_auswahl" ("konto", "bezeichung", "bemerkung") VALUES ('1740', 'Verbindlichkeiten aus Lohn und Gehalt', '');
INSERT INTO "skr_auswahl" ("konto", "bezeichung", "bemerkung") VALUES ('3200', 'Wareneingang', '');
INSERT INTO "skr_auswahl" ("konto", "bezeichung", "bemerkung") VALUES ('4930', 'Bürobedarf', '');
INSERT INTO "skr_auswahl" ("konto", "bezeichung", "bemerkung") VALUES ('4910', 'Porto', '');
INSERT INTO "skr_auswahl" ("konto", "bezeichung", "bemerkung") VALUES ('4250', 'Reinigung', '');
INSERT INTO "bonus_system_lu" ("id", "bezeichnung") VALUES (1, 'feste Rabatte');
INSERT INTO "bonus_system_lu" ("id", "bezeichnung") VALUES (2, 'Treuepunkte für Bonus/Prämiensystem');
