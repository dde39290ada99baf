Namespace DataSet1TableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class StatsTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _transaction As Global.System.Data.SqlClient.SqlTransaction
        
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Property Transaction() As Global.System.Data.SqlClient.SqlTransaction
            Get
                Return Me._transaction
            End Get
            Set
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Stats"
            tableMapping.ColumnMappings.Add("Date_From", "Date_From")
            tableMapping.ColumnMappings.Add("Date_To", "Date_To")
            tableMapping.ColumnMappings.Add("Sales", "Sales")
            tableMapping.ColumnMappings.Add("Discount", "Discount")
            tableMapping.ColumnMappings.Add("Sales_Returns", "Sales_Returns")
            tableMapping.ColumnMappings.Add("Sales_After_Returns", "Sales_After_Returns")
            tableMapping.ColumnMappings.Add("Total_Cost", "Total_Cost")
            tableMapping.ColumnMappings.Add("Revenue", "Revenue")
            tableMapping.ColumnMappings.Add("Revenue_Perc", "Revenue_Perc")
            tableMapping.ColumnMappings.Add("RV_Cash_LBP", "RV_Cash_LBP")
            tableMapping.ColumnMappings.Add("RV_Cash_USD", "RV_Cash_USD")
            tableMapping.ColumnMappings.Add("RV_Credit_Card_LBP", "RV_Credit_Card_LBP")
            tableMapping.ColumnMappings.Add("RV_Credit_Card_USD", "RV_Credit_Card_USD")
            tableMapping.ColumnMappings.Add("RV_Cheques_LBP", "RV_Cheques_LBP")
            tableMapping.ColumnMappings.Add("RV_Cheques_USD", "RV_Cheques_USD")
            tableMapping.ColumnMappings.Add("PV_Cash_LBP", "PV_Cash_LBP")
            tableMapping.ColumnMappings.Add("PV_Cash_USD", "PV_Cash_USD")
            tableMapping.ColumnMappings.Add("PV_Cheques_LBP", "PV_Cheques_LBP")
            tableMapping.ColumnMappings.Add("PV_Cheques_USD", "PV_Cheques_USD")
            tableMapping.ColumnMappings.Add("PV_Gold", "PV_Gold")
            tableMapping.ColumnMappings.Add("Expenses_USD", "Expenses_USD")
            tableMapping.ColumnMappings.Add("Expenses_LBP", "Expenses_LBP")
            tableMapping.ColumnMappings.Add("Purchases_Gold", "Purchases_Gold")
            tableMapping.ColumnMappings.Add("Purchases_USD", "Purchases_USD")
            tableMapping.ColumnMappings.Add("Purchases_LBP", "Purchases_LBP")
            tableMapping.ColumnMappings.Add("Transfers", "Transfers")
            tableMapping.ColumnMappings.Add("Adjust_Client_CR", "Adjust_Client_CR")
            tableMapping.ColumnMappings.Add("Adjust_Client_DR", "Adjust_Client_DR")
            tableMapping.ColumnMappings.Add("Adjust_Supplier_CR", "Adjust_Supplier_CR")
            tableMapping.ColumnMappings.Add("Adjust_Supplier_DR", "Adjust_Supplier_DR")
            tableMapping.ColumnMappings.Add("Adjust_Gold_CR", "Adjust_Gold_CR")
            tableMapping.ColumnMappings.Add("Adjust_Gold_DR", "Adjust_Gold_DR")
            tableMapping.ColumnMappings.Add("GP_Stock_Type", "GP_Stock_Type")
            tableMapping.ColumnMappings.Add("GP_Weight", "GP_Weight")
            tableMapping.ColumnMappings.Add("GP_Buying_Price", "GP_Buying_Price")
            tableMapping.ColumnMappings.Add("GP_Revenue_Gold", "GP_Revenue_Gold")
            tableMapping.ColumnMappings.Add("CPV_Type", "CPV_Type")
            tableMapping.ColumnMappings.Add("CPV_Amount_USD", "CPV_Amount_USD")
            tableMapping.ColumnMappings.Add("CPV_Amount_LBP", "CPV_Amount_LBP")
            tableMapping.ColumnMappings.Add("Order_Selling", "Order_Selling")
            tableMapping.ColumnMappings.Add("Order_Cost_Price", "Order_Cost_Price")
            tableMapping.ColumnMappings.Add("Order_Revenue", "Order_Revenue")
            tableMapping.ColumnMappings.Add("Order_Type", "Order_Type")
            tableMapping.ColumnMappings.Add("OverAll_Revenue", "OverAll_Revenue")
            tableMapping.ColumnMappings.Add("CPV_Type1", "CPV_Type1")
            tableMapping.ColumnMappings.Add("CPV_Amount_USD1", "CPV_Amount_USD1")
            tableMapping.ColumnMappings.Add("CPV_Amount_LBP1", "CPV_Amount_LBP1")
            tableMapping.ColumnMappings.Add("Order_Selling1", "Order_Selling1")
            tableMapping.ColumnMappings.Add("Order_Cost_Price1", "Order_Cost_Price1")
            tableMapping.ColumnMappings.Add("Order_Revenue1", "Order_Revenue1")
            tableMapping.ColumnMappings.Add("Order_Type1", "Order_Type1")
            tableMapping.ColumnMappings.Add("GP_Stock_Type1", "GP_Stock_Type1")
            tableMapping.ColumnMappings.Add("GP_Weight1", "GP_Weight1")
            tableMapping.ColumnMappings.Add("GP_Buying_Price1", "GP_Buying_Price1")
            tableMapping.ColumnMappings.Add("GP_Revenue_Gold1", "GP_Revenue_Gold1")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = My.MySettings.Default.SolvatorConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT Z_Stats.*, Z_stats_CPV.*, Z_Stats_Orders.*, Z_Stats_GP.*"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM     Z_Stats CROSS JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                  Z_stats_CPV CROSS JOI"& _ 
                "N"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                  Z_Stats_GP CROSS JOIN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  "& _ 
                "                Z_Stats_Orders"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As DataSet1.StatsDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As DataSet1.StatsDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As DataSet1.StatsDataTable = New DataSet1.StatsDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
    
End Namespace
