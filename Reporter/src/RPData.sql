-- The Report Processor's data file (RPData.mdb), a SQLite database standing in for the Jet file.
-- Text compares without case as in Jet.

-- One row per report storage file that the processor serves.
CREATE TABLE tbl_RDBs (
    RDBFile VARCHAR(255) COLLATE NOCASE PRIMARY KEY,
    RDBConnectionString TEXT COLLATE NOCASE,
    EmailUserName VARCHAR(255) COLLATE NOCASE,
    EmailPassword VARCHAR(255) COLLATE NOCASE,
    EmailAddress VARCHAR(255) COLLATE NOCASE,
    POP3Server VARCHAR(255) COLLATE NOCASE,
    Pop3Port VARCHAR(10) COLLATE NOCASE,
    QueueTiming VARCHAR(10) COLLATE NOCASE,
    EmailTiming VARCHAR(10) COLLATE NOCASE,
    LastEmailStatus VARCHAR(255) COLLATE NOCASE);

-- Report requests received by e-mail, keyed by the message's id.
CREATE TABLE tbl_EmailsReceived (
    RcvdEmailMessageID VARCHAR(255) COLLATE NOCASE PRIMARY KEY,
    OriginatorName VARCHAR(255) COLLATE NOCASE,
    OriginatorAddr VARCHAR(255) COLLATE NOCASE,
    DateReceived DATETIME,
    ReplyToName VARCHAR(255) COLLATE NOCASE,
    ReplyToAddr VARCHAR(255) COLLATE NOCASE,
    TimeStamp DATETIME,
    EmailSubject VARCHAR(255) COLLATE NOCASE,
    EmailMessage TEXT COLLATE NOCASE,
    RDBFile VARCHAR(255) COLLATE NOCASE,
    RecipientName VARCHAR(255) COLLATE NOCASE,
    RecipientAddr VARCHAR(255) COLLATE NOCASE,
    Status VARCHAR(255) COLLATE NOCASE,
    DateTimeProcessed DATETIME);
