-- TeldaRel database, SQLite form of the Access files (dbSMSBox, dbContacts, dbSettings, dbTemp,
-- dbOthers, dbInternal and the saved queries of dbALL.MDB). The Jet/OleDb stand-in
-- (stubs/OleDb) runs this script once, when it creates a database file that does not exist yet.
--
-- Conventions, following Access:
--   AutoNumber  INTEGER PRIMARY KEY AUTOINCREMENT
--   Yes/No      BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0 (never Null; a Null written is No)
--   Number      TINYINT (Byte), SMALLINT (Integer), INTEGER (Long), DEFAULT 0 as Access sets it
--   Text, Memo  TEXT COLLATE NOCASE (Jet compares and sorts text ignoring case)
--   Date/Time   DATETIME, held as 'yyyy-MM-dd HH:mm:ss' text
-- Column order matters where the program reads SELECT * by position: tbGSettings 0-12,
-- tbOutboxSCD 0-7, tbInternalContacts 0.

-- dbSMSBox -----------------------------------------------------------------------------------

CREATE TABLE tbInbox (
    finInboxID          INTEGER PRIMARY KEY AUTOINCREMENT,
    fdtInboxDate        DATETIME,
    fstInboxTime        TEXT COLLATE NOCASE,
    fstMobileNo         TEXT COLLATE NOCASE,
    finConcatInID       INTEGER DEFAULT 0,
    fstMessage          TEXT COLLATE NOCASE,
    fblRead             BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0
);

CREATE TABLE tbOutbox (
    finOutboxID         INTEGER PRIMARY KEY AUTOINCREMENT,
    fdtOutboxDate       DATETIME,
    fstOutboxTime       TEXT COLLATE NOCASE,
    fstMobileNo         TEXT COLLATE NOCASE,
    fstMessage          TEXT COLLATE NOCASE,
    finStatus           TINYINT DEFAULT 0,
    finMessageID        INTEGER DEFAULT 0,
    fblRead             BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    fstOutboxRef        TEXT COLLATE NOCASE,
    fbyLongSMS          TINYINT DEFAULT 0,
    fbyEncodingSMS      TINYINT DEFAULT 0,
    fblAlertSMS         BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    fblRetry            BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0
);

CREATE TABLE tbSent (
    finSentID           INTEGER PRIMARY KEY AUTOINCREMENT,
    fdtSentDate         DATETIME,
    fstSentTime         TEXT COLLATE NOCASE,
    fstMobileNo         TEXT COLLATE NOCASE,
    fstMessage          TEXT COLLATE NOCASE,
    finStatus           TINYINT DEFAULT 0,
    finMessageID        INTEGER DEFAULT 0,
    fblRead             BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    fstOutboxRef        TEXT COLLATE NOCASE,
    fbyLongSMS          TINYINT DEFAULT 0,
    fbyEncodingSMS      TINYINT DEFAULT 0,
    fblAlertSMS         BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0
);

CREATE TABLE tbFailed (
    finOutboxID         INTEGER PRIMARY KEY AUTOINCREMENT,
    fdtOutboxDate       DATETIME,
    fstOutboxTime       TEXT COLLATE NOCASE,
    fstMobileNo         TEXT COLLATE NOCASE,
    fstMessage          TEXT COLLATE NOCASE,
    fstExceptionMsg     TEXT COLLATE NOCASE,
    fblRead             BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    fstOutboxRef        TEXT COLLATE NOCASE,
    fbyLongSMS          TINYINT DEFAULT 0,
    fbyEncodingSMS      TINYINT DEFAULT 0,
    fblAlertSMS         BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    fblRetry            BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0
);

-- Positions 0-7 are read by number (SELECT * in the scheduled-message mover).
CREATE TABLE tbOutboxSCD (
    finOutboxSCDid      INTEGER PRIMARY KEY AUTOINCREMENT,
    fdtOutboxSCDDate    DATETIME,
    fstOutboxSCDTime    TEXT COLLATE NOCASE,
    fstMobileNo         TEXT COLLATE NOCASE,
    fstMessage          TEXT COLLATE NOCASE,
    fbyLongSMS          TINYINT DEFAULT 0,
    fbyEncodingSMS      TINYINT DEFAULT 0,
    fblAlertSMS         BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0
);

