-- dranovo database schema for Microsoft SQL Server (T-SQL), at update level 3 (stmconf K=0, IVal=3).
-- The stand-in SQL Server (stubs/SqlServer) runs this script when it creates a new database.
-- Tables saved through SqlCommandBuilder keep their IDENTITY key as the first column.

CREATE TABLE vzcbx (id bigint IDENTITY(1,1) PRIMARY KEY, Bezeichnung nvarchar(255) NULL, KS varchar(25) NULL, ivalue float NULL, FixM datetime NULL, idate date NULL);
CREATE TABLE stmconf (ID bigint IDENTITY(1,1) PRIMARY KEY, K int NOT NULL, PID int NULL, IVal bigint NULL, DVal float NULL, MVal ntext NULL, BVal varbinary(max) NULL, DTVal datetime NULL);
CREATE TABLE StmKasseSK (ID bigint IDENTITY(1,1) PRIMARY KEY, Klasse nvarchar(10) NULL, Konto nvarchar(20) NULL, Bezeichnung nvarchar(255) NULL, MWST float NULL, aktiv bit NULL, keyauto varchar(5) NULL);
CREATE TABLE StmTemplates (ID bigint IDENTITY(1,1) PRIMARY KEY, TP int NULL, Bezeichnung nvarchar(255) NULL, TValue varbinary(max) NULL, CFG varbinary(max) NULL, KEDIT int NULL);
CREATE TABLE KS (ID bigint IDENTITY(1,1) PRIMARY KEY, Nummer varchar(25) NULL, Bezeichnung nvarchar(255) NULL);
CREATE TABLE datevuss (ID bigint IDENTITY(1,1) PRIMARY KEY, k int NULL, mwst float NULL, u nvarchar(10) NULL);
CREATE TABLE KasseUser (uname nvarchar(255) NULL, cbx bigint NULL);
CREATE TABLE TemplateKasse (ID bigint IDENTITY(1,1) PRIMARY KEY, Buchungstext ntext NULL, Einnahme float NULL, Ausgabe float NULL, MWST float NULL, UST float NULL, VST float NULL, Konto bigint NULL, KS varchar(25) NULL, mcode varchar(20) NULL);
CREATE TABLE Kasse  (Datum datetime null, Beleg bigint IDENTITY(1,1) primary key, Buchungstext ntext null, Einnahme float null, Ausgabe float null, ID bigint null, MWST float null, UST float null, VST float null, Konto bigint null, KS varchar(25));

INSERT INTO vzcbx (Bezeichnung, ivalue) VALUES ('Kassenbuch 1', 0);
INSERT INTO stmconf (K, PID, IVal) VALUES (0, -1, 3);
