-- SyriLix main database: every table and column that the program's SQL uses.
-- Types: identity int keys where the program never supplies the key; int for references, order,
-- receipt and return numbers; float for every amount, price, rate, weight and quantity (the
-- program does all its arithmetic in Double and sends numbers as text, where '' must read as 0
-- and a stored 0 must read back as "0"); datetime for dates; nvarchar(10) for the '0'/'1' flags;
-- nvarchar for text. Z_* tables are print staging rows that the program fills with display text,
-- so they are text, except where the typed DataSet1 (Receipt_Cashier, Receipt_Manager) gives
-- types or the SQL sums them. Defaults only where a row is inserted without the column and the
-- column is read later.

CREATE TABLE [dbo].[(derived)] (
    [Category]       nvarchar(255) NULL,
    [CostPrice]      float NULL,
    [Date]           datetime NULL,
    [Gold]           float NULL,
    [GoldWeight]     float NULL,
    [Modified_Date]  datetime NULL,
    [Month]          nvarchar(255) NULL,
    [Name]           nvarchar(255) NULL,
    [Other_Flag]     nvarchar(10) NULL,
    [Price]          float NULL,
    [Qty]            float NULL,
    [Returns]        nvarchar(255) NULL,
    [Revenue]        float NULL,
    [Stock_Type]     nvarchar(255) NULL,
    [Total]          float NULL,
    [Total_Sales]    float NULL
)
GO

CREATE TABLE [dbo].[Adjustments] (
    [A_ID]             int NULL,
    [Entry_Date]       datetime NULL,
    [Adjustment_Type]  nvarchar(255) NULL,
    [Debit]            float NULL,
    [Credit]           float NULL,
    [Reason]           nvarchar(max) NULL,
    [Ref]              nvarchar(255) NULL,
    [Ref_ID]           int NULL,
    [Last_Modified]    datetime NULL,
    [Modified_By]      nvarchar(255) NULL,
    [Employee]         nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Attendance_Log] (
    [U_ID]            int NULL,
    [Operation_Day]   datetime NULL,
    [Status]          nvarchar(255) NULL,
    [Check_In_Date]   datetime NULL,
    [Check_Out_Date]  datetime NULL
)
GO

CREATE TABLE [dbo].[Bank_History] (
    [ID]              int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Entry_Date]      datetime NULL,
    [Debit]           float NULL,
    [Credit]          float NULL,
    [Balance_Before]  float NULL,
    [Balance_After]   float NULL,
    [Reference]       nvarchar(255) NULL,
    [S_ID]            int NULL,
    [R_ID]            int NULL,
    [A_ID]            int NULL,
    [Notes]           nvarchar(max) NULL,
    [Modified_By]     nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Bulk_SMS_Details] (
    [ID]               int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Bulk_ID]          int NULL,
    [Trasaction_Date]  datetime NULL,
    [Sender_ID]        nvarchar(50) NULL,
    [Mobile_Number]    nvarchar(255) NULL,
    [SMS_Body]         nvarchar(max) NULL,
    [Status]           nvarchar(255) NULL,
    [Response_Code]    nvarchar(255) NULL,
    [Delivery_Status]  nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Bulk_SMS_Failure] (
    [ID]              int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Entry_Date]      datetime NULL,
    [Bulk_ID]         int NULL,
    [Mobile]          nvarchar(255) NULL,
    [Body]            nvarchar(max) NULL,
    [Sender_ID]       nvarchar(50) NULL,
    [Status]          nvarchar(10) NULL,
    [Reprocess_By]    nvarchar(255) NULL,
    [Reprocess_Date]  datetime NULL
)
GO

CREATE TABLE [dbo].[Client_Payment_Details] (
    [ID]                      int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Receipt_Number]          int NULL,
    [Entry_Date]              datetime NULL,
    [Value_Date]              datetime NULL,
    [Amount_USD]              float NULL,
    [Amount_LBP]              float NULL,
    [Rate]                    float NULL,
    [Total_Amount]            float NULL,
    [Amount_After_Card_Rate]  float NULL,
    [Cheque_Number]           nvarchar(255) NULL,
    [Bank]                    nvarchar(255) NULL,
    [Cash_Date]               nvarchar(50) NULL,
    [Credit_Card_Id]          int NULL,
    [A_ID]                    int NULL,
    [Operation_Day]           datetime NULL,
    [Operation_Day_Order_ID]  int NULL,
    [Shift_ID]                int NULL,
    [Payment_Type]            nvarchar(255) NULL,
    [Payment_Source]          nvarchar(255) NULL,
    [C_ID]                    int NULL,
    [Operator]                nvarchar(255) NULL,
    [Counter]                 nvarchar(50) NULL,
    [Delete_Flag]             nvarchar(10) NULL,
    [Cancel_Flag]             nvarchar(10) NULL,
    [Delete_Date]             datetime NULL,
    [Delete_User]             nvarchar(255) NULL,
    [I_ID]                    int NULL,
    [Modified_By]             nvarchar(255) NULL,
    [Source]                  nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Client_PV_Details] (
    [ID]                      int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Receipt_Number]          int NULL,
    [Entry_Date]              datetime NULL,
    [Value_Date]              datetime NULL,
    [Amount_USD]              float NULL,
    [Amount_LBP]              float NULL,
    [Rate]                    float NULL,
    [Total_Amount]            float NULL,
    [Cheque_Number]           nvarchar(255) NULL,
    [Bank]                    nvarchar(255) NULL,
    [Cash_Date]               nvarchar(50) NULL,
    [A_ID]                    int NULL,
    [Operation_Day]           datetime NULL,
    [Operation_Day_Order_ID]  int NULL,
    [Shift_ID]                int NULL,
    [Payment_Type]            nvarchar(255) NULL,
    [Payment_Source]          nvarchar(255) NULL,
    [C_ID]                    int NULL,
    [Operator]                nvarchar(255) NULL,
    [Counter]                 nvarchar(50) NULL,
    [Delete_Flag]             nvarchar(10) NULL,
    [Cancel_Flag]             nvarchar(10) NULL,
    [Delete_Date]             datetime NULL,
    [Delete_User]             nvarchar(255) NULL,
    [I_ID]                    int NULL,
    [Modified_By]             nvarchar(255) NULL,
    [Source]                  nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Client_Statement] (
    [ID]              int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Remarks]         nvarchar(max) NULL,
    [Entry_Date]      datetime NULL,
    [Debit]           float NULL,
    [Credit]          float NULL,
    [Balance_Before]  float NULL,
    [Balance_After]   float NULL,
    [Reference]       nvarchar(255) NULL,
    [C_ID]            int NULL,
    [R_ID]            int NULL,
    [Priority]        int NULL
)
GO

