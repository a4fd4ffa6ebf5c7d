-- The report storage file (my_reports.rdb), a SQLite database standing in for the Jet file.
-- Columns in DataSet1's order (CopyRecord copies by position); text compares without case as in
-- Jet; Yes/No is bit and, as in Jet, never Null (a Null written is False); AutoNumber is INTEGER
-- PRIMARY KEY AUTOINCREMENT.

CREATE TABLE tbl_RptCategory (
    CategoryID INTEGER PRIMARY KEY AUTOINCREMENT,
    CategoryName VARCHAR(50) COLLATE NOCASE);

CREATE TABLE tbl_RptBatchGroup (
    BatchGroupID INTEGER PRIMARY KEY AUTOINCREMENT,
    BatchGroupName VARCHAR(255) COLLATE NOCASE);

CREATE TABLE tbl_RptDataSource (
    DataSourceID INTEGER PRIMARY KEY AUTOINCREMENT,
    DataSourceName VARCHAR(50) COLLATE NOCASE,
    DataSourceType VARCHAR(50) COLLATE NOCASE,
    DSN VARCHAR(50) COLLATE NOCASE,
    DataSourceFile VARCHAR(255) COLLATE NOCASE,
    TableQueryView VARCHAR(50) COLLATE NOCASE,
    ConnectionString TEXT COLLATE NOCASE,
    Username VARCHAR(50) COLLATE NOCASE,
    Password VARCHAR(50) COLLATE NOCASE,
    QBType VARCHAR(50) COLLATE NOCASE,
    QBConnection TEXT COLLATE NOCASE,
    QBSQL TEXT COLLATE NOCASE,
    QBLayout TEXT COLLATE NOCASE);

CREATE TABLE tbl_RptDesign (
    RptDesignID INTEGER PRIMARY KEY AUTOINCREMENT,
    RptDesignName VARCHAR(255) COLLATE NOCASE,
    RptStream TEXT COLLATE NOCASE,
    UserID VARCHAR(20) COLLATE NOCASE,
    RptDesignPrivate bit NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    DataSourceType VARCHAR(50) COLLATE NOCASE,
    DataSourceID INT);

CREATE TABLE tbl_RptParam (
    ParamID INTEGER PRIMARY KEY AUTOINCREMENT,
    ParamName VARCHAR(50) COLLATE NOCASE,
    DataSourceID INT,
    DataSourceField VARCHAR(50) COLLATE NOCASE,
    FieldType VARCHAR(50) COLLATE NOCASE,
    List TEXT COLLATE NOCASE);

CREATE TABLE tbl_RptDef (
    RptDefID INTEGER PRIMARY KEY AUTOINCREMENT,
    RptDefName VARCHAR(100) COLLATE NOCASE,
    RptDefDescription TEXT COLLATE NOCASE,
    UserID VARCHAR(20) COLLATE NOCASE,
    RptDefPrivate bit NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    RptDesignID INT,
    Title1 VARCHAR(100) COLLATE NOCASE,
    Title2 VARCHAR(100) COLLATE NOCASE,
    UseCustomFilter bit NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    Image BLOB);

CREATE TABLE tbl_rptParameters (
    ParaID INTEGER PRIMARY KEY AUTOINCREMENT,
    UserID VARCHAR(50) COLLATE NOCASE,
    ParaName VARCHAR(100) COLLATE NOCASE,
    ParaData VARCHAR(255) COLLATE NOCASE);

CREATE TABLE tbl_RptDefCategory (
    RptDefCategoryID INTEGER PRIMARY KEY AUTOINCREMENT,
    RptDefID INT,
    CategoryID INT);

CREATE TABLE tbl_RptDefBatchGroup (
    RptDefBatchGroupID INTEGER PRIMARY KEY AUTOINCREMENT,
    RptDefID INT,
    BatchGroupID INT);

-- DataSet1's tbl_RptDefParamText, ...Numeric, ...Date and ...Data are the rows of this table with
-- FieldType 'text', 'numeric', 'date' and 'data'.
CREATE TABLE tbl_RptDefParam (
    RptDefParamID INTEGER PRIMARY KEY AUTOINCREMENT,
    RptDefID INT,
    ParamID INT,
    ParamName VARCHAR(50) COLLATE NOCASE,
    FieldType VARCHAR(50) COLLATE NOCASE,
    Operator VARCHAR(10) COLLATE NOCASE,
    DefaultValue VARCHAR(255) COLLATE NOCASE);

CREATE TABLE tbl_DateLookup (
    DateRange VARCHAR(50) COLLATE NOCASE);

CREATE TABLE tbl_rptPreferences (
    PrefID INTEGER PRIMARY KEY AUTOINCREMENT,
    PrefCategory VARCHAR(50) COLLATE NOCASE,
    PrefName VARCHAR(100) COLLATE NOCASE,
    PrefUser VARCHAR(50) COLLATE NOCASE,
    PrefData VARCHAR(255) COLLATE NOCASE,
    PrefList TEXT COLLATE NOCASE,
    Note TEXT COLLATE NOCASE);

