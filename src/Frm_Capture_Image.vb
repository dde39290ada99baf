''' <summary>
''' Takes a picture of an item with the camera and hands it to the form named by Receiver, as
''' that form's own upload button does: its Directory (the file's full path), File_Name and
''' PB_Gallery1's image. The receiver then stores the picture with the item when it saves.
''' </summary>
Public Class Frm_Capture_Image

    ''' <summary>"Update", "Add Items Gold", "Gold PO" or "Diamond Update": the form that opened this one.</summary>
    Public Receiver As String

    Dim Device As Camera.CameraDevice

    Private Sub Frm_Capture_Image_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Device = Camera.CameraDevice.Open()
            Show_Frame()
            T_Preview.Enabled = True
        Catch ex As Exception
            B_Capture.Enabled = False
            MsgBox(ex.Message, vbExclamation, "Camera")
        End Try
    End Sub

    Private Sub T_Preview_Tick(sender As Object, e As EventArgs) Handles T_Preview.Tick
        Show_Frame()
    End Sub

    Sub Show_Frame()
        Dim Old_Frame = PB_Preview.Image
        PB_Preview.Image = Device.GrabFrame()
        If Old_Frame IsNot Nothing Then Old_Frame.Dispose()
    End Sub

    Private Sub B_Capture_Click(sender As Object, e As EventArgs) Handles B_Capture.Click
        ' Each capture gets its own file; the receiver copies it into the item's folder on save.
        Dim File_Name As String = "Capture_" & Format(Now, "yyyyMMdd_HHmmssfff") & ".jpg"
        Dim Directory As String = IO.Path.Combine(IO.Path.GetTempPath(), File_Name)
        Using Frame = Device.GrabFrame()
            Frame.Save(Directory, Imaging.ImageFormat.Jpeg)
        End Using

        Select Case Receiver
            Case "Update"
                Hand_On(Frm_Operations_Stock_Gold_Item_New.Directory, Frm_Operations_Stock_Gold_Item_New.File_Name, Frm_Operations_Stock_Gold_Item_New.PB_Gallery1, Directory, File_Name)
            Case "Add Items Gold"
                Hand_On(Frm_Operations_Stock_Gold_Item_Add_Items.Directory, Frm_Operations_Stock_Gold_Item_Add_Items.File_Name, Frm_Operations_Stock_Gold_Item_Add_Items.PB_Gallery1, Directory, File_Name)
            Case "Gold PO"
                Hand_On(Frm_Operations_PO_Gold_Silver.Directory, Frm_Operations_PO_Gold_Silver.File_Name, Frm_Operations_PO_Gold_Silver.PB_Gallery1, Directory, File_Name)
            Case "Diamond Update"
                Hand_On(Frm_Operations_Stock_Maintenance.Directory, Frm_Operations_Stock_Maintenance.File_Name, Frm_Operations_Stock_Maintenance.PB_Gallery1, Directory, File_Name)
        End Select
        Me.Close()
    End Sub

    Sub Hand_On(ByRef Receiver_Directory As String, ByRef Receiver_File_Name As String, Gallery As PictureBox, Directory As String, File_Name As String)
        Receiver_Directory = Directory
        Receiver_File_Name = File_Name
        Gallery.BackgroundImage = Image.FromFile(Directory)
        Gallery.BackgroundImageLayout = ImageLayout.Stretch
    End Sub

    Private Sub Frm_Capture_Image_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        T_Preview.Enabled = False
        If Device IsNot Nothing Then Device.Close()
    End Sub
End Class
