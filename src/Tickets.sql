-- The Tickets table that the program reads in local mode. It makes dbValidate.sdf, and the same
-- script makes the table in a SQL Server database named by a connection string without ".sdf".
CREATE TABLE Tickets (
    UID bigint NOT NULL PRIMARY KEY,
    CredentialModel nvarchar(200) NULL,
    TicketType nvarchar(200) NULL,
    Code nvarchar(100) NULL,
    UpdateDate datetime NULL,
    Used bit NOT NULL DEFAULT (0),
    UsedDate datetime NULL,
    UploadUsed bit NOT NULL DEFAULT (0)
);