CREATE TABLE [dbo].[Clients] (
    [ID]                 int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Block_Client]       nvarchar(10) NULL,
    [Title]              nvarchar(255) NULL,
    [Name]               nvarchar(255) NULL,
    [Account_Balance]    float NULL,
    [Mobile]             nvarchar(255) NULL,
    [Mobile2]            nvarchar(255) NULL,
    [Email]              nvarchar(255) NULL,
    [Address]            nvarchar(255) NULL,
    [Active_Date]        datetime NULL,
    [Remarks]            nvarchar(max) NULL,
    [Delete_Flag]        nvarchar(10) NULL,
    [DOB]                datetime NULL,
    [Fidelity_Discount]  float NULL,
    [Code]               nvarchar(255) NULL,
    [Groups]             nvarchar(255) NULL,
    [Delete_Date]        datetime NULL,
    [Delete_User]        nvarchar(255) NULL,
    [Last_Transaction]   datetime NULL
)
GO

CREATE TABLE [dbo].[Email_Library] (
    [ID]      int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Email]   nvarchar(255) NULL,
    [Mobile]  nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Exchange_Rates] (
    [ID]                    int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Ounce]                 float NULL,
    [LBP_Rate_Sell]         float NULL,
    [LBP_Rate_Buy]          float NULL,
    [EUR_Rate_Sell]         float NULL,
    [EUR_Rate_Buy]          float NULL,
    [Diamond_Buying]        float NULL,
    [Diamond_Selling]       float NULL,
    [Gold_Buying_18K]       float NULL,
    [Gold_Buying_21K]       float NULL,
    [Gold_Buying_14K]       float NULL,
    [Gold_Buying_18K_Real]  float NULL,
    [Gold_Buying_21K_Real]  float NULL,
    [Gold_Buying_14K_Real]  float NULL,
    [Gold_Selling_18K]      float NULL,
    [Gold_Selling_21K]      float NULL,
    [Gold_Selling_14K]      float NULL,
    [Last_Modified]         datetime NULL,
    [Modified_By]           nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Expenses] (
    [E_ID]          int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Value_Date]    datetime NULL,
    [Amount_USD]    float NULL,
    [Amount_LBP]    float NULL,
    [Rate]          float NULL,
    [Total]         float NULL,
    [Gold_Amount]   float NULL,
    [Expense_Type]  nvarchar(255) NULL,
    [Category]      nvarchar(255) NULL,
    [Remarks]       nvarchar(max) NULL,
    [S_ID]          int NULL,
    [Delete_Flag]   nvarchar(10) NULL,
    [Delete_Date]   datetime NULL,
    [Delete_User]   nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Fund_Statement] (
    [ID]              int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Entry_Date]      datetime NULL,
    [Debit]           float NULL,
    [Credit]          float NULL,
    [Balance_Before]  float NULL,
    [Balance_After]   float NULL,
    [Source]          nvarchar(255) NULL,
    [Action]          nvarchar(255) NULL,
    [Account]         nvarchar(255) NULL,
    [Notes]           nvarchar(max) NULL,
    [Priority]        int NULL
)
GO

CREATE TABLE [dbo].[Funds] (
    [ID]               int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Safe_USD]         float NULL,
    [Safe_Gold_18K]    float NULL,
    [Safe_Gold_21K]    float NULL,
    [Safe_Gold_14K]    float NULL,
    [Safe_Gold_24K]    float NULL,
    [Safe_Gold_995]    float NULL,
    [Cashier_USD]      float NULL,
    [Safe_Cheques]     float NULL,
    [Cashier_Cheques]  float NULL,
    [Last_Modified]    datetime NULL,
    [Modified_By]      nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Gold_Purchase] (
    [ID]                      int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Operation_Day]           datetime NULL,
    [Operation_Day_Order_ID]  int NULL,
    [Shift_ID]                int NULL,
    [Counter]                 nvarchar(50) NULL,
    [Entry_Date]              datetime NULL,
    [Value_Date]              datetime NULL,
    [C_ID]                    int NULL,
    [Buying_Price]            float NULL,
    [Delete_Flag]             nvarchar(10) NULL,
    [Modified_By]             nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Gold_Purchase_Details] (
    [ID]                       int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Operation_Day]            datetime NULL,
    [Operation_Day_Order_ID]   int NULL,
    [Shift_ID]                 int NULL,
    [Counter]                  nvarchar(50) NULL,
    [Purchase_Type]            nvarchar(255) NULL,
    [GP_ID]                    int NULL,
    [Entry_Date]               datetime NULL,
    [Value_Date]               datetime NULL,
    [C_ID]                     int NULL,
    [Stock_Type]               nvarchar(255) NULL,
    [Buying_Price_Grams_Real]  float NULL,
    [Buying_Price_Grams]       float NULL,
    [Weight]                   float NULL,
    [Buying_Price]             float NULL,
    [Revenue]                  float NULL,
    [Description]              nvarchar(500) NULL,
    [Remarks]                  nvarchar(max) NULL,
    [Delete_Flag]              nvarchar(10) NULL,
    [Delete_Date]              datetime NULL,
    [Delete_User]              nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Inventory_Audit_Log] (
    [Cost_Price]     float NULL,
    [Selling_Price]  float NULL,
    [G_Weight_Gold]  float NULL,
    [Warehouse]      nvarchar(255) NULL,
    [Employee]       nvarchar(255) NULL,
    [Barcode]        nvarchar(255) NULL,
    [Description]    nvarchar(500) NULL,
    [Qty]            float NULL,
    [Entry_Date]     datetime NULL,
    [Source]         nvarchar(255) NULL,
    [Weight_Gold]    float NULL,
    [Stock_Qty]      float NULL
)
GO

CREATE TABLE [dbo].[Operation_Day] (
    [Operation_Day]  datetime NULL,
    [Status]         nvarchar(10) NULL,
    [Order_ID]       int NULL
)
GO

