-- Schema of sms_pro_customer (SQLite, created by the OleDb stand-in on first open). Column types are
-- the Access type names; the stand-in reads them back as the .NET types Access gives.

CREATE TABLE "behandlung" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "kunden_id" LONG,
  "kassenbon_id" TEXT(20) COLLATE NOCASE,
  "datum" DATETIME,
  "bemerkung" MEMO COLLATE NOCASE,
  "preis" CURRENCY,
  "rabatt" CURRENCY,
  "kredit" CURRENCY,
  "vorher_foto" TEXT(255) COLLATE NOCASE,
  "nachher_foto" TEXT(255) COLLATE NOCASE,
  "mitarbeiter_id" LONG,
  "assistent_id" LONG,
  "bonus_credits" LONG
);
CREATE TABLE "behandlung_artikel" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "behandlungs_id" LONG,
  "artikel" TEXT(100) COLLATE NOCASE,
  "anzahl" SHORT,
  "preis" CURRENCY,
  "prod_type" BYTE
);
CREATE TABLE "collection_farbton" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(50) COLLATE NOCASE,
  "farbton_rezept" TEXT(100) COLLATE NOCASE,
  "hersteller" TEXT(60) COLLATE NOCASE,
  "entwickler" TEXT(25) COLLATE NOCASE,
  "ausgangstonhoehe" BYTE,
  "farbtongruppe" LONG
);
CREATE TABLE "collection_farbtongruppe_lu" (
  "abkuerzung" TEXT(5) COLLATE NOCASE,
  "bezeichnung" TEXT(50) COLLATE NOCASE,
  "id" INTEGER PRIMARY KEY AUTOINCREMENT
);
CREATE TABLE "collection_kosmetik_teilbehandlung" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "region_id" LONG,
  "technik_id" LONG,
  "typ_id" LONG,
  "beschreibung" TEXT(100) COLLATE NOCASE,
  "produkt" TEXT(60) COLLATE NOCASE,
  "kosmetik_behandlung_id" LONG
);
CREATE TABLE "farbtechnik_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(30) COLLATE NOCASE
);
CREATE TABLE "farbtyp_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(20) COLLATE NOCASE,
  "translation_id" LONG,
  "translation_table" TEXT(20) COLLATE NOCASE
);
CREATE TABLE "filter" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "name" TEXT(100) COLLATE NOCASE,
  "sex" YESNO DEFAULT 0,
  "christianName" YESNO DEFAULT 0,
  "familyName" YESNO DEFAULT 0,
  "zip" YESNO DEFAULT 0,
  "city" YESNO DEFAULT 0,
  "state" YESNO DEFAULT 0,
  "eMail" YESNO DEFAULT 0,
  "mobil" YESNO DEFAULT 0,
  "birthdayMonth" YESNO DEFAULT 0,
  "stylist" YESNO DEFAULT 0,
  "regularCustomer" YESNO DEFAULT 0,
  "action1" YESNO DEFAULT 0,
  "action2" YESNO DEFAULT 0,
  "action3" YESNO DEFAULT 0,
  "marked" YESNO DEFAULT 0,
  "lastVisitSince" YESNO DEFAULT 0,
  "lastVisitLongerThan" YESNO DEFAULT 0,
  "hasNewAppointment" YESNO DEFAULT 0,
  "customerForColoration" YESNO DEFAULT 0,
  "customerForWaves" YESNO DEFAULT 0,
  "age" YESNO DEFAULT 0,
  "amountVisits" YESNO DEFAULT 0,
  "averageTurnover" YESNO DEFAULT 0,
  "customerForCosmetics" YESNO DEFAULT 0
);
CREATE TABLE "filter_details" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "filterID" LONG,
  "sex" LONG,
  "christianName" TEXT(50) COLLATE NOCASE,
  "familyName" TEXT(50) COLLATE NOCASE,
  "zip" TEXT(50) COLLATE NOCASE,
  "city" TEXT(50) COLLATE NOCASE,
  "state" TEXT(50) COLLATE NOCASE,
  "eMail" LONG,
  "mobil" LONG,
  "birthdayMonth" LONG,
  "stylist" LONG,
  "regularCustomer" LONG,
  "action1" TEXT(50) COLLATE NOCASE,
  "action2" TEXT(50) COLLATE NOCASE,
  "action3" TEXT(50) COLLATE NOCASE,
  "marked" LONG,
  "lastVisitSince" LONG,
  "lastVisitLongerThan" LONG,
  "hasNewAppointment" LONG,
  "customerForColoration" LONG,
  "customerForWaves" LONG,
  "averageTurnover" TEXT(255) COLLATE NOCASE,
  "amountVisits" TEXT(255) COLLATE NOCASE,
  "age" TEXT(255) COLLATE NOCASE,
  "customerForCosmetics" LONG
);
CREATE TABLE "kontakte" (
  "kunden_id" LONG,
  "beschreibung" TEXT(50) COLLATE NOCASE,
  "art" LONG,
  "inhalt" MEMO COLLATE NOCASE,
  "versanddatum" DATETIME,
  "kommentar" TEXT(50) COLLATE NOCASE,
  "id" INTEGER PRIMARY KEY AUTOINCREMENT
);
CREATE TABLE "kosmetik_beh_region_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(20) COLLATE NOCASE,
  "lfd_nummer" TEXT(5) COLLATE NOCASE,
  "translation_id" LONG,
  "translation_table" TEXT(20) COLLATE NOCASE
);
CREATE TABLE "kosmetik_behandlung" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "kunden_id" LONG,
  "mitarbeiter_id" LONG,
  "datum" DATETIME,
  "bemerkung" TEXT(125) COLLATE NOCASE,
  "preis" CURRENCY
);
CREATE TABLE "kosmetik_teilbehandlung" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "kosmetik_behandlung_id" LONG,
  "beschreibung" TEXT(255) COLLATE NOCASE,
  "region_id" LONG,
  "produkt" TEXT(60) COLLATE NOCASE,
  "technik_id" LONG,
  "typ_id" LONG
);
CREATE TABLE "kosmetiktechnik_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(20) COLLATE NOCASE,
  "translation_id" LONG,
  "translation_table" TEXT(20) COLLATE NOCASE
);
CREATE TABLE "kosmetiktyp_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(20) COLLATE NOCASE,
  "translation_id" LONG,
  "translation_table" TEXT(20) COLLATE NOCASE
);
CREATE TABLE "kunde" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "geschlecht" BYTE,
  "anrede" TEXT(20) COLLATE NOCASE,
  "briefanrede" TEXT(50) COLLATE NOCASE,
  "vorname" TEXT(50) COLLATE NOCASE,
  "nachname" TEXT(50) COLLATE NOCASE,
  "strasse" TEXT(50) COLLATE NOCASE,
  "plz" TEXT(8) COLLATE NOCASE,
  "ort" TEXT(50) COLLATE NOCASE,
  "telefon" TEXT(50) COLLATE NOCASE,
  "telefon_office" TEXT(50) COLLATE NOCASE,
  "mobil" TEXT(50) COLLATE NOCASE,
  "mailinglist" YESNO DEFAULT 0,
  "bemerkungen" MEMO COLLATE NOCASE,
  "mitarbeiter" LONG,
  "stammkunde" YESNO DEFAULT 0,
  "markiert" YESNO DEFAULT 0,
  "anzahl_besuche" SHORT,
  "datum_erstbesuch" DATETIME,
  "letzter_besuch" DATETIME,
  "naechster_termin" DATETIME,
  "ladengeschaeft" LONG,
  "geburtstag" DATETIME,
  "aktiv" YESNO DEFAULT 0,
  "aktion_1" TEXT(15) COLLATE NOCASE,
  "aktion_2" TEXT(15) COLLATE NOCASE,
  "aktion_3" TEXT(15) COLLATE NOCASE,
  "vip" YESNO DEFAULT 0,
  "averageTurnover" CURRENCY,
  "averageProducts" SINGLE,
  "averageServices" SINGLE,
  "averageVisitsPerMonth" SINGLE,
  "colorCustomer" YESNO DEFAULT 0,
  "waveCustomer" YESNO DEFAULT 0,
  "email" TEXT(50) COLLATE NOCASE,
  "rabatt_service" SINGLE,
  "rabatt_prod" SINGLE,
  "bonus_system" LONG,
  "credit" CURRENCY,
  "UID" TEXT(40) COLLATE NOCASE,
  "bonus_credits" LONG,
  "geschlecht1" LONG,
  "cosmeticCustomer" YESNO DEFAULT 0,
  "bankAccount" TEXT(34) COLLATE NOCASE,
  "DSGVO" YESNO DEFAULT 0,
  "dsgvoDoc" TEXT(255) COLLATE NOCASE
);
CREATE TABLE "kundenfotos" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "kunden_id" LONG,
  "foto" TEXT(255) COLLATE NOCASE,
  "datum" DATETIME,
  "bemerkung" TEXT(255) COLLATE NOCASE
);
CREATE TABLE "neukunden_fragebogen" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "taegliches_makeup" YESNO DEFAULT 0,
  "taegliches_haarewaschen" YESNO DEFAULT 0,
  "dauer_hairstyling" SHORT,
  "frisur_seit_wann" SHORT,
  "veraederung_frisur" BYTE,
  "veraenderung_farbe" BYTE,
  "wunschfrisur" BYTE,
  "haarwunsch_modischer_look" YESNO DEFAULT 0,
  "haarwunsch_neuer_schnitt" YESNO DEFAULT 0,
  "haarwunsch_glanz" YESNO DEFAULT 0,
  "haarwunsch_volumen" YESNO DEFAULT 0,
  "haarwunsch_natuerliche_locken" YESNO DEFAULT 0,
  "haarwunsch_straehnen_natuerlich" YESNO DEFAULT 0,
  "haarwunsch_straehnen_auffallend" YESNO DEFAULT 0,
  "haarwunsch_intensive_naturhaarfarbe" YESNO DEFAULT 0,
  "haarwunsch_andere_haarfarbe" YESNO DEFAULT 0,
  "haarwunsch_variationsmoeglichkeit" YESNO DEFAULT 0,
  "haarwunsch2_analyse" YESNO DEFAULT 0,
  "haarwunsch2_pflegeinfo" YESNO DEFAULT 0,
  "haarwunsch2_beratung" YESNO DEFAULT 0,
  "haarwunsch2_styling_tipps" YESNO DEFAULT 0,
  "empfehlung_person" YESNO DEFAULT 0,
  "empfehlung_name_person" TEXT(50) COLLATE NOCASE,
  "empfehlung_zeitung" YESNO DEFAULT 0,
  "empfehlung_flyer" YESNO DEFAULT 0,
  "empfehlung_telefonbuch" YESNO DEFAULT 0,
  "empfehlung_lage" YESNO DEFAULT 0,
  "empfehlung_schaufenster" YESNO DEFAULT 0,
  "empfehlung_anschreiben" YESNO DEFAULT 0,
  "empfehlung_internet" YESNO DEFAULT 0,
  "empfehlung_sonstiges" YESNO DEFAULT 0,
  "empfehlung_sonstiges_text" TEXT(50) COLLATE NOCASE,
  "stil_natuerlich" YESNO DEFAULT 0,
  "stil_klassisch" YESNO DEFAULT 0,
  "stil_stylish" YESNO DEFAULT 0,
  "stil_sportlich" YESNO DEFAULT 0,
  "stil_feminin" YESNO DEFAULT 0,
  "stil_maskulin" YESNO DEFAULT 0,
  "stil_experimentell" YESNO DEFAULT 0,
  "stil" TEXT(50) COLLATE NOCASE
);
CREATE TABLE "rezeptur_farbe" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "kunden_id" LONG,
  "mitarbeiter_id" LONG,
  "typ" BYTE,
  "datum" DATETIME,
  "technik" LONG,
  "vorbehandlung" TEXT(30) COLLATE NOCASE,
  "nachbehandlung" TEXT(30) COLLATE NOCASE,
  "ewz" LONG,
  "waerme" YESNO DEFAULT 0,
  "bemerkung" TEXT(125) COLLATE NOCASE,
  "wunschfarbe" TEXT(20) COLLATE NOCASE,
  "preis" CURRENCY,
  "ausgangstonhoehe" BYTE
);
CREATE TABLE "rezeptur_teilfarben" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "rezeptur_id" LONG,
  "lfd_nummer" BYTE,
  "farbmischung" MEMO COLLATE NOCASE,
  "entwickler" TEXT(100) COLLATE NOCASE,
  "bemerkung" TEXT(60) COLLATE NOCASE
);
CREATE TABLE "rezeptur_welle" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "kunden_id" LONG,
  "mitarbeiter_id" LONG,
  "typ" BYTE,
  "datum" DATETIME,
  "vorbehandlung" TEXT(50) COLLATE NOCASE,
  "zwischenbehandlung" TEXT(50) COLLATE NOCASE,
  "nachbehandlung" TEXT(50) COLLATE NOCASE,
  "produkt" TEXT(40) COLLATE NOCASE,
  "technik" TEXT(30) COLLATE NOCASE,
  "fixierung" TEXT(25) COLLATE NOCASE,
  "ewz" LONG,
  "waerme" YESNO DEFAULT 0,
  "bemerkung" TEXT(125) COLLATE NOCASE,
  "preis" CURRENCY,
  "oberkopf" TEXT(20) COLLATE NOCASE,
  "hinterkopf" TEXT(20) COLLATE NOCASE,
  "seiten" TEXT(20) COLLATE NOCASE,
  "wirbel" TEXT(20) COLLATE NOCASE
);
CREATE TABLE "welle_produkt_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(40) COLLATE NOCASE
);
CREATE TABLE "welle_wickler_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(20) COLLATE NOCASE,
  "color" LONG
);
CREATE TABLE "welltechnik_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(30) COLLATE NOCASE
);
CREATE TABLE "version" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "main" LONG,
  "major" LONG,
  "minor" LONG,
  "patch" LONG
);

