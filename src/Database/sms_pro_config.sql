-- Schema of sms_pro_config (SQLite, created by the OleDb stand-in on first open). Column types are
-- the Access type names; the stand-in reads them back as the .NET types Access gives.

CREATE TABLE "configType" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "typeCaption" TEXT(255) COLLATE NOCASE
);
CREATE TABLE "configuration" (
  "key" TEXT(255) COLLATE NOCASE,
  "group_name" TEXT(255) COLLATE NOCASE,
  "type_id" LONG,
  "value_int" LONG,
  "value_bool" YESNO DEFAULT 0,
  "value_string" TEXT(255) COLLATE NOCASE,
  "value_double" DOUBLE,
  "id" INTEGER PRIMARY KEY AUTOINCREMENT
);
CREATE TABLE "quickaccess" (
  "position" LONG,
  "caption" TEXT(255) COLLATE NOCASE,
  "barcode" TEXT(255) COLLATE NOCASE,
  "image" TEXT(255) COLLATE NOCASE,
  "group" LONG,
  "color" LONG,
  "textColor" LONG,
  "ID" INTEGER PRIMARY KEY AUTOINCREMENT
);
CREATE TABLE "version" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "main" LONG,
  "major" LONG,
  "minor" LONG,
  "patch" LONG
);

INSERT INTO "version" (main, major, minor, patch) VALUES (1, 0, 0, 2);

-- Value types of the configuration entries
INSERT INTO "configType" ("id", "typeCaption") VALUES (1, 'Int32');
INSERT INTO "configType" ("id", "typeCaption") VALUES (2, 'Double');
INSERT INTO "configType" ("id", "typeCaption") VALUES (3, 'Boolean');
INSERT INTO "configType" ("id", "typeCaption") VALUES (4, 'String');

-- Settings a new install starts with (the installation assistant stores them back as they are)
INSERT INTO "configuration" ("key", "group_name", "type_id", "value_int") VALUES ('DefaultEmployeeDiscountType', '', 1, 0);
