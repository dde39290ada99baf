' Stages a gold-item label for printing. Print_Barcode turns the form's labor prices, weight and
' descriptive fields into one Z_Barcode row keyed by Frm_Main.Counter, deleting that counter's
' earlier rows first, then hands off to PrintJobStatusMonitor with Receiver set to "Gold". The
' shared sql, cmd and con members are reused for the delete and the insert, and the connection is
' opened and closed around each command. Clear_Fields resets the entry controls and form-level
' state between items.
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports Seagull.BarTender.Print
Imports System.Configuration
Imports System.IO

Imports System.Math
Partial Public Class Frm_Operations_PO_Gold_Silver
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Blank selling prices are written back into the text boxes as "0" before CDbl reads them, so
    ''' the visible fields change too.
    ''' </summary>
    Public Sub Print_Barcode()
        If T_Labor_Selling_Price_Fixed.Text = "" Then
            T_Labor_Selling_Price_Fixed.Text = "0"
        End If
        If T_Labor_Selling_Price_USD.Text = "" Then
            T_Labor_Selling_Price_USD.Text = "0"
        End If
        ' Price shows whichever labor selling price is nonzero. For example, USD 5 with fixed 0
        ' gives "L:5", USD 0 with fixed 3 gives "3", and both nonzero gives "L:5F:3".
        Dim Price As String
        If CDbl(T_Labor_Selling_Price_USD.Text) = 0 Then
            Price = T_Labor_Selling_Price_Fixed.Text

        ElseIf CDbl(T_Labor_Selling_Price_Fixed.Text) = 0 Then
            Price = "L:" & T_Labor_Selling_Price_USD.Text

        Else
            Price = "L:" & T_Labor_Selling_Price_USD.Text & "F:" & T_Labor_Selling_Price_Fixed.Text
        End If
        ' The weight is rounded to two decimals in the text box itself, so both the stored weight
        ' and Line6 use the rounded value.
        T_Weight.Text = Math.Round(CDbl(T_Weight.Text), 2)
        ' Deleting this counter's rows first stops the insert below from piling up stale labels
        ' for the same counter.
        sql = " delete Z_Barcode Where Counter=@Counter "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        If T_Labor_Cost_Price_Fixed.Text = "" Then
            T_Labor_Cost_Price_Fixed.Text = "0"
        End If

        ' These local Line2 and Line3 values are bound to @Line4 and @Line5. The @Line2 and @Line3
        ' parameters receive other data.
        Dim Line2 As String
        If CDbl(T_Labor_Cost_Price_Fixed.Text) > 0 Then
            Line2 = "FC" & T_Labor_Cost_Price_Fixed.Text
        Else
            Line2 = ""
        End If

        Dim Line3 As String
        If CDbl(T_Labor_Cost_Price_Usd.Text) > 0 Then
            Line3 = T_Labor_Cost_Price_Usd.Text
        Else
            Line3 = ""
        End If
        ' Line1 is a form-level field, not a local, so the value assigned here stays on the form
        ' after this call.
        If CDbl(T_Labor_Selling_Price_USD.Text) <> 0 Then
            Line1 = "L:" & T_Labor_Selling_Price_USD.Text
        Else
            Line1 = ""
        End If
        sql = "insert into Z_Barcode ( Counter,External_Ref_Number, External_URL,Type,Description,Barcode,Weight_Gold,Price,Loss
                                    ,Line2,Line3 ,Line4,Line5,Line1,Line6,Stock_Type,Color,Size,Remarks)" &
   " values (@Counter,@External_Ref_Number,@External_URL,'Gold',@Description,@Barcode
                             ,@Weight_Gold,@Price
                             ,@Loss,@Line2,
                             @Line3,@Line4,@Line5,@Line1,
                             @Line6,@Stock_Type,@Color,@Size,@Remarks)"
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter)
        cmd.Parameters.AddWithValue("@External_Ref_Number", T_External_Ref_Number.Text)
        cmd.Parameters.AddWithValue("@External_URL", T_External_URL.Text)
        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
        cmd.Parameters.AddWithValue("@Barcode", Prefix & T_Ref_Number.Text)
        cmd.Parameters.AddWithValue("@Weight_Gold", T_Weight.Text & System.Configuration.ConfigurationManager.AppSettings.Get("Diamond PO Gold Tag Display"))
        cmd.Parameters.AddWithValue("@Price", Price)
        cmd.Parameters.AddWithValue("@Loss", T_Loss_Percentage.Text & "%")
        cmd.Parameters.AddWithValue("@Line2", T_Description.Text)
        ' Removing "L:" leaves "5F:3" when both prices are set, and the plain number otherwise.
        cmd.Parameters.AddWithValue("@Line3", Price.Replace("L:", ""))
        cmd.Parameters.AddWithValue("@Line4", Line2)
        cmd.Parameters.AddWithValue("@Line5", Line3)
        cmd.Parameters.AddWithValue("@Line1", Line1)
        ' Line6 stores the weight in hundredths offset by 10000. For example, 12.34 becomes 1234 +
        ' 10000 = 11234.
        cmd.Parameters.AddWithValue("@Line6", CStr(CInt((CDbl(T_Weight.Text) * 100) + 10000)))
        cmd.Parameters.AddWithValue("@Stock_Type", CB_Stock_Type.Text)
        cmd.Parameters.AddWithValue("@Color", CB_COLOR.Text)
        cmd.Parameters.AddWithValue("@Size", CB_SIZE.Text)
        cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' Receiver is assigned before Show, so the value is already set whenever the monitor's
        ' show-time code runs. The form is hidden again straight away.
        PrintJobStatusMonitor.Receiver = "Gold"
        PrintJobStatusMonitor.Show()
        PrintJobStatusMonitor.Hide()
    End Sub
    ''' <summary>
    ''' Resets the inputs and form-level state for the next item. Quantity goes back to "1" rather
    ''' than blank, and the gallery image is removed.
    ''' </summary>
    Public Sub Clear_Fields()
        T_Ref_Number.Clear()
        CB_Category.Text = ""
        CT_ID = ""
        T_Description.Clear()
        CB_COLOR.Text = ""
        T_Weight.Clear()
        T_Loss_Percentage.Clear()
        T_Labor_Cost_Price_Usd.Clear()
        T_Labor_Selling_Price_USD.Clear()
        T_Labor_Cost_Price_Fixed.Clear()
        T_Labor_Selling_Price_Fixed.Clear()
        T_Qty.Text = "1"
        File_Name = ""
        Directory = ""
        Inventory_ID = ""
        CB_SIZE.Text = ""
        PB_Gallery1.BackgroundImage = Nothing
        T_External_Ref_Number.Clear()
        T_External_URL.Clear()
        Existing_Barcode_Flag = ""
        BCode = ""
    End Sub

End Class
