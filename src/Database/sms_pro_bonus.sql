-- Schema of sms_pro_bonus (SQLite, created by the OleDb stand-in on first open). Column types are
-- the Access type names; the stand-in reads them back as the .NET types Access gives.

CREATE TABLE "atOncePremium" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(120) COLLATE NOCASE,
  "typSource" LONG,
  "eanSource" TEXT(20) COLLATE NOCASE,
  "amountSource" LONG,
  "valueFrom" CURRENCY,
  "valueTo" CURRENCY,
  "typAtOnePremium" LONG,
  "eanPremium" TEXT(20) COLLATE NOCASE,
  "discountPremium" SINGLE
);
CREATE TABLE "bonus" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "typ" LONG,
  "ean" TEXT(20) COLLATE NOCASE,
  "credits" LONG,
  "valueInCash" CURRENCY,
  "action_id" LONG,
  "bezeichnung" TEXT(120) COLLATE NOCASE
);
CREATE TABLE "bonusaction" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(80) COLLATE NOCASE,
  "beschreibung" TEXT(255) COLLATE NOCASE,
  "valid_from" DATETIME,
  "valid_to" DATETIME,
  "agency" TEXT(40) COLLATE NOCASE
);
CREATE TABLE "bonussystem" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "active" YESNO DEFAULT 0,
  "agencyUID" TEXT(40) COLLATE NOCASE,
  "einzelbonus" YESNO DEFAULT 0,
  "standardbonus" SINGLE,
  "expiry_onoff" YESNO DEFAULT 0,
  "expirytime" SHORT,
  "once" YESNO DEFAULT 0,
  "credits" LONG
);
CREATE TABLE "premium" (
  "ean" TEXT(20) COLLATE NOCASE,
  "bezeichnung" TEXT(120) COLLATE NOCASE,
  "typ" LONG,
  "credits" LONG,
  "valueInCash" CURRENCY,
  "action_id" LONG,
  "addPrice" CURRENCY,
  "id" INTEGER PRIMARY KEY AUTOINCREMENT
);
CREATE TABLE "premiumaction" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(80) COLLATE NOCASE,
  "beschreibung" TEXT(255) COLLATE NOCASE,
  "valid_from" DATETIME,
  "valid_to" DATETIME,
  "agency" TEXT(40) COLLATE NOCASE
);
CREATE TABLE "premiumsystem" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "active" YESNO DEFAULT 0,
  "agencyUID" TEXT(40) COLLATE NOCASE,
  "min_credits" LONG,
  "standardpremiumActivated" YESNO DEFAULT 0,
  "bonusPointsPerEuro" LONG,
  "standardpremium" LONG
);
CREATE TABLE "version" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "main" LONG,
  "major" LONG,
  "minor" LONG,
  "patch" LONG
);

INSERT INTO "version" (main, major, minor, patch) VALUES (1, 0, 0, 1);
