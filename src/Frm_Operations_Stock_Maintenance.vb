' Declares the controls and working state of a Windows form that holds a stock item's details:
' reference number, barcode printing with a print quantity, allowed discount percentage, gold
' weight, two parallel sets of stone attributes marked A and B, certificate name, mobile and
' price, a reason, and image capture or upload into a picture panel. The imports bring in SQL
' Server access, file handling, math functions and Crystal Reports.
#Region "Import"
Imports System.Data.SqlClient
Imports System.IO
Imports System.Math
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
#End Region
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Frm_Operations_Stock_Maintenance
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring the controls WithEvents lets handler methods in this class bind to their events
    ''' through Handles clauses.
    ''' </summary>
    Friend WithEvents T_S_REF_NUMBER As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents DG_TEMP As DataGridView
    Friend WithEvents B_Print_Barcode As Button
    Friend WithEvents T_Qty_Print As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents L_Barcode As Label
    Friend WithEvents T_Allowed_Discount_Percentage As TextBox
    Friend WithEvents Label25 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label31 As Label
    ''' <summary>
    ''' The A controls and the B controls mirror each other field for field: stone type, diamond
    ''' quality, number of stones, diamond weight and color.
    ''' </summary>
    Friend WithEvents CB_COLOR_B As ComboBox
    Friend WithEvents Label30 As Label
    Friend WithEvents CB_COLOR_A As ComboBox
    Friend WithEvents Label26 As Label
    Friend WithEvents CB_Number_Of_Stones_B As ComboBox
    Friend WithEvents CB_Quality_Diamond_B As ComboBox
    Friend WithEvents Label27 As Label
    Friend WithEvents T_Weight_Diamonds_B As TextBox
    Friend WithEvents Label28 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents CB_Type_Stone_B As ComboBox
    Friend WithEvents Label32 As Label
    Friend WithEvents CB_Number_Of_Stones_A As ComboBox
    Friend WithEvents CB_Quality_Diamond_A As ComboBox
    Friend WithEvents Label33 As Label
    Friend WithEvents T_Weight_Diamonds_A As TextBox
    Friend WithEvents Label34 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents CB_Type_Stone_A As ComboBox
    Friend WithEvents B_Get_Net_Cachette_Number As Button
    Friend WithEvents T_Weight_Gold_Show As TextBox
    Friend WithEvents Label36 As Label
    Friend WithEvents T_Mobile_Certificate As TextBox
    Friend WithEvents Label38 As Label
    Friend WithEvents Button2 As Button
    Friend WithEvents T_Name_Certificate As TextBox
    Friend WithEvents Label37 As Label
    Friend WithEvents T_Price_Certificate As TextBox
    Friend WithEvents Label39 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents T_Reason As TextBox
    Friend WithEvents L_Reason As Label
    Friend WithEvents P_Image As Panel
    Friend WithEvents B_Capture_Image As Button
    Friend WithEvents B_Upload_Image As Button
    Friend WithEvents PB_Gallery1 As PictureBox

#Region "Variables"
    ''' <summary>
    ''' These connection, command and adapter fields live as long as the form, so every method of
    ''' the class shares one set instead of holding its own.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public Receiver As String
    ''' <summary>
    ''' These Integer fields read 0 until code assigns them.
    ''' </summary>
    Dim Item_Exists_In_Stock As Integer
    Dim category_flag As Integer
    Dim SQM_Flag As Integer
    ''' <summary>
    ''' The dialog is created once when the form is constructed, so any method that uses it gets the
    ''' same instance.
    ''' </summary>
    Dim OpenFileDialog1 As New OpenFileDialog
    Dim Store_Directory As String
    Public Directory As String
    Public File_Name As String
    Public Stock_ID As String
    Public Next_Ref As String
    Public C_ID As String
    Public Category As String
    Public Prefix As String
    ''' <summary>
    ''' Both quantities are kept as strings, so they must be parsed before any arithmetic.
    ''' </summary>
    Public Qty As String
    Public Qty_B As String
    Public Ref_Num As String
    Dim Image_Directory As String
#End Region
End Class