CREATE TABLE tbl_RptQueue (
    RptDefID INT,
    Priority SMALLINT,
    Format VARCHAR(50) COLLATE NOCASE,
    DestinationFolder TEXT COLLATE NOCASE,
    EmailTo VARCHAR(255) COLLATE NOCASE,
    EmailCC VARCHAR(255) COLLATE NOCASE,
    EmailSubject VARCHAR(255) COLLATE NOCASE,
    EmailMessage TEXT COLLATE NOCASE,
    DateTimeAdded DATETIME,
    DateTimeProcessed DATETIME,
    UserID VARCHAR(50) COLLATE NOCASE,
    StatusMessage VARCHAR(255) COLLATE NOCASE,
    Type INT,
    StartDate DATETIME,
    EndDate DATETIME,
    AllDay bit NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    Subject VARCHAR(100) COLLATE NOCASE,
    Location VARCHAR(50) COLLATE NOCASE,
    Description TEXT COLLATE NOCASE,
    Status INT,
    Label INT,
    ResourceID INT,
    RecurrenceInfo TEXT COLLATE NOCASE,
    ReminderInfo TEXT COLLATE NOCASE,
    UniqueID INTEGER PRIMARY KEY AUTOINCREMENT,
    Printer VARCHAR(255) COLLATE NOCASE,
    NumCopies SMALLINT,
    TimeStampFile bit NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    FTP bit NOT NULL ON CONFLICT REPLACE DEFAULT 0);

-- The help links of the EvraVan edition (GetEvraVanPref, SetEvraVanPref).
CREATE TABLE tbl_Preference (
    PrefName VARCHAR(100) COLLATE NOCASE PRIMARY KEY,
    PrefData VARCHAR(255) COLLATE NOCASE);

-- One row per definition and category.
CREATE VIEW vw_RptDef AS
SELECT tbl_RptDef.RptDefID, tbl_RptDef.RptDefName, tbl_RptDef.RptDefDescription, tbl_RptDef.UserID,
       tbl_RptDef.RptDefPrivate, tbl_RptDef.RptDesignID, tbl_RptDef.Title1, tbl_RptDef.Title2,
       tbl_RptCategory.CategoryName, tbl_RptDef.UseCustomFilter, tbl_RptDef.Image
FROM tbl_RptDef
LEFT JOIN tbl_RptDefCategory ON tbl_RptDefCategory.RptDefID = tbl_RptDef.RptDefID
LEFT JOIN tbl_RptCategory ON tbl_RptCategory.CategoryID = tbl_RptDefCategory.CategoryID;

-- List-only parameters have no data source.
CREATE VIEW vw_Param AS
SELECT tbl_RptParam.ParamID, tbl_RptParam.ParamName, tbl_RptParam.DataSourceID, tbl_RptParam.DataSourceField,
       tbl_RptParam.FieldType, tbl_RptDataSource.DataSourceName, tbl_RptParam.List
FROM tbl_RptParam
LEFT JOIN tbl_RptDataSource ON tbl_RptDataSource.DataSourceID = tbl_RptParam.DataSourceID;

CREATE VIEW qry_ReportDefCategory AS
SELECT tbl_RptDef.RptDefName, tbl_RptCategory.CategoryName
FROM tbl_RptDef
INNER JOIN tbl_RptDefCategory ON tbl_RptDefCategory.RptDefID = tbl_RptDef.RptDefID
INNER JOIN tbl_RptCategory ON tbl_RptCategory.CategoryID = tbl_RptDefCategory.CategoryID;

-- The date ranges that veltenorUtil.ConvertDate turns into dates, the two prompts that mod_Print
-- asks for instead (CHOOSE SPECIFIC, CHOOSE DYNAMIC), and Custom (two dates asked for).
INSERT INTO tbl_DateLookup (DateRange) VALUES
    ('Choose Specific Date'), ('Choose Dynamic Date'), ('Custom'),
    ('Today'), ('Any Time Today'), ('Tomorrow'), ('Yesterday'),
    ('This Week'), ('Last Week'), ('Next Week'), ('Start of Week'), ('End of Week'),
    ('Week to Date'), ('This Week-to-Date'), ('Last Week-to-Date'),
    ('This Month'), ('Last Month'), ('Next Month'), ('Start of Month'), ('End of Month'),
    ('Month to Date'), ('This Month-to-Date'), ('Last Month-to-Date'),
    ('This Quarter'), ('Last Quarter'), ('Start of Quarter'), ('End of Quarter'), ('Quarter to Date'),
    ('This Year'), ('Last Year'), ('Start of Year'), ('End of Year'), ('Year to Date'),
    ('This Fiscal Quarter'), ('Last Fiscal Quarter'), ('Next Fiscal Quarter'),
    ('This Fiscal Quarter-to-Date'), ('Last Fiscal Quarter-to-Date'),
    ('This Fiscal Year'), ('Last Fiscal Year'), ('Next Fiscal Year'),
    ('This Fiscal Year-to-Date'), ('Last Fiscal Year-to-Date');
