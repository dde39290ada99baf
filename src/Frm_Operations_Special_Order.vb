' Declares a Windows Form for special orders, with its cost, price, weight, payment, search and
' reference controls and the form-level state its other methods share. The constructor builds the
' controls through InitializeComponent, and Dispose releases the component container before the
' base form. Database objects, identifiers, balances, paths and message text are all held in
' fields rather than passed between methods.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.ComponentModel
Imports System.IO
Imports System.IO.Path
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Frm_Operations_Special_Order
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers bind to these controls with Handles clauses, and Friend lets other
    ''' code in the assembly reach them; each stays Nothing until assigned.
    ''' </summary>
    Friend WithEvents Button4 As Button
    Friend WithEvents T_Item_Cost_Price As TextBox
    Friend WithEvents Label31 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents B_Delete_Product As Button
    Friend WithEvents CB_Send_SMS As CheckBox
    Friend WithEvents T_Additional_Cost As TextBox
    Friend WithEvents Label30 As Label
    Friend WithEvents T_Cost_Price_Stones As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents T_Cost_Price_Diamonds As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents T_Total_Selling_Price As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents T_Total_Cost_Price As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label8 As Label
    Friend WithEvents CB_Return As CheckBox
    Friend WithEvents T_Down_Payment As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents T_Estimated_Selling_Price As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents T_Estimated_Weight As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents B_Search As Button
    Friend WithEvents T_Name_Mobile As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents T_SO_Reference As TextBox
    Friend WithEvents B_Print_MO As Button

#Region "Variables"
    ''' <summary>
    ''' These are shared by the form's methods rather than kept local, so each method sees whatever
    ''' the last one assigned.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    ''' <summary>
    ''' Public so that other forms can set or read these values; identifiers are held as strings.
    ''' </summary>
    Public Bulk_ID As String
    Public SMS_BODY As String
    Public Client_Id As String
    Public Mobile As String
    Public Receiver As String
    Public S_ID, C_ID As String
    Public NOT_NEW As String
    Dim Entry_Date As String
    ''' <summary>
    ''' Balances are kept as strings, so any arithmetic on them needs a conversion first.
    ''' </summary>
    Dim Supplier_Balance_USD_Before As String
    Dim Supplier_Balance_Gold_Before As String
    Dim Supplier_Balance_USD_After As String
    Dim Supplier_Balance_Gold_After As String
    Dim Supplier_USD_Before As String
    Dim Supplier_Gold_Before As String
    Dim PD_ID As String
    Dim P_ID As String
    Dim Prefix_Id As String
    Dim Prefix As String
    Dim Next_Ref As String
    Dim SC_ID As String
    Dim Directory As String
    Dim File_Name As String
    Dim OpenFileDialog1 As New OpenFileDialog
    Dim Balance_Before As String
    Dim Balance_After As String
    Dim Store_Directory As String
    Dim Store_Directory_Stock As String
    Dim Stock_ID As String
    Dim C_ID_BC As String
    Dim SO_ID_BC As String
    Dim Message_Body As String
#End Region

    ''' <summary>
    ''' InitializeComponent must run first, since the control fields are Nothing until it assigns
    ''' them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form is disposed even if disposing the container throws.
        Try
            ' The check skips the container when it was never created, and skips it when disposing
            ' is False.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
