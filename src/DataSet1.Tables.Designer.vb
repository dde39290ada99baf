Option Strict Off
Option Explicit On

'The parts of the typed dataset DataSet1 that DataSet1.Designer.vb and DataSet1.StatsRow.Designer.vb
'call and do not hold: the DataSet class, the Stats table and the row classes.
Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    Private tableReceipt_Cashier As Receipt_CashierDataTable
    
    Private tableReceipt_Manager As Receipt_ManagerDataTable
    
    Private tableStats As StatsDataTable
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Receipt_Cashier() As Receipt_CashierDataTable
        Get
            Return Me.tableReceipt_Cashier
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Receipt_Manager() As Receipt_ManagerDataTable
        Get
            Return Me.tableReceipt_Manager
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Stats() As StatsDataTable
        Get
            Return Me.tableStats
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DataSet1 = CType(MyBase.Clone,DataSet1)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Friend Sub InitVars()
        Me.tableReceipt_Cashier = CType(MyBase.Tables("Receipt_Cashier"),Receipt_CashierDataTable)
        If (Not (Me.tableReceipt_Cashier) Is Nothing) Then
            Me.tableReceipt_Cashier.InitVars
        End If
        Me.tableReceipt_Manager = CType(MyBase.Tables("Receipt_Manager"),Receipt_ManagerDataTable)
        If (Not (Me.tableReceipt_Manager) Is Nothing) Then
            Me.tableReceipt_Manager.InitVars
        End If
        Me.tableStats = CType(MyBase.Tables("Stats"),StatsDataTable)
        If (Not (Me.tableStats) Is Nothing) Then
            Me.tableStats.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DataSet1"
        Me.Namespace = "http://tempuri.org/DataSet1.xsd"
        Me.tableReceipt_Cashier = New Receipt_CashierDataTable()
        MyBase.Tables.Add(Me.tableReceipt_Cashier)
        Me.tableReceipt_Manager = New Receipt_ManagerDataTable()
        MyBase.Tables.Add(Me.tableReceipt_Manager)
        Me.tableStats = New StatsDataTable()
        MyBase.Tables.Add(Me.tableStats)
    End Sub
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Delegate Sub Receipt_CashierRowChangeEventHandler(ByVal sender As Object, ByVal e As Receipt_CashierRowChangeEvent)
    
    Partial Public Class Receipt_CashierDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Receipt_Cashier"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
    End Class
    
    Partial Public Class Receipt_ManagerDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnAmount_Gold = MyBase.Columns("Amount_Gold")
            Me.columnAmount_USD = MyBase.Columns("Amount_USD")
            Me.columnAmount_LBP = MyBase.Columns("Amount_LBP")
            Me.columnRate = MyBase.Columns("Rate")
            Me.columnTotal_Amount = MyBase.Columns("Total_Amount")
            Me.columnPayment_Type = MyBase.Columns("Payment_Type")
            Me.columnBank = MyBase.Columns("Bank")
            Me.columnCheque_Number = MyBase.Columns("Cheque_Number")
            Me.columnCash_Date = MyBase.Columns("Cash_Date")
            Me.columnCredit_Card_Type = MyBase.Columns("Credit_Card_Type")
            Me.columnAccount = MyBase.Columns("Account")
            Me.columnEntry_Date = MyBase.Columns("Entry_Date")
            Me.columnValue_Date = MyBase.Columns("Value_Date")
            Me.columnPV_id = MyBase.Columns("PV_id")
            Me.columnRV_id = MyBase.Columns("RV_id")
            Me.columnTotal_USD = MyBase.Columns("Total_USD")
            Me.columnTotal_Gold = MyBase.Columns("Total_Gold")
            Me.columnS_ID = MyBase.Columns("S_ID")
            Me.columnC_ID = MyBase.Columns("C_ID")
            Me.columnName = MyBase.Columns("Name")
            Me.columnMOF = MyBase.Columns("MOF")
            Me.columnInvoice_txt = MyBase.Columns("Invoice_txt")
            Me.columnPhone = MyBase.Columns("Phone")
            Me.columnAddress = MyBase.Columns("Address")
            Me.columnBalance_USD = MyBase.Columns("Balance_USD")
            Me.columnbalance_Gold = MyBase.Columns("balance_Gold")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnAmount_Gold = New Global.System.Data.DataColumn("Amount_Gold", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmount_Gold)
            Me.columnAmount_USD = New Global.System.Data.DataColumn("Amount_USD", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmount_USD)
            Me.columnAmount_LBP = New Global.System.Data.DataColumn("Amount_LBP", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmount_LBP)
            Me.columnRate = New Global.System.Data.DataColumn("Rate", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRate)
            Me.columnTotal_Amount = New Global.System.Data.DataColumn("Total_Amount", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_Amount)
            Me.columnPayment_Type = New Global.System.Data.DataColumn("Payment_Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPayment_Type)
            Me.columnBank = New Global.System.Data.DataColumn("Bank", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBank)
            Me.columnCheque_Number = New Global.System.Data.DataColumn("Cheque_Number", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCheque_Number)
            Me.columnCash_Date = New Global.System.Data.DataColumn("Cash_Date", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCash_Date)
            Me.columnCredit_Card_Type = New Global.System.Data.DataColumn("Credit_Card_Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCredit_Card_Type)
            Me.columnAccount = New Global.System.Data.DataColumn("Account", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccount)
            Me.columnEntry_Date = New Global.System.Data.DataColumn("Entry_Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntry_Date)
            Me.columnValue_Date = New Global.System.Data.DataColumn("Value_Date", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValue_Date)
            Me.columnPV_id = New Global.System.Data.DataColumn("PV_id", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPV_id)
            Me.columnRV_id = New Global.System.Data.DataColumn("RV_id", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRV_id)
            Me.columnTotal_USD = New Global.System.Data.DataColumn("Total_USD", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_USD)
            Me.columnTotal_Gold = New Global.System.Data.DataColumn("Total_Gold", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_Gold)
            Me.columnS_ID = New Global.System.Data.DataColumn("S_ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnS_ID)
            Me.columnC_ID = New Global.System.Data.DataColumn("C_ID", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_ID)
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnMOF = New Global.System.Data.DataColumn("MOF", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMOF)
            Me.columnInvoice_txt = New Global.System.Data.DataColumn("Invoice_txt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvoice_txt)
            Me.columnPhone = New Global.System.Data.DataColumn("Phone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPhone)
            Me.columnAddress = New Global.System.Data.DataColumn("Address", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddress)
            Me.columnBalance_USD = New Global.System.Data.DataColumn("Balance_USD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBalance_USD)
            Me.columnbalance_Gold = New Global.System.Data.DataColumn("balance_Gold", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbalance_Gold)
            Me.columnDescription.MaxLength = 500
            Me.columnPayment_Type.MaxLength = 50
            Me.columnBank.MaxLength = 50
            Me.columnCheque_Number.MaxLength = 50
            Me.columnCash_Date.MaxLength = 50
            Me.columnCredit_Card_Type.MaxLength = 50
            Me.columnAccount.MaxLength = 50
            Me.columnName.MaxLength = 50
            Me.columnMOF.MaxLength = 50
            Me.columnInvoice_txt.MaxLength = 550
            Me.columnPhone.MaxLength = 50
            Me.columnAddress.MaxLength = 150
            Me.columnBalance_USD.MaxLength = 50
            Me.columnbalance_Gold.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Receipt_ManagerRow(builder)
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class StatsDataTable
        Inherits Global.System.Data.TypedTableBase(Of StatsRow)
        
        Private columnPV_Cash_LBP As Global.System.Data.DataColumn
        
        Private columnPV_Cash_USD As Global.System.Data.DataColumn
        
        Private columnPV_Cheques_LBP As Global.System.Data.DataColumn
        
        Private columnPV_Cheques_USD As Global.System.Data.DataColumn
        
        Private columnPV_Gold As Global.System.Data.DataColumn
        
        Private columnExpenses_USD As Global.System.Data.DataColumn
        
        Private columnExpenses_LBP As Global.System.Data.DataColumn
        
        Private columnPurchases_Gold As Global.System.Data.DataColumn
        
        Private columnPurchases_USD As Global.System.Data.DataColumn
        
        Private columnPurchases_LBP As Global.System.Data.DataColumn
        
        Private columnTransfers As Global.System.Data.DataColumn
        
        Private columnAdjust_Client_CR As Global.System.Data.DataColumn
        
        Private columnAdjust_Client_DR As Global.System.Data.DataColumn
        
        Private columnAdjust_Supplier_CR As Global.System.Data.DataColumn
        
        Private columnAdjust_Supplier_DR As Global.System.Data.DataColumn
        
        Private columnAdjust_Gold_CR As Global.System.Data.DataColumn
        
        Private columnAdjust_Gold_DR As Global.System.Data.DataColumn
        
        Private columnGP_Stock_Type As Global.System.Data.DataColumn
        
        Private columnGP_Weight As Global.System.Data.DataColumn
        
        Private columnGP_Buying_Price As Global.System.Data.DataColumn
        
        Private columnGP_Revenue_Gold As Global.System.Data.DataColumn
        
        Private columnCPV_Type As Global.System.Data.DataColumn
        
        Private columnCPV_Amount_USD As Global.System.Data.DataColumn
        
        Private columnCPV_Amount_LBP As Global.System.Data.DataColumn
        
        Private columnOrder_Selling As Global.System.Data.DataColumn
        
        Private columnOrder_Cost_Price As Global.System.Data.DataColumn
        
        Private columnOrder_Revenue As Global.System.Data.DataColumn
        
        Private columnOrder_Type As Global.System.Data.DataColumn
        
        Private columnOverAll_Revenue As Global.System.Data.DataColumn
        
        Private columnCPV_Type1 As Global.System.Data.DataColumn
        
        Private columnCPV_Amount_USD1 As Global.System.Data.DataColumn
        
        Private columnCPV_Amount_LBP1 As Global.System.Data.DataColumn
        
        Private columnOrder_Selling1 As Global.System.Data.DataColumn
        
        Private columnOrder_Cost_Price1 As Global.System.Data.DataColumn
        
        Private columnOrder_Revenue1 As Global.System.Data.DataColumn
        
        Private columnOrder_Type1 As Global.System.Data.DataColumn
        
        Private columnGP_Stock_Type1 As Global.System.Data.DataColumn
        
        Private columnGP_Weight1 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Stats"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PV_Cash_LBPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPV_Cash_LBP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PV_Cash_USDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPV_Cash_USD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PV_Cheques_LBPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPV_Cheques_LBP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PV_Cheques_USDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPV_Cheques_USD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property PV_GoldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPV_Gold
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Expenses_USDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExpenses_USD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Expenses_LBPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExpenses_LBP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Purchases_GoldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPurchases_Gold
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Purchases_USDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPurchases_USD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Purchases_LBPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPurchases_LBP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property TransfersColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTransfers
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Adjust_Client_CRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdjust_Client_CR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Adjust_Client_DRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdjust_Client_DR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Adjust_Supplier_CRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdjust_Supplier_CR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Adjust_Supplier_DRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdjust_Supplier_DR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Adjust_Gold_CRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdjust_Gold_CR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Adjust_Gold_DRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdjust_Gold_DR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property GP_Stock_TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGP_Stock_Type
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property GP_WeightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGP_Weight
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property GP_Buying_PriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGP_Buying_Price
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property GP_Revenue_GoldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGP_Revenue_Gold
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property CPV_TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCPV_Type
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property CPV_Amount_USDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCPV_Amount_USD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property CPV_Amount_LBPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCPV_Amount_LBP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Order_SellingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrder_Selling
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Order_Cost_PriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrder_Cost_Price
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Order_RevenueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrder_Revenue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Order_TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrder_Type
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property OverAll_RevenueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOverAll_Revenue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property CPV_Type1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCPV_Type1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property CPV_Amount_USD1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCPV_Amount_USD1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property CPV_Amount_LBP1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCPV_Amount_LBP1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Order_Selling1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrder_Selling1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Order_Cost_Price1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrder_Cost_Price1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Order_Revenue1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrder_Revenue1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Order_Type1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrder_Type1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property GP_Stock_Type1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGP_Stock_Type1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property GP_Weight1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGP_Weight1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnPV_Cash_LBP = MyBase.Columns("PV_Cash_LBP")
            Me.columnPV_Cash_USD = MyBase.Columns("PV_Cash_USD")
            Me.columnPV_Cheques_LBP = MyBase.Columns("PV_Cheques_LBP")
            Me.columnPV_Cheques_USD = MyBase.Columns("PV_Cheques_USD")
            Me.columnPV_Gold = MyBase.Columns("PV_Gold")
            Me.columnExpenses_USD = MyBase.Columns("Expenses_USD")
            Me.columnExpenses_LBP = MyBase.Columns("Expenses_LBP")
            Me.columnPurchases_Gold = MyBase.Columns("Purchases_Gold")
            Me.columnPurchases_USD = MyBase.Columns("Purchases_USD")
            Me.columnPurchases_LBP = MyBase.Columns("Purchases_LBP")
            Me.columnTransfers = MyBase.Columns("Transfers")
            Me.columnAdjust_Client_CR = MyBase.Columns("Adjust_Client_CR")
            Me.columnAdjust_Client_DR = MyBase.Columns("Adjust_Client_DR")
            Me.columnAdjust_Supplier_CR = MyBase.Columns("Adjust_Supplier_CR")
            Me.columnAdjust_Supplier_DR = MyBase.Columns("Adjust_Supplier_DR")
            Me.columnAdjust_Gold_CR = MyBase.Columns("Adjust_Gold_CR")
            Me.columnAdjust_Gold_DR = MyBase.Columns("Adjust_Gold_DR")
            Me.columnGP_Stock_Type = MyBase.Columns("GP_Stock_Type")
            Me.columnGP_Weight = MyBase.Columns("GP_Weight")
            Me.columnGP_Buying_Price = MyBase.Columns("GP_Buying_Price")
            Me.columnGP_Revenue_Gold = MyBase.Columns("GP_Revenue_Gold")
            Me.columnCPV_Type = MyBase.Columns("CPV_Type")
            Me.columnCPV_Amount_USD = MyBase.Columns("CPV_Amount_USD")
            Me.columnCPV_Amount_LBP = MyBase.Columns("CPV_Amount_LBP")
            Me.columnOrder_Selling = MyBase.Columns("Order_Selling")
            Me.columnOrder_Cost_Price = MyBase.Columns("Order_Cost_Price")
            Me.columnOrder_Revenue = MyBase.Columns("Order_Revenue")
            Me.columnOrder_Type = MyBase.Columns("Order_Type")
            Me.columnOverAll_Revenue = MyBase.Columns("OverAll_Revenue")
            Me.columnCPV_Type1 = MyBase.Columns("CPV_Type1")
            Me.columnCPV_Amount_USD1 = MyBase.Columns("CPV_Amount_USD1")
            Me.columnCPV_Amount_LBP1 = MyBase.Columns("CPV_Amount_LBP1")
            Me.columnOrder_Selling1 = MyBase.Columns("Order_Selling1")
            Me.columnOrder_Cost_Price1 = MyBase.Columns("Order_Cost_Price1")
            Me.columnOrder_Revenue1 = MyBase.Columns("Order_Revenue1")
            Me.columnOrder_Type1 = MyBase.Columns("Order_Type1")
            Me.columnGP_Stock_Type1 = MyBase.Columns("GP_Stock_Type1")
            Me.columnGP_Weight1 = MyBase.Columns("GP_Weight1")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnPV_Cash_LBP = New Global.System.Data.DataColumn("PV_Cash_LBP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPV_Cash_LBP)
            Me.columnPV_Cash_USD = New Global.System.Data.DataColumn("PV_Cash_USD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPV_Cash_USD)
            Me.columnPV_Cheques_LBP = New Global.System.Data.DataColumn("PV_Cheques_LBP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPV_Cheques_LBP)
            Me.columnPV_Cheques_USD = New Global.System.Data.DataColumn("PV_Cheques_USD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPV_Cheques_USD)
            Me.columnPV_Gold = New Global.System.Data.DataColumn("PV_Gold", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPV_Gold)
            Me.columnExpenses_USD = New Global.System.Data.DataColumn("Expenses_USD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExpenses_USD)
            Me.columnExpenses_LBP = New Global.System.Data.DataColumn("Expenses_LBP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExpenses_LBP)
            Me.columnPurchases_Gold = New Global.System.Data.DataColumn("Purchases_Gold", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPurchases_Gold)
            Me.columnPurchases_USD = New Global.System.Data.DataColumn("Purchases_USD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPurchases_USD)
            Me.columnPurchases_LBP = New Global.System.Data.DataColumn("Purchases_LBP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPurchases_LBP)
            Me.columnTransfers = New Global.System.Data.DataColumn("Transfers", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTransfers)
            Me.columnAdjust_Client_CR = New Global.System.Data.DataColumn("Adjust_Client_CR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdjust_Client_CR)
            Me.columnAdjust_Client_DR = New Global.System.Data.DataColumn("Adjust_Client_DR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdjust_Client_DR)
            Me.columnAdjust_Supplier_CR = New Global.System.Data.DataColumn("Adjust_Supplier_CR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdjust_Supplier_CR)
            Me.columnAdjust_Supplier_DR = New Global.System.Data.DataColumn("Adjust_Supplier_DR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdjust_Supplier_DR)
            Me.columnAdjust_Gold_CR = New Global.System.Data.DataColumn("Adjust_Gold_CR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdjust_Gold_CR)
            Me.columnAdjust_Gold_DR = New Global.System.Data.DataColumn("Adjust_Gold_DR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdjust_Gold_DR)
            Me.columnGP_Stock_Type = New Global.System.Data.DataColumn("GP_Stock_Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGP_Stock_Type)
            Me.columnGP_Weight = New Global.System.Data.DataColumn("GP_Weight", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGP_Weight)
            Me.columnGP_Buying_Price = New Global.System.Data.DataColumn("GP_Buying_Price", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGP_Buying_Price)
            Me.columnGP_Revenue_Gold = New Global.System.Data.DataColumn("GP_Revenue_Gold", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGP_Revenue_Gold)
            Me.columnCPV_Type = New Global.System.Data.DataColumn("CPV_Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCPV_Type)
            Me.columnCPV_Amount_USD = New Global.System.Data.DataColumn("CPV_Amount_USD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCPV_Amount_USD)
            Me.columnCPV_Amount_LBP = New Global.System.Data.DataColumn("CPV_Amount_LBP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCPV_Amount_LBP)
            Me.columnOrder_Selling = New Global.System.Data.DataColumn("Order_Selling", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrder_Selling)
            Me.columnOrder_Cost_Price = New Global.System.Data.DataColumn("Order_Cost_Price", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrder_Cost_Price)
            Me.columnOrder_Revenue = New Global.System.Data.DataColumn("Order_Revenue", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrder_Revenue)
            Me.columnOrder_Type = New Global.System.Data.DataColumn("Order_Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrder_Type)
            Me.columnOverAll_Revenue = New Global.System.Data.DataColumn("OverAll_Revenue", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOverAll_Revenue)
            Me.columnCPV_Type1 = New Global.System.Data.DataColumn("CPV_Type1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCPV_Type1)
            Me.columnCPV_Amount_USD1 = New Global.System.Data.DataColumn("CPV_Amount_USD1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCPV_Amount_USD1)
            Me.columnCPV_Amount_LBP1 = New Global.System.Data.DataColumn("CPV_Amount_LBP1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCPV_Amount_LBP1)
            Me.columnOrder_Selling1 = New Global.System.Data.DataColumn("Order_Selling1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrder_Selling1)
            Me.columnOrder_Cost_Price1 = New Global.System.Data.DataColumn("Order_Cost_Price1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrder_Cost_Price1)
            Me.columnOrder_Revenue1 = New Global.System.Data.DataColumn("Order_Revenue1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrder_Revenue1)
            Me.columnOrder_Type1 = New Global.System.Data.DataColumn("Order_Type1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrder_Type1)
            Me.columnGP_Stock_Type1 = New Global.System.Data.DataColumn("GP_Stock_Type1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGP_Stock_Type1)
            Me.columnGP_Weight1 = New Global.System.Data.DataColumn("GP_Weight1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGP_Weight1)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New StatsRow(builder)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class Receipt_CashierRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class Receipt_ManagerRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class
    
    Partial Public Class StatsRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableStats = CType(Me.Table,StatsDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Class Receipt_CashierRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As Receipt_CashierRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New(ByVal row As Receipt_CashierRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Row() As Receipt_CashierRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
