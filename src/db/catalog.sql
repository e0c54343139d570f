CREATE TABLE tblSettings (
    SettingID INT PRIMARY KEY,
    SettingValue NVARCHAR(255) NULL,
    IsEnabled INT NOT NULL DEFAULT 0
)
GO
CREATE TABLE CredentialsSuperVisors (
    ID INT IDENTITY(1,1) PRIMARY KEY,
    UserName NVARCHAR(50) NOT NULL,
    Password NVARCHAR(50) NOT NULL
)
GO
CREATE TABLE CredentialsUsers (
    ID INT IDENTITY(1,1) PRIMARY KEY,
    UserName NVARCHAR(50) NOT NULL,
    Password NVARCHAR(50) NOT NULL
)
GO
CREATE TABLE SM_USER_PROFILE (
    USERPROID INT PRIMARY KEY,
    NO_ACTIVE_SCHEMA INT NULL,
    VATREGNUM NVARCHAR(255) NULL,
    IMGSTRNAM NVARCHAR(255) NULL,
    CRUCATLOC NVARCHAR(255) NULL
)
GO
CREATE TABLE ScreenSaverTime (
    Room1 NVARCHAR(255) NULL,
    Room2 NVARCHAR(255) NULL,
    Room3 NVARCHAR(255) NULL,
    Room4 NVARCHAR(255) NULL,
    Room5 NVARCHAR(255) NULL,
    DMSID INT NOT NULL
)
GO
CREATE TABLE tbl_Category (
    Category_ID INT IDENTITY(1,1) PRIMARY KEY,
    Category_Desc NVARCHAR(100) NULL,
    Category_img NVARCHAR(255) NULL,
    Category_Active BIT NOT NULL DEFAULT 0
)
GO
CREATE TABLE tbl_Caption (
    CaptionID INT IDENTITY(1,1) PRIMARY KEY,
    Category_ID INT NOT NULL,
    Caption_Image NVARCHAR(255) NULL,
    Cap_Capture_key NVARCHAR(255) NULL,
    Cap_cont_image NVARCHAR(255) NULL
)
GO
CREATE TABLE tbl_POS_Sales (
    Id INT IDENTITY(1,1) PRIMARY KEY,
    CatID INT NULL,
    InvoiceNumber NVARCHAR(50) NULL
)
GO
CREATE TABLE Urun (
    Urun_ID INT IDENTITY(1,1) PRIMARY KEY,
    Urun_Adi NVARCHAR(100) NOT NULL,
    Urun_KodU NVARCHAR(50) NULL,
    Aciklama NVARCHAR(MAX) NULL,
    Fiyat DECIMAL(18,2) NOT NULL DEFAULT 0,
    kampanya_fiyat DECIMAL(18,2) NOT NULL DEFAULT 0,
    Kategori_ID INT NOT NULL DEFAULT 0,
    Kampanya BIT NOT NULL DEFAULT 0,
    Kayit_Resim1 NVARCHAR(255) NULL,
    Kayit_Resim2 NVARCHAR(255) NULL,
    Resim3 NVARCHAR(255) NULL,
    Urun_Durumu BIT NOT NULL DEFAULT 0
)
GO
CREATE VIEW tblProduct AS SELECT Urun_ID AS ID, Urun_Adi AS Name, Urun_KodU AS ModelName, Aciklama AS Specification, Fiyat AS PriceNew, CASE WHEN Kampanya = 1 THEN kampanya_fiyat ELSE 0 END AS PriceOld, Kampanya AS IsVisible, Kayit_Resim1 AS MainImage, Kayit_Resim2 AS FirstThumbImage, Resim3 AS SecondThumbImage, CASE WHEN Urun_Durumu = 1 THEN 0 ELSE 1 END AS IsHide, 0 AS IsDelete FROM Urun
GO
CREATE VIEW tblCategoryProduct AS SELECT Urun_ID AS ProductID, Kategori_ID AS CategoryID FROM Urun
GO
CREATE TABLE spracovatelia (
    menoSpracovatela NVARCHAR(100) NULL,
    rodnecislo NVARCHAR(20) NULL,
    bydlisko NVARCHAR(200) NULL,
    pocet INT NULL,
    rod NVARCHAR(10) NULL,
    poznamka NVARCHAR(100) NULL
)
GO
CREATE TABLE Agent_Tbl (
    Agent_Id INT IDENTITY(1,1) PRIMARY KEY,
    General_Profile_Id INT NULL
)
GO
CREATE TABLE Client_Profile_Tbl (
    Profile_Id INT IDENTITY(1,1) PRIMARY KEY,
    Profile_Name NVARCHAR(50) NOT NULL,
    Agent_Id INT NOT NULL DEFAULT 0,
    Profile_Status INT NOT NULL DEFAULT 0
)
GO
CREATE TABLE Client_Profile_Type_Tbl (
    Profile_Type_Id INT IDENTITY(1,1) PRIMARY KEY,
    Profile_Type_Name NVARCHAR(50) NOT NULL,
    Profile_Type_Status INT NOT NULL DEFAULT 0
)
GO
INSERT INTO tblSettings (SettingID, SettingValue, IsEnabled) VALUES (2, '$', 0)
GO
INSERT INTO tblSettings (SettingID, SettingValue, IsEnabled) VALUES (3, '', 0)
GO
INSERT INTO tblSettings (SettingID, SettingValue, IsEnabled) VALUES (4, '1', 0)
GO
INSERT INTO tblSettings (SettingID, SettingValue, IsEnabled) VALUES (5, '0', 0)
GO
INSERT INTO tblSettings (SettingID, SettingValue, IsEnabled) VALUES (6, '0', 0)
GO
INSERT INTO CredentialsSuperVisors (UserName, Password) VALUES ('admin', 'admin')
GO
INSERT INTO CredentialsUsers (UserName, Password) VALUES ('user', 'user')
GO
INSERT INTO SM_USER_PROFILE (USERPROID, NO_ACTIVE_SCHEMA, VATREGNUM, IMGSTRNAM, CRUCATLOC) VALUES (1, 1, '', '', '')
GO
INSERT INTO SM_USER_PROFILE (USERPROID, NO_ACTIVE_SCHEMA, VATREGNUM, IMGSTRNAM, CRUCATLOC) VALUES (2, 2, '$', '', '')
GO
INSERT INTO SM_USER_PROFILE (USERPROID, NO_ACTIVE_SCHEMA, VATREGNUM, IMGSTRNAM, CRUCATLOC) VALUES (3, 3, '', '', '')
GO
INSERT INTO SM_USER_PROFILE (USERPROID, NO_ACTIVE_SCHEMA, VATREGNUM, IMGSTRNAM, CRUCATLOC) VALUES (4, 4, '', '', '')
GO
INSERT INTO ScreenSaverTime (Room1, Room2, Room3, Room4, Room5, DMSID) VALUES (NULL, NULL, NULL, NULL, NULL, 1)
GO