CREATE TABLE [dbo].[Operation_Shift] (
    [Operation_Day]  datetime NULL,
    [Status]         nvarchar(10) NULL,
    [Order_ID]       int NULL,
    [Shift_ID]       int NULL,
    [Counter]        nvarchar(50) NULL,
    [Employee]       nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Order_Details] (
    [ID]                      int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [O_ID]                    int NULL,
    [Operation_Day]           datetime NULL,
    [Operation_Day_Order_ID]  int NULL,
    [Shift_ID]                int NULL,
    [Entry_Date]              datetime NULL,
    [Stock_ID]                int NULL,
    [Ref_Number]              nvarchar(255) NULL,
    [Description]             nvarchar(500) NULL,
    [Price]                   float NULL,
    [Qty]                     float NULL,
    [Qty_R]                   float NULL,
    [Total_Price]             float NULL,
    [Item_Discount]           float NULL,
    [Final_Price]             float NULL,
    [Cost_Price]              float NULL,
    [C_ID]                    int NULL,
    [CT_ID]                   int NULL,
    [SC_ID]                   int NULL,
    [S_ID]                    int NULL,
    [Delete_Flag]             nvarchar(10) NULL,
    [Counter]                 nvarchar(50) NULL,
    [Employee]                nvarchar(255) NULL,
    [Cost_Price_Gram]         float NULL DEFAULT (0),
    [Stock_Type]              nvarchar(255) NULL,
    [Weight_Gold]             float NULL,
    [Weight_Diamond]          float NULL,
    [Type_Stone]              nvarchar(255) NULL,
    [Quality_Diamond]         nvarchar(255) NULL,
    [Delete_Date]             datetime NULL,
    [Delete_User]             nvarchar(255) NULL,
    [Modified_By]             nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Order_Main] (
    [ID]                      int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [O_ID]                    int NULL,
    [O_Date]                  datetime NULL,
    [O_Status]                nvarchar(10) NULL,
    [Subtotal]                float NULL,
    [Discount]                float NULL,
    [Total]                   float NULL,
    [Operation_Day]           datetime NULL,
    [Operation_Day_Order_ID]  int NULL,
    [Shift_ID]                int NULL,
    [I_ID]                    int NULL,
    [Payment_Flag]            nvarchar(10) NULL,
    [Delete_Flag]             nvarchar(10) NULL,
    [Counter]                 nvarchar(50) NULL,
    [Employee]                nvarchar(255) NULL,
    [Gold_Purchase]           float NULL,
    [C_ID]                    int NULL,
    [Delete_By]               nvarchar(255) NULL,
    [Delete_Date]             datetime NULL,
    [Delivered_By]            nvarchar(255) NULL,
    [Delivered_Time]          datetime NULL,
    [Delivered_To]            nvarchar(255) NULL,
    [Delivery_Notes]          nvarchar(max) NULL,
    [Delivery_Status]         nvarchar(255) NULL,
    [Modified_By]             nvarchar(255) NULL,
    [Paid_Amount]             float NULL DEFAULT (0),
    [Rem_Amount]              float NULL DEFAULT (0)
)
GO

CREATE TABLE [dbo].[Order_Return] (
    [Return_Number]   int NULL,
    [Invoice_Number]  int NULL,
    [Entry_Date]      datetime NULL,
    [Employee]        nvarchar(255) NULL,
    [Branch]          nvarchar(255) NULL,
    [C_ID]            int NULL,
    [Modified_By]     nvarchar(255) NULL,
    [Total]           float NULL DEFAULT (0)
)
GO

CREATE TABLE [dbo].[Order_Return_Details] (
    [ID]              int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Weight_Gold]     float NULL DEFAULT (0),
    [Delete_Flag]     nvarchar(10) NULL,
    [Return_Number]   int NULL,
    [Invoice_Number]  int NULL,
    [Entry_Date]      datetime NULL,
    [Description]     nvarchar(500) NULL,
    [Price]           float NULL,
    [Qty]             float NULL,
    [Total_Price]     float NULL,
    [Item_Discount]   float NULL,
    [Final_Price]     float NULL,
    [Total_Cost]      float NULL,
    [Stock_ID]        int NULL,
    [Employee]        nvarchar(255) NULL,
    [OD_ID]           int NULL,
    [Branch]          nvarchar(255) NULL,
    [Delete_Date]     datetime NULL,
    [Delete_User]     nvarchar(255) NULL,
    [Ref_Number]      nvarchar(255) NULL,
    [Stock_Type]      nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Order_To_Pay] (
    [ID]            int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Account_Type]  nvarchar(255) NULL,
    [A_ID]          int NULL,
    [Amount]        float NULL,
    [Entry_Date]    datetime NULL,
    [Modified_By]   nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Other_Contacts] (
    [ID]           int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Mobile]       nvarchar(255) NULL,
    [Delete_Flag]  nvarchar(10) NULL,
    [Delete_Date]  datetime NULL,
    [Delete_User]  nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Payment_Reminders] (
    [ID]             int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [C_ID]           int NULL,
    [Delete_Date]    datetime NULL,
    [Delete_Flag]    nvarchar(10) NULL DEFAULT ('0'),
    [Delete_User]    nvarchar(255) NULL,
    [Entry_Date]     datetime NULL,
    [Process_Date]   datetime NULL,
    [Process_Flag]   nvarchar(10) NULL,
    [Process_User]   nvarchar(255) NULL,
    [Reminder_Date]  datetime NULL
)
GO

CREATE TABLE [dbo].[Product] (
    [ID]                       int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Type]                     nvarchar(255) NULL,
    [Entry_Date]               datetime NULL,
    [Prefix]                   nvarchar(255) NULL,
    [Ref]                      int NULL,
    [Ref_Number]               nvarchar(255) NULL,
    [Client_ID]                int NULL,
    [Product]                  nvarchar(255) NULL,
    [Qty]                      float NULL,
    [Description]              nvarchar(500) NULL,
    [Image]                    nvarchar(255) NULL,
    [Status]                   nvarchar(255) NULL,
    [Delete_Flag]              nvarchar(10) NULL,
    [Estimated_Weight]         float NULL,
    [Estimated_Selling_Price]  float NULL,
    [DownPayment]              float NULL,
    [Payment_Flag]             nvarchar(10) NULL,
    [Paid_Amount]              float NULL,
    [Delivery_Status]          nvarchar(255) NULL,
    [Total_Selling_Price]      float NULL,
    [Employee]                 nvarchar(255) NULL,
    [C_ID]                     int NULL,
    [Cost_Price_Additional]    float NULL DEFAULT (0),
    [Cost_Price_Diamonds]      float NULL DEFAULT (0),
    [Cost_Price_Labor]         float NULL DEFAULT (0),
    [Cost_Price_Stones]        float NULL DEFAULT (0),
    [Counter]                  nvarchar(50) NULL,
    [Delete_Date]              datetime NULL,
    [Delete_User]              nvarchar(255) NULL,
    [Delivered_By]             nvarchar(255) NULL,
    [Delivered_Time]           datetime NULL,
    [Delivered_To]             nvarchar(255) NULL,
    [Delivery_Notes]           nvarchar(max) NULL,
    [Last_Modified]            datetime NULL,
    [Last_Modified_By]         nvarchar(255) NULL,
    [Total_Cost_Price]         float NULL DEFAULT (0),
    [Weight_Diamond]           float NULL DEFAULT (0),
    [Weight_Gold]              float NULL DEFAULT (0)
)
GO

