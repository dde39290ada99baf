' Declares the controls and fields of a Windows Forms window as a designer-generated partial
' class. The fields fall into a few groups: database access objects with their query text, public
' identifiers and directory paths, totals and pricing values kept as strings, and serial-port
' members with a timer. Win32 declarations let the form write profile settings and broadcast a
' message to other windows.
Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Frm_Operations_PO_Gold_Silver
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets handlers declared with Handles bind to these controls, and assigning
    ''' a new control to one of these fields moves those handlers to it.
    ''' </summary>
    Friend WithEvents B_Load_Client As Button
    Friend WithEvents B_Add As Button
    Friend WithEvents B_Close1 As Button
    Friend WithEvents B_Save As Button
    Friend WithEvents DG_Summary As DataGridView
    Friend WithEvents T_Remarks As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents T_Total_9K As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents T_External_URL As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents T_External_Ref_Number As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents T_Total_Platinum As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents P_IMAGE As Panel
    Friend WithEvents PB_Gallery1 As PictureBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents B_Refresh As Button
    Friend WithEvents CB_Add_Cost_To_Supplier As CheckBox
    Friend WithEvents T_Total_17K As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents T_Total_16K As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents T_Total_10K As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents T_Total_8K As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents CB_PRINT As CheckBox
    Friend WithEvents Timer_Scale As System.Windows.Forms.Timer
    Friend WithEvents T_Equivalent_Cost_Secondary_Currency As TextBox
    Friend WithEvents L_Equivalent_Cost_Secondary As Label

    ''' <summary>
    ''' Database objects shared across the form's methods; each is Nothing until assigned, so it
    ''' must be created before use.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim Empty_Image As Image
    Public Default_Currency As String
    ''' <summary>
    ''' These are Public, so any code holding the form instance can read or set them before or after
    ''' the form is shown.
    ''' </summary>
    Public S_ID As String
    Public SC_ID As String
    Public CT_ID As String
    Public Prefix As String
    Public POD_ID As String
    Public PO_Directory As String
    Public Monture_Directory As String
    ''' <summary>
    ''' Weights, balances and flags are stored as strings, so any arithmetic on them needs an
    ''' explicit numeric conversion.
    ''' </summary>
    Dim Weight_Gold As String
    Dim Other_Stock As String
    Dim Entry_Date As String
    Dim Save_Flag As String
    Dim Certificate_Flag As String
    Dim Supplier_Balance_Before As String
    Dim Supplier_Balance_After As String
    Dim Supplier_Balance_Before_Gold As String
    Dim Supplier_Balance_After_Gold As String
    ''' <summary>
    ''' Created once for each form instance, so the same dialog and its last settings are reused.
    ''' </summary>
    Dim OpenFileDialog1 As New OpenFileDialog
    Public Existing_Barcode As String
    Public Existing_Barcode_Flag As String
    Public Directory As String
    Public File_Name As String
    Public Inventory_ID As String
    Dim buffer As String
    Dim blOpen_C As Boolean
    Dim blOpen_C1 As Boolean
    Dim blRtsEnabled_C As Boolean
    Dim blRtsEnabled_C1 As Boolean
    Dim COM_PORT As String
    Dim Secondary_Currency_Flag As String
    ''' <summary>
    ''' These are the ANSI entry points, so String arguments are marshalled as ANSI text.
    ''' </summary>
    Private Declare Function WriteProfileString Lib "kernel32" Alias "WriteProfileStringA" (ByVal lpszSection As String, ByVal lpszKeyName As String, ByVal lpszString As String) As Long
    Private Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As IntPtr, ByVal lparam As String) As IntPtr
    ''' <summary>
    ''' Using &amp;HFFFF as the window handle sends the message to every top-level window, and
    ''' &amp;H1A is WM_WININICHANGE, which announces that settings changed.
    ''' </summary>
    Private Const HWND_BROADCAST = &HFFFF&
    Private Const WM_WININICHANGE = &H1A&
    Dim Total_Labor As String
    Dim Total_Gold As String
    Dim Line1 As String
    Dim Show_Catalog As String
    Dim Fixed_Cost_Price As String
    Dim Price As String
    Dim Selling_Price_Gram As String
    Dim Current_Weight As String
    Dim Current_Qty As String
    Dim Labor_Multiplier As String
    Dim Labor_Additional As String
    Dim BCode As String
    ''' <summary>
    ''' Declared without New, so it is Nothing until assigned, and using it before then throws a
    ''' NullReferenceException.
    ''' </summary>
    Public comPort1 As System.IO.Ports.SerialPort
End Class
