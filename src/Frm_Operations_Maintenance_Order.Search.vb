' Searches pending, undeleted maintenance orders and shows them in the DG_Products grid, using the
' class-level sql, cmd, adp and con fields. The search button picks one of three queries from the
' two filter boxes, fills a DataTable, binds it, then tints rows whose column 6 value is not "0".
' When the grid ends up with two rows, the first is opened through the grid's cell click handler.
Imports System.Data.SqlClient
Imports System.Data.DataTable
Imports System.Security.Cryptography
Imports System.Drawing.Image
Imports System.Windows
Imports System.Windows.Forms.Form
Imports System.Drawing.Bitmap
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Partial Public Class Frm_Operations_Maintenance_Order
    Inherits System.Windows.Forms.Form

    Private Sub B_Search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Search.Click
        Try

            ' With both boxes empty, every pending order is listed; a filled reference box wins
            ' over name or mobile.
            If T_Name_Mobile.Text = "" And T_MO_Reference.Text = "" Then

                sql = "Select p.ID,p.Entry_date, Ref_Number,CC.Name,p.Employee,(select count(pd.id)from product_details PD where P_ID=P.ID and pd.S_ID<>0) as [Supp Count] from product P,Clients CC where CC.id = P.Client_ID  and status='Pending' and p.Delete_Flag='0' and p.type='Maintenance Order' order by P.ID Asc"
            ElseIf T_MO_Reference.Text <> "" Then
                sql = "Select p.ID,p.Entry_Date, Ref_Number,CC.Name,p.Employee,(select count(pd.id)from product_details PD where P_ID=P.ID and pd.S_ID<>0) as [Supp Count] from product P,Clients CC where CC.id = P.Client_ID  and status='Pending' and p.Delete_Flag='0'and p.ID = @MO_Reference and p.type='Maintenance Order' order by P.ID Asc"

            Else
                ' Matches a substring of either client field, so typing 555 finds any client whose
                ' mobile contains 555.
                sql = "Select p.ID,p.Entry_Date, Ref_Number,CC.Name,p.Employee,(select count(pd.id)from product_details PD where P_ID=P.ID and pd.S_ID<>0) as [Supp Count] from product P,Clients CC where CC.id = P.Client_ID  and status='Pending' and (CC.Name like '%' + @Name_Mobile + '%' or CC.Mobile like '%' + @Name_Mobile + '%') and p.Delete_Flag='0' and p.type='Maintenance Order' order by P.ID Asc"

            End If

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@MO_Reference", T_MO_Reference.Text)
            cmd.Parameters.AddWithValue("@Name_Mobile", T_Name_Mobile.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_Products.DataSource = dt

            ' The loop below stops before the last row, so with RowCount 4 it tints rows 0, 1 and
            ' 2 at most; a one-row grid skips it.
            If DG_Products.RowCount = 1 Then Exit Sub
            Dim k As Integer
            Do
                If DG_Products.Item(6, k).Value.ToString.Trim <> "0" Then
                    Me.DG_Products.Rows(k).DefaultCellStyle.BackColor = Color.Yellow
                    Me.DG_Products.Rows(k).DefaultCellStyle.ForeColor = Color.Black
                End If
                k = k + 1
            Loop Until k = DG_Products.RowCount - 1
            ' With RowCount 2 only row 0 was looped over, and it is opened directly by calling the
            ' click handler with no sender or arguments.
            If DG_Products.RowCount = 2 Then
                Call DG_Products_CellContentClick(Nothing, Nothing)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Closes the connection if an exception fired between Open and Close.
            If con.State = System.Data.ConnectionState.Open Then con.Close()
        End Try

    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Print_Maintenance_Order()
    End Sub
    Private Sub T_Weight_After_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Weight_After.TextChanged

    End Sub

    Private Sub CB_Type_Of_Service_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Type_Of_Service.TextChanged

    End Sub
End Class
