-- The tables of Data.mdb, a SQLite database in LanteLin's working folder. The build makes
-- Data.mdb from this file when none is there.
CREATE TABLE [Data] (
    [RecordID] INTEGER PRIMARY KEY AUTOINCREMENT,
    [TestName] VARCHAR(50), [UserName] VARCHAR(50), [ProdModel] VARCHAR(50), [ProdSrNo] VARCHAR(50),
    [ProdLocation] VARCHAR(50), [SampleName] VARCHAR(50), [BatchNo] VARCHAR(50), [JobRef] VARCHAR(50),
    [ReadingNd] VARCHAR(50), [ReadingBrix] VARCHAR(50), [UserScaleName] VARCHAR(50), [SelectedScale] VARCHAR(50),
    [Temp] VARCHAR(50), [DateTime] DATETIME, [ProdTag] VARCHAR(50), [ReadingUserScale] VARCHAR(50), [Accept] VARCHAR(50));

CREATE TABLE [ProductSettings] (
    [ProdID] INTEGER PRIMARY KEY AUTOINCREMENT,
    [ProdModel] VARCHAR(50), [ProdScale] VARCHAR(50), [ProdTag] VARCHAR(50), [ProdSrNo] VARCHAR(50),
    [ProdLocation] VARCHAR(50), [ProdDefaultUsrID] VARCHAR(50), [ProdComPort] VARCHAR(50), [ProdBaudrate] VARCHAR(50),
    [ProdParity] VARCHAR(50), [ProdDataBits] VARCHAR(50), [ProdStopBits] VARCHAR(50), [ProdCalDue] DATETIME);

CREATE TABLE [UserInfo] (
    [UsrID] INTEGER PRIMARY KEY AUTOINCREMENT,
    [UsrName] VARCHAR(50), [UsrPassword] VARCHAR(50), [UsrOperator] BIT, [UsrReviewer] BIT, [UsrAdmin] BIT,
    [UsrFailedlAtempts] TINYINT, [UsrPasswordChange] DATETIME, [UserFullName] VARCHAR(50), [UserLocation] VARCHAR(50),
    [UserHint] VARCHAR(50), [UserAnswer] VARCHAR(50), [UserChangePassword] BIT, [UserPasswordExpiry] VARCHAR(50),
    [UserMinimumChar] VARCHAR(50), [UserLogoutTime] VARCHAR(50));

CREATE TABLE [EventsTrail] (
    [EventId] INTEGER PRIMARY KEY AUTOINCREMENT,
    [EventName] VARCHAR(50), [EventTime] DATETIME, [EventOwner] VARCHAR(50), [EventComment] VARCHAR(50));

CREATE TABLE [Settings] ([AutoBackTime] SMALLINT, [BackupPath] VARCHAR(100), [LastBackup] DATETIME);

-- Form1_Load reads the last Settings row: a backup every 7 days into the working folder.
INSERT INTO [Settings] VALUES (7, '', datetime('now', 'localtime'));

-- The first administrator; his first login asks him to complete his details.
INSERT INTO [UserInfo] ([UsrName], [UsrPassword], [UsrOperator], [UsrReviewer], [UsrAdmin], [UsrFailedlAtempts],
    [UsrPasswordChange], [UserFullName], [UserLocation], [UserHint], [UserAnswer], [UserChangePassword],
    [UserPasswordExpiry], [UserMinimumChar], [UserLogoutTime])
VALUES ('admin', 'admin@123', 0, 0, 1, 0, datetime('now', 'localtime'), 'Administrator', '', '', '', 1, '90', '8', '5');