CREATE TABLE [dbo].[Product_Details] (
    [ID]                  int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Product]             nvarchar(255) NULL,
    [Description]         nvarchar(500) NULL,
    [Type]                nvarchar(255) NULL,
    [P_ID]                int NULL,
    [S_ID]                int NULL,
    [Type_Service]        nvarchar(255) NULL,
    [Start_Date]          datetime NULL,
    [Weight_Before]       float NULL,
    [Status]              nvarchar(255) NULL,
    [Supplier_USD]        float NULL,
    [Supplier_Gold]       float NULL,
    [Item_Cost_Price]     float NULL,
    [Item_Selling_Price]  float NULL,
    [Delete_Flag]         nvarchar(10) NULL,
    [Delete_Date]         datetime NULL,
    [Delete_User]         nvarchar(255) NULL,
    [Finish_Date]         datetime NULL,
    [Loss]                float NULL DEFAULT (0),
    [Supp_Status]         nvarchar(255) NULL,
    [Weight_After]        float NULL DEFAULT (0)
)
GO

CREATE TABLE [dbo].[Purchase_Order] (
    [PO_ID]        int NULL,
    [Entry_Date]   datetime NULL,
    [PO_Type]      nvarchar(255) NULL,
    [Modified_By]  nvarchar(255) NULL,
    [Delete_Flag]  nvarchar(10) NULL
)
GO

CREATE TABLE [dbo].[Purchase_Order_Details] (
    [ID]                     int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Category]               nvarchar(255) NULL,
    [Color]                  nvarchar(255) NULL,
    [CT_ID]                  int NULL,
    [Delete_Date]            datetime NULL,
    [Delete_Flag]            nvarchar(10) NULL DEFAULT ('0'),
    [Description]            nvarchar(500) NULL,
    [Existing_Barcode_Flag]  nvarchar(10) NULL,
    [Image_DB]               varbinary(max) NULL,
    [Image_File_Directory]   nvarchar(255) NULL,
    [Image_File_Name]        nvarchar(255) NULL,
    [Item_Type]              nvarchar(255) NULL,
    [Labor_Cost_Fixed]       float NULL,
    [Labor_Cost_Price]       float NULL,
    [Labor_Selling_Fixed]    float NULL,
    [Labor_Selling_Price]    float NULL,
    [Loss]                   float NULL,
    [Margin_Profit]          float NULL,
    [Modified_By]            nvarchar(255) NULL,
    [PO_ID]                  int NULL,
    [Qty]                    float NULL,
    [Ref_Number]             nvarchar(255) NULL,
    [Size]                   nvarchar(255) NULL,
    [Stock_Type]             nvarchar(255) NULL,
    [Total_Gold]             float NULL,
    [Total_Labor]            float NULL,
    [Warehouse]              nvarchar(255) NULL,
    [Weight_Gold]            float NULL
)
GO

CREATE TABLE [dbo].[Setup_Accounts] (
    [ID]           int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Account]      nvarchar(255) NULL,
    [Balance]      float NULL,
    [Delete_Flag]  nvarchar(10) NULL,
    [Delete_Date]  datetime NULL,
    [Delete_User]  nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Setup_Bank] (
    [ID]    int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Bank]  nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Setup_Cards_Type] (
    [ID]         int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Card_Type]  nvarchar(255) NULL,
    [Rate]       float NULL,
    [A_ID]       int NULL
)
GO

CREATE TABLE [dbo].[Setup_Category] (
    [ID]           int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Category]     nvarchar(255) NULL,
    [Prefix]       nvarchar(255) NULL,
    [Delete_Flag]  nvarchar(10) NULL,
    [Other_Flag]   nvarchar(10) NULL,
    [Delete_Date]  datetime NULL,
    [Delete_User]  nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Setup_Color] (
    [ID]          int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Item_Color]  nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Setup_Expense] (
    [ID]       int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Expense]  nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Setup_Group] (
    [ID]           int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Groups]       nvarchar(255) NULL,
    [Discount]     float NULL,
    [Delete_Flag]  nvarchar(10) NULL,
    [Delete_Date]  datetime NULL,
    [Delete_User]  nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Setup_Printers] (
    [Barcode]   nvarchar(255) NULL,
    [Cashier]   nvarchar(255) NULL,
    [Counter]   nvarchar(50) NULL,
    [Orders_1]  nvarchar(255) NULL,
    [Orders_2]  nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Setup_Products] (
    [ID]       int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Product]  nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Setup_Quality_Diamond] (
    [ID]               int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Quality_Diamond]  nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Setup_Sender_Id] (
    [Sender_Id]  nvarchar(50) NULL
)
GO

CREATE TABLE [dbo].[Setup_Size] (
    [ID]         int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Item_Size]  nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Setup_Sub_Category] (
    [ID]            int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Sub_Category]  nvarchar(255) NULL,
    [C_ID]          int NULL,
    [Delete_Flag]   nvarchar(10) NULL,
    [Delete_Date]   datetime NULL,
    [Delete_User]   nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Setup_Taxes] (
    [ID]              int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [State_Tax]       float NULL,
    [Excise_Tax]      float NULL,
    [Additional_Tax]  float NULL,
    [Start_Date]      datetime NULL,
    [End_Date]        datetime NULL
)
GO

CREATE TABLE [dbo].[Setup_Title] (
    [ID]           int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Title]        nvarchar(255) NULL,
    [Delete_Flag]  nvarchar(10) NULL,
    [Delete_Date]  datetime NULL,
    [Delete_User]  nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Setup_Type_Service] (
    [ID]            int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Type_Service]  nvarchar(255) NULL,
    [Price]         float NULL
)
GO

