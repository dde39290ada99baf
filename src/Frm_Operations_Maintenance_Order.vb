' Declares a Windows Forms dialog's controls and the form-level state that the rest of the class
' shares, then builds and tears the form down. Controls are declared WithEvents, so event handlers
' elsewhere in the class can attach to them with Handles clauses. The database objects and string
' fields live for the form's lifetime, so a value set by one handler stays visible to later ones.
' The constructor builds the controls, and Dispose releases the designer's component container
' before the base form.
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.IO
Imports Seagull.BarTender.Print


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_Operations_Maintenance_Order
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents fields let methods in any part of this partial class bind to these controls'
    ''' events declaratively. Renaming a field breaks every Handles clause that names it.
    ''' </summary>
    Friend WithEvents B_Upload_Image As System.Windows.Forms.Button
    Friend WithEvents PB_Gallery1 As System.Windows.Forms.PictureBox
    Friend WithEvents T_Ref_Number As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents T_Description As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents T_QTY As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents CB_Product As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TC_Production As System.Windows.Forms.TabControl
    Friend WithEvents TP_Summary As System.Windows.Forms.TabPage
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents B_New As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents DG_Products As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' A button column in the grid raises CellContentClick when its button is pressed, not an
    ''' ordinary Button Click event.
    ''' </summary>
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CB_Return As System.Windows.Forms.CheckBox
    Friend WithEvents T_Supplier_Gold_18 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents T_Item_Selling_Price_USD As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents T_Equivalent_Selling_Price_LBP As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents T_MO_Reference As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents B_Search As System.Windows.Forms.Button
    Friend WithEvents T_Name_Mobile As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents CB_Print As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' One connection, command and adapter per form instance. Every method that reuses them shares
    ''' whatever state the previous caller left behind.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Public fields can be set or read by code outside the form, such as a caller preparing the
    ''' form before showing it.
    ''' </summary>
    Public Bulk_ID As String
    Public SMS_BODY As String
    Public Client_Id As String
    Public Mobile As String
    Public Address As String
    Public Receiver As String
    Public S_ID As String
    Public S_ID_OLD As String
    Public C_ID As String
    ''' <summary>
    ''' Balances and identifiers are held as strings, so any arithmetic on them needs an explicit
    ''' numeric conversion first.
    ''' </summary>
    Dim Entry_Date As String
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
    ''' <summary>
    ''' A single dialog instance is created with the form and reused, so it remembers its last
    ''' settings between uses.
    ''' </summary>
    Dim OpenFileDialog1 As New OpenFileDialog
    Dim Balance_Before As String
    Dim Balance_After As String
    Dim Store_Directory As String
    Dim Store_Directory_Stock As String
    Dim Stock_ID As String
    Dim C_ID_BC As String
    Dim SO_ID_BC As String
    Dim message_Body As String
    Dim trigger_Gold_Cost As String

    ''' <summary>
    ''' InitializeComponent must run before any control field is used, otherwise those fields are
    ''' still Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally guarantees that the base form releases its window handle even if disposing the
        ' components throws.
        Try
            ' When disposing is False, the call comes from finalization, and managed objects must
            ' not be touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
