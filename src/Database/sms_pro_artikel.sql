-- Schema of sms_pro_artikel (SQLite, created by the OleDb stand-in on first open). Column types are
-- the Access type names; the stand-in reads them back as the .NET types Access gives.

CREATE TABLE "artikel" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "interne_artikel_nr" TEXT(20) COLLATE NOCASE,
  "bnc_nummer" TEXT(20) COLLATE NOCASE,
  "bestellnummer" TEXT(20) COLLATE NOCASE,
  "bezeichnung" TEXT(80) COLLATE NOCASE,
  "hersteller" LONG,
  "lieferant" LONG,
  "warengruppe" LONG,
  "einheit" TEXT(15) COLLATE NOCASE,
  "verkaufseinheit_id" LONG,
  "preis_ek" CURRENCY,
  "preis" CURRENCY,
  "lagerhaltung" YESNO DEFAULT 0,
  "lagermenge" LONG,
  "mindest_lagermenge" LONG,
  "im_zulauf" LONG,
  "artikeltyp" BYTE,
  "mwst_satz" LONG,
  "preis_erfragen" YESNO DEFAULT 0,
  "foto" TEXT(255) COLLATE NOCASE,
  "bonus_credits" LONG,
  "classification" TEXT(25) COLLATE NOCASE,
  "gebinde" LONG
);
CREATE TABLE "artikeltyp" (
  "bezeichnung" TEXT(255) COLLATE NOCASE,
  "id" BYTE
);
CREATE TABLE "bestellung" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bestelldatum" DATETIME,
  "mitarbeiter" LONG,
  "lieferant" LONG,
  "lieferdatum" DATETIME,
  "lieferung_vollstaendig" YESNO DEFAULT 0,
  "speicherdatum" DATETIME
);
CREATE TABLE "bestellung_position" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(97) COLLATE NOCASE,
  "menge" LONG,
  "gelieferte_menge" LONG,
  "bestelllisten_id" LONG,
  "ek_preis" CURRENCY,
  "ek_summe" CURRENCY,
  "artikelnummer" TEXT(15) COLLATE NOCASE,
  "bestellnummer" TEXT(20) COLLATE NOCASE,
  "barcode" TEXT(20) COLLATE NOCASE
);
CREATE TABLE "einheiten" (
  "bezeichnung" TEXT(12) COLLATE NOCASE,
  "kurz" TEXT(4) COLLATE NOCASE,
  "id" INTEGER PRIMARY KEY AUTOINCREMENT
);
CREATE TABLE "hersteller" (
  "herstellername" TEXT(50) COLLATE NOCASE,
  "id" INTEGER PRIMARY KEY AUTOINCREMENT
);
CREATE TABLE "inventur" (
  "datum" DATETIME,
  "verantwortlich" TEXT(50) COLLATE NOCASE,
  "bemerkung" MEMO COLLATE NOCASE,
  "abgeschlossen" YESNO DEFAULT 0,
  "warenwertSOLL" CURRENCY,
  "warenwertIST" CURRENCY,
  "id" INTEGER PRIMARY KEY AUTOINCREMENT
);
CREATE TABLE "inventur_position" (
  "inventur_id" LONG,
  "interne_artikel_nr" TEXT(20) COLLATE NOCASE,
  "bnc_nummer" TEXT(20) COLLATE NOCASE,
  "soll" LONG,
  "ist" LONG,
  "ek_preis" CURRENCY,
  "warengruppe" LONG,
  "id" INTEGER PRIMARY KEY AUTOINCREMENT
);
CREATE TABLE "lager_zu_ab_protokoll" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "alter_bestand" LONG
);
CREATE TABLE "lieferant" (
  "firma" TEXT(50) COLLATE NOCASE,
  "strasse" TEXT(50) COLLATE NOCASE,
  "plz" TEXT(5) COLLATE NOCASE,
  "ort" TEXT(50) COLLATE NOCASE,
  "telefon" TEXT(25) COLLATE NOCASE,
  "telefax" TEXT(25) COLLATE NOCASE,
  "kundennummer" TEXT(20) COLLATE NOCASE,
  "ansprechpartner" TEXT(50) COLLATE NOCASE,
  "email" TEXT(128) COLLATE NOCASE,
  "homepage" TEXT(128) COLLATE NOCASE,
  "bestellshop" TEXT(255) COLLATE NOCASE,
  "telefon_ansprechpartner" TEXT(25) COLLATE NOCASE,
  "bemerkungen" MEMO COLLATE NOCASE,
  "id" INTEGER PRIMARY KEY AUTOINCREMENT
);
CREATE TABLE "lieferung" (
  "speicherdatum" DATETIME,
  "bestelldatum" DATETIME,
  "mitarbeiter" LONG,
  "lieferant" LONG,
  "lieferdatum" DATETIME,
  "lieferung_ok" YESNO DEFAULT 0,
  "lieferschein_no" TEXT(40) COLLATE NOCASE,
  "bestell_id" LONG,
  "id" INTEGER PRIMARY KEY AUTOINCREMENT
);
CREATE TABLE "lieferung_position" (
  "lieferung_id" LONG,
  "artikelnummer" TEXT(15) COLLATE NOCASE,
  "barcode" TEXT(20) COLLATE NOCASE,
  "bestellnummer" TEXT(20) COLLATE NOCASE,
  "bezeichnung" TEXT(97) COLLATE NOCASE,
  "gelieferte_menge" LONG,
  "ek_preis" CURRENCY,
  "ek_summe" CURRENCY,
  "bestellte_menge" LONG,
  "id" INTEGER PRIMARY KEY AUTOINCREMENT
);
CREATE TABLE "warengruppe_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(50) COLLATE NOCASE
);
CREATE TABLE "version" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "main" LONG,
  "major" LONG,
  "minor" LONG,
  "patch" LONG
);

INSERT INTO "version" (main, major, minor, patch) VALUES (1, 0, 0, 5);

-- Lookup rows
INSERT INTO "artikeltyp" ("id", "bezeichnung") VALUES (1, 'Verkaufsware');
INSERT INTO "artikeltyp" ("id", "bezeichnung") VALUES (2, 'Verbrauchsmaterial');
INSERT INTO "artikeltyp" ("id", "bezeichnung") VALUES (3, 'Sonstiges');
INSERT INTO "artikeltyp" ("id", "bezeichnung") VALUES (4, 'Qualitätsmuster');
INSERT INTO "einheiten" ("id", "bezeichnung", "kurz") VALUES (1, 'Stück', 'St');
INSERT INTO "einheiten" ("id", "bezeichnung", "kurz") VALUES (2, 'Milliliter', 'ml');
INSERT INTO "einheiten" ("id", "bezeichnung", "kurz") VALUES (3, 'Gramm', 'g');
INSERT INTO "einheiten" ("id", "bezeichnung", "kurz") VALUES (4, 'Liter', 'l');
INSERT INTO "warengruppe_lu" ("id", "bezeichnung") VALUES (1, 'Haarpflege');
INSERT INTO "warengruppe_lu" ("id", "bezeichnung") VALUES (2, 'Styling');
INSERT INTO "warengruppe_lu" ("id", "bezeichnung") VALUES (3, 'Farbe');
INSERT INTO "warengruppe_lu" ("id", "bezeichnung") VALUES (4, 'Zubehör');
