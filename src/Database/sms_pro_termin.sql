-- Schema of sms_pro_termin (SQLite, created by the OleDb stand-in on first open). Column types are
-- the Access type names; the stand-in reads them back as the .NET types Access gives.

CREATE TABLE "aufgabe_projekt" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(128) COLLATE NOCASE,
  "beschreibung" MEMO COLLATE NOCASE,
  "typ" LONG,
  "faellig_am" DATETIME
);
CREATE TABLE "aufgaben" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "resource_id" LONG,
  "startzeit" DATETIME,
  "beschreibung" TEXT(255) COLLATE NOCASE,
  "ok" YESNO DEFAULT 0,
  "betreff" TEXT(128) COLLATE NOCASE,
  "prio" BYTE,
  "project_id" LONG,
  "erinnerung" LONG,
  "tags" TEXT(255) COLLATE NOCASE
);
CREATE TABLE "aufgaben_tag_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(128) COLLATE NOCASE
);
CREATE TABLE "aufgaben_tag_mapping" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "aufgaben_id" LONG,
  "tag_id" LONG
);
CREATE TABLE "labels" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "anzeigename" TEXT(50) COLLATE NOCASE,
  "menuetext" TEXT(25) COLLATE NOCASE,
  "farbe" LONG,
  "kurz" TEXT(10) COLLATE NOCASE,
  "position" LONG,
  "deletable" YESNO DEFAULT 0
);
CREATE TABLE "notiz" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "betreff" TEXT(128) COLLATE NOCASE,
  "beschreibung" MEMO COLLATE NOCASE,
  "von" LONG,
  "an" LONG,
  "datum" DATETIME,
  "farbe" LONG
);
CREATE TABLE "planservice_detail" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "typ" LONG,
  "kommentar" TEXT(80) COLLATE NOCASE,
  "dauer" LONG,
  "werdarf" LONG,
  "appointment_label_id" LONG,
  "planservice_id" LONG
);
CREATE TABLE "planservice_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(80) COLLATE NOCASE,
  "used" YESNO DEFAULT 0,
  "beschreibung" TEXT(80) COLLATE NOCASE,
  "zielgruppe" LONG
);
CREATE TABLE "prio_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(255) COLLATE NOCASE
);
CREATE TABLE "resource" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "resource_id" LONG,
  "resource_name" TEXT(50) COLLATE NOCASE,
  "color" LONG,
  "resource_order" LONG,
  "UID" TEXT(14) COLLATE NOCASE,
  "valid" YESNO DEFAULT 0,
  "agency" LONG,
  "valid_from" DATETIME,
  "valid_until" DATETIME
);
CREATE TABLE "task_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(50) COLLATE NOCASE
);
CREATE TABLE "termin" (
  "kunden_id" LONG,
  "resource_id" LONG,
  "typ" LONG,
  "start_datum" DATETIME,
  "ende_datum" DATETIME,
  "ganzer_tag" YESNO DEFAULT 0,
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "betreff" TEXT(150) COLLATE NOCASE,
  "beschreibung" MEMO COLLATE NOCASE,
  "status" LONG,
  "label" LONG,
  "kundenname" TEXT(50) COLLATE NOCASE,
  "birthday" DATETIME,
  "vip" YESNO DEFAULT 0,
  "blocked" YESNO DEFAULT 0,
  "dl_status" LONG,
  "UID" TEXT(40) COLLATE NOCASE,
  "agency" LONG
);
CREATE TABLE "version" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "main" LONG,
  "major" LONG,
  "minor" LONG,
  "patch" LONG
);

INSERT INTO "version" (main, major, minor, patch) VALUES (1, 0, 0, 7);

-- Lookup rows: appointment types and label colours
INSERT INTO "labels" ("id", "anzeigename", "menuetext", "farbe", "kurz", "position", "deletable") VALUES (1, 'Termin', '&Termin', -1, 'T', 1, 0);
INSERT INTO "labels" ("id", "anzeigename", "menuetext", "farbe", "kurz", "position", "deletable") VALUES (2, 'Pause', '&Pause', -2894893, 'P', 2, 0);
INSERT INTO "labels" ("id", "anzeigename", "menuetext", "farbe", "kurz", "position", "deletable") VALUES (3, 'Urlaub', '&Urlaub', -7278960, 'U', 3, 0);
INSERT INTO "labels" ("id", "anzeigename", "menuetext", "farbe", "kurz", "position", "deletable") VALUES (4, 'Krank', '&Krank', -16181, 'K', 4, 0);
INSERT INTO "labels" ("id", "anzeigename", "menuetext", "farbe", "kurz", "position", "deletable") VALUES (5, 'Schule', '&Schule', -5383962, 'S', 5, 0);
INSERT INTO "labels" ("id", "anzeigename", "menuetext", "farbe", "kurz", "position", "deletable") VALUES (6, 'Wichtig', '&Wichtig', -47872, 'W', 6, 1);
INSERT INTO "prio_lu" ("id", "bezeichnung") VALUES (1, 'niedrig');
INSERT INTO "prio_lu" ("id", "bezeichnung") VALUES (2, 'normal');
INSERT INTO "prio_lu" ("id", "bezeichnung") VALUES (3, 'hoch');
INSERT INTO "task_lu" ("id", "bezeichnung") VALUES (1, 'Anruf');
INSERT INTO "task_lu" ("id", "bezeichnung") VALUES (2, 'Bestellung');
INSERT INTO "task_lu" ("id", "bezeichnung") VALUES (3, 'Sonstiges');