-- dbContacts ---------------------------------------------------------------------------------

CREATE TABLE tbContacts (
    finContactID        INTEGER PRIMARY KEY AUTOINCREMENT,
    fstGroupCode        TEXT COLLATE NOCASE,
    fstMobileNo         TEXT COLLATE NOCASE,
    fstContactName      TEXT COLLATE NOCASE,
    fdtBirthDate        DATETIME,
    fblSendBirthdaySMS  BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    fstVar1             TEXT COLLATE NOCASE,
    fstVar2             TEXT COLLATE NOCASE,
    fstVar3             TEXT COLLATE NOCASE,
    fstVar4             TEXT COLLATE NOCASE,
    fstVar5             TEXT COLLATE NOCASE,
    fdtLastBirthdaySMS  DATETIME
);

CREATE TABLE tbContactsUnsub (
    finContactID        INTEGER PRIMARY KEY AUTOINCREMENT,
    fstGroupCode        TEXT COLLATE NOCASE,
    fstMobileNo         TEXT COLLATE NOCASE,
    fstContactName      TEXT COLLATE NOCASE,
    fdtBirthDate        DATETIME,
    fblSendBirthdaySMS  BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    fstVar1             TEXT COLLATE NOCASE,
    fstVar2             TEXT COLLATE NOCASE,
    fstVar3             TEXT COLLATE NOCASE,
    fstVar4             TEXT COLLATE NOCASE,
    fstVar5             TEXT COLLATE NOCASE,
    fdtLastBirthdaySMS  DATETIME,
    fdtUnsubDate        DATETIME
);

-- No foreign keys: a group is renamed or deleted first, its members and contacts after.
CREATE TABLE tbGroups (
    fstGroupCode        TEXT COLLATE NOCASE NOT NULL PRIMARY KEY
);

CREATE TABLE tbGroupMembers (
    fstGroupCode        TEXT COLLATE NOCASE,
    fstMobileNo         TEXT COLLATE NOCASE
);

-- dbTemp -------------------------------------------------------------------------------------

CREATE TABLE trGroupMembersTemp (
    finRecID            INTEGER PRIMARY KEY AUTOINCREMENT,
    fblSelect           BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    fstGroupCode        TEXT COLLATE NOCASE,
    fstMobileNo         TEXT COLLATE NOCASE,
    fstContactName      TEXT COLLATE NOCASE
);

-- dbSettings ---------------------------------------------------------------------------------

CREATE TABLE tbAutoReply (
    fstReplyCode        TEXT COLLATE NOCASE NOT NULL PRIMARY KEY,
    fstReplyContent     TEXT COLLATE NOCASE
);

CREATE TABLE tbTemplates (
    fstTemplateCode     TEXT COLLATE NOCASE NOT NULL PRIMARY KEY,
    fstTemplateContent  TEXT COLLATE NOCASE
);

CREATE TABLE tbVariables (
    fstVariable         TEXT COLLATE NOCASE NOT NULL PRIMARY KEY,
    fstContent          TEXT COLLATE NOCASE
);