CREATE TABLE [dbo].[Setup_Type_Stone] (
    [ID]          int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Type_Stone]  nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Stock] (
    [ID]                     int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Stock_Type]             nvarchar(255) NULL,
    [Prefix]                 nvarchar(255) NULL,
    [Ref]                    int NULL,
    [Ref_Number]             nvarchar(255) NULL,
    [S_ID]                   int NULL,
    [Description]            nvarchar(500) NULL,
    [C_ID]                   int NULL,
    [Category]               nvarchar(255) NULL,
    [Sub_Category]           int NULL,
    [Color]                  nvarchar(255) NULL,
    [Size]                   nvarchar(255) NULL,
    [Qty_Original]           float NULL,
    [Qty]                    float NULL,
    [Qty_B]                  float NULL,
    [Cost_Price_USD]         float NULL,
    [Cost_Price_LBP]         float NULL,
    [Cost_Price_EUR]         float NULL,
    [Cost_Price_Additional]  float NULL,
    [Selling_Price_USD]      float NULL,
    [Selling_Price_LBP]      float NULL,
    [Selling_Price_EUR]      float NULL,
    [Entry_Date]             datetime NULL,
    [Last_Modified]          datetime NULL,
    [Last_Modified_By]       nvarchar(255) NULL,
    [Delete_Flag]            nvarchar(10) NULL,
    [Weight_Gold]            float NULL,
    [Weight_Gold_B]          float NULL,
    [Weight_Diamond]         float NULL,
    [Quality_Diamond]        nvarchar(255) NULL,
    [Type_Stone]             nvarchar(255) NULL,
    [Number_Stone]           float NULL,
    [Set_Number]             nvarchar(255) NULL,
    [Allowed_Discount]       float NULL DEFAULT (0),
    [Color_A]                nvarchar(255) NULL,
    [Color_B]                nvarchar(255) NULL,
    [Delete_Date]            datetime NULL,
    [Delete_User]            nvarchar(255) NULL,
    [G_Labor_Cost_Fixed]     float NULL DEFAULT (0),
    [G_Labor_Cost_Price]     float NULL DEFAULT (0),
    [G_Labor_Selling_Fixed]  float NULL DEFAULT (0),
    [G_Labor_Selling_Price]  float NULL DEFAULT (0),
    [G_Weight_Gold]          float NULL DEFAULT (0),
    [Image_DB]               varbinary(max) NULL,
    [Image_File_Directory]   nvarchar(255) NULL,
    [Image_File_Name]        nvarchar(255) NULL,
    [Modified_By]            nvarchar(255) NULL,
    [Number_Stone_A]         float NULL DEFAULT (0),
    [Number_Stone_B]         float NULL DEFAULT (0),
    [Quality_Diamond_A]      nvarchar(255) NULL,
    [Quality_Diamond_B]      nvarchar(255) NULL,
    [Reason]                 nvarchar(max) NULL,
    [Type_Stone_A]           nvarchar(255) NULL,
    [Type_Stone_B]           nvarchar(255) NULL,
    [Weight_Diamond_A]       float NULL DEFAULT (0),
    [Weight_Diamond_B]       float NULL DEFAULT (0)
)
GO

CREATE TABLE [dbo].[Stock_Trace] (
    [ID]                     int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Image_File_Name]        nvarchar(255) NULL,
    [Image_File_Directory]   nvarchar(255) NULL,
    [Reason]                 nvarchar(max) NULL,
    [Stock_Type]             nvarchar(255) NULL,
    [Ref_Number]             nvarchar(255) NULL,
    [S_ID]                   int NULL,
    [Description]            nvarchar(500) NULL,
    [Category]               nvarchar(255) NULL,
    [Sub_Category]           nvarchar(255) NULL,
    [Color]                  nvarchar(255) NULL,
    [Size]                   nvarchar(255) NULL,
    [Qty_Original]           float NULL,
    [Qty]                    float NULL,
    [Qty_B]                  float NULL,
    [Delivery_Date]          datetime NULL,
    [Cost_Price_USD]         float NULL DEFAULT (0),
    [Cost_Price_LBP]         float NULL,
    [Cost_Price_EUR]         float NULL,
    [Cost_Price_Additional]  float NULL,
    [Selling_Price_USD]      float NULL DEFAULT (0),
    [Selling_Price_LBP]      float NULL,
    [Selling_Price_EUR]      float NULL,
    [P_ID]                   int NULL,
    [Entry_Date]             datetime NULL,
    [Last_Modified]          datetime NULL,
    [Last_Modified_By]       nvarchar(255) NULL,
    [Delete_Flag]            nvarchar(10) NULL,
    [Weight_Gold]            float NULL DEFAULT (0),
    [Weight_Gold_B]          float NULL DEFAULT (0),
    [Weight_Diamond]         float NULL,
    [Quality_Diamond]        nvarchar(255) NULL,
    [Type_Stone]             nvarchar(255) NULL,
    [Source]                 nvarchar(255) NULL,
    [Number_Stone]           float NULL,
    [Set_Number]             nvarchar(255) NULL,
    [Qty_Stock]              float NULL DEFAULT (0),
    [Qty_B_Stock]            float NULL DEFAULT (0),
    [Weight_Gold_Stock]      float NULL DEFAULT (0),
    [Weight_Gold_B_Stock]    float NULL DEFAULT (0),
    [Prefix]                 nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Supplier_Payment_Details] (
    [ID]                      int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Receipt_Number]          int NULL,
    [Entry_Date]              datetime NULL,
    [Value_Date]              datetime NULL,
    [Amount_Gold]             float NULL,
    [Amount_USD]              float NULL,
    [Amount_LBP]              float NULL,
    [Rate]                    float NULL,
    [Total_Amount]            float NULL,
    [Cheque_Number]           nvarchar(255) NULL,
    [Bank]                    nvarchar(255) NULL,
    [Cash_Date]               nvarchar(50) NULL,
    [A_ID]                    int NULL,
    [Operation_Day]           datetime NULL,
    [Operation_Day_Order_ID]  int NULL,
    [Shift_ID]                int NULL,
    [Payment_Type]            nvarchar(255) NULL,
    [Payment_Source]          nvarchar(255) NULL,
    [S_ID]                    int NULL,
    [Operator]                nvarchar(255) NULL,
    [Counter]                 nvarchar(50) NULL,
    [Delete_Flag]             nvarchar(10) NULL,
    [Cancel_Flag]             nvarchar(10) NULL,
    [Delete_Date]             datetime NULL,
    [Delete_User]             nvarchar(255) NULL,
    [Modified_By]             nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Supplier_Statement] (
    [ID]                     int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Remarks]                nvarchar(max) NULL,
    [Entry_Date]             datetime NULL,
    [Debit_Dollar]           float NULL,
    [Credit_Dollar]          float NULL,
    [Balance_Before_Dollar]  float NULL,
    [Balance_After_Dollar]   float NULL,
    [Debit_Grams]            float NULL,
    [Credit_Grams]           float NULL,
    [Balance_Before_Grams]   float NULL,
    [Balance_After_Grams]    float NULL,
    [Reference]              nvarchar(255) NULL,
    [S_ID]                   int NULL,
    [R_ID]                   int NULL,
    [Priority]               int NULL
)
GO

