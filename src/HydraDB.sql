-- HydraDB: the program's RSS, flag, template and download tables, for SQLite (the OleDb stand-in in
-- stubs/OleDb/ runs this script when |DataDirectory|\HydraDB.mdb is missing).
-- Dates the code writes as free text are TEXT; text compares case-blind as in Access.
CREATE TABLE FeedTypes (
  FeedTypeID INTEGER PRIMARY KEY AUTOINCREMENT,
  Description TEXT COLLATE NOCASE);

-- RssID must stay the first column: SELECT * ... ExecuteScalar reads it as the feed's id.
CREATE TABLE RSSFeeds (
  RssID INTEGER PRIMARY KEY AUTOINCREMENT,
  Link TEXT COLLATE NOCASE, Address TEXT COLLATE NOCASE, Description TEXT COLLATE NOCASE,
  Live BOOLEAN NOT NULL DEFAULT 0, UserID INT, Username TEXT COLLATE NOCASE, Password TEXT COLLATE NOCASE,
  Type INT, LocalFileName TEXT COLLATE NOCASE, Categories TEXT COLLATE NOCASE, Cloud TEXT COLLATE NOCASE,
  Copyright TEXT COLLATE NOCASE, Docs TEXT COLLATE NOCASE, ImageURL TEXT COLLATE NOCASE,
  Language TEXT COLLATE NOCASE, LastBuildDate TEXT COLLATE NOCASE, PubDate TEXT COLLATE NOCASE,
  SkipDays TEXT COLLATE NOCASE, Rating TEXT COLLATE NOCASE, SkipHours TEXT COLLATE NOCASE,
  TextInput TEXT COLLATE NOCASE, TimeToLive INT DEFAULT 60, Title TEXT COLLATE NOCASE,
  WebMaster TEXT COLLATE NOCASE, DownloadEnclosures BOOLEAN NOT NULL DEFAULT 0,
  ScheduleEnclosures TEXT COLLATE NOCASE, KeepItems INT DEFAULT 20);

CREATE TABLE RSSItems (
  ItemID INTEGER PRIMARY KEY AUTOINCREMENT,
  Author TEXT COLLATE NOCASE, Category TEXT COLLATE NOCASE, Comment TEXT COLLATE NOCASE,
  Description TEXT COLLATE NOCASE, GUID TEXT COLLATE NOCASE, url TEXT COLLATE NOCASE,
  PubDate TEXT COLLATE NOCASE, Source TEXT COLLATE NOCASE, Title TEXT COLLATE NOCASE,
  DateAdded TEXT COLLATE NOCASE, checked BOOLEAN NOT NULL DEFAULT 0, read TEXT COLLATE NOCASE DEFAULT 'F',
  RSSFeedID INT);
CREATE INDEX ix_RSSItems_feed ON RSSItems(RSSFeedID);
CREATE INDEX ix_RSSItems_url ON RSSItems(url);
CREATE INDEX ix_RSSItems_title ON RSSItems(Title);

CREATE TABLE FeedFlags (
  FeedItemFlagID INTEGER PRIMARY KEY AUTOINCREMENT,
  FlagName TEXT COLLATE NOCASE);

CREATE TABLE RSSFlags (
  RSSFlagID INTEGER PRIMARY KEY AUTOINCREMENT,
  ItemID INT, FlagID INT);

-- Flagged items with every RSSItems column (an Access saved query in the original).
CREATE VIEW RSSVirtual AS
  SELECT i.*, f.FlagName AS FlagName, r.FlagID AS FlagID
  FROM RSSFlags r JOIN RSSItems i ON i.ItemID = r.ItemID JOIN FeedFlags f ON f.FeedItemFlagID = r.FlagID;

-- TemplatePath is relative to <program>\RSS\Reader Templates\.
CREATE TABLE RSSTemplates (
  TemplateID INTEGER PRIMARY KEY AUTOINCREMENT,
  TemplateName TEXT COLLATE NOCASE, TemplatePath TEXT COLLATE NOCASE);

-- Downloads and Downloaded are inserted without a column list: exactly these columns, in this order.
CREATE TABLE Downloads (
  Url TEXT COLLATE NOCASE, Filename TEXT COLLATE NOCASE NOT NULL PRIMARY KEY, Size INT,
  Status TEXT COLLATE NOCASE, DateX DATETIME, Proxy TEXT COLLATE NOCASE, ProxyPort SMALLINT,
  UseProxy BOOLEAN NOT NULL DEFAULT 0, Description TEXT COLLATE NOCASE, Tag TEXT COLLATE NOCASE,
  Type TEXT COLLATE NOCASE, IsVideo BOOLEAN NOT NULL DEFAULT 0);

CREATE TABLE Downloaded (
  Url TEXT COLLATE NOCASE, Filename TEXT COLLATE NOCASE, Size INT, DateX DATETIME,
  Description TEXT COLLATE NOCASE, Tag TEXT COLLATE NOCASE);

CREATE TABLE Sites (
  SiteID INTEGER PRIMARY KEY AUTOINCREMENT,
  startUrl TEXT COLLATE NOCASE, SearchString TEXT COLLATE NOCASE);

-- Feeds are added with FeedType 1 unless a category is given; the RSS reader needs one template.
INSERT INTO FeedTypes (FeedTypeID, Description) VALUES (1, 'Business');
INSERT INTO RSSTemplates (TemplateName, TemplatePath) VALUES ('Classic', 'Classic\classic.htm');
