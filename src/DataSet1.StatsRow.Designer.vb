Option Strict Off
Option Explicit On

Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class StatsRow
        Inherits Global.System.Data.DataRow
        
        Private tableStats As StatsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PV_Cash_LBP() As String
            Get
                Try 
                    Return CType(Me(Me.tableStats.PV_Cash_LBPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PV_Cash_LBP' in table 'Stats' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStats.PV_Cash_LBPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PV_Cash_USD() As String
            Get
                Try 
                    Return CType(Me(Me.tableStats.PV_Cash_USDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PV_Cash_USD' in table 'Stats' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStats.PV_Cash_USDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PV_Cheques_LBP() As String
            Get
                Try 
                    Return CType(Me(Me.tableStats.PV_Cheques_LBPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PV_Cheques_LBP' in table 'Stats' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStats.PV_Cheques_LBPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PV_Cheques_USD() As String
            Get
                Try 
                    Return CType(Me(Me.tableStats.PV_Cheques_USDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PV_Cheques_USD' in table 'Stats' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStats.PV_Cheques_USDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PV_Gold() As String
            Get
                Try 
                    Return CType(Me(Me.tableStats.PV_GoldColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PV_Gold' in table 'Stats' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStats.PV_GoldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Expenses_USD() As String
            Get
                Try 
                    Return CType(Me(Me.tableStats.Expenses_USDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Expenses_USD' in table 'Stats' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStats.Expenses_USDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Expenses_LBP() As String
            Get
                Try 
                    Return CType(Me(Me.tableStats.Expenses_LBPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Expenses_LBP' in table 'Stats' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStats.Expenses_LBPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Purchases_Gold() As String
            Get
                Try 
                    Return CType(Me(Me.tableStats.Purchases_GoldColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Purchases_Gold' in table 'Stats' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStats.Purchases_GoldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Purchases_USD() As String
            Get
                Try 
                    Return CType(Me(Me.tableStats.Purchases_USDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Purchases_USD' in table 'Stats' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStats.Purchases_USDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Purchases_LBP() As String
            Get
                Try 
                    Return CType(Me(Me.tableStats.Purchases_LBPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Purchases_LBP' in table 'Stats' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStats.Purchases_LBPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Transfers() As String
            Get
                Try 
                    Return CType(Me(Me.tableStats.TransfersColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Transfers' in table 'Stats' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStats.TransfersColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Adjust_Client_CR() As String
            Get
                Try 
                    Return CType(Me(Me.tableStats.Adjust_Client_CRColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Adjust_Client_CR' in table 'Stats' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStats.Adjust_Client_CRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Adjust_Client_DR() As String
            Get
                Try 
                    Return CType(Me(Me.tableStats.Adjust_Client_DRColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Adjust_Client_DR' in table 'Stats' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStats.Adjust_Client_DRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Adjust_Supplier_CR() As String
            Get
                Try 
                    Return CType(Me(Me.tableStats.Adjust_Supplier_CRColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Adjust_Supplier_CR' in table 'Stats' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStats.Adjust_Supplier_CRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Adjust_Supplier_DR() As String
            Get
                Try 
                    Return CType(Me(Me.tableStats.Adjust_Supplier_DRColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Adjust_Supplier_DR' in table 'Stats' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStats.Adjust_Supplier_DRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Adjust_Gold_CR() As String
            Get
                Try 
                    Return CType(Me(Me.tableStats.Adjust_Gold_CRColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Adjust_Gold_CR' in table 'Stats' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStats.Adjust_Gold_CRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Adjust_Gold_DR() As String
            Get
                Try 
                    Return CType(Me(Me.tableStats.Adjust_Gold_DRColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Adjust_Gold_DR' in table 'Stats' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStats.Adjust_Gold_DRColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property GP_Stock_Type() As String
            Get
                Try 
                    Return CType(Me(Me.tableStats.GP_Stock_TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GP_Stock_Type' in table 'Stats' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStats.GP_Stock_TypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property GP_Weight() As String
            Get
                Try 
                    Return CType(Me(Me.tableStats.GP_WeightColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GP_Weight' in table 'Stats' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStats.GP_WeightColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property GP_Buying_Price() As String
            Get
                Try 
                    Return CType(Me(Me.tableStats.GP_Buying_PriceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GP_Buying_Price' in table 'Stats' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStats.GP_Buying_PriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property GP_Revenue_Gold() As String
            Get
                Try 
                    Return CType(Me(Me.tableStats.GP_Revenue_GoldColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GP_Revenue_Gold' in table 'Stats' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStats.GP_Revenue_GoldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property CPV_Type() As String
            Get
                Try 
                    Return CType(Me(Me.tableStats.CPV_TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CPV_Type' in table 'Stats' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStats.CPV_TypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property CPV_Amount_USD() As String
            Get
                Try 
                    Return CType(Me(Me.tableStats.CPV_Amount_USDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CPV_Amount_USD' in table 'Stats' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStats.CPV_Amount_USDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property CPV_Amount_LBP() As String
            Get
                Try 
                    Return CType(Me(Me.tableStats.CPV_Amount_LBPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CPV_Amount_LBP' in table 'Stats' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStats.CPV_Amount_LBPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Order_Selling() As String
            Get
                Try 
                    Return CType(Me(Me.tableStats.Order_SellingColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Order_Selling' in table 'Stats' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStats.Order_SellingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Order_Cost_Price() As String
            Get
                Try 
                    Return CType(Me(Me.tableStats.Order_Cost_PriceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Order_Cost_Price' in table 'Stats' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStats.Order_Cost_PriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Order_Revenue() As String
            Get
                Try 
                    Return CType(Me(Me.tableStats.Order_RevenueColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Order_Revenue' in table 'Stats' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStats.Order_RevenueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Order_Type() As String
            Get
                Try 
                    Return CType(Me(Me.tableStats.Order_TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Order_Type' in table 'Stats' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStats.Order_TypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property OverAll_Revenue() As String
            Get
                Try 
                    Return CType(Me(Me.tableStats.OverAll_RevenueColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OverAll_Revenue' in table 'Stats' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStats.OverAll_RevenueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property CPV_Type1() As String
            Get
                Try 
                    Return CType(Me(Me.tableStats.CPV_Type1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CPV_Type1' in table 'Stats' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStats.CPV_Type1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property CPV_Amount_USD1() As String
            Get
                Try 
                    Return CType(Me(Me.tableStats.CPV_Amount_USD1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CPV_Amount_USD1' in table 'Stats' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStats.CPV_Amount_USD1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property CPV_Amount_LBP1() As String
            Get
                Try 
                    Return CType(Me(Me.tableStats.CPV_Amount_LBP1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CPV_Amount_LBP1' in table 'Stats' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStats.CPV_Amount_LBP1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Order_Selling1() As String
            Get
                Try 
                    Return CType(Me(Me.tableStats.Order_Selling1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Order_Selling1' in table 'Stats' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStats.Order_Selling1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Order_Cost_Price1() As String
            Get
                Try 
                    Return CType(Me(Me.tableStats.Order_Cost_Price1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Order_Cost_Price1' in table 'Stats' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStats.Order_Cost_Price1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Order_Revenue1() As String
            Get
                Try 
                    Return CType(Me(Me.tableStats.Order_Revenue1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Order_Revenue1' in table 'Stats' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStats.Order_Revenue1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Order_Type1() As String
            Get
                Try 
                    Return CType(Me(Me.tableStats.Order_Type1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Order_Type1' in table 'Stats' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStats.Order_Type1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property GP_Stock_Type1() As String
            Get
                Try 
                    Return CType(Me(Me.tableStats.GP_Stock_Type1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GP_Stock_Type1' in table 'Stats' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStats.GP_Stock_Type1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property GP_Weight1() As String
            Get
                Try 
                    Return CType(Me(Me.tableStats.GP_Weight1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GP_Weight1' in table 'Stats' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableStats.GP_Weight1Column) = value
            End Set
        End Property
        
    End Class
    
End Class
