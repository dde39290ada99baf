' Search and cost logic for the special-order screen. Supplier gold and USD inputs produce a
' rounded item cost price, and the search lists pending, undeleted special orders together with
' client names. Editing T_Weight_After rewrites T_Supplier_Gold, and that box's TextChanged reruns
' the cost calculation, so edits flow from weight to gold to cost. Pressing Enter in either search
' box runs the same search as the button. Results fill DG_Products, and a single hit goes straight
' to the cell-click handler.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports Seagull.BarTender.Print

Partial Public Class Frm_Operations_Special_Order
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Writing "0" into an empty box raises that box's TextChanged, which runs this method once
    ''' more with a non-empty value. Example: gold "2", Gold_Ounce 1996.5 and USD "10" give 2 ×
    ''' 31.99 × 2000 / 1000 = 127.96, plus 10, so 137.96.
    ''' </summary>
    Public Sub Cal_Item_Cost_Price() Handles T_Supplier_USD.TextChanged
        If T_Supplier_Gold.Text = "" Then
            T_Supplier_Gold.Text = "0"
        End If
        If T_Supplier_USD.Text = "" Then
            T_Supplier_USD.Text = "0"
        End If
        Dim Ref_cost As String
        Try
            ' This relies on VB's implicit string-to-number conversion. Text that can't convert
            ' throws, and the gold part becomes 0.
            Ref_cost = T_Supplier_Gold.Text * 31.99 * (Frm_Main.Gold_Ounce + 3.5) / 1000
        Catch
            Ref_cost = "0"
        End Try
        Dim Usd_cost As Double
        ' Non-numeric USD text is treated as 0 in the same way as the gold part.
        Try
            Usd_cost = CDbl(T_Supplier_USD.Text)
        Catch
            Usd_cost = 0
        End Try
        T_Item_Cost_Price.Text = Usd_cost + CDbl(Ref_cost)
        T_Item_Cost_Price.Text = Math.Round(CDbl(T_Item_Cost_Price.Text), 3)

    End Sub
    Private Sub T_Supplier_Gold_TextChanged(sender As Object, e As EventArgs) Handles T_Supplier_Gold.TextChanged
        Cal_Item_Cost_Price()
    End Sub

    Private Sub T_Description_TextChanged(sender As Object, e As EventArgs) Handles T_Description.TextChanged

    End Sub
    Private Sub T_Name_Mobile_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Name_Mobile.KeyPress
        ' Character code 39 is the apostrophe. It is dropped so it never reaches the box text.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
        ' Enter runs the search directly. T_SO_Reference_KeyPress below works the same way.
        If Asc(e.KeyChar) = Keys.Enter Then
            B_Search_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub T_SO_Reference_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_SO_Reference.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
        If Asc(e.KeyChar) = Keys.Enter Then
            B_Search_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub T_SO_Reference_TextChanged(sender As Object, e As EventArgs) Handles T_SO_Reference.TextChanged
    End Sub


    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        ' With both boxes empty, every pending special order is listed. A value in T_SO_Reference
        ' takes priority over T_Name_Mobile, which matches part of either the client name or the
        ' mobile.
        If T_Name_Mobile.Text = "" And T_SO_Reference.Text = "" Then

            sql = "Select p.ID,p.Entry_Date, Ref_Number,CC.Name,Product,Description,Qty,Estimated_Weight,Estimated_Selling_Price,DownPayment,(select count(pd.id) from product_details PD where P_ID=P.ID) as [Count_Supp],p.Employee  from product P,Clients CC where CC.id = P.Client_ID  and status='Pending' and p.Delete_Flag='0' and p.type='Special Order' order by P.ID Asc"

        ElseIf T_SO_Reference.Text <> "" Then
            sql = "Select p.ID,p.Entry_Date, Ref_Number,CC.Name,Product,Description,Qty,Estimated_Weight,Estimated_Selling_Price,DownPayment,(select count(pd.id)  from product_details PD where P_ID=P.ID) as [Count_Supp],p.Employee from product P,Clients CC where CC.id = P.Client_ID  and status='Pending' and p.Delete_Flag='0' and p.type='Special Order' and p.ID = @Ref order by P.ID Asc"

        Else
            sql = "Select p.ID,p.Entry_Date, Ref_Number,CC.Name,Product,Description,Qty,Estimated_Weight,Estimated_Selling_Price,DownPayment,(select count(pd.id)  from product_details PD where P_ID=P.ID) as [Count_Supp],p.Employee from product P,Clients CC where CC.id = P.Client_ID  and status='Pending' and p.Delete_Flag='0' and p.type='Special Order' and (CC.Name like '%' + @Search + '%' or CC.Mobile like '%' + @Search + '%') " & " order by P.ID Asc"
        End If

        cmd = New SqlCommand(sql, con)
        ' Both parameters are always added, but each query text refers only to the one it needs.
        cmd.Parameters.AddWithValue("@Ref", T_SO_Reference.Text)
        cmd.Parameters.AddWithValue("@Search", T_Name_Mobile.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt As DataTable = New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG_Products.DataSource = dt

        ' Counting the grid's new-row placeholder, a count of 1 means no results, so there are no
        ' rows to color.
        If DG_Products.RowCount = 1 Then Exit Sub

        ' The loop walks data rows only and stops before the placeholder. Rows whose column-11
        ' cell, once trimmed, is anything but "0" are painted yellow with black text.
        Dim i As Integer = 0
        Do

            If DG_Products.Item(11, i).Value.ToString.Trim = "0" Then

            Else
                DG_Products.Rows(i).DefaultCellStyle.BackColor = Color.Yellow
                DG_Products.Rows(i).DefaultCellStyle.ForeColor = Color.Black
            End If
            i = i + 1
        Loop Until i = DG_Products.RowCount - 1
        DG_Products.Rows(0).Selected = False

        ' A count of 2 means exactly one match. It is opened at once through the cell-click
        ' handler, with no sender or event args.
        If DG_Products.RowCount = 2 Then
            DG_Products_CellContentClick(Nothing, Nothing)
        End If

    End Sub

    Private Sub T_Name_Mobile_TextChanged(sender As Object, e As EventArgs) Handles T_Name_Mobile.TextChanged

    End Sub

    Private Sub B_Print_MO_Click(sender As Object, e As EventArgs) Handles B_Print_MO.Click
        Print_Special_Order_Price()
    End Sub

    Private Sub Label13_Click(sender As Object, e As EventArgs) Handles Label13.Click

    End Sub

    Private Sub T_Weight_After_TextChanged(sender As Object, e As EventArgs) Handles T_Weight_After.TextChanged
        Try 'Supplier_Gold
            If T_Weight_After.Text <> "" Then
                ' Example: "10" gives 10 × 750 / 995 ≈ 7.5377. Non-numeric text throws and is
                ' ignored, which leaves T_Supplier_Gold unchanged.
                T_Supplier_Gold.Text = (T_Weight_After.Text * 750) / 995
            Else
                T_Supplier_Gold.Text = "0"
            End If

        Catch
        End Try

    End Sub

End Class
