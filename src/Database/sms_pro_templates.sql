-- Schema of sms_pro_templates (SQLite, created by the OleDb stand-in on first open). Column types are
-- the Access type names; the stand-in reads them back as the .NET types Access gives.

CREATE TABLE "Email" (
  "beschreibung" TEXT(255) COLLATE NOCASE,
  "inhalt" TEXT(255) COLLATE NOCASE,
  "betreff" TEXT(255) COLLATE NOCASE,
  "datum" DATETIME,
  "id" INTEGER PRIMARY KEY AUTOINCREMENT
);
CREATE TABLE "RTF" (
  "beschreibung" TEXT(50) COLLATE NOCASE,
  "inhalt" MEMO COLLATE NOCASE,
  "datum" DATETIME,
  "betreff" TEXT(255) COLLATE NOCASE,
  "id" INTEGER PRIMARY KEY AUTOINCREMENT
);
CREATE TABLE "SMS" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(255) COLLATE NOCASE
);
CREATE TABLE "Word" (
  "beschreibung" TEXT(255) COLLATE NOCASE,
  "word_template" TEXT(255) COLLATE NOCASE,
  "inhalt" TEXT(255) COLLATE NOCASE,
  "betreff" TEXT(255) COLLATE NOCASE,
  "datum" DATETIME,
  "id" INTEGER PRIMARY KEY AUTOINCREMENT
);
CREATE TABLE "version" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "main" LONG,
  "major" LONG,
  "minor" LONG,
  "patch" LONG
);

INSERT INTO "version" (main, major, minor, patch) VALUES (1, 0, 0, 2);
