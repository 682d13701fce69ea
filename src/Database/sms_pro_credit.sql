-- Schema of sms_pro_credit (SQLite, created by the OleDb stand-in on first open). Column types are
-- the Access type names; the stand-in reads them back as the .NET types Access gives.

CREATE TABLE "ausgabe" (
  "belegnummer" TEXT(20) COLLATE NOCASE,
  "datum" DATETIME,
  "beschreibung" TEXT(50) COLLATE NOCASE,
  "summe" CURRENCY,
  "mwst1" CURRENCY,
  "mwst2" CURRENCY,
  "kassen_id" LONG,
  "belegdatum" DATETIME,
  "storno" YESNO DEFAULT 0,
  "id" INTEGER PRIMARY KEY AUTOINCREMENT
);
CREATE TABLE "ausgabe_position" (
  "ausgabe_id" LONG,
  "beschreibung" TEXT(100) COLLATE NOCASE,
  "ust" SHORT,
  "brutto" CURRENCY,
  "konto" TEXT(50) COLLATE NOCASE,
  "id" INTEGER PRIMARY KEY AUTOINCREMENT
);
CREATE TABLE "belegnummernkreis" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "startbelegnummer" LONG,
  "wirtschaftsjahr" LONG,
  "kassen_id" LONG
);
CREATE TABLE "CostElementDefinitions" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "bezeichnung" TEXT(50) COLLATE NOCASE,
  "translation_id" LONG,
  "translation_table" TEXT(20) COLLATE NOCASE
);
CREATE TABLE "ea_transit_konto" (
  "kassen_id" LONG,
  "konto" TEXT(6) COLLATE NOCASE,
  "summeEin" CURRENCY,
  "summeAus" CURRENCY,
  "bestand" CURRENCY,
  "beschreibung" TEXT(80) COLLATE NOCASE,
  "datum" DATETIME,
  "uhrzeit" DATETIME,
  "id" INTEGER PRIMARY KEY AUTOINCREMENT
);
CREATE TABLE "kasse" (
  "bezeichnung" TEXT(255) COLLATE NOCASE,
  "beschreibung" TEXT(255) COLLATE NOCASE,
  "standardkasse" YESNO DEFAULT 0,
  "konto" TEXT(255) COLLATE NOCASE,
  "company_id" TEXT(40) COLLATE NOCASE,
  "kontenrahmen" TEXT(10) COLLATE NOCASE,
  "geldtransitkonto" TEXT(6) COLLATE NOCASE,
  "AES256Key" TEXT(255) COLLATE NOCASE,
  "id" INTEGER PRIMARY KEY AUTOINCREMENT
);
CREATE TABLE "kassenabschluss" (
  "kassen_id" LONG,
  "datum" DATETIME,
  "startbestand" CURRENCY,
  "ok" YESNO DEFAULT 0,
  "gezaehlt" CURRENCY,
  "fehlbestand" CURRENCY,
  "mitarbeiter_id" LONG,
  "geprueft_id" LONG,
  "bar" CURRENCY,
  "ec" CURRENCY,
  "cashCard" CURRENCY,
  "creditCard" CURRENCY,
  "gutschein" CURRENCY,
  "kredit" CURRENCY,
  "endbestand" CURRENCY,
  "ausgabe_bar" CURRENCY,
  "bank" CURRENCY,
  "konto" CURRENCY,
  "id" INTEGER PRIMARY KEY AUTOINCREMENT
);
CREATE TABLE "kassenbestand" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "kasse" CURRENCY,
  "transit" CURRENCY,
  "datum" DATETIME,
  "latestBonSignature" TEXT(255) COLLATE NOCASE,
  "runningTurnover" CURRENCY,
  "kassen_id" LONG
);
CREATE TABLE "kassenbon" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "kassen_id" LONG,
  "belegnummer" TEXT(20) COLLATE NOCASE,
  "datum" DATETIME,
  "kunden_id" LONG,
  "mitarbeiter_id" LONG,
  "zahlungsart" BYTE,
  "geschlecht" BYTE,
  "kundenname" TEXT(50) COLLATE NOCASE,
  "strasse" TEXT(50) COLLATE NOCASE,
  "adresse" TEXT(50) COLLATE NOCASE,
  "rabatt" CURRENCY,
  "summe" CURRENCY,
  "bar" CURRENCY,
  "ec" CURRENCY,
  "gutschein" CURRENCY,
  "kredit" CURRENCY,
  "bezahlt" YESNO DEFAULT 0,
  "storno" YESNO DEFAULT 0,
  "kundentyp" BYTE,
  "gegeben" CURRENCY,
  "service_vol" CURRENCY,
  "takehome_vol" CURRENCY,
  "service_cnt" SHORT,
  "takehome_cnt" SHORT,
  "bonus_credits" LONG,
  "uhrzeit" DATETIME,
  "creditCard" CURRENCY,
  "cashCard" CURRENCY,
  "konto" CURRENCY,
  "couponSelling" CURRENCY,
  "enthaltene_mwst_abs" CURRENCY,
  "iban" TEXT(34) COLLATE NOCASE
);
CREATE TABLE "monat" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "jahr" LONG,
  "monat" LONG,
  "discount" CURRENCY,
  "coupon" CURRENCY,
  "ausgaben" CURRENCY,
  "anzahl_neukunden" LONG,
  "anzahl_laufkunden" LONG,
  "anzahl_stammkunden" LONG,
  "anzahl_kunden_total" LONG,
  "umsatz_serv_neukd" CURRENCY,
  "umsatz_serv_laufkd" CURRENCY,
  "umsatz_serv_stammkd" CURRENCY,
  "umsatz_serv_total" CURRENCY,
  "umsatz_prod_neukd" CURRENCY,
  "umsatz_prod_laufkd" CURRENCY,
  "umsatz_prod_stammkd" CURRENCY,
  "umsatz_prod_total" CURRENCY,
  "anzahl_prod_neukd" LONG,
  "anzahl_prod_laufkd" LONG,
  "anzahl_prod_stammkd" LONG,
  "anzahl_prod_total" LONG,
  "anzahl_serv_neukd" LONG,
  "anzahl_serv_laufkd" LONG,
  "anzahl_serv_stammkd" LONG,
  "anzahl_serv_total" LONG,
  "UST" CURRENCY,
  "mwst" CURRENCY,
  "kassen_id" LONG,
  "svag" SINGLE,
  "barloehne" CURRENCY,
  "loehne" CURRENCY,
  "ec" CURRENCY,
  "cash" CURRENCY,
  "einlage" CURRENCY,
  "kredit" CURRENCY,
  "konto" CURRENCY,
  "creditCard" CURRENCY,
  "cashCard" CURRENCY,
  "couponSelling" CURRENCY
);
CREATE TABLE "offene_position" (
  "premium_id" LONG,
  "bonus_credits" LONG,
  "id" LONG,
  "id_kassenbon" LONG,
  "position" LONG,
  "bezeichnung" TEXT(255) COLLATE NOCASE,
  "artikelnummer" TEXT(255) COLLATE NOCASE,
  "anzahl" SHORT,
  "preis" CURRENCY,
  "summe" CURRENCY,
  "enthaltene_mwst" DECIMAL(18,4),
  "mitarbeiter_id" LONG,
  "assistent_id" LONG,
  "mitarbeiter" TEXT(255) COLLATE NOCASE,
  "assistent" TEXT(255) COLLATE NOCASE,
  "konto" TEXT(255) COLLATE NOCASE,
  "kategorie" LONG,
  "produktart" BYTE,
  "produktgruppe" TEXT(255) COLLATE NOCASE
);
CREATE TABLE "offener_bon" (
  "mitarbeiter" TEXT(30) COLLATE NOCASE,
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "datum" DATETIME,
  "kunden_id" LONG,
  "mitarbeiter_id" LONG,
  "geschlecht" BYTE,
  "vorname" TEXT(255) COLLATE NOCASE,
  "nachname" TEXT(255) COLLATE NOCASE,
  "strasse" TEXT(255) COLLATE NOCASE,
  "adresse" TEXT(255) COLLATE NOCASE,
  "rabatt" CURRENCY,
  "summe" CURRENCY,
  "geburtstag" YESNO DEFAULT 0,
  "kassen_id" LONG
);
CREATE TABLE "position" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "id_kassenbon" LONG,
  "position" SHORT,
  "bezeichnung" TEXT(80) COLLATE NOCASE,
  "artikelnummer" TEXT(20) COLLATE NOCASE,
  "anzahl" SHORT,
  "preis" CURRENCY,
  "summe" CURRENCY,
  "enthaltene_mwst" SINGLE,
  "mitarbeiter" TEXT(30) COLLATE NOCASE,
  "assistent" TEXT(30) COLLATE NOCASE,
  "konto" TEXT(6) COLLATE NOCASE,
  "kategorie" BYTE,
  "produktart" BYTE,
  "produktgruppe" TEXT(50) COLLATE NOCASE,
  "mitarbeiter_id" LONG,
  "assistent_id" LONG,
  "enthaltene_mwst_abs" CURRENCY
);
CREATE TABLE "produktart_lu" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "produktart" LONG,
  "bezeichnung" TEXT(255) COLLATE NOCASE
);
CREATE TABLE "ReceiptIO" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "incomeId" LONG,
  "expenseId" LONG,
  "receiptNumber" TEXT(20) COLLATE NOCASE,
  "receiptDate" DATETIME,
  "receiptNumberCancelled" TEXT(20) COLLATE NOCASE,
  "incomeOutputFlag" TEXT(1) COLLATE NOCASE,
  "total" DOUBLE,
  "runningTurnover" DOUBLE,
  "sumCash" DOUBLE,
  "sumNonCash" DOUBLE,
  "transactionNumber" DECIMAL(18,0),
  "signatureCount" DECIMAL(18,0),
  "signatureValue" TEXT(255) COLLATE NOCASE,
  "transactionLogTime" DATETIME,
  "cashKind" LONG
);
CREATE TABLE "SerialNumbers" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "cashId" LONG,
  "publicKey" TEXT(255) COLLATE NOCASE,
  "serial" TEXT(255) COLLATE NOCASE,
  "validFrom" DATETIME,
  "validUntil" DATETIME
);
CREATE TABLE "skr" (
  "ID" INTEGER PRIMARY KEY AUTOINCREMENT,
  "konto" TEXT(255) COLLATE NOCASE,
  "kontoname" TEXT(255) COLLATE NOCASE,
  "beschreibung" TEXT(255) COLLATE NOCASE,
  "kontentyp" DOUBLE,
  "kontengruppe" DOUBLE,
  "vat" DOUBLE,
  "einnahme" YESNO DEFAULT 0,
  "kontenrahmen" TEXT(255) COLLATE NOCASE,
  "auswahl" YESNO DEFAULT 0,
  "funktion" LONG
);
CREATE TABLE "storno" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "nummerStornierterBeleg" TEXT(10) COLLATE NOCASE,
  "belegnummer" TEXT(255) COLLATE NOCASE,
  "belegdatum" DATETIME,
  "stornierungsdatum" DATETIME,
  "mitarbeiter_id" LONG,
  "betrag" CURRENCY,
  "mwst_satz1" CURRENCY,
  "mwst_satz2" CURRENCY,
  "bemerkung" TEXT(255) COLLATE NOCASE,
  "kassen_id" LONG
);
CREATE TABLE "vat_expense" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "expense_id" LONG,
  "vat_set" SINGLE,
  "vat_value" CURRENCY
);
CREATE TABLE "vat_income" (
  "income_id" LONG,
  "vat_set" SINGLE,
  "vat_value" CURRENCY,
  "id" INTEGER PRIMARY KEY AUTOINCREMENT
);
CREATE TABLE "zahlungsart" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "zahlungsart" TEXT(255) COLLATE NOCASE
);
CREATE TABLE "version" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "main" LONG,
  "major" LONG,
  "minor" LONG,
  "patch" LONG
);

