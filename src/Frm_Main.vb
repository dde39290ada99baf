' Holds the main form's shared state as fields: report menu items, SQL access objects, rate,
' printer, session and tax strings, serial port handles with open and RTS flags, and backup
' directory and service fields. The Public fields can be read or set by any code holding a
' Frm_Main instance, while the Dim fields are private to the class.
Imports System.Data.SqlClient
Imports System.IO.Ports
Imports System.ServiceProcess
Imports Seagull.BarTender.Print
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_Main
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods bind to these menu items' Click events through Handles clauses.
    ''' </summary>
    Friend WithEvents ListOfClientsToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ClientStatementToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents SuppliersReportsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ListOfSuppliersToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents SupplierStatementToolStripMenuItem1 As ToolStripMenuItem

    ''' <summary>
    ''' Declared with Dim at class level, so these database objects are private to Frm_Main and stay
    ''' Nothing until assigned.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Integer flags start at 0 until some code assigns them.
    ''' </summary>
    Public DAY_FLAG As Integer
    Public Shift_Flag As Integer
    Public Crystal_Report As String
    Public GIVE_ACCESS As String

    ''' <summary>
    ''' Rates are kept as strings, so any arithmetic on them needs a numeric conversion first.
    ''' </summary>
    Public LBP_RATE_SELL As String
    Public LBP_RATE_Buy As String
    Public EURO_RATE_SELL As String
    Public EURO_RATE_BUY As String
    Public Diamond_Buying As String
    Public Diamond_Selling As String
    Public Gold_Buying_18K_Real As String
    Public Gold_Buying_21K_Real As String
    Public Gold_Buying_14K_Real As String
    Public Gold_Buying_18K As String
    Public Gold_Buying_21K As String
    Public Gold_Buying_14K As String
    Public Gold_Selling_18K As String
    Public Gold_Selling_21K As String
    Public Gold_Selling_14K As String

    Public Printer_Barcode As String
    Public Printer_Orders_1 As String
    Public Printer_Orders_2 As String
    Public Printer_Cashier As String

    Public Counter As String
    Public Operation_Day As String
    Public Operation_Day_Order_ID As String
    Public Employee As String
    Public Shift_Id As String
    Public State_Tax As String
    Public Additional_Tax As String
    Public Excise_Tax As String

    Dim buffer As String
    Dim Com_Port As String
    Dim Temp_ID As String
    ''' <summary>
    ''' Both SerialPort fields are Nothing until constructed, and must be opened before reading or
    ''' writing.
    ''' </summary>
    Dim com1 As SerialPort
    Dim ComPort As System.IO.Ports.SerialPort

    ''' <summary>
    ''' The _C and _C1 suffixes give separate open and RTS states, each False by default.
    ''' </summary>
    Dim blOpen_C As Boolean
    Dim blOpen_C1 As Boolean
    Dim blRtsEnabled_C As Boolean
    Dim blRtsEnabled_C1 As Boolean
    Public Gold_Ounce As String
    Public Promotion As String
    Public Orders_Open As String
    Public Orders_Unpaid As String

    Dim Google_Drive_Directory As String
    Dim MDF As String
    Dim LDF As String
    Dim PC_Drive_Directory As String
    Dim USB_Drive_Directory As String
    Dim Source As String
    ''' <summary>
    ''' A ServiceController needs a service name before it can query or control a service.
    ''' </summary>
    Dim service As System.ServiceProcess.ServiceController

    ''' <summary>
    ''' Starts at 0 like the other Integer flags.
    ''' </summary>
    Public Switch_User_Flag As Integer
End Class
