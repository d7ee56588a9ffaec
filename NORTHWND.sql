-- The NORTHWND server database as the project's code uses it: Region (synchronized by
-- WindowsApplication1) and Contacts (read and written by ClassLibrary1's ContactsTableAdapter).
CREATE TABLE dbo.Region (
    RegionID int NOT NULL PRIMARY KEY,
    RegionDescription nchar(50) NOT NULL
)
GO
CREATE TABLE dbo.Contacts (
    ContactID int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    ContactType nvarchar(50) NULL,
    CompanyName nvarchar(40) NOT NULL,
    ContactName nvarchar(30) NULL,
    ContactTitle nvarchar(30) NULL,
    Address nvarchar(60) NULL,
    City nvarchar(15) NULL,
    Region nvarchar(15) NULL,
    PostalCode nvarchar(10) NULL,
    Country nvarchar(15) NULL,
    Phone nvarchar(24) NULL,
    Extension nvarchar(4) NULL,
    Fax nvarchar(24) NULL,
    HomePage ntext NULL,
    PhotoPath nvarchar(255) NULL,
    Photo image NULL
)
GO
INSERT INTO dbo.Region (RegionID, RegionDescription) VALUES (1, N'Eastern')
INSERT INTO dbo.Region (RegionID, RegionDescription) VALUES (2, N'Western')
INSERT INTO dbo.Region (RegionID, RegionDescription) VALUES (3, N'Northern')
INSERT INTO dbo.Region (RegionID, RegionDescription) VALUES (4, N'Southern')
GO
