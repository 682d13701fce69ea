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
-- the names the protocol list shows for CProtocol.Modul and CProtocol.Action
INSERT INTO "module" (ID, bez) VALUES (1, 'Terminplaner'), (2, 'Kasse'), (3, 'Ausgaben'), (4, 'Kunden'), (5, 'Artikel'), (6, 'Dienstleistungen'), (7, 'Mitarbeiter'), (8, 'Systemsteuerung'), (9, 'Storno Kasse'), (10, 'Storno Ausgaben'), (11, 'Inventur'), (12, 'Bestellung'), (13, 'Lieferung'), (99, 'Sonstiges');
INSERT INTO "actions" (ID, bez) VALUES (1, 'angelegt'), (2, 'gelöscht'), (3, 'geändert'), (4, 'exportiert'), (5, 'importiert'), (6, 'sonstiges');
