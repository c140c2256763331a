-- The Books database that 001 (DisplayQueryResult) and 026 (DisplayTable) read and write.
-- Invented books and authors. The SQL Server stand-in (stubs/sqlserver) loads it when it starts.
CREATE TABLE Titles (
   ISBN VARCHAR(20) NOT NULL PRIMARY KEY,
   Title VARCHAR(100) NOT NULL,
   EditionNumber INT NOT NULL,
   Copyright VARCHAR(4) NOT NULL
);
CREATE TABLE Authors (
   AuthorID INT IDENTITY(1,1) PRIMARY KEY,
   FirstName VARCHAR(30) NOT NULL,
   LastName VARCHAR(30) NOT NULL
);
INSERT INTO Titles (ISBN, Title, EditionNumber, Copyright) VALUES ('0000000101', 'Visual Basic How to Program', 3, '2006');
INSERT INTO Titles (ISBN, Title, EditionNumber, Copyright) VALUES ('0000000102', 'Pascal How to Program', 2, '2004');
INSERT INTO Titles (ISBN, Title, EditionNumber, Copyright) VALUES ('0000000103', 'Gardening for Programmers', 1, '2006');
INSERT INTO Titles (ISBN, Title, EditionNumber, Copyright) VALUES ('0000000104', 'Ada How to Program', 1, '2008');
INSERT INTO Titles (ISBN, Title, EditionNumber, Copyright) VALUES ('0000000105', 'A Short History of Databases', 2, '2005');
INSERT INTO Titles (ISBN, Title, EditionNumber, Copyright) VALUES ('0000000106', 'How to Program Robots at Home', 1, '2006');
INSERT INTO Authors (FirstName, LastName) VALUES ('Ann', 'Example');
INSERT INTO Authors (FirstName, LastName) VALUES ('Bob', 'Sample');
INSERT INTO Authors (FirstName, LastName) VALUES ('Carla', 'Placeholder');
