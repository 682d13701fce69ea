-- Schema of sms_pro_coupon (SQLite, created by the OleDb stand-in on first open). Column types are
-- the Access type names; the stand-in reads them back as the .NET types Access gives.

CREATE TABLE "coupon" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "couponNumber" TEXT(255) COLLATE NOCASE,
  "sellingDate" DATETIME,
  "validDate" DATETIME,
  "billingDate" DATETIME,
  "sellingValue" CURRENCY,
  "billingValue" CURRENCY,
  "remainingValue" CURRENCY,
  "couponType" LONG,
  "takehomeEAN" TEXT(255) COLLATE NOCASE,
  "serviceEAN" TEXT(255) COLLATE NOCASE,
  "validForCustomer" TEXT(255) COLLATE NOCASE,
  "validForCustomerName" TEXT(255) COLLATE NOCASE,
  "billingCustomer" TEXT(255) COLLATE NOCASE,
  "billingCustomerName" TEXT(255) COLLATE NOCASE,
  "remark" TEXT(255) COLLATE NOCASE,
  "encashed" YESNO DEFAULT 0,
  "containsVat" YESNO DEFAULT 0
);
CREATE TABLE "coupon_names_lu" (
  "bezeichnung" TEXT(255) COLLATE NOCASE,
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

-- Lookup rows
INSERT INTO "coupon_names_lu" ("id", "bezeichnung") VALUES (1, 'Geschenkgutschein');
