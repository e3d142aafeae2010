-- Schema of the archive file ProductLibrary.mdb (SQLite), as the typed tables in this folder have it.
CREATE TABLE Entity (
  Id INTEGER PRIMARY KEY AUTOINCREMENT,
  Code TEXT NOT NULL DEFAULT '',
  Description TEXT NOT NULL DEFAULT '',
  Price DOUBLE NOT NULL DEFAULT 0,
  PriceByQuantity DOUBLE NOT NULL DEFAULT 0,
  QuantityForPriceByQuantity REAL NOT NULL DEFAULT 0,
  Quantity REAL NOT NULL DEFAULT 0,
  StockMinimal SMALLINT NOT NULL DEFAULT 0,
  StockMaximal SMALLINT NOT NULL DEFAULT 0,
  IsAssembled BOOLEAN NOT NULL DEFAULT 0,
  Unit TEXT NOT NULL DEFAULT '',
  Iva SMALLINT NOT NULL DEFAULT 0,
  IsTrashed BOOLEAN NOT NULL DEFAULT 0,
  ProductNote TEXT NOT NULL DEFAULT '',
  FilePhotoBody BLOB,
  FilePhotoExtension TEXT NOT NULL DEFAULT '',
  FileSheetBody BLOB,
  FileSheetExtension TEXT NOT NULL DEFAULT ''
);
CREATE TABLE Entity_History (
  Id INTEGER NOT NULL,
  Code TEXT NOT NULL DEFAULT '',
  Description TEXT NOT NULL DEFAULT '',
  Price DOUBLE NOT NULL DEFAULT 0,
  PriceByQuantity DOUBLE NOT NULL DEFAULT 0,
  QuantityForPriceByQuantity REAL NOT NULL DEFAULT 0,
  Quantity REAL NOT NULL DEFAULT 0,
  StockMinimal SMALLINT NOT NULL DEFAULT 0,
  StockMaximal SMALLINT NOT NULL DEFAULT 0,
  IsAssembled BOOLEAN NOT NULL DEFAULT 0,
  Unit TEXT NOT NULL DEFAULT '',
  Iva SMALLINT NOT NULL DEFAULT 0,
  IsTrashed BOOLEAN NOT NULL DEFAULT 0,
  ProductNote TEXT NOT NULL DEFAULT '',
  FilePhotoBody BLOB,
  FilePhotoExtension TEXT NOT NULL DEFAULT '',
  FileSheetBody BLOB,
  FileSheetExtension TEXT NOT NULL DEFAULT '',
  HistoryUser TEXT NOT NULL DEFAULT '',
  HistoryIdAction SMALLINT NOT NULL DEFAULT 0,
  HistoryDate DATETIME NOT NULL
);
CREATE TABLE Entity_Details (
  Id INTEGER NOT NULL,
  IdDetail INTEGER NOT NULL,
  Quantity DOUBLE NOT NULL DEFAULT 0
);
CREATE TABLE Entity_Supplier (
  Id INTEGER NOT NULL,
  IdSupplier INTEGER NOT NULL,
  Price DOUBLE NOT NULL DEFAULT 0
);
CREATE TABLE EntityForClient (
  Id INTEGER NOT NULL,
  IdClient INTEGER NOT NULL,
  PeopleName TEXT NOT NULL DEFAULT '',
  Price DOUBLE NOT NULL DEFAULT 0
);
CREATE TABLE Category (
  Id INTEGER PRIMARY KEY AUTOINCREMENT,
  Description TEXT NOT NULL DEFAULT '',
  Discount REAL NOT NULL DEFAULT 1
);
CREATE TABLE CategoryForClient (
  IdClient INTEGER NOT NULL,
  IdCategory INTEGER NOT NULL
);
CREATE TABLE CategoryForEntity (
  IdEntity INTEGER NOT NULL,
  IdCategory INTEGER NOT NULL
);
CREATE TABLE Feature (
  Id INTEGER NOT NULL,
  IdFeature INTEGER NOT NULL,
  FeatureValue TEXT NOT NULL DEFAULT ''
);
CREATE TABLE Settings (
  SettingsName TEXT PRIMARY KEY,
  SettingsValue TEXT NOT NULL DEFAULT ''
);
INSERT INTO Settings (SettingsName, SettingsValue) VALUES ('VersionMajor', '1');
INSERT INTO Settings (SettingsName, SettingsValue) VALUES ('VersionMinor', '0');
INSERT INTO Settings (SettingsName, SettingsValue) VALUES ('VersionBuild', '0');
INSERT INTO Settings (SettingsName, SettingsValue) VALUES ('VersionRevision', '4');
