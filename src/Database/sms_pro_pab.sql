-- Schema of sms_pro_pab (SQLite, created by the OleDb stand-in on first open). Column types are
-- the Access type names; the stand-in reads them back as the .NET types Access gives.

CREATE TABLE "company" (
  "bezeichnung" TEXT(255) COLLATE NOCASE,
  "strasse" TEXT(255) COLLATE NOCASE,
  "plz" TEXT(8) COLLATE NOCASE,
  "ort" TEXT(255) COLLATE NOCASE,
  "land" TEXT(255) COLLATE NOCASE,
  "bundesland" LONG,
  "telefon" TEXT(255) COLLATE NOCASE,
  "fax" TEXT(255) COLLATE NOCASE,
  "email" TEXT(255) COLLATE NOCASE,
  "www" TEXT(255) COLLATE NOCASE,
  "steuernummer" TEXT(255) COLLATE NOCASE,
  "betriebsnummer" TEXT(255) COLLATE NOCASE,
  "inhaber_vorname" TEXT(255) COLLATE NOCASE,
  "inhaber_name" TEXT(255) COLLATE NOCASE,
  "sync_email" TEXT(255) COLLATE NOCASE,
  "UID" TEXT(255) COLLATE NOCASE,
  "headquarter" YESNO DEFAULT 0,
  "small_business" YESNO DEFAULT 0,
  "id" INTEGER PRIMARY KEY AUTOINCREMENT
);
CREATE TABLE "emailadressbuch" (
  "beschreibung" TEXT(255) COLLATE NOCASE,
  "email" TEXT(255) COLLATE NOCASE,
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "nachname" TEXT(255) COLLATE NOCASE,
  "vorname" TEXT(255) COLLATE NOCASE
);
CREATE TABLE "version" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "main" LONG,
  "major" LONG,
  "minor" LONG,
  "patch" LONG
);

INSERT INTO "version" (main, major, minor, patch) VALUES (1, 0, 0, 2);
