-- Schema of the new-database template GalridexDB_Ver5_04New.mdf, which File > New Database Folder
-- copies from the program folder. Here a database is an SQLite file of the SQL Server stand-in
-- (stubs/SqlClient); the tables and columns are those of the typed datasets (dsRxnReaPro_SQL_504_Dataset,
-- dsExportDB_SQL_504_Dataset, dsSearch_SQL_504_Dataset). Primary keys are plain integers: the program
-- assigns them. Remake the template (from the repository root):
--   rm -f 008_Galridex/src/Template/GalridexDB_Ver5_04New.mdf && sqlite3 008_Galridex/src/Template/GalridexDB_Ver5_04New.mdf < 008_Galridex/src/Template/GalridexDB_Ver5_04New.sql

CREATE TABLE Reactions (
    PrimaryKey int NOT NULL PRIMARY KEY,
    [Reaction Name] nvarchar(30),
    [Date] datetime,
    [Input Grams] nvarchar(50),
    [No of Reactants] int,
    [InputGrams Index] int,
    [Input mLs not Grms] int,
    [No of Products] int,
    [Reactant SigFig] int,
    [Solvent SigFig] int,
    [Density SigFig] int,
    [Weight Label] int,
    [Volume Label] int,
    [Moles Label] int,
    [Reaction No] bigint,
    [Find No] int,
    Experimental ntext,
    ExperimentalRTF ntext,
    [Notebook Number] nvarchar(30),
    [Page Number] bigint,
    Subject ntext,
    [Project Number] nvarchar(100),
    [Format String2] nvarchar(100),
    Graphic varbinary,
    Graphic_Picture varbinary,
    PrintPageBreakAfterReactants int,
    PrintPageBreakAfterProducts int,
    PrintPageBreakAfterGraphic int,
    PrintPageBreakAfterGraphic_Picture int,
    PrintPageBreakAfterExperimental int,
    HeightForExpGraphic int,
    [Find List1 No] int,
    [Find List2 No] int,
    [Find List3 No] int,
    [Find List4 No] int
);

CREATE TABLE Reactants (
    PrimaryKey int NOT NULL PRIMARY KEY,
    [Reaction Name] nvarchar(30),
    [Reactant Name] nvarchar(100),
    [Emp Formula] nvarchar(30),
    [Emp FormulaRTF] ntext,
    Equivalents nvarchar(50),
    Density nvarchar(50),
    [Dens Conc Wt] int,
    [Solvent Vol] nvarchar(50),
    [Bind Solvent] int,
    [Bind to Reactant] int,
    [Solvent Name] nvarchar(255),
    [Solvent Factor] decimal,
    [Mole Weight] decimal,
    millimoles decimal,
    milliliters decimal,
    grams decimal,
    [Solvent VolWt of Sol] int,
    [Density of Solution] nvarchar(50),
    [VolWt of Solution] decimal,
    [Solvent Density] nvarchar(50),
    [Include Reactant Volume] int,
    [Include Solvent Volume] int,
    [Include Reactant Weight] int,
    [Include Solvent Weight] int,
    [Reactant Number] int,
    [Reaction PrimaryKey] int
);

CREATE TABLE Products (
    PrimaryKey int NOT NULL PRIMARY KEY,
    [Reaction Name] nvarchar(30),
    [Prod Name] nvarchar(100),
    [Prod EmpFormula] nvarchar(30),
    [Prod EmpFormulaRTF] ntext,
    [Prod Mol Wt] decimal,
    Amount nvarchar(30),
    Equivalents nvarchar(30),
    [Prod mmoles] decimal,
    Yield decimal,
    [Theo Yield] decimal,
    [Product Number] int,
    [Reaction PrimaryKey] int
);

CREATE TABLE [Materials List] (
    [Reactant Name] nvarchar(100),
    [Emp Formula] nvarchar(30),
    [Emp FormulaRTF] ntext,
    Density nvarchar(50),
    [Dens Conc Wt] smallint,
    [Mole Weight] float,
    [Alpha Reactant Name] nvarchar(110),
    [Miscellaneous Info] nvarchar(100),
    [Density of Solution] nvarchar(50),
    [Melting Point] real,
    [Boiling Point] real,
    Pressure real,
    [Format Integer] smallint,
    PrimaryKey int NOT NULL PRIMARY KEY
);

CREATE TABLE Status (
    [Event] nvarchar(30) NOT NULL PRIMARY KEY,
    [Event Date] datetime,
    HeaderText ntext,
    HeaderTextRTF ntext,
    [Start Update] nvarchar(30),
    [Update Record No] int,
    Version nvarchar(15)
);

CREATE TABLE HeaderFooter (
    PrimaryKey int NOT NULL PRIMARY KEY,
    HeaderFooterDescription nvarchar(50),
    HeaderText ntext,
    HeaderTextRTF ntext,
    FooterText ntext,
    FooterTextRTF ntext
);

-- The open path reads the last Status row's Version and takes the "Default" HeaderFooter row as
-- the print header and footer.
INSERT INTO Status ([Event], [Event Date], [Start Update], [Update Record No], Version)
    VALUES ('001: DB Created', strftime('%Y-%m-%d %H:%M:%S', 'now', 'localtime'), '!!!', -1, '5.04');
INSERT INTO HeaderFooter (PrimaryKey, HeaderFooterDescription, HeaderText, HeaderTextRTF, FooterText, FooterTextRTF)
    VALUES (1, 'Default', '', '', '', '');
-- A new database holds one record named "Enter Name", which the first save overwrites without asking
-- (UpdateDatabase); the main window always shows a current record.
INSERT INTO Reactions (PrimaryKey, [Reaction Name], [Reaction No], [Input Grams], [InputGrams Index], [Input mLs not Grms],
    [No of Reactants], [No of Products], [Reactant SigFig], [Solvent SigFig], [Density SigFig], [Weight Label], [Volume Label],
    [Moles Label], [Find No], Experimental, ExperimentalRTF, [Notebook Number], Subject, [Project Number])
    VALUES (1, 'Enter Name', 1, '', 0, 0, 0, 0, 3, 3, 3, 0, 0, 0, 0, '', '', '', '', '');
