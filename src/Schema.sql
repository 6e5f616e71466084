-- The user editor's tables and login procedure, as ProCalDataSet describes them.
-- UserDB has no SigName column here: Form1.Check_UserDB adds it on first start.

CREATE TABLE dbo.UserDB (
    UserID int NOT NULL PRIMARY KEY,
    UserName nvarchar(100) NOT NULL,
    Password varbinary(64) NOT NULL DEFAULT 0x,
    Title nvarchar(10) NULL,
    FirstName nvarchar(100) NOT NULL,
    LastName nvarchar(100) NOT NULL,
    UserRole nvarchar(100) NOT NULL,
    Email nvarchar(max) NULL,
    DDI nvarchar(30) NULL,
    Ext nvarchar(30) NULL,
    Signatory bit NOT NULL,
    Signatory_Traceable bit NULL,
    ActiveUser bit NOT NULL,
    DateCreated datetime NOT NULL,
    InstWarn bit NULL,
    ProcEdit bit NULL
)
GO

CREATE TABLE dbo.Logins_History (
    LogHistID int NOT NULL PRIMARY KEY,
    UserID int NOT NULL,
    Event nvarchar(50) NOT NULL,
    Program nvarchar(50) NOT NULL,
    Event_DateTime datetime NOT NULL
)
GO

CREATE TABLE dbo.Reset_Phrase (
    ResetID int NOT NULL PRIMARY KEY,
    UserID int NOT NULL,
    Phrase varbinary(64) NOT NULL,
    Reminder nvarchar(max) NOT NULL
)
GO

-- @pPassword is already the SHA2_512 hash; the verdict goes back in @responseMessage as 'True' or 'False'.
CREATE PROCEDURE dbo.uspLogin
    @pLoginName nvarchar(100),
    @pPassword varbinary(64),
    @responseMessage nvarchar(250) OUTPUT
AS
BEGIN
    SET NOCOUNT ON

    IF EXISTS (SELECT UserID FROM dbo.UserDB WHERE UserName = @pLoginName AND Password = @pPassword)
        SET @responseMessage = 'True'
    ELSE
        SET @responseMessage = 'False'
END
GO
