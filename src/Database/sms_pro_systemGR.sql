-- Schema of sms_pro_systemGR (SQLite, created by the OleDb stand-in on first open). Column types are
-- the Access type names; the stand-in reads them back as the .NET types Access gives.

CREATE TABLE "group" (
  "bezeichnung" TEXT(50) COLLATE NOCASE,
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "translation_id" TEXT(10) COLLATE NOCASE,
  "translation_table" TEXT(20) COLLATE NOCASE
);
CREATE TABLE "lizenz" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "lizenzstring" TEXT(255) COLLATE NOCASE
);
CREATE TABLE "rights" (
  "bezeichnung" TEXT(255) COLLATE NOCASE,
  "gruppe" LONG,
  "intern" TEXT(255) COLLATE NOCASE,
  "id" INTEGER PRIMARY KEY AUTOINCREMENT
);
CREATE TABLE "storno" (
  "id" TEXT(255) COLLATE NOCASE,
  "nr" LONG
);
CREATE TABLE "user" (
  "pwd" TEXT(255) COLLATE NOCASE,
  "name" TEXT(255) COLLATE NOCASE,
  "group_id" LONG,
  "username" TEXT(255) COLLATE NOCASE,
  "id" INTEGER PRIMARY KEY AUTOINCREMENT
);
CREATE TABLE "version" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "main" LONG,
  "major" LONG,
  "minor" LONG,
  "patch" LONG
);

INSERT INTO "version" (main, major, minor, patch) VALUES (1, 0, 0, 4);

-- Rights groups and the rights the login checks (no user: user administration starts switched off)
INSERT INTO "group" ("id", "bezeichnung") VALUES (1, 'Administrator');
INSERT INTO "group" ("id", "bezeichnung") VALUES (2, 'Geschäftsführung');
INSERT INTO "group" ("id", "bezeichnung") VALUES (3, 'Salonleitung');
INSERT INTO "group" ("id", "bezeichnung") VALUES (4, 'Mitarbeiter');
INSERT INTO "rights" ("id", "bezeichnung", "gruppe", "intern") VALUES (1, 'Kasse', 4, 'cashier');
INSERT INTO "rights" ("id", "bezeichnung", "gruppe", "intern") VALUES (2, 'Kassenabschluss', 3, 'close');
INSERT INTO "rights" ("id", "bezeichnung", "gruppe", "intern") VALUES (3, 'Ausgaben', 3, 'expense');
INSERT INTO "rights" ("id", "bezeichnung", "gruppe", "intern") VALUES (4, 'Journal', 2, 'journal');
INSERT INTO "rights" ("id", "bezeichnung", "gruppe", "intern") VALUES (5, 'Kundenverwaltung', 4, 'customer');
INSERT INTO "rights" ("id", "bezeichnung", "gruppe", "intern") VALUES (6, 'Terminplaner', 4, 'schedule');
INSERT INTO "rights" ("id", "bezeichnung", "gruppe", "intern") VALUES (7, 'Artikelverwaltung', 3, 'articles');
INSERT INTO "rights" ("id", "bezeichnung", "gruppe", "intern") VALUES (8, 'Dienstleistungen', 3, 'service');
INSERT INTO "rights" ("id", "bezeichnung", "gruppe", "intern") VALUES (9, 'Mitarbeiter', 2, 'staff');
INSERT INTO "rights" ("id", "bezeichnung", "gruppe", "intern") VALUES (10, 'Marketing', 3, 'marketing');
INSERT INTO "rights" ("id", "bezeichnung", "gruppe", "intern") VALUES (11, 'Bonussystem', 3, 'bonus');
-- What the user-data updates add (CUserUpdater): the free-access group 99 and the rights read by name
INSERT INTO "group" ("id", "bezeichnung") VALUES (99, 'Freier Zugang');
INSERT INTO "rights" ("id", "bezeichnung", "gruppe", "intern") VALUES (12, 'Protokoll', 3, 'protocol');
INSERT INTO "rights" ("id", "bezeichnung", "gruppe", "intern") VALUES (13, 'E-Mail', 99, 'email');
INSERT INTO "rights" ("id", "bezeichnung", "gruppe", "intern") VALUES (14, 'Auswertungen', 2, 'statistics');
INSERT INTO "rights" ("id", "bezeichnung", "gruppe", "intern") VALUES (15, 'Listen', 2, 'lists');
INSERT INTO "rights" ("id", "bezeichnung", "gruppe", "intern") VALUES (16, 'Geldtasche', 2, 'transferaccount');
