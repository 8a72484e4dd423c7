-- Sample data for the SQL Server stand-in's support database: DRASARIO names and their master PCs.
CREATE TABLE MasterPCs (
    DRASARIOName NVARCHAR(9) NOT NULL PRIMARY KEY,
    ServerName NVARCHAR(255) NOT NULL);
INSERT INTO MasterPCs (DRASARIOName, ServerName) VALUES ('SAMPLEYARD', '127.0.0.1');
