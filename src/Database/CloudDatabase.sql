-- The other branches' cloud database, read by Frm_Operations_Cloud_Return_From_Other_Branch.
-- Same type rules as SyriLix.sql; Tenant names the branch that owns each row.

CREATE TABLE [dbo].[Solvator_Clients] (
    [ID]      int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Name]    nvarchar(255) NULL,
    [Tenant]  nvarchar(50) NULL
)
GO

CREATE TABLE [dbo].[Solvator_Order_Details] (
    [Cost_Price]       float NULL,
    [Cost_Price_Gram]  float NULL,
    [Delete_Flag]      nvarchar(10) NULL DEFAULT ('0'),
    [Description]      nvarchar(500) NULL,
    [Entry_Date]       datetime NULL,
    [Final_Price]      float NULL,
    [Ref_Number]       nvarchar(255) NULL,
    [Stock_Type]       nvarchar(255) NULL,
    [Tenant]           nvarchar(50) NULL,
    [Weight_Gold]      float NULL
)
GO

CREATE TABLE [dbo].[Solvator_Order_Main] (
    [C_ID]         int NULL,
    [Delete_Flag]  nvarchar(10) NULL DEFAULT ('0'),
    [I_ID]         int NULL,
    [O_Date]       datetime NULL,
    [Tenant]       nvarchar(50) NULL
)
GO