INSERT INTO "version" (main, major, minor, patch) VALUES (1, 0, 0, 13);

-- Lookup rows
INSERT INTO farbtechnik_lu (bezeichnung) VALUES ('Ansatzfarbe');
INSERT INTO farbtechnik_lu (bezeichnung) VALUES ('Komplettfarbe');
INSERT INTO farbtechnik_lu (bezeichnung) VALUES ('Strähnen');
INSERT INTO farbtechnik_lu (bezeichnung) VALUES ('Tönung');
INSERT INTO farbtyp_lu (bezeichnung) VALUES ('Oxidationsfarbe');
INSERT INTO farbtyp_lu (bezeichnung) VALUES ('Intensivtönung');
INSERT INTO farbtyp_lu (bezeichnung) VALUES ('Blondierung');
INSERT INTO welltechnik_lu (bezeichnung) VALUES ('Dauerwelle');
INSERT INTO welltechnik_lu (bezeichnung) VALUES ('Volumenwelle');
INSERT INTO welle_produkt_lu (bezeichnung) VALUES ('Standard');
INSERT INTO welle_wickler_lu (bezeichnung, color) VALUES ('klein', 255);
INSERT INTO welle_wickler_lu (bezeichnung, color) VALUES ('mittel', 65280);
INSERT INTO welle_wickler_lu (bezeichnung, color) VALUES ('groß', 16711680);
INSERT INTO collection_farbtongruppe_lu (abkuerzung, bezeichnung) VALUES ('N', 'Naturtöne');
INSERT INTO collection_farbtongruppe_lu (abkuerzung, bezeichnung) VALUES ('R', 'Rottöne');
INSERT INTO collection_farbtongruppe_lu (abkuerzung, bezeichnung) VALUES ('B', 'Blondtöne');
INSERT INTO kosmetiktechnik_lu (bezeichnung) VALUES ('Behandlung');
INSERT INTO kosmetiktechnik_lu (bezeichnung) VALUES ('Pflege');
INSERT INTO kosmetiktyp_lu (bezeichnung) VALUES ('Gesichtsbehandlung');
INSERT INTO kosmetiktyp_lu (bezeichnung) VALUES ('Make-up');
INSERT INTO kosmetiktyp_lu (bezeichnung) VALUES ('Permanent Make-up');
INSERT INTO kosmetiktyp_lu (bezeichnung) VALUES ('Maniküre');
INSERT INTO kosmetiktyp_lu (bezeichnung) VALUES ('Pediküre');
INSERT INTO kosmetiktyp_lu (bezeichnung) VALUES ('Massage');
INSERT INTO kosmetiktyp_lu (bezeichnung) VALUES ('Nagelmodellage');
INSERT INTO kosmetiktyp_lu (bezeichnung) VALUES ('Wellness');
INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Gesicht', 'A');
INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Stirn', 'B');
INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Stirn rechts', '1');
INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Stirn links', '3');
INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Nasenwurzel', '2');
INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Ohr links', '4');
INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Ohr rechts', '10');
INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Augen', 'C');
INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Auge links', '6');
INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Auge rechts', '8');
INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Augenbrauen', 'D');
INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Wimpern', 'E');
INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Nase', '7');
INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Wange links o', '5');
INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Wange rechts o', '9');
INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Oberlippe', '12a');
INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Kinn', '12');
INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Wangen', 'F');
INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Wange links u', '13');
INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Wange rechts u', '11');
INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Hals', '14');
INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Dekolleté', '15');
INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Brust', 'G');
INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Brust links', '16');
INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Brust rechts', '17');
INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Schulter', 'H');
INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Schulter rechts', '18');
INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Schulter links', '19');
INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Arme', 'I');
INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Arm rechts', '20');
INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Arm links', '21');
INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Hände', 'J');
INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Hand rechts', '22');
INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Hand links', '23');
INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Bauch', '24');
INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Hüften', '25');
INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Po', '26');
INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Rücken', '27');
INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Beine', 'K');
INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Oberschenkel', '28');
INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Unterschenkel', '29');
INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Füße', 'L');
INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Nägel-Hände', 'M');
INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Nägel-Füße', 'N');
INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Oberkörper', 'O');
INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Rücken', 'P');
INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Schulter,', 'Q');
INSERT INTO kosmetik_beh_region_lu (bezeichnung, lfd_nummer) VALUES ('Ganzkörper', 'R');