CREATE TABLE [dbo].[Suppliers] (
    [ID]                    int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Last_Transaction]      datetime NULL,
    [Name]                  nvarchar(255) NULL,
    [Type]                  nvarchar(255) NULL,
    [Account_Balance]       float NULL,
    [Account_Balance_Gold]  float NULL,
    [Phone]                 nvarchar(255) NULL,
    [Mobile]                nvarchar(255) NULL,
    [Email]                 nvarchar(255) NULL,
    [Address]               nvarchar(255) NULL,
    [Active_Date]           datetime NULL,
    [Remarks]               nvarchar(max) NULL,
    [MOF]                   nvarchar(255) NULL,
    [Delete_Flag]           nvarchar(10) NULL,
    [Delete_Date]           datetime NULL,
    [Delete_User]           nvarchar(255) NULL,
    [Inventory]             nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Transfer_Log] (
    [Transfer_Date]  datetime NULL,
    [Stock_Type]     nvarchar(255) NULL,
    [Stock_ID]       int NULL,
    [Source]         nvarchar(255) NULL,
    [Destination]    nvarchar(255) NULL,
    [Qty]            float NULL,
    [Weight_Gold]    float NULL,
    [Modified_By]    nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Users] (
    [ID]                    int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [User_Name]             nvarchar(255) NULL,
    [Access_Right]          nvarchar(10) NULL,
    [Password]              nvarchar(255) NULL,
    [Code]                  nvarchar(255) NULL,
    [Delete_Flag]           nvarchar(10) NULL,
    [Image_File_Directory]  nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Z_Adjustment] (
    [A_ID]        nvarchar(255) NULL,
    [Entry_Date]  nvarchar(255) NULL,
    [Type]        nvarchar(255) NULL,
    [Debit]       nvarchar(255) NULL,
    [Credit]      nvarchar(255) NULL,
    [Reason]      nvarchar(max) NULL,
    [Date_From]   nvarchar(255) NULL,
    [Date_To]     nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Z_Barcode] (
    [Counter]              nvarchar(50) NULL,
    [External_Ref_Number]  nvarchar(255) NULL,
    [External_URL]         nvarchar(255) NULL,
    [Type]                 nvarchar(255) NULL,
    [Description]          nvarchar(500) NULL,
    [Barcode]              nvarchar(255) NULL,
    [Weight_Gold]          nvarchar(255) NULL,
    [Price]                nvarchar(255) NULL,
    [Loss]                 nvarchar(255) NULL,
    [Line2]                nvarchar(255) NULL,
    [Line3]                nvarchar(255) NULL,
    [Line4]                nvarchar(255) NULL,
    [Line5]                nvarchar(255) NULL,
    [Line1]                nvarchar(255) NULL,
    [Line6]                nvarchar(255) NULL,
    [Stock_Type]           nvarchar(255) NULL,
    [Color]                nvarchar(255) NULL,
    [Size]                 nvarchar(255) NULL,
    [Remarks]              nvarchar(max) NULL
)
GO

CREATE TABLE [dbo].[Z_Barcode_Return] (
    [Barcode]      nvarchar(255) NULL,
    [Description]  nvarchar(500) NULL,
    [Weight_Gold]  nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Z_Certificate] (
    [Ref_Number]   nvarchar(255) NULL,
    [Barcode]      nvarchar(255) NULL,
    [Name]         nvarchar(255) NULL,
    [Mobile]       nvarchar(255) NULL,
    [Date]         nvarchar(255) NULL,
    [Price]        nvarchar(255) NULL,
    [Gold]         nvarchar(255) NULL,
    [Diamond_A]    nvarchar(255) NULL,
    [Stones_A]     nvarchar(255) NULL,
    [Diamond_B]    nvarchar(255) NULL,
    [Stones_B]     nvarchar(255) NULL,
    [Description]  nvarchar(500) NULL,
    [Quality_A]    nvarchar(255) NULL,
    [Color_A]      nvarchar(255) NULL,
    [Quality_B]    nvarchar(255) NULL,
    [Color_B]      nvarchar(255) NULL,
    [Diamond_C]    nvarchar(255) NULL,
    [Stones_C]     nvarchar(255) NULL,
    [Quality_C]    nvarchar(255) NULL,
    [Color_C]      nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Z_Client_PV] (
    [Counter]       nvarchar(50) NULL,
    [Type]          nvarchar(255) NULL,
    [Entry_Date]    nvarchar(255) NULL,
    [C_ID]          nvarchar(255) NULL,
    [Name]          nvarchar(255) NULL,
    [R_ID]          nvarchar(255) NULL,
    [Balance_USD]   nvarchar(255) NULL,
    [Balance_Gold]  nvarchar(255) NULL,
    [I_Amount]      nvarchar(255) NULL,
    [I_ID]          nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Z_Clients] (
    [Client_ID]             nvarchar(255) NULL,
    [Name]                  nvarchar(255) NULL,
    [Account_Balance]       nvarchar(255) NULL,
    [Account_Balance_Gold]  nvarchar(255) NULL,
    [Mobile]                nvarchar(255) NULL,
    [Email]                 nvarchar(255) NULL,
    [Address]               nvarchar(255) NULL,
    [Active_Date]           nvarchar(255) NULL,
    [Total]                 nvarchar(255) NULL,
    [Total_Gold]            nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Z_Expenses] (
    [E_ID]          nvarchar(255) NULL,
    [Date]          nvarchar(255) NULL,
    [Amount]        nvarchar(255) NULL,
    [Gold_Amount]   nvarchar(255) NULL,
    [Expense_Type]  nvarchar(255) NULL,
    [Remarks]       nvarchar(max) NULL,
    [Date_From]     nvarchar(255) NULL,
    [Date_To]       nvarchar(255) NULL,
    [Total]         nvarchar(255) NULL,
    [Total_Grams]   nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Z_Gold_Purchase] (
    [Description]         nvarchar(500) NULL,
    [Weight]              nvarchar(255) NULL,
    [Stock_Type]          nvarchar(255) NULL,
    [Estimated_Price]     nvarchar(255) NULL,
    [Buying_Price]        nvarchar(255) NULL,
    [Revenue]             nvarchar(255) NULL,
    [Revenue_Percentage]  nvarchar(255) NULL,
    [Employee]            nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Z_Invoice_Details] (
    [Ref_Number]   nvarchar(255) NULL,
    [Description]  nvarchar(500) NULL,
    [Gold]         nvarchar(255) NULL,
    [Date]         nvarchar(255) NULL,
    [Name]         nvarchar(255) NULL,
    [Price]        nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Z_MO] (
    [Counter]      nvarchar(50) NULL,
    [Ref_Number]   nvarchar(255) NULL,
    [Type]         nvarchar(255) NULL,
    [Entry_Date]   nvarchar(255) NULL,
    [C_ID]         nvarchar(255) NULL,
    [Name]         nvarchar(255) NULL,
    [R_ID]         nvarchar(255) NULL,
    [Mobile]       nvarchar(255) NULL,
    [Address]      nvarchar(255) NULL,
    [Product]      nvarchar(255) NULL,
    [Description]  nvarchar(500) NULL,
    [Price]        nvarchar(255) NULL,
    [Total_Price]  nvarchar(255) NULL,
    [Balance_USD]  nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Z_Orders_Management] (
    [Item_ID]     nvarchar(255) NULL,
    [Type]        nvarchar(255) NULL,
    [Name]        nvarchar(255) NULL,
    [Service]     nvarchar(255) NULL,
    [Start_Date]  nvarchar(255) NULL,
    [Weight]      nvarchar(255) NULL,
    [Product]     nvarchar(255) NULL,
    [Status]      nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Z_Receipt] (
    [O_ID]        nvarchar(255) NULL,
    [Entry_Date]  nvarchar(255) NULL,
    [Total]       nvarchar(255) NULL,
    [I_ID]        nvarchar(255) NULL,
    [Client]      nvarchar(255) NULL,
    [Total_LBP]   nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Z_Receipt_Cashier] (
    [Counter]       nvarchar(50) NULL,
    [Entry_Date]    datetime NULL,
    [Value_Date]    datetime NULL,
    [PV_id]         int NULL,
    [Total_USD]     float NULL,
    [C_ID]          int NULL,
    [Name]          nvarchar(255) NULL,
    [MOF]           nvarchar(255) NULL,
    [Invoice_txt]   nvarchar(255) NULL,
    [Phone]         nvarchar(255) NULL,
    [Address]       nvarchar(255) NULL,
    [Balance_USD]   nvarchar(255) NULL,
    [balance_Gold]  nvarchar(255) NULL,
    [Description]   nvarchar(500) NULL,
    [RV_id]         int NULL,
    [S_ID]          int NULL,
    [Total_Gold]    float NULL
)
GO

