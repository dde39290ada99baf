' Designer-side partial of a Windows Forms form that declares the form's controls and a set of
' instance fields for form state. The database connection, command and adapter fields and the
' String-typed state fields are shared by every method of the class. Public fields let callers set
' or read values on the form. Dispose releases the designer component container before handing off
' to the base form.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Media
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Seagull.BarTender.Print

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_Operations_Sales_Order
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if releasing the components throws.
        Try
            ' When disposing is False, the call comes from finalization, so managed components are
            ' left alone; components stays Nothing if no designer component was ever added.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses attach to these controls, and Friend makes them
    ''' reachable from other code in the same assembly.
    ''' </summary>
    Friend WithEvents Label26 As Label
    Friend WithEvents T_Item_Discount As TextBox
    Friend WithEvents DataGridViewButtonColumn1 As DataGridViewButtonColumn
    Friend WithEvents P_Manager As Panel
    Friend WithEvents T_Access_Card As TextBox
    Friend WithEvents L_Access_Card As Label
    Friend WithEvents CB_Manager_Clearance As CheckBox
    Friend WithEvents Label20 As Label
    Friend WithEvents T_Old_Ref_Number As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents T_Price_Gram As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents B_Print_Certificate As Button
    Friend WithEvents P_Certificate As Panel
    Friend WithEvents T_Name_Certificate As TextBox
    Friend WithEvents Label37 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents T_Mobile_Certificate As TextBox
    Friend WithEvents B_Search As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Button3 As Button

    ''' <summary>
    ''' These SQL objects are instance fields, so every method that uses them shares one connection
    ''' and command per form instance.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public Receiver As String
    ''' <summary>
    ''' These identifiers are Public Strings, so they can be set from outside, for example before
    ''' the form is shown.
    ''' </summary>
    Public I_ID As String, C_ID As String, CT_ID As String, SC_ID As String
    Public S_ID As String, Weight_Diamond As String, Quality_Diamond As String, Type_Stone As String, Number_Stone As String, Ref_Number As String, Client_Discount As String, Balance_Before As String, Balance_After As String, Mobile As String, Email As String, Address As String, Cost_Price As String, Skip As String, Order_Return_Flag As String
    Public O_ID As String, Operation_Day As String, Operation_Day_Order_ID As String, Shift_ID As String, Counter As String, Entry_date As String
    ''' <summary>
    ''' Values such as Total_Price are stored as String, so any arithmetic on them needs an explicit
    ''' conversion first.
    ''' </summary>
    Dim Keypad_Started As String, Check_Trigger As String, Check_Stop_Discount As String, Total_Price As String, Keypad_Digit As String, Stock_Type As String, Stock_Id As String, Stock_Ref_Number As String
    Dim Stock_Description As String, Row As String, Column As String, Header As String, Header_Row As String, Category As String, Sub_Category As String
    Dim Catg_ID As String, Gold_Selling_Price_Gram As String, Gold_Labor_Selling_Price_Gram As String, Gold_Labor_Cost_Price_Gram As String, Gold_Weight As String, Access_Right As String
    Dim C_ID_BC As String, SO_ID_BC As String, Total_Excise_Tax As String, Total_State_Tax As String, Total_Additional_Tax As String, Total_After_Tax As String, Decoded_Ref As String, Sub_Category_Decoded As String
    Dim Total_Balance As String, Total_Debit As String, Total_Credit As String

    ''' <summary>
    ''' The control fields hold Nothing until they are assigned, so InitializeComponent must run
    ''' before any code touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