-- One row. Positions 1-12 are read by number when the main form loads; 2-6 are indexes into
-- the port-setting combo boxes.
CREATE TABLE tbGSettings (
    finRecID                    INTEGER PRIMARY KEY AUTOINCREMENT,
    finPort                     SMALLINT DEFAULT 0,
    finBaudRate                 SMALLINT DEFAULT 0,
    finDataBit                  SMALLINT DEFAULT 0,
    finParity                   SMALLINT DEFAULT 0,
    finStopbit                  SMALLINT DEFAULT 0,
    finFlowControl              SMALLINT DEFAULT 0,
    fstPIN                      TEXT COLLATE NOCASE,
    finSendDelay                SMALLINT DEFAULT 0,
    finSendRetry                SMALLINT DEFAULT 0,
    finSendTimeOut              SMALLINT DEFAULT 0,
    fstPrefixCountryCode        TEXT COLLATE NOCASE,
    fblAutoResponse             BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    fstAutoResponseText         TEXT COLLATE NOCASE,
    fstUnsubCode                TEXT COLLATE NOCASE,
    fstUnsubReplyText           TEXT COLLATE NOCASE,
    fstBirthdaySMStime          TEXT COLLATE NOCASE,
    fstBirthdaySMSText          TEXT COLLATE NOCASE,
    fblPauseOutbox              BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    fstRegCode                  TEXT COLLATE NOCASE,
    fstPassword                 TEXT COLLATE NOCASE,
    fstTeldaReluserID           TEXT COLLATE NOCASE,
    fstTeldaRelpassword         TEXT COLLATE NOCASE,
    fstTeldaRelsenderID         TEXT COLLATE NOCASE,
    fblClearScreenAfterSendSMS  BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0
);

-- dbOthers -----------------------------------------------------------------------------------

-- One row: proxy, proxy user, proxy password, (unused), sender-ID unlock password, pause hour.
CREATE TABLE tbSetup (
    fstReserverd1       TEXT COLLATE NOCASE,
    fstReserverd2       TEXT COLLATE NOCASE,
    fstReserverd3       TEXT COLLATE NOCASE,
    fstReserverd4       TEXT COLLATE NOCASE,
    fstReserverd5       TEXT COLLATE NOCASE,
    fstPauseTime        TEXT COLLATE NOCASE
);

CREATE TABLE tbAutoReg (
    fstAutoRegCode      TEXT COLLATE NOCASE NOT NULL PRIMARY KEY
);

-- dbInternal ---------------------------------------------------------------------------------

-- fstID must stay column 0 (shown from SELECT * by position).
CREATE TABLE tbInternalContacts (
    fstID               TEXT COLLATE NOCASE NOT NULL PRIMARY KEY,
    fstName             TEXT COLLATE NOCASE,
    fstAddress          TEXT COLLATE NOCASE,
    fstMobileNo         TEXT COLLATE NOCASE
);

-- Saved queries of dbALL.MDB: each message table with the name and group of the contact that
-- has the same mobile number (LEFT JOIN: numbers not in the phonebook still show).

CREATE VIEW qInbox AS
SELECT tbInbox.finInboxID AS finInboxID, tbInbox.fdtInboxDate AS fdtInboxDate,
       tbInbox.fstInboxTime AS fstInboxTime, tbInbox.fstMobileNo AS fstMobileNo,
       tbContacts.fstContactName AS fstContactName, tbContacts.fstGroupCode AS fstGroupCode,
       tbInbox.fstMessage AS fstMessage, tbInbox.fblRead AS fblRead,
       tbInbox.finConcatInID AS finConcatInID
FROM tbInbox LEFT JOIN tbContacts ON tbInbox.fstMobileNo = tbContacts.fstMobileNo;

CREATE VIEW qOutbox AS
SELECT tbOutbox.finOutboxID AS finOutboxID, tbOutbox.fdtOutboxDate AS fdtOutboxDate,
       tbOutbox.fstOutboxTime AS fstOutboxTime, tbOutbox.fstMobileNo AS fstMobileNo,
       tbContacts.fstContactName AS fstContactName, tbContacts.fstGroupCode AS fstGroupCode,
       tbOutbox.fstMessage AS fstMessage, tbOutbox.finStatus AS finStatus,
       tbOutbox.finMessageID AS finMessageID, tbOutbox.fblRead AS fblRead,
       tbOutbox.fstOutboxRef AS fstOutboxRef,
       IIF(tbOutbox.finStatus = 0, 'Pending', 'Sending') AS fstStatus
FROM tbOutbox LEFT JOIN tbContacts ON tbOutbox.fstMobileNo = tbContacts.fstMobileNo;

