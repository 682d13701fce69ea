-- Schema of sms_pro_rss (SQLite, created by the OleDb stand-in on first open). Column types are
-- the Access type names; the stand-in reads them back as the .NET types Access gives.

CREATE TABLE "WebNewsItem" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "WebNewsSourceID" LONG,
  "Link" TEXT(255) COLLATE NOCASE,
  "Title" TEXT(255) COLLATE NOCASE,
  "ArticleDescription" TEXT(255) COLLATE NOCASE,
  "Updated" DATETIME,
  "MessageRead" YESNO DEFAULT 0
);
CREATE TABLE "WebNewsSource" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "Source" LONG,
  "RSSURL" TEXT(255) COLLATE NOCASE,
  "RSSSelect" TEXT(255) COLLATE NOCASE,
  "RSSTitle" TEXT(255) COLLATE NOCASE,
  "RSSLink" TEXT(255) COLLATE NOCASE,
  "RSSDescription" TEXT(255) COLLATE NOCASE,
  "RSSChangeDate" TEXT(255) COLLATE NOCASE,
  "FeedName" TEXT(255) COLLATE NOCASE,
  "LastUpdate" DATETIME
);
CREATE TABLE "version" (
  "id" INTEGER PRIMARY KEY AUTOINCREMENT,
  "main" LONG,
  "major" LONG,
  "minor" LONG,
  "patch" LONG
);

INSERT INTO "version" (main, major, minor, patch) VALUES (1, 0, 0, 0);