CREATE TABLE [dbo].[Z_Receipt_Details] (
    [Description]    nvarchar(500) NULL,
    [Price]          nvarchar(255) NULL,
    [Qty]            nvarchar(255) NULL,
    [Total_Price]    nvarchar(255) NULL,
    [Item_Discount]  nvarchar(255) NULL,
    [Final_Price]    nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Z_Receipt_Details_Cashier] (
    [Counter]           nvarchar(50) NULL,
    [Amount_USD]        float NULL,
    [Amount_LBP]        float NULL,
    [Rate]              float NULL,
    [Total_Amount]      float NULL,
    [Payment_Type]      nvarchar(255) NULL,
    [Bank]              nvarchar(255) NULL,
    [Cheque_Number]     nvarchar(255) NULL,
    [Cash_Date]         nvarchar(255) NULL,
    [Account]           nvarchar(255) NULL,
    [Amount_Gold]       float NULL,
    [Credit_Card_Type]  nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Z_Receipt_Details_Manager] (
    [Counter]           nvarchar(50) NULL,
    [Amount_USD]        float NULL,
    [Amount_LBP]        float NULL,
    [Rate]              float NULL,
    [Total_Amount]      float NULL,
    [Payment_Type]      nvarchar(255) NULL,
    [Bank]              nvarchar(255) NULL,
    [Cheque_Number]     nvarchar(255) NULL,
    [Cash_Date]         nvarchar(255) NULL,
    [Account]           nvarchar(255) NULL,
    [Amount_Gold]       float NULL,
    [Credit_Card_Type]  nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Z_Receipt_Manager] (
    [Counter]       nvarchar(50) NULL,
    [Entry_Date]    datetime NULL,
    [Value_Date]    datetime NULL,
    [PV_id]         int NULL,
    [Total_USD]     float NULL,
    [Total_Gold]    float NULL,
    [S_ID]          int NULL,
    [Name]          nvarchar(255) NULL,
    [MOF]           nvarchar(255) NULL,
    [Invoice_txt]   nvarchar(255) NULL,
    [Phone]         nvarchar(255) NULL,
    [Address]       nvarchar(255) NULL,
    [Balance_USD]   nvarchar(255) NULL,
    [balance_Gold]  nvarchar(255) NULL,
    [C_ID]          int NULL,
    [Description]   nvarchar(500) NULL,
    [RV_id]         int NULL
)
GO

CREATE TABLE [dbo].[Z_Sales] (
    [Date_From]      nvarchar(255) NULL,
    [Date_To]        nvarchar(255) NULL,
    [Total_Sales]    nvarchar(255) NULL,
    [Total_Cost]     nvarchar(255) NULL,
    [Total_Revenue]  nvarchar(255) NULL,
    [Total_Gold]     nvarchar(255) NULL,
    [Description]    nvarchar(500) NULL,
    [Weight]         nvarchar(255) NULL,
    [Cost_Price]     nvarchar(255) NULL,
    [Selling_Price]  nvarchar(255) NULL,
    [Revenue]        nvarchar(255) NULL,
    [Employee]       nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Z_Sales_Report_Details] (
    [I_ID]               nvarchar(255) NULL,
    [Date]               nvarchar(255) NULL,
    [O_ID]               nvarchar(255) NULL,
    [Total_Price]        nvarchar(255) NULL,
    [Discount]           nvarchar(255) NULL,
    [After_Discount]     nvarchar(255) NULL,
    [Discounted_Amount]  nvarchar(255) NULL,
    [Description]        nvarchar(500) NULL,
    [Qty]                nvarchar(255) NULL,
    [Type]               nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Z_Sales_Summary] (
    [Date]        nvarchar(50) NULL,
    [Price]       float NULL,
    [GoldWeight]  float NULL,
    [CostPrice]   float NULL,
    [Revenue]     float NULL,
    [Stock_Type]  nvarchar(50) NULL,
    [Other_Flag]  nvarchar(10) NULL
)
GO

CREATE TABLE [dbo].[Z_Sales_Summary2] (
    [Date]     nvarchar(50) NULL,
    [Price]    float NULL,
    [Weight]   float NULL,
    [Cost]     float NULL,
    [Revenue]  float NULL,
    [Type]     nvarchar(50) NULL
)
GO

