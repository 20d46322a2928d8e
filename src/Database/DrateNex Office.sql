-- The database of the program ("DrateNex Office"), in SQL Server's own terms: every table the program's
-- TableAdapters, typed DataSets, LINQ to SQL mappings and DevExpress queries use, then the rows it needs
-- that no screen writes (the state list, the first user). Column names are the database's (e.g. [Total Amt.],
-- which the DataSets call "Total Amt_"). Each table: CREATE TABLE … GO; an identity key is written
-- "int IDENTITY(1,1) NOT NULL PRIMARY KEY". The SQL Server stand-in (stubs/SqlServer) runs this script
-- when it creates a new database file.

CREATE TABLE [dbo].[State] (
    [id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [State] varchar(max) NULL
);
GO

CREATE TABLE [dbo].[Business] (
    [id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Business Name] varchar(255) NOT NULL,
    [Role] varchar(50) NULL,
    [User ID] varchar(50) NULL,
    [User Name] varchar(50) NOT NULL,
    [GST Tin] varchar(50) NULL,
    [Adhar No] varchar(50) NULL,
    [Pan No] varchar(50) NULL,
    [Mobile] varchar(50) NULL,
    [State] varchar(50) NOT NULL,
    [Address] varchar(max) NULL,
    [Company Code] int NULL,
    [PinCode] int NULL,
    [City] varchar(max) NULL,
    [Email ID] varchar(max) NULL,
    [LandLine No] varchar(50) NULL,
    [Group] varchar(100) NULL
);
GO

CREATE TABLE [dbo].[Sale Invoice] (
    [id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Invoice ID] varchar(50) NULL,
    [Invoice Date] date NULL,
    [Reference] varchar(50) NULL,
    [Due Date] date NULL,
    [Business Name] varchar(max) NULL,
    [Billing Address] varchar(max) NULL,
    [Shipping Address] varchar(max) NULL,
    [Company Code] int NULL,
    [Advance] varchar(50) NULL,
    [Eco. Ope. GSTTin] varchar(max) NULL,
    [Eco. Merchant Id] varchar(max) NULL,
    [Total Invoice] float NULL,
    [Total Discount] float NULL,
    [Total Taxable] float NULL,
    [Total Tax] float NULL,
    [Total IGST] float NULL,
    [Total SGST] float NULL,
    [Total CGST] float NULL,
    [Total CESS] float NULL,
    [Grand Total] float NULL,
    [GST Tin] varchar(50) NULL,
    [Role] varchar(50) NULL,
    [Group] int NULL,
    [Month] varchar(50) NULL,
    [Year] int NULL,
    [OverAllDiscount] float NULL,
    [POSOverAllDiscounnt] float NULL,
    [POSfinalpayment] float NULL,
    [RoundUpValue] int NULL,
    [GSTRATE] float NULL,
    [GSTDISCOUNT] float NULL
);
GO

CREATE TABLE [dbo].[HSN] (
    [ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [HSN_Code] varchar(50) NULL,
    [Description] varchar(max) NULL,
    [Channel] varchar(50) NULL,
    [IGST] float NULL,
    [CGST] float NULL,
    [SGST] float NULL,
    [CESS] float NULL
);
GO

CREATE TABLE [dbo].[Item] (
    [id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Item Name] varchar(max) NULL,
    [Type] varchar(50) NULL,
    [HSN/SAC] varchar(50) NULL,
    [HSN/SAC Detail] varchar(max) NULL,
    [IGST] float NULL,
    [SGST] float NULL,
    [CGST] float NULL,
    [CESS] float NULL,
    [SKU/Barcode] varchar(max) NULL,
    [Cost] float NULL,
    [Low Stock Alert] int NULL,
    [Get Order On Alert] int NULL,
    [Selling Price] float NULL,
    [Purchase Price] float NULL,
    [Measure] varchar(50) NULL,
    [Discount] float NULL,
    [Description] varchar(max) NULL,
    [Company Code] int NULL,
    [ExpireDate] date NULL,
    [Group] varchar(100) NULL,
    [Send SMS On Low Stock] bit NULL,
    [Sell Include Tax] bit NULL,
    [Purchase Include Tax] bit NULL,
    [Status] bit NULL,
    [Product Type] int NULL,
    [Tag] int NULL,
    [Brand] int NULL,
    [Variant Type] int NULL,
    [Variant Name] varchar(255) NULL,
    [Find Key] int NULL,
    [Image] image NULL,
    [Hilight Tag] int NULL,
    [RateEditable] bit NULL,
    [AskWeight] bit NULL,
    [Weight] float NULL
);
GO

CREATE TABLE [dbo].[Purchase Invoice Item List] (
    [id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Item] varchar(max) NULL,
    [Description] varchar(max) NULL,
    [Type] varchar(max) NULL,
    [HSN/SAC] varchar(50) NULL,
    [Quantity] int NULL,
    [1/Rate] float NULL,
    [1/Discount] float NULL,
    [Total Discount] float NULL,
    [Taxable Values] float NULL,
    [CGST] float NULL,
    [CGST Amt.] float NULL,
    [SGST] float NULL,
    [SGST Amt.] float NULL,
    [IGST] float NULL,
    [IGST Amt.] float NULL,
    [CESS] float NULL,
    [CESS Amt.] float NULL,
    [Total Amt.] float NULL,
    [Invoice Code] varchar(max) NULL,
    [Company Code] int NULL,
    [Last Quantity] int NULL
);
GO

CREATE TABLE [dbo].[Receipt] (
    [id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Business Name] int NULL,
    [Date] date NULL,
    [Amount] float NULL,
    [Payment Method] varchar(50) NULL,
    [Note] varchar(max) NULL,
    [Company Code] int NULL,
    [Receipt Number] varchar(50) NULL,
    [Account Name] varchar(max) NULL
);
GO

CREATE TABLE [dbo].[Banks] (
    [id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Bank Name] varchar(50) NULL,
    [A/C No] varchar(max) NULL,
    [Company Code] int NULL,
    [IFSC Code] varchar(100) NULL,
    [Branch Name] varchar(100) NULL
);
GO

CREATE TABLE [dbo].[Business Balance] (
    [id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Business] int NULL,
    [CreditDebit] float NULL,
    [Company Code] int NULL
);
GO

CREATE TABLE [dbo].[Business Balance Ledger] (
    [id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Date] date NULL,
    [Type] varchar(50) NULL,
    [Doc No] varchar(50) NULL,
    [Bank Name] int NULL,
    [Credit] float NULL,
    [Debit] float NULL,
    [Company Code] int NULL,
    [Identy] int NULL,
    [Closing Balance] float NULL,
    [Note] varchar(255) NULL
);
GO

CREATE TABLE [dbo].[Login] (
    [id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [UserName] varchar(50) NULL,
    [UserPassword] varchar(50) NULL,
    [RoleMode] varchar(50) NULL,
    [Json] varchar(max) NULL,
    [userid] int NULL
);
GO

CREATE TABLE [dbo].[tblBusinessGroup] (
    [id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Company Code] int NULL,
    [GroupName] varchar(100) NULL
);
GO

CREATE TABLE [dbo].[tblInventory] (
    [id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Item] int NULL,
    [Company Code] int NULL,
    [CreditDebit] int NULL,
    [Notes] varchar(max) NULL,
    [Warn Quantity] int NULL,
    [ReOrder Quantity] int NULL,
    [Notify] bit NULL,
    CONSTRAINT [UQ_tblInventory_Item] UNIQUE ([Item])
);
GO

CREATE TABLE [dbo].[tblinventoryledger] (
    [id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Item] int NULL,
    [Sold] int NULL,
    [Purchased] int NULL,
    [Available] int NULL,
    [Date] date NULL,
    [Type] varchar(50) NULL,
    [Doc No] varchar(100) NULL,
    [Note] varchar(200) NULL
);
GO

CREATE TABLE [dbo].[Item Group] (
    [id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Group Name] varchar(100) NULL,
    [Company Code] int NULL
);
GO

CREATE TABLE [dbo].[Company] (
    [id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [CompanyName] varchar(255) NULL,
    [CompanyAddress] varchar(max) NULL,
    [Company GST-Tin] varchar(50) NULL,
    [Pan No] varchar(50) NULL,
    [CompanyState] varchar(50) NOT NULL,
    [Phone] varchar(50) NULL,
    [Tearm&Condition] varchar(max) NULL,
    [Notes] varchar(max) NULL,
    [ExtraLine] varchar(max) NULL,
    [Logo] image NULL,
    [From] varchar(max) NULL,
    [EmailPassword] varchar(max) NULL,
    [EmailDisplayName] varchar(max) NULL,
    [EmailHost] varchar(max) NULL,
    [SMSURL] varchar(max) NULL,
    [SMSResponse] varchar(50) NULL,
    [date] date NULL,
    [Send Invoice Copy To Me] bit NULL,
    [New Sale Prefix] varchar(50) NULL,
    [New Sale Last] int NULL,
    [New Receipt Prefix] varchar(50) NULL,
    [New Receipt Last] int NULL,
    [New Expense Prefix] varchar(50) NULL,
    [New Expense Last] int NULL,
    [Invoice Length] int NULL,
    [ActiveBank] int NULL,
    [Prefix] varchar(50) NULL,
    [Total Invoice] int NULL,
    [SMS Format] varbinary(max) NULL,
    [EF Sale Invoice] varbinary(max) NULL,
    [EF Sale Invoice Subject] varchar(50) NULL,
    [EF Purchase Invoice] varbinary(max) NULL,
    [EF Purchase Invoice Subject] varchar(50) NULL,
    [EF Receipt] varbinary(max) NULL,
    [EF Receipt Subject] varchar(50) NULL,
    [EF General] varbinary(max) NULL,
    [EF General Subject] varchar(50) NULL,
    [EF Ledger] varbinary(max) NULL,
    [EF Ledger Subject] varchar(50) NULL,
    [SF Sale Invoice] varbinary(max) NULL,
    [SF Purchase Invoice] varbinary(max) NULL,
    [SF Receipt] varbinary(max) NULL,
    [SF General] varbinary(max) NULL,
    [SF Account Balance Credit] varbinary(max) NULL,
    [SF Account Balance Debit] varbinary(max) NULL,
    [Last Receipt] int NULL,
    [Receipt Prefix] varchar(50) NULL,
    [Expense Prefix] varchar(50) NULL,
    [Last Expense id] int NULL
);
GO

CREATE TABLE [dbo].[Bank Balance Ledger] (
    [id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Date] date NULL,
    [Type] varchar(50) NULL,
    [Doc No] varchar(100) NULL,
    [Remark] varchar(max) NULL,
    [Credit] float NULL,
    [Debit] float NULL,
    [Company Code] int NULL,
    [identy] int NULL,
    [Closing Balance] float NULL
);
GO

CREATE TABLE [dbo].[Bank Balance] (
    [id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [BankName] varchar(50) NULL,
    [Company Code] int NULL,
    [Clossing Balance] float NULL
);
GO

CREATE TABLE [dbo].[tblremember] (
    [id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Title] varchar(255) NULL,
    [Info] varchar(255) NULL,
    [NotifyDate] date NULL
);
GO

CREATE TABLE [dbo].[Brand] (
    [id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Name] varchar(255) NULL,
    [Company Code] int NULL,
    [ProductType] int NULL
);
GO

CREATE TABLE [dbo].[Product Type] (
    [id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Name] varchar(255) NULL,
    [Company Code] int NULL
);
GO

CREATE TABLE [dbo].[Tag] (
    [id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Name] varchar(255) NULL,
    [Company Code] int NULL
);
GO

CREATE TABLE [dbo].[Variant Type] (
    [id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Type] varchar(255) NULL,
    [Company Code] int NULL
);
GO

CREATE TABLE [dbo].[tblOffer] (
    [id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Name] varchar(255) NULL,
    [Company Code] int NULL
);
GO

CREATE TABLE [dbo].[Measurement] (
    [id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Name] varchar(50) NULL,
    [Value] varchar(50) NULL
);
GO

CREATE TABLE [dbo].[Sale Invoice Item List] (
    [id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Item] varchar(max) NULL,
    [Description] varchar(max) NULL,
    [Type] varchar(max) NULL,
    [HSN/SAC] varchar(50) NULL,
    [1/Rate] float NULL,
    [1/Discount] float NULL,
    [Total Discount] float NULL,
    [Taxable Values] float NULL,
    [CGST] float NULL,
    [CGST Amt.] float NULL,
    [SGST] float NULL,
    [SGST Amt.] float NULL,
    [IGST] float NULL,
    [IGST Amt.] float NULL,
    [CESS] float NULL,
    [CESS Amt.] float NULL,
    [Total Amt.] float NULL,
    [Invoice Code] int NULL,
    [Company Code] int NULL,
    [weightfrommachine] bit NULL,
    [stablerate] float NULL,
    [posweight] varchar(100) NULL,
    [mesure] varchar(100) NULL,
    [saving] float NULL,
    [GSTDiscount] float NULL,
    [WithoutGSTRate_New] float NULL,
    [withoutGSTTotal] float NULL,
    [B2cTaxable] float NULL,
    [Last Quantity] float NULL,
    [Quantity] float NULL
);
GO

CREATE TABLE [dbo].[Purchase Invoice] (
    [id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Invoice ID] varchar(50) NULL,
    [Invoice Date] date NULL,
    [Reference] varchar(50) NULL,
    [Due Date] date NULL,
    [Vendor Name] varchar(max) NULL,
    [GST Tin] varchar(50) NULL,
    [Advance] varchar(50) NULL,
    [Total Invoice] float NULL,
    [Total Discount] float NULL,
    [Total Taxable] float NULL,
    [Total Tax] float NULL,
    [Total IGST] float NULL,
    [Total SGST] float NULL,
    [Total CGST] float NULL,
    [Total CESS] float NULL,
    [Grand Total] float NULL,
    [Company Code] int NULL,
    [Role] varchar(50) NULL,
    [Year] int NULL,
    [Month] varchar(50) NULL
);
GO

CREATE TABLE [dbo].[Staff] (
    [id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Staff] varchar(200) NULL,
    [Company Code] int NULL
);
GO

CREATE TABLE [dbo].[Master Category] (
    [id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Master Category] varchar(255) NULL,
    [Company Code] int NULL
);
GO

CREATE TABLE [dbo].[Sub Category] (
    [id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Sub Category] varchar(255) NULL,
    [Company Code] int NULL
);
GO

CREATE TABLE [dbo].[ExpensesOfCategory] (
    [id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Master Category] int NULL,
    [Sub Category] int NULL,
    [Company Code] int NULL
);
GO

CREATE TABLE [dbo].[AllowUserForCompany] (
    [id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [UserName] int NULL,
    [Company] int NULL
);
GO

CREATE TABLE [dbo].[tblExpenses] (
    [id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Date] date NULL,
    [AllPurchases] varchar(255) NULL,
    [InvoiceID] varchar(255) NULL,
    [Business/Customer] varchar(255) NULL,
    [Amount] float NULL,
    [Adjust Credit/Debit] bit NULL,
    [Payment Method] varchar(100) NULL,
    [My Bank] varchar(100) NULL,
    [Customer Bank] varchar(255) NULL,
    [Notes] varchar(max) NULL,
    [Remark] varchar(max) NULL,
    [Type] varchar(50) NULL,
    [Expense ID] varchar(255) NULL,
    [Payment Against Purchase] bit NULL,
    [Company Code] int NULL,
    [Category] int NULL
);
GO

CREATE TABLE [dbo].[tblExpensesCategoryxoxo] (
    [id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [CategoryName] varchar(100) NULL,
    [SubCategory] varchar(100) NULL,
    [Company Code] int NULL
);
GO

CREATE TABLE [dbo].[SMS Studio] (
    [id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [SMS Expenses] varbinary(max) NULL,
    [Company Code] int NULL
);
GO

CREATE TABLE [dbo].[MasterSettings] (
    [id] int NOT NULL PRIMARY KEY,
    [ProductVerson] varchar(50) NULL
);
GO

-- Rows the program needs that no screen writes.
-- The state list (New_Business fills its State lookup from it; Business.[State] holds the name).
INSERT INTO [dbo].[State] ([State]) VALUES
 ('Andaman and Nicobar Islands'), ('Andhra Pradesh'), ('Arunachal Pradesh'), ('Assam'), ('Bihar'),
 ('Chandigarh'), ('Chhattisgarh'), ('Dadra and Nagar Haveli and Daman and Diu'), ('Delhi'), ('Goa'),
 ('Gujarat'), ('Haryana'), ('Himachal Pradesh'), ('Jammu and Kashmir'), ('Jharkhand'),
 ('Karnataka'), ('Kerala'), ('Ladakh'), ('Lakshadweep'), ('Madhya Pradesh'), ('Maharashtra'),
 ('Manipur'), ('Meghalaya'), ('Mizoram'), ('Nagaland'), ('Odisha'), ('Puducherry'),
 ('Punjab'), ('Rajasthan'), ('Sikkim'), ('Tamil Nadu'), ('Telangana'), ('Tripura'),
 ('Uttar Pradesh'), ('Uttarakhand'), ('West Bengal');
GO

-- The units (Add_New_Item's Measure lookup shows Name and keeps Value on the item).
INSERT INTO [dbo].[Measurement] ([Name], [Value]) VALUES
 ('Pieces', 'Pcs'), ('Numbers', 'Nos'), ('Boxes', 'Box'), ('Packets', 'Pkt'), ('Dozens', 'Doz'), ('Pairs', 'Pair'),
 ('Kilograms', 'Kg'), ('Grams', 'g'), ('Litres', 'L'), ('Millilitres', 'ml'), ('Metres', 'm');
GO

-- The first user: Login id 1 is the admin that Manage_Credentials keeps from being deleted.
-- Sign-in name admin, password admin.
SET IDENTITY_INSERT [dbo].[Login] ON;
INSERT INTO [dbo].[Login] ([id], [UserName], [UserPassword], [RoleMode], [Json])
VALUES (1, 'admin', 'admin', 'Admin', '{"Expenses":1,"Receipt":1}');
SET IDENTITY_INSERT [dbo].[Login] OFF;
GO
