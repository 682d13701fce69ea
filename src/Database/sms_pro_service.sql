-- Schema of sms_pro_service (SQLite, created by the OleDb stand-in on first open). Column types are
-- the Access type names; the stand-in reads them back as the .NET types Access gives.

CREATE TABLE "dienstleistung" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "interne_artikel_nr" TEXT(13) COLLATE NOCASE,
  "bnc_nummer" TEXT(13) COLLATE NOCASE,
  "typ_id" LONG,
  "bezeichnung" TEXT(100) COLLATE NOCASE,
  "parallelplanung_jn" YESNO DEFAULT 0,
  "dauer" LONG,
  "preis" SINGLE,
  "haarvariante" LONG,
  "mwst_satz" LONG,
  "preis_erfragen" YESNO DEFAULT 0,
  "preisliste" LONG,
  "zielgruppe" LONG,
  "limit_datum" DATETIME,
  "limit_jn" YESNO DEFAULT 0,
  "planservice_id" LONG,
  "service_typ" LONG,
  "bonus_credits" LONG,
  "service_factor" DOUBLE
);
CREATE TABLE "dienstleistung_typ_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(50) COLLATE NOCASE
);
CREATE TABLE "haarvariante_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(15) COLLATE NOCASE
);
CREATE TABLE "preisliste_lu" (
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
INSERT INTO "dienstleistung_typ_lu" ("id", "bezeichnung") VALUES (1, 'Schneiden');
INSERT INTO "dienstleistung_typ_lu" ("id", "bezeichnung") VALUES (2, 'Färben');
INSERT INTO "dienstleistung_typ_lu" ("id", "bezeichnung") VALUES (3, 'Waschen und Föhnen');
INSERT INTO "dienstleistung_typ_lu" ("id", "bezeichnung") VALUES (4, 'Styling');
INSERT INTO "dienstleistung_typ_lu" ("id", "bezeichnung") VALUES (5, 'Kosmetik');
INSERT INTO "haarvariante_lu" ("id", "bezeichnung") VALUES (1, 'kurz');
INSERT INTO "haarvariante_lu" ("id", "bezeichnung") VALUES (2, 'mittel');
INSERT INTO "haarvariante_lu" ("id", "bezeichnung") VALUES (3, 'lang');
INSERT INTO "preisliste_lu" ("id", "bezeichnung") VALUES (1, 'Standard');