CREATE TABLE [dbo].[Z_Statement] (
    [Client_ID]             nvarchar(255) NULL,
    [Name]                  nvarchar(255) NULL,
    [Account_Balance]       nvarchar(255) NULL,
    [Balance]               nvarchar(255) NULL,
    [Account_Balance_Gold]  nvarchar(255) NULL,
    [Debit_G]               nvarchar(255) NULL,
    [Credit_G]              nvarchar(255) NULL,
    [Balance_G]             nvarchar(255) NULL,
    [Date_From]             nvarchar(255) NULL,
    [Date_To]               nvarchar(255) NULL,
    [Brought_Forward]       nvarchar(255) NULL,
    [C_ID]                  nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Z_Statement_Details] (
    [Entry_Date]        nvarchar(255) NULL,
    [INV_REC]           nvarchar(255) NULL,
    [Debit]             nvarchar(255) NULL,
    [Credit]            nvarchar(255) NULL,
    [Balance_Before]    nvarchar(255) NULL,
    [Balance_After]     nvarchar(255) NULL,
    [Debit_G]           nvarchar(255) NULL,
    [Credit_G]          nvarchar(255) NULL,
    [Balance_Before_G]  nvarchar(255) NULL,
    [Balance_After_G]   nvarchar(255) NULL,
    [Designation]       nvarchar(255) NULL,
    [Notes]             nvarchar(max) NULL,
    [Source]            nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Z_Stats] (
    [OverAll_Revenue]      nvarchar(255) NULL,
    [Date_From]            nvarchar(255) NULL,
    [Date_To]              nvarchar(255) NULL,
    [Sales]                nvarchar(255) NULL,
    [Discount]             nvarchar(255) NULL,
    [Sales_Returns]        nvarchar(255) NULL,
    [Sales_After_Returns]  nvarchar(255) NULL,
    [Total_Cost]           nvarchar(255) NULL,
    [Revenue]              nvarchar(255) NULL,
    [Revenue_Perc]         nvarchar(255) NULL,
    [RV_Cash_LBP]          nvarchar(255) NULL,
    [RV_Cash_USD]          nvarchar(255) NULL,
    [RV_Credit_Card_LBP]   nvarchar(255) NULL,
    [RV_Credit_Card_USD]   nvarchar(255) NULL,
    [RV_Cheques_LBP]       nvarchar(255) NULL,
    [RV_Cheques_USD]       nvarchar(255) NULL,
    [PV_Cash_LBP]          nvarchar(255) NULL,
    [PV_Cash_USD]          nvarchar(255) NULL,
    [PV_Cheques_LBP]       nvarchar(255) NULL,
    [PV_Cheques_USD]       nvarchar(255) NULL,
    [PV_Gold]              nvarchar(255) NULL,
    [Expenses_USD]         nvarchar(255) NULL,
    [Expenses_LBP]         nvarchar(255) NULL,
    [Purchases_Gold]       nvarchar(255) NULL,
    [Purchases_USD]        nvarchar(255) NULL,
    [Purchases_LBP]        nvarchar(255) NULL,
    [Adjust_Client_CR]     nvarchar(255) NULL,
    [Adjust_Client_DR]     nvarchar(255) NULL,
    [Adjust_Supplier_CR]   nvarchar(255) NULL,
    [Adjust_Supplier_DR]   nvarchar(255) NULL,
    [Adjust_Gold_CR]       nvarchar(255) NULL,
    [Adjust_Gold_DR]       nvarchar(255) NULL,
    [Transfers]            nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Z_Stats_CPV] (
    [CPV_Type]        nvarchar(255) NULL,
    [CPV_Amount_USD]  nvarchar(255) NULL,
    [CPV_Amount_LBP]  nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Z_Stats_GP] (
    [GP_Stock_Type]    nvarchar(255) NULL,
    [GP_Weight]        nvarchar(255) NULL,
    [GP_Buying_Price]  nvarchar(255) NULL,
    [GP_Revenue_Gold]  nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Z_Stats_Orders] (
    [Order_Selling]     nvarchar(255) NULL,
    [Order_Cost_Price]  nvarchar(255) NULL,
    [Order_Revenue]     nvarchar(255) NULL,
    [Order_Type]        nvarchar(255) NULL
)
GO

CREATE TABLE [dbo].[Z_Stock] (
    [From_Date]          nvarchar(255) NULL,
    [To_Date]            nvarchar(255) NULL,
    [Category]           nvarchar(255) NULL,
    [Total_Qty_Main]     nvarchar(255) NULL,
    [Total_Weight_Main]  nvarchar(255) NULL,
    [Total_Qty_Show]     nvarchar(255) NULL,
    [Total_Weight_Show]  nvarchar(255) NULL,
    [Ref_Number]         nvarchar(255) NULL,
    [Description]        nvarchar(500) NULL,
    [Sub_Category]       nvarchar(255) NULL,
    [Source]             nvarchar(255) NULL,
    [Qty]                nvarchar(255) NULL,
    [Weight_Gold]        nvarchar(255) NULL,
    [Entry_Date]         nvarchar(255) NULL,
    [Employee]           nvarchar(255) NULL,
    [Qty_B]              nvarchar(255) NULL,
    [Weight_Gold_B]      nvarchar(255) NULL
)
GO

-- First run: the first user, SUPPORT with password support (access right 2 and the name SUPPORT
-- see every menu; the password is stored as Security1.Hash_Password stores it), and the rows that
-- the start reads before anyone can enter them: one exchange-rate row (read by Frm_Main_Load and
-- the rates screen), one opening funds row (read by the funds screen that Start Day opens), the
-- printers of counter 1 (the program only updates this row; PDF is the CUPS queue of start.sh)
-- the SMS sender id that the SMS screens list (nothing in the program adds one) and supplier 0,
-- the "no supplier" that a new special or maintenance order line starts with (their grids join
-- the lines to Suppliers; it is deleted, so the supplier lists leave it out), and bank account 0,
-- the "no account" of cash, cashier and safe payment voucher lines (the voucher's grid joins its
-- lines to Setup_Accounts; it is deleted, so the account lists leave it out).
INSERT INTO [dbo].[Users] ([User_Name], [Access_Right], [Password], [Delete_Flag]) VALUES (N'SUPPORT', N'2', N'oYYDCG5b3534jMyfWgg/7Qk+gZl26HRWt02vy9cBERQ=', N'0')
GO
INSERT INTO [dbo].[Exchange_Rates] ([Ounce], [LBP_Rate_Sell], [LBP_Rate_Buy], [EUR_Rate_Sell], [EUR_Rate_Buy], [Diamond_Buying], [Diamond_Selling], [Gold_Buying_18K], [Gold_Buying_21K], [Gold_Buying_14K], [Gold_Buying_18K_Real], [Gold_Buying_21K_Real], [Gold_Buying_14K_Real], [Gold_Selling_18K], [Gold_Selling_21K], [Gold_Selling_14K]) VALUES (0, 1, 1, 1, 1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0)
GO
INSERT INTO [dbo].[Funds] ([Safe_Usd], [Safe_Gold_18K], [Safe_Gold_21K], [Safe_Gold_14K], [Safe_Gold_24K], [Safe_Gold_995], [Cashier_Usd], [Safe_Cheques], [Cashier_Cheques]) VALUES (0, 0, 0, 0, 0, 0, 0, 0, 0)
GO
INSERT INTO [dbo].[Setup_Printers] ([Counter], [Barcode], [Cashier], [Orders_1], [Orders_2]) VALUES (N'1', N'PDF', N'PDF', N'PDF', N'PDF')
GO
INSERT INTO [dbo].[Setup_Sender_Id] ([Sender_Id]) VALUES (N'ShopSender')
GO
SET IDENTITY_INSERT [dbo].[Suppliers] ON
GO
INSERT INTO [dbo].[Suppliers] ([ID], [Name], [Account_Balance], [Account_Balance_Gold], [Delete_Flag]) VALUES (0, N'No Supplier', 0, 0, N'1')
GO
SET IDENTITY_INSERT [dbo].[Suppliers] OFF
GO
SET IDENTITY_INSERT [dbo].[Setup_Accounts] ON
GO
INSERT INTO [dbo].[Setup_Accounts] ([ID], [Account], [Balance], [Delete_Flag]) VALUES (0, N'No Account', 0, N'1')
GO
SET IDENTITY_INSERT [dbo].[Setup_Accounts] OFF
GO
