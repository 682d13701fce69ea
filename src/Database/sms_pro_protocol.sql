-- Schema of sms_pro_protocol (SQLite, created by the OleDb stand-in on first open). Column types are
-- the Access type names; the stand-in reads them back as the .NET types Access gives.

CREATE TABLE "actions" (
  "ID" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bez" TEXT(50) COLLATE NOCASE
);
CREATE TABLE "articleTransfer" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "artikelnummer" TEXT(50) COLLATE NOCASE,
  "artikelbewegung" LONG,
  "neuer_bestand" LONG,
  "alter_bestand" LONG,
  "datum" DATETIME,
  "mitarbeiter" LONG,
  "bemerkung" TEXT(100) COLLATE NOCASE,
  "actionID" LONG
);
CREATE TABLE "module" (
  "ID" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bez" TEXT(50) COLLATE NOCASE
);
CREATE TABLE "protocol" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "timestamp" DATETIME,
  "moduleID" LONG,
  "actionID" LONG,
  "userID" LONG,
  "remark" TEXT(100) COLLATE NOCASE
);
CREATE TABLE "version" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "main" LONG,
  "major" LONG,
  "minor" LONG,
  "patch" LONG
);

INSERT INTO "version" (main, major, minor, patch) VALUES (1, 0, 0, 0);
