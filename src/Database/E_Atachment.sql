-- attachments (pictures, fingerprints, documents) of every table, by table name and row code
CREATE TABLE E_Atach (ID_Atach bigint IDENTITY(1,1) PRIMARY KEY, ID_Soft smallint NOT NULL DEFAULT 100, Table_Name varchar(50), ID_Data bigint, FileName nvarchar(260), Data varbinary(max), NoeFile int, ISK varchar(500), DateFile datetime DEFAULT getdate())
GO
-- a picture of a row (the program database holds the copy it ALTERs on every start)
CREATE FUNCTION dbo.FN_Pic_Load (@Table_Name varchar(50), @Code_Data bigint, @ID_Soft bigint) RETURNS varbinary(max) AS
BEGIN
DECLARE @Image varbinary(max)
SELECT @Image = [Data] FROM E_Atach WHERE ID_Data IN (@Code_Data) AND Table_Name = @Table_Name
RETURN @Image
END
GO
