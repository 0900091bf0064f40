-- AccessLogDB: the database of AccessLog 62.0.
-- Run on an empty catalog named AccessLogDB (SQL Server Management Studio, sqlcmd, or the SQL
-- Server stand-in: SqlServer.exe --run <dataFolder> AccessLogDB AccessLogDB.sql).

-- Databases named by the loaded access logs, one row per host and database (Database List).
CREATE TABLE Databases (
    DBNbr       int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    DBHost      varchar(18) NOT NULL,
    DBName      varchar(36) NOT NULL
)
GO

-- Programs named by the loaded access logs, one row per host and program (Program List).
CREATE TABLE Programs (
    ProgNbr     int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    ProgHost    varchar(18) NOT NULL,
    ProgName    varchar(50) NOT NULL
)
GO

-- One row per loaded access log (its header line); LogNbr is the log's own number.
CREATE TABLE Logs (
    LogNbr      int NOT NULL PRIMARY KEY,
    LogHost     varchar(18) NOT NULL,
    LogDBNbr    int NOT NULL,
    LogProgNbr  int NOT NULL,
    LogBegin    datetime NOT NULL,
    LogEnd      datetime NOT NULL,
    LogMix      int NOT NULL,
    LogStkNbr   int NOT NULL,
    LogName     varchar(100) NOT NULL
)
GO

-- One row per access-log entry. EntSubType: 1 structure open, 2 record access, 3 enable log,
-- 4 disable log. EntDMSIIVerb: the DMSII verb code the query reports decode.
CREATE TABLE Entries (
    EntLogNbr       int NOT NULL,
    EntRecNbr       int NOT NULL,
    EntDateTime     datetime NOT NULL,
    EntMixNbr       int NOT NULL,
    EntStkNbr       int NOT NULL,
    EntSubType      smallint NOT NULL,
    EntDMSIIVerb    smallint NOT NULL,
    EntResult       int NOT NULL,
    EntStrNbr       int NOT NULL,
    EntSection      int NOT NULL,
    EntStrName      varchar(50) NOT NULL,
    EntRecAddr      bigint NOT NULL,
    EntRSN          bigint NOT NULL,
    EntAFN          int NOT NULL,
    EntABSN         bigint NOT NULL,
    EntUsercode     varchar(17) NOT NULL,
    EntAccesscode   varchar(17) NOT NULL,
    PRIMARY KEY (EntLogNbr, EntRecNbr)
)
GO