CREATE VIEW qSent AS
SELECT tbSent.finSentID AS finSentID, tbSent.fdtSentDate AS fdtSentDate,
       tbSent.fstSentTime AS fstSentTime, tbSent.fstMobileNo AS fstMobileNo,
       tbContacts.fstContactName AS fstContactName, tbContacts.fstGroupCode AS fstGroupCode,
       tbSent.fstMessage AS fstMessage
FROM tbSent LEFT JOIN tbContacts ON tbSent.fstMobileNo = tbContacts.fstMobileNo;

CREATE VIEW qFailed AS
SELECT tbFailed.finOutboxID AS finOutboxID, tbFailed.fdtOutboxDate AS fdtOutboxDate,
       tbFailed.fstOutboxTime AS fstOutboxTime, tbFailed.fstMobileNo AS fstMobileNo,
       tbContacts.fstContactName AS fstContactName, tbContacts.fstGroupCode AS fstGroupCode,
       tbFailed.fstMessage AS fstMessage, tbFailed.fblRead AS fblRead,
       tbFailed.fstExceptionMsg AS fstExceptionMsg, tbFailed.fblRetry AS fblRetry
FROM tbFailed LEFT JOIN tbContacts ON tbFailed.fstMobileNo = tbContacts.fstMobileNo;

CREATE VIEW qOutboxSCD AS
SELECT tbOutboxSCD.fdtOutboxSCDDate AS fdtOutboxScdDate,
       tbOutboxSCD.fstOutboxSCDTime AS fstOutboxScdTime,
       tbContacts.fstGroupCode AS fstGroupCode, tbOutboxSCD.fstMobileNo AS fstMobileNo,
       tbContacts.fstContactName AS fstContactName, tbOutboxSCD.fstMessage AS fstMessage,
       tbOutboxSCD.finOutboxSCDid AS finOutboxSCDid
FROM tbOutboxSCD LEFT JOIN tbContacts ON tbOutboxSCD.fstMobileNo = tbContacts.fstMobileNo;

-- fstGroupCode is the group the member is listed in, fstOriGroupCode the contact's own group
-- ('' for a member with no phonebook entry).
CREATE VIEW qGroupMembers AS
SELECT tbGroupMembers.fstGroupCode AS fstGroupCode,
       IFNULL(tbContacts.fstGroupCode, '') AS fstOriGroupCode,
       tbGroupMembers.fstMobileNo AS fstMobileNo,
       tbContacts.fstContactName AS fstContactName
FROM tbGroupMembers LEFT JOIN tbContacts ON tbGroupMembers.fstMobileNo = tbContacts.fstMobileNo;

-- Seed rows ----------------------------------------------------------------------------------

-- COM1, 115200 baud (index 10), 8 data bits (index 4), no parity, 1 stop bit, no flow control;
-- no PIN, no country prefix, no password, no registration code.
INSERT INTO tbGSettings (finPort, finBaudRate, finDataBit, finParity, finStopbit, finFlowControl,
    fstPIN, finSendDelay, finSendRetry, finSendTimeOut, fstPrefixCountryCode, fblAutoResponse,
    fstAutoResponseText, fstUnsubCode, fstUnsubReplyText, fstBirthdaySMStime, fstBirthdaySMSText,
    fblPauseOutbox, fstRegCode, fstPassword, fstTeldaReluserID, fstTeldaRelpassword,
    fstTeldaRelsenderID, fblClearScreenAfterSendSMS)
VALUES (1, 10, 4, 0, 0, 0,
    '', 1, 1, 30, '', 0,
    '', 'UNSUB', '', '12:00:00', '',
    0, '', '', '', '',
    '', 0);

-- No proxy; no sender-ID unlock password; auto-pause off ('--').
INSERT INTO tbSetup (fstReserverd1, fstReserverd2, fstReserverd3, fstReserverd4, fstReserverd5, fstPauseTime)
VALUES ('', '', '', '', '', '--');
