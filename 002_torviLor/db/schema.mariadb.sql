-- torviLor / telrerix schema for MariaDB/MySQL (database roommgr on port 3306). Table names are case-sensitive on Linux.
DROP TABLE IF EXISTS scf_main, renveto_config, renveto_building, renveto_floor, room, renveto_card, renveto_logCard, chkin_log;
CREATE TABLE scf_main (ID INT NOT NULL PRIMARY KEY, DataVersion INT NOT NULL);
CREATE TABLE renveto_config (ID INT NOT NULL AUTO_INCREMENT PRIMARY KEY, SiteName VARCHAR(64) NOT NULL DEFAULT '',
  Password VARCHAR(255) NOT NULL DEFAULT '', SystemOption INT NOT NULL DEFAULT 0,
  RoomOption INT NOT NULL DEFAULT 0, StartWritePage INT NOT NULL DEFAULT 1,
  FunctionPart1 INT NOT NULL DEFAULT 0, ExpireMonth INT NOT NULL DEFAULT 0);
CREATE TABLE renveto_building (ID INT NOT NULL AUTO_INCREMENT PRIMARY KEY, BuildingNO INT NOT NULL, BuildingName VARCHAR(64));
CREATE TABLE renveto_floor (ID INT NOT NULL AUTO_INCREMENT PRIMARY KEY, BuildingID INT NOT NULL, FloorNO INT NOT NULL, BackgroundPic LONGBLOB);
CREATE TABLE room (ID INT NOT NULL AUTO_INCREMENT PRIMARY KEY, RoomNO VARCHAR(32) NOT NULL, RoomName VARCHAR(64),
  RoomStatus VARCHAR(16) NOT NULL DEFAULT 'idle', RoomGroup INT, CheckInTime DATETIME, CheckOutTime DATETIME,
  FloorID INT NOT NULL, RoomCardIndex INT NOT NULL, CardCount INT);
CREATE TABLE renveto_card (ID INT NOT NULL AUTO_INCREMENT PRIMARY KEY, CardIndex INT NOT NULL, CardType VARCHAR(32) NOT NULL,
  CreateDateTime DATETIME NOT NULL, CardCount INT, CardStatus TINYINT(1) NOT NULL, RoomID INT);
CREATE TABLE renveto_logCard (ID INT NOT NULL AUTO_INCREMENT PRIMARY KEY, CardID INT NOT NULL, DateTimeOperate DATETIME NOT NULL,
  UsernameOperate VARCHAR(64), Operate VARCHAR(16), HolderCard VARCHAR(64), StartDateTime DATETIME, StopDateTime DATETIME,
  RejectID INT, CardHexData TEXT, Data1 TEXT, Data2 TEXT, Data3 TEXT, Data4 TEXT, Data5 TEXT,
  Data6 TEXT, Data7 TEXT, Note TEXT);
CREATE TABLE chkin_log (ID INT NOT NULL PRIMARY KEY, CheckInDateTime DATETIME, CheckOutDateTime DATETIME,
  RoomNO VARCHAR(32), FloorNO INT, BuildingNO INT, CustomerName VARCHAR(128), Price DOUBLE, cus_document TEXT,
  RoomGroupNO INT, InvoiceID VARCHAR(32), ReceiptID VARCHAR(32), CheckOutBy VARCHAR(64));