INSERT INTO "version" (main, major, minor, patch) VALUES (2, 0, 0, 1);

-- Payment kinds, product kinds and the accounts the cash jobs book to (the installation assistant adds the salon's register)
INSERT INTO zahlungsart (id, zahlungsart) VALUES (1, 'Bar');
INSERT INTO zahlungsart (id, zahlungsart) VALUES (2, 'EC-Karte');
INSERT INTO zahlungsart (id, zahlungsart) VALUES (3, 'Gutschein');
INSERT INTO zahlungsart (id, zahlungsart) VALUES (4, 'Kreditkarte');
INSERT INTO zahlungsart (id, zahlungsart) VALUES (5, 'Geldkarte');
INSERT INTO zahlungsart (id, zahlungsart) VALUES (6, 'Bar und EC');
INSERT INTO zahlungsart (id, zahlungsart) VALUES (7, 'Überweisung');
INSERT INTO zahlungsart (id, zahlungsart) VALUES (8, 'Lastschrift');
INSERT INTO produktart_lu (produktart, bezeichnung) VALUES (0, 'Dienstleistung');
INSERT INTO produktart_lu (produktart, bezeichnung) VALUES (1, 'Verkauf');
INSERT INTO produktart_lu (produktart, bezeichnung) VALUES (2, 'Rabatt');
INSERT INTO produktart_lu (produktart, bezeichnung) VALUES (3, 'Gutschein');
INSERT INTO produktart_lu (produktart, bezeichnung) VALUES (4, 'Kredit');
INSERT INTO produktart_lu (produktart, bezeichnung) VALUES (5, 'Gutscheinverkauf');
INSERT INTO produktart_lu (produktart, bezeichnung) VALUES (6, 'Sondereinnahmen');
INSERT INTO produktart_lu (produktart, bezeichnung) VALUES (7, 'Einlagen');
INSERT INTO produktart_lu (produktart, bezeichnung) VALUES (8, 'Miete');
INSERT INTO CostElementDefinitions (bezeichnung) VALUES ('Wareneinkauf');
INSERT INTO CostElementDefinitions (bezeichnung) VALUES ('Bürobedarf');
INSERT INTO CostElementDefinitions (bezeichnung) VALUES ('Porto');
INSERT INTO CostElementDefinitions (bezeichnung) VALUES ('Reinigung');
INSERT INTO CostElementDefinitions (bezeichnung) VALUES ('Sonstiges');

CREATE VIEW "closeCashAccount" AS SELECT kassenabschluss.datum, kassenabschluss.kassen_id, kassenabschluss.id, kassenabschluss.ausgabe_bar, kassenabschluss.bar, kassenabschluss.ec, kassenabschluss.gutschein, kassenabschluss.kredit, kassenabschluss.gezaehlt, kassenabschluss.fehlbestand, kassenabschluss.mitarbeiter_id, kassenabschluss.geprueft_id, kassenabschluss.startbestand, kassenabschluss.endbestand, kassenabschluss.ok, kasse.bezeichnung AS kassenname, kassenabschluss.bank, kassenabschluss.creditCard, kassenabschluss.cashCard FROM kassenabschluss INNER JOIN kasse ON kassenabschluss.kassen_id = kasse.id;
CREATE VIEW "dailyPositions" AS SELECT kassenbon.kassen_id, kassenbon.datum, [position].bezeichnung, [position].artikelnummer, [position].anzahl, [position].mitarbeiter, [position].summe, [position].produktart, produktart_lu.bezeichnung AS bereich, [position].produktgruppe, kassenbon.kundentyp, kassenbon.belegnummer, kassenbon.storno, kassenbon.geschlecht FROM ([position] INNER JOIN kassenbon ON [position].id_kassenbon = kassenbon.id) INNER JOIN produktart_lu ON [position].produktart = produktart_lu.produktart;
CREATE VIEW "positionSums" AS SELECT Sum([position].summe) AS sval, Sum([position].anzahl) AS cval, [position].produktgruppe, kassenbon.datum, [position].produktart, [position].konto FROM kassenbon INNER JOIN [position] ON kassenbon.id = [position].id_kassenbon GROUP BY [position].produktgruppe, kassenbon.datum, [position].produktart, [position].konto HAVING (Sum([position].summe) > 0);

INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('8400', 'Erlöse 19 % USt', 'Erlöse 19 % USt', 0, 0, 19, 1, 'SKR03', 0, 1);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('4400', 'Erlöse 19 % USt', 'Erlöse 19 % USt', 0, 0, 19, 1, 'SKR04', 0, 1);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('8300', 'Erlöse 7 % USt', 'Erlöse 7 % USt', 0, 0, 7, 1, 'SKR03', 0, 2);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('4300', 'Erlöse 7 % USt', 'Erlöse 7 % USt', 0, 0, 7, 1, 'SKR04', 0, 2);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('8200', 'Erlöse steuerfrei', 'Erlöse steuerfrei', 0, 0, 0, 1, 'SKR03', 0, 15);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('4200', 'Erlöse steuerfrei', 'Erlöse steuerfrei', 0, 0, 0, 1, 'SKR04', 0, 15);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('1000', 'Kasse', 'Kasse', 0, 0, 0, 0, 'SKR03', 0, 5);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('1600', 'Kasse', 'Kasse', 0, 0, 0, 0, 'SKR04', 0, 5);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('1360', 'Geldtransit', 'Geldtransit', 0, 0, 0, 0, 'SKR03', 0, 6);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('1460', 'Geldtransit', 'Geldtransit', 0, 0, 0, 0, 'SKR04', 0, 6);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('1200', 'Bank', 'Bank', 0, 0, 0, 0, 'SKR03', 0, 13);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('1800', 'Bank', 'Bank', 0, 0, 0, 0, 'SKR04', 0, 13);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('1800', 'Privatentnahmen', 'Privatentnahmen', 0, 0, 0, 0, 'SKR03', 1, 8);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('2100', 'Privatentnahmen', 'Privatentnahmen', 0, 0, 0, 0, 'SKR04', 1, 8);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('1890', 'Privateinlagen', 'Privateinlagen', 0, 0, 0, 1, 'SKR03', 1, 9);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('2180', 'Privateinlagen', 'Privateinlagen', 0, 0, 0, 1, 'SKR04', 1, 9);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('1740', 'Verbindlichkeiten aus Lohn und Gehalt', 'Verbindlichkeiten aus Lohn und Gehalt', 0, 0, 0, 0, 'SKR03', 1, 7);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('3720', 'Verbindlichkeiten aus Lohn und Gehalt', 'Verbindlichkeiten aus Lohn und Gehalt', 0, 0, 0, 0, 'SKR04', 1, 7);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('1590', 'Durchlaufende Posten (Gutscheine)', 'Durchlaufende Posten (Gutscheine)', 0, 0, 0, 1, 'SKR03', 0, 14);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('1370', 'Durchlaufende Posten (Gutscheine)', 'Durchlaufende Posten (Gutscheine)', 0, 0, 0, 1, 'SKR04', 0, 14);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('8700', 'Erlösschmälerungen', 'Erlösschmälerungen', 0, 0, 19, 0, 'SKR03', 0, 16);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('4700', 'Erlösschmälerungen', 'Erlösschmälerungen', 0, 0, 19, 0, 'SKR04', 0, 16);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('2700', 'Sonstige Erträge (Kassendifferenz)', 'Sonstige Erträge (Kassendifferenz)', 0, 0, 0, 1, 'SKR03', 0, 17);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('4830', 'Sonstige Erträge (Kassendifferenz)', 'Sonstige Erträge (Kassendifferenz)', 0, 0, 0, 1, 'SKR04', 0, 17);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('4900', 'Sonstige Aufwendungen (Kassendifferenz)', 'Sonstige Aufwendungen (Kassendifferenz)', 0, 0, 0, 0, 'SKR03', 0, 18);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('6300', 'Sonstige Aufwendungen (Kassendifferenz)', 'Sonstige Aufwendungen (Kassendifferenz)', 0, 0, 0, 0, 'SKR04', 0, 18);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('3200', 'Wareneingang', 'Wareneingang', 0, 0, 19, 0, 'SKR03', 1, 0);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('5200', 'Wareneingang', 'Wareneingang', 0, 0, 19, 0, 'SKR04', 1, 0);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('4930', 'Bürobedarf', 'Bürobedarf', 0, 0, 19, 0, 'SKR03', 1, 0);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('6815', 'Bürobedarf', 'Bürobedarf', 0, 0, 19, 0, 'SKR04', 1, 0);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('4910', 'Porto', 'Porto', 0, 0, 0, 0, 'SKR03', 1, 0);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('6800', 'Porto', 'Porto', 0, 0, 0, 0, 'SKR04', 1, 0);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('4250', 'Reinigung', 'Reinigung', 0, 0, 19, 0, 'SKR03', 1, 0);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('6330', 'Reinigung', 'Reinigung', 0, 0, 19, 0, 'SKR04', 1, 0);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('1571', 'Abziehbare Vorsteuer 7 %', 'Abziehbare Vorsteuer 7 %', 0, 0, 7, 0, 'SKR03', 0, 0);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('1576', 'Abziehbare Vorsteuer 19 %', 'Abziehbare Vorsteuer 19 %', 0, 0, 19, 0, 'SKR03', 0, 0);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('1401', 'Abziehbare Vorsteuer 7 %', 'Abziehbare Vorsteuer 7 %', 0, 0, 7, 0, 'SKR04', 0, 0);
INSERT INTO "skr" ("konto", "kontoname", "beschreibung", "kontentyp", "kontengruppe", "vat", "einnahme", "kontenrahmen", "auswahl", "funktion") VALUES ('1406', 'Abziehbare Vorsteuer 19 %', 'Abziehbare Vorsteuer 19 %', 0, 0, 19, 0, 'SKR04', 0, 0);
